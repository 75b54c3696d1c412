' Registers a PCB model with the program's data folder. Loading the form arms Timer1, whose single
' tick fills default fields, caches the currency name in strSelectedCurrency for the price slider,
' and shows the next ID from index_pcb.txt. Saving copies the chosen .mdl and the icon as PNG
' under that ID, advances the index, writes the form fields to the dataStorage files and group 34
' to ENGINEactiveGroup.txt, then enables Timer2. Timer2 swaps in the acknex.dll from
' sub\add_hardware and launches mini_addhardware.exe. The KVM and network forms write the same
' dataStorage and group files with groups 23 and 22.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.IO.Compression

Public Class formModPCB

    Public sourcePath As String = Nothing
    Dim picProfileFile As Image
    Dim strSelectedCurrency As String

    '########### tells the MESH to wait
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub formModPCB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Timer1 runs once and then turns itself off, so this setup happens after the form has loaded
    ''' rather than inside the Load handler.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData12.Text = "https://www.game-studio.example"

        ' Only the first line is used, and its text must match one of the five names below
        ' exactly. Any other value leaves lblPrice with its design-time text.
        Dim settingsArray() As String = IO.File.ReadAllLines(".\settings\OptionsCurrency.txt") ' line 1 is the currency selection
        strSelectedCurrency = settingsArray(0)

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

        Dim stringToRead As String = IO.File.ReadAllLines(".\meshes\interactive\index_pcb.txt")(0)
        ' CInt throws if the first line is not a whole number, and nothing below it runs. If the
        ' file holds 12, the form shows "ID = 13".
        Dim IDnumber As Integer = CInt(stringToRead)
        IDnumber = IDnumber + 1
        stringToRead = CStr(IDnumber)
        lblID.Text = "ID = " + stringToRead
        ' There is no zero padding, only a fixed prefix: ID 13 gives "PCB-0013", and ID 105 gives
        ' "PCB-00105".
        txtPartNumber.Text = "PCB-00" + stringToRead

    End Sub
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim PriceValue As Integer = txtPrice.Value
        Dim StrPriceValue As String = PriceValue.ToString

        ' Each branch rebuilds the whole label from the slider value, so a value of 25 with "Euro"
        ' gives "€25".
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + StrPriceValue
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + StrPriceValue
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " + StrPriceValue
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + StrPriceValue
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + StrPriceValue
        End If
    End Sub
    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        btnSaveMDL.Visible = False 'hide button

        Dim NameModel As String = "error.mdl"
        Dim NameModel_png As String
        Dim stringToRead As String
        Dim IDnumber As Integer
        Dim strGroupWithEngine As String = "34"


        ' The label is compared to its initial text, so this only catches the case where no model
        ' was ever chosen in btnLoadMDL_Click_1.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'the new model's name is derived from the stored index incremented by 1
        IDnumber = Integer.Parse(IO.File.ReadAllLines(".\meshes\interactive\index_pcb.txt")(0))
        IDnumber = IDnumber + 1
        ' For example, ID 13 gives pcb13.mdl and pcb13.png. The helper program finds the files by
        ' these names.
        NameModel = "pcb" + IDnumber.ToString() + ".mdl"
        NameModel_png = "pcb" + IDnumber.ToString() + ".png"

        ' File.Copy does not overwrite, so an existing pcbN.mdl with the same number also ends the
        ' save here.
        Try
            ' Any copy failure stops the save before the index and data files below are written.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" + NameModel)
        Catch ex As Exception
            MsgBox("Can't copy model file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        ' Failures are swallowed. If picIcon holds no image, the call throws, no PNG is written,
        ' and the save goes on.
        Try
            picIcon.Image.Save(".\meshes\interactive\" + NameModel_png, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
        End Try

        '# Update the index
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\index_pcb.txt")
            writer.WriteLine(IDnumber)
        End Using
        '# Update dataStorage1.txt
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using
        '# Update dataStorage2.txt
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using
        '# Update dataStorage3.txt
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using
        '# Update dataStorage4.txt
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage4.txt")
            writer.WriteLine(txtPrice.Value)
        End Using
        '# Update dataStorage5.txt
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage5.txt")
            writer.WriteLine(txtLevel.Value)
        End Using
        '# Update dataStorage6.txt
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writer.WriteLine(txtData1.Text)
        End Using
        '# Update dataStorage7.txt
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage7.txt")
            writer.WriteLine(txtData2.Text)
        End Using
        '# Update ENGINEactiveGroup.txt
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(strGroupWithEngine)
        End Using

        '# Show updated lables on GUI
        stringToRead = IO.File.ReadAllLines(".\meshes\interactive\index_pcb.txt")(0)
        IDnumber = CInt(stringToRead)
        IDnumber = IDnumber + 1
        stringToRead = CStr(IDnumber)
        lblID.Text = "ID = " + stringToRead
        txtPartNumber.Text = "PCB-00" + stringToRead

        ' The add-hardware step runs in a later tick, after this click handler has returned.
        Timer2.Enabled = True 'starts the add hardware step
    End Sub
    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog = DialogResult.OK Then
            sourcePath = IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub
    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' The bytes are copied into memory before decoding, so the kept image does not depend
            ' on the file staying open. This field changes even when the size check below rejects
            ' the file.
            Try
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The limit is checked on the file's byte length, not on the decoded image. A file of
            ' exactly 800,000 bytes is accepted.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
            Else
                Dim stream As FileStream
                stream = New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                Dim oldIcon As Image = picIcon.Image
                ' Decoding through the FileStream and then disposing that image keeps only the
                ' memory-backed copy in picIcon. The previous icon is disposed after it is
                ' replaced.
                picIcon.Image = Image.FromStream(stream)
                stream.Close()
                Dim streamIcon As Image = picIcon.Image

                picIcon.Image = picProfileFile
                streamIcon.Dispose()
                If oldIcon IsNot Nothing Then oldIcon.Dispose()
                btnSaveMDL.Visible = True
            End If
        End If
    End Sub
    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim levelValue As Integer = txtLevel.Value     'the new value
        Dim strlevelValue As String = levelValue.ToString

        lblLevelValue.Text = "Level " + strlevelValue

    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Timer2.Enabled = False 'disable this so it doesn't repeat over and over

        ' A missing or locked DLL is ignored here. If the copy below then fails, the save button
        ' comes back and the program is not launched.
        Try
            My.Computer.FileSystem.DeleteFile(".\acknex.dll") 'please check for the existance of the acknex.dll, in case it is being used by another program
        Catch ex As Exception
        End Try

        Sleep(500) 'wait .5 seconds

        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll") ' game will not run without it, the stand alone 'add hardware' app seems to break the game
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Sleep(500) 'wait .5 seconds

        Try
            Process.Start(My.Application.Info.DirectoryPath + ".\mini_addhardware.exe") 'triggers the other program
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True 'show button

    End Sub
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
End Class
