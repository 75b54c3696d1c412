' Lets the user register a new rack item: pick a model file and a PNG icon, fill in its fields,
' then save. The saved item is numbered one past the integer on the first line of index_rack.txt.
' The Load handler starts Timer1, whose single tick fills in defaults and shows the next free ID.
' Saving copies the model and icon, rewrites the index and the one-line dataStorage files, and
' then starts Timer2. Timer2's single tick swaps the DLL and launches mini_addhardware.exe. Save
' stays hidden from the click until that tick ends or a step fails.
Imports System.IO
Imports System.Media
Imports System.Timers
Public Class formModRack

    ''' <summary>
    ''' Blocks the calling thread; Timer2_Tick calls it on the UI thread, so the form stops
    ''' responding for each pause.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    Public sourcePath As String = Nothing
    Private picProfileFile As Image
    ''' <summary>
    ''' Holds the first line of OptionsCurrency.txt; both price-label methods compare against it.
    ''' </summary>
    Private strSelectedCurrency As String

    ''' <summary>
    ''' The setup is deferred to Timer1's first tick, so it runs once the form's message loop is
    ''' running.
    ''' </summary>
    Private Sub formModRack_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this setup run only once.
        Timer1.Enabled = False
        txtData1.SelectedIndex = 1
        txtData2.SelectedIndex = 3
        txtData3.SelectedIndex = 1
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 1
        txtData6.SelectedIndex = 1

        txtData12.Text = "https://www.sample-studio.example"

        Dim sLines() As String = IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' A name that matches none of the five cases below leaves lblPrice with its designer text,
        ' both here and on every price scroll.
        strSelectedCurrency = sLines(0)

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

        Dim strLines() As String = IO.File.ReadAllLines(".\meshes\interactive\index_rack.txt")
        Dim strValue As String = strLines(0)

        Dim intBaseID As Integer
        ' Shows the ID the next save will use: if the file's first line is "7", the label reads
        ' "ID = 8" and the part number "rack-008". A non-numeric line makes CInt throw.
        intBaseID = CInt(strValue)
        intBaseID += 1

        strValue = intBaseID.ToString()
        lblID.Text = "ID = " & strValue
        txtPartNumber.Text = "rack-00" & strValue
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        ' The slider value is shown with the same currency prefix chosen in Timer1_Tick, e.g. Euro
        ' and 25 give "€25".
        Dim intPriceTextField As Int32 = txtPrice.Value
        Dim strPriceTextField As String = intPriceTextField.ToString()

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strPriceTextField
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strPriceTextField
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & strPriceTextField
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strPriceTextField
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strPriceTextField
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hiding the button blocks repeat clicks while saving; every early exit makes it visible
        ' again.
        btnSaveMDL.Visible = False

        Dim strModelName As String = "error.mdl"
        Dim strTextureName As String
        Dim intBaseID As Integer
        Dim strGroupNumber As String = "19"

        ' lblFileName only changes from this text after a model is picked in btnLoadMDL_Click_1,
        ' so this is the model-loaded check.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'fetch current base id
        intBaseID = Int32.Parse(File.ReadAllLines(".\meshes\interactive\index_rack.txt")(0))

        'increment
        intBaseID += 1
        ' With 7 in the index, the files become rack8.mdl and rack8.png, matching the ID shown
        ' before saving.
        strModelName = "rack" & intBaseID.ToString & ".mdl"
        strTextureName = "rack" & intBaseID.ToString & ".png"

        Try
            ' File.Copy does not overwrite, so if rack<N>.mdl already exists the copy fails and
            ' nothing is saved.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strModelName)
        Catch ex As Exception
            ' The copy runs before any write, so a failed copy leaves the index and data files
            ' untouched.
            MsgBox("Can't copy the model file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Try
            ' An icon save failure, including no icon having been loaded, is ignored, and the save
            ' goes on without the PNG.
            picIcon.Image.Save(".\meshes\interactive\" & strTextureName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try

        'save new incremented baseID to index_rack.txt
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\index_rack.txt")
            ' Writing N+1 back makes the next save pick N+2. Each StreamWriter below overwrites
            ' its file with a single line.
            Call sw.WriteLine(intBaseID)
        End Using

        'manufacturer
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            Call sw.WriteLine(txtManufacturer.Text)
        End Using

        'part number
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            Call sw.WriteLine(txtPartNumber.Text)
        End Using

        'website
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            Call sw.WriteLine(txtData12.Text)
        End Using

        'price
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            Call sw.WriteLine(txtPrice.Value)
        End Using

        'level
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            Call sw.WriteLine(txtLevel.Value)
        End Using

        'dataStorage6 - Rack type
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            Call sw.WriteLine(txtData1.Text)
        End Using

        'dataStorage7 - Rack units
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            Call sw.WriteLine(txtData2.Text)
        End Using

        'dataStorage8 - Color
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            Call sw.WriteLine(txtData3.Text)
        End Using

        'dataStorage9 - Rail Type
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            Call sw.WriteLine(txtData4.Text)
        End Using

        'dataStorage10 - Is it on casters
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            Call sw.WriteLine(txtData5.Text)
        End Using

        'dataStorage11 - door type 
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            Call sw.WriteLine(txtData6.Text)
        End Using

        'save Engine active group only to ENGINEactiveGroup.txt
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            ' Always writes the fixed group value, whatever the form shows.
            Call sw.WriteLine(strGroupNumber)
        End Using

        'update labels
        Dim strLines() As String = IO.File.ReadAllLines(".\meshes\interactive\index_rack.txt")
        Dim strValue As String = strLines(0)

        Dim intID As Integer
        intID = CInt(strValue)
        intID += 1

        strValue = intID.ToString()
        lblID.Text = "ID = " & strValue
        txtPartNumber.Text = "rack-00" & strValue

        ' The button stays hidden; Timer2_Tick shows it again when it finishes or fails.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

        If OpenFileDialog2.ShowDialog = DialogResult.OK Then
            ' sourcePath is only stored here; saving copies from OpenFileDialog2.FileName
            ' directly.
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim oldProfileFile As Image = picProfileFile
            Try
                ' Decoding from an in-memory copy of the bytes keeps the file itself from staying
                ' locked by the Image.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The size limit is checked after decoding, so a rejected file is disposed and the
            ' earlier image restored.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)", MsgBoxStyle.OkOnly)
                picProfileFile.Dispose()
                picProfileFile = oldProfileFile
            Else
                Dim fileStream As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                picIcon.Image = Image.FromStream(fileStream)
                fileStream.Close()
                picIcon.Image.Dispose()
                ' The image kept in picIcon, and later saved, is the one read from the file's bytes
                ' above, not the one read from the stream.
                picIcon.Image = picProfileFile
                ' The previous image is disposed only after picIcon has switched to the new one.
                If oldProfileFile IsNot Nothing Then oldProfileFile.Dispose()

                ' A save can start only after an icon has loaded; btnSaveMDL_Click_1 still rejects
                ' a missing model.
                btnSaveMDL.Visible = True
            End If
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim intTextFieldLevel As Int32 = txtLevel.Value
        Dim strTextFieldLevel As String = intTextFieldLevel.ToString()

        lblLevelValue.Text = "Level " & strTextFieldLevel
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Like Timer1, it turns itself off so the swap-and-launch runs once per save.
        Timer2.Enabled = False

        'delete acknex.dll
        Try
            ' A delete failure, such as the file not existing, is ignored because the copy below
            ' recreates it.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try

        Sleep(500)

        'copy acknex.dll
        Try
            ' CopyFile does not overwrite here, so if the delete above failed on an existing file,
            ' this copy fails too and the launch is skipped.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll",
            ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Sleep(500)

        Try
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            ' Even when the launch fails, execution falls through and the Save button is shown
            ' again.
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub
End Class
