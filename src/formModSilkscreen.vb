' Registers a new silkscreen model with the game's interactive meshes. When the form opens, Timer1
' reads the currency setting for the price label and reads the stored ID from the index file,
' showing the next one. The user picks a .mdl file and a PNG icon, and picking the icon reveals
' Save. Save copies both files under names built from the next ID and writes that ID back to the
' index. It then writes each form field to its own numbered storage file and enables Timer2, which
' swaps in the DLL and starts the preview program. The index file is the shared counter: every
' read adds one to it, and only Save advances it.
Imports System.IO

Public Class formModSilkscreen

    ''' <summary>
    ''' Set to the folder of the chosen model when a .mdl file is picked.
    ''' </summary>
    Public sourcePath As String = Nothing
    Private picProfileFile As System.Drawing.Image
    ''' <summary>
    ''' Holds the first line of the currency options file. If it matches none of the five names
    ''' checked below, the price label keeps whatever text it already had.
    ''' </summary>
    Dim strSelectedCurrency As String
    ''' <summary>
    ''' Blocks the UI thread for the given milliseconds. Timer2 uses it to pause between its file
    ''' steps.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    Private Sub formModSilkscreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled on the first tick so the setup below runs only once per form load.
        Timer1.Enabled = False

        txtData1.Text = ""
        txtData12.Text = "https://www.game-site.example"

        'Read currency option.
        Dim sCurrency() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = sCurrency(0)
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$1"
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€1"
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD 1"
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£1"
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥1"
        End If


        'Read-out ID number
        Dim line2 As String = File.ReadAllLines(".\meshes\interactive\index_silkscreen.txt")(0)
        Dim IDvalue1 As Integer
        ' Example: if the index holds 41, the label shows "ID = 42" and the part number is
        ' "MISS-0042". The "00" is fixed, so an index of 123 gives "MISS-00124".
        IDvalue1 = CInt(line2)
        IDvalue1 += 1
        line2 = IDvalue1.ToString
        lblID.Text = "ID = " & line2
        txtPartNumber.Text = "MISS-00" & line2


    End Sub

    ''' <summary>
    ''' Mirrors the price slider into the label with the same symbols Timer1 uses, so both must list
    ''' the same currency names.
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim i As Integer
        i = txtPrice.Value
        Dim s As String
        s = i.ToString
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & s
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & s
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & s
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & s
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & s
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' The Save button stays hidden until Timer2 has launched the preview or the save stops early, so a second click
        ' can't reuse the same ID.
        btnSaveMDL.Visible = False
        Dim strFilename1 As String = "error.mdl"
        Dim strFilename12 As String
        Dim IDvalue1 As Integer

        Dim strGroupNumber As String = "37"


        'Check if necessary step to Load model is completed
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Return
        End If

        'Change ID number
        IDvalue1 = Integer.Parse(File.ReadAllLines(".\meshes\interactive\index_silkscreen.txt")(0))
        IDvalue1 += 1
        strFilename1 = "silkscreen" & IDvalue1.ToString & ".mdl"
        strFilename12 = "silkscreen" & IDvalue1.ToString & ".png"

        'Copy mdl from selected folder to game folder
        Try
            ' File.Copy does not overwrite, so a leftover model with this ID makes the copy fail
            ' and the save stops.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" + strFilename1)
        Catch ex As Exception
            MsgBox("Can't copy model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Return
        End Try

        'Save png above model
        Try
            ' Any failure, including having no icon image, is swallowed, and the save goes on
            ' without a PNG.
            picIcon.Image.Save(".\meshes\interactive\" & strFilename12, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
            'do nothing
        End Try

        'Update index file to add one.  Next object added will have next number.
        Using writer As New StreamWriter(".\meshes\interactive\index_silkscreen.txt")
            writer.WriteLine(IDvalue1)
        End Using

        'Update Manufacturer
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using

        'Update PartNumber
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using

        'Update Website
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using

        'Update Price
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' Stores the raw slider integer, not the currency-formatted label text.
            writer.WriteLine(txtPrice.Value)
        End Using

        'Update Level
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            writer.WriteLine(txtLevel.Value)
        End Using

        'Update Description
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writer.WriteLine(txtData1.Text)
        End Using

        'Mark Active Group to 37 for mission items
        Using writer As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(strGroupNumber)
        End Using

        'Show the next index_silkscreen number.  Just in case you need to preview another model without reopening sim.
        Dim line2 As String = File.ReadAllLines(".\meshes\interactive\index_silkscreen.txt")(0)
        Dim IDvalue2 As Integer
        IDvalue2 = CInt(line2)
        IDvalue2 += 1
        line2 = IDvalue2.ToString
        lblID.Text = "ID = " & line2
        txtPartNumber.Text = "MISS-00" & line2

        'Preview the new model
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        Me.OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        Dim fFile As System.IO.FileStream
        Me.OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' The image is decoded from an in-memory copy of the file's bytes. That copy is
                ' what finally gets displayed and saved.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The size is checked after decoding, which is why the decoded image is disposed
            ' before the form rejects it.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                picProfileFile.Dispose()
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If
            fFile = New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            If picIcon.Image IsNot Nothing Then picIcon.Image.Dispose()
            ' This FileStream-based image is disposed just after loading and replaced by the
            ' in-memory copy.
            picIcon.Image = Image.FromStream(fFile)
            fFile.Close()
            picIcon.Image.Dispose()
            picIcon.Image = picProfileFile
            ' Save appears only once an icon has been loaded successfully.
            btnSaveMDL.Visible = True
        Else
            Exit Sub
        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim i As Integer
        i = txtLevel.Value
        Dim s As String
        s = i.ToString
        lblLevelValue.Text = "Level " & s
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Disabled first so the preview launches once per save.
        Timer2.Enabled = False

        Try
            ' Delete failure is ignored; CopyFile below overwrites, and a failed copy is
            ' reported without stopping the preview.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try

        ' Pauses half a second after the delete and again after the copy, before the next step
        ' starts.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll", True)
        Catch ex As Exception
            MsgBox("Can't copy acknex.dll: " & ex.Message)
        End Try

        Sleep(500)
        Try
            ' A launch failure only shows a message. Save is made visible again in every case,
            ' since each step's errors are caught.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub
End Class
