' Adds a mobile model entry: it reads the chosen currency and the last used ID from text files,
' lets the user pick a model file and a PNG icon, and on save copies both into meshes\interactive
' under the next ID. Saving then rewrites the index file and a set of dataStorage text files with
' the field values, and starts Timer2. Timer2 swaps the DLL in the program folder for the copy
' under sub\add_hardware and launches the helper executable. Each timer runs once, switching
' itself off on its first tick.
Imports System.IO


Public Class formModMobile

    ''' <summary>
    ''' Blocks the calling thread; Timer2_Tick runs on the UI thread, so the form freezes for each
    ''' pause.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Holds the image shown in picIcon; it is disposed when a newer icon replaces it.
    ''' </summary>
    Private picProfileFile As Image
    ''' <summary>
    ''' Taken from the first line of OptionsCurrency.txt and matched against five exact names; any
    ''' other value leaves lblPrice unchanged.
    ''' </summary>
    Private strSelectedCurrency As String


    Private Sub formModMobile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        txtData1.Text = ""
        txtData12.Text = "https://www.game-website.example"


        Dim fileLines2 As String() = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' Only the first line is used; an empty file makes this index throw.
        strSelectedCurrency = fileLines2(0)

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

        Dim fileLines As String() = System.IO.File.ReadAllLines(".\meshes\interactive\index_mobile.txt")
        Dim MadeLine As String = fileLines(0)
        ' The index file holds the last used ID, so the form shows the next one: a stored 7 gives
        ' "ID = 8" and "FURN-008", while 12 gives "FURN-0012" because the prefix is not padded.
        Dim AddVal As Integer = CInt(MadeLine)
        AddVal = AddVal + 1
        Dim MadeNew As String = AddVal.ToString
        lblID.Text = "ID = " & MadeNew
        txtPartNumber.Text = "FURN-00" & MadeNew
    End Sub
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        ' The slider position is shown as a whole amount with the currency prefix, e.g. 25 in Euro
        ' gives "€25".
        Dim AddVal As Integer = txtPrice.Value
        Dim MadeNew As String = AddVal.ToString

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & MadeNew
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & MadeNew
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & MadeNew
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & MadeNew
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & MadeNew
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        btnSaveMDL.Visible = False
        Dim modelFilename As String = "error.mdl"
        Dim pictureFilename As String
        Dim profileIDint As Integer
        Dim strGroupNumber As String = "30"

        ' lblFileName keeps this text until btnLoadMDL_Click_1 stores a chosen path.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        Dim fileLines2 As String() = System.IO.File.ReadAllLines(".\meshes\interactive\index_mobile.txt")
        ' The ID is recomputed from the index file rather than read back from lblID.
        profileIDint = Integer.Parse(fileLines2(0))
        profileIDint = profileIDint + 1

        modelFilename = "mobile" & profileIDint.ToString() & ".mdl"
        pictureFilename = "mobile" & profileIDint.ToString() & ".png"


        Try
            ' File.Copy without overwrite fails if a file with this ID already exists, which ends
            ' the save before the index file is touched.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & modelFilename)
        Catch ex As Exception
            MsgBox("Can't copy the model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try


        Try
            picIcon.Image.Save(".\meshes\interactive\" & pictureFilename, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try

        ' Written only after the model copy succeeded, so the counter advances only for models
        ' that were copied.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\index_mobile.txt")
            sw.WriteLine(profileIDint)
        End Using

        ' Each dataStorage file is overwritten with one value, so it holds only the latest entry.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            sw.WriteLine(txtManufacturer.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            sw.WriteLine(txtPartNumber.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            sw.WriteLine(txtData12.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            sw.WriteLine(txtPrice.Value)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            sw.WriteLine(txtLevel.Value)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            sw.WriteLine(txtData1.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            sw.WriteLine(strGroupNumber)
        End Using

        ' Re-reading the just-written ID shows the next one, e.g. after saving 8 the form shows ID
        ' 9 and "FURN-009".
        Dim fileLines5 As String() = System.IO.File.ReadAllLines(".\meshes\interactive\index_mobile.txt")
        Dim MadeLine4 As String = fileLines5(0)
        Dim AddVal4 As Integer = CInt(MadeLine4)
        AddVal4 = AddVal4 + 1
        Dim MadeNew4 As String = AddVal4.ToString
        lblID.Text = "ID = " & MadeNew4
        txtPartNumber.Text = "FURN-00" & MadeNew4


        ' The DLL swap and helper launch run on the next Timer2 tick, after this handler returns.
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If (OpenFileDialog2.ShowDialog() = DialogResult.OK) Then
            sourcePath = IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then


            Dim oldImage As Image = picProfileFile
            Try
                ' Decoding from a MemoryStream copy of the bytes keeps the file itself from
                ' staying locked by the Image.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            ' The size is checked after decoding; on failure the new image is disposed and the
            ' previous one restored.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
                picProfileFile = oldImage
                Exit Sub
            End If

            Dim strm As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
            ' This stream-decoded image only sits in picIcon briefly; it is replaced by
            ' picProfileFile and disposed below.
            picIcon.Image = Image.FromStream(strm)
            strm.Close()

            Dim streamImage As Image = picIcon.Image
            picIcon.Image = picProfileFile
            streamImage.Dispose()
            If oldImage IsNot Nothing Then oldImage.Dispose()
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim AddVal As Integer = txtLevel.Value
        Dim MadeNew As String = AddVal.ToString
        lblLevelValue.Text = "Level " & MadeNew
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Timer2.Enabled = False
        Try
            ' A failed delete is ignored; CopyFile without overwrite then fails if the old file is
            ' still there, and that error is reported.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        Try
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        ' The save button comes back even if starting the helper failed.
        btnSaveMDL.Visible = True
    End Sub
End Class
