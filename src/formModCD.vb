' Registers a new CD-group model: the user picks a .mdl file and a PNG icon, fills in
' manufacturer, price, level and four list choices, and saving copies both files into
' .\meshes\interactive under the next number from index_cd.txt. Each field is then written to its
' own dataStorage text file. Loading enables Timer1, whose single tick sets defaults, reads the
' currency into strSelectedCurrency for the price slider, and previews the next ID. A successful
' save bumps the counter and enables Timer2, which replaces acknex.dll and starts
' mini_addhardware.exe.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.IO.Path

Public Class formModCD

    Public sourcePath As String = Nothing
    Dim picProfileFile As System.Drawing.Image

    'declarations 
    Dim strSelectedCurrency As String

    ''' <summary>
    ''' Blocks the calling thread, here the UI thread, for the given number of milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub formModCD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup runs on Timer1's first tick, not in Load itself.
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling first makes this tick run only once.
        Timer1.Enabled = False

        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData12.Text = "https://www.partsworkshop.example"

        Dim strFile As String()
        ' Only the first line is used, and it must match one of the five names below exactly, or
        ' lblPrice keeps its previous text and price scrolling never updates it. An empty file
        ' makes strFile(0) throw.
        strFile = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = strFile(0)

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

        'scan for index
        Dim strIndex As String = Nothing
        Dim intIndex As Integer

        ' The counter holds the last used index, so the preview adds one: a stored 4 shows ID = 5.
        strIndex = File.ReadAllLines(".\meshes\interactive\index_cd.txt")(0)
        intIndex = CInt(strIndex)
        intIndex = intIndex + 1
        strIndex = intIndex.ToString()

        lblID.Text = "ID = " & strIndex
        ' The prefix is not padding: index 5 gives CD-005, index 12 gives CD-0012.
        txtPartNumber.Text = "CD-00" & strIndex

    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim intMoneyValue As Integer
        Dim strMoneyValue As String
        ' The slider's integer value is shown with the symbol matching strSelectedCurrency.
        intMoneyValue = txtPrice.Value
        strMoneyValue = intMoneyValue.ToString()

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strMoneyValue
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strMoneyValue
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & strMoneyValue
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strMoneyValue
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strMoneyValue
        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hiding the button blocks a second save. Every early return shows it again, and a
        ' completed save shows it again at the end of Timer2_Tick.
        btnSaveMDL.Visible = False

        Dim strNewModelName As String = "error.mdl"
        Dim strNewIconName As String
        Dim intNewModelIndex As Integer

        Dim strGroupNumber As String
        strGroupNumber = "8"

        ' The label keeps this text until btnLoadMDL_Click_1 stores a chosen path in it.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Return
        End If

        ' If the counter reads 4, the new files are cd5.mdl and cd5.png, and 5 is written back
        ' below.
        intNewModelIndex = Integer.Parse(File.ReadAllLines(".\meshes\interactive\index_cd.txt")(0))
        intNewModelIndex = intNewModelIndex + 1
        strNewModelName = "cd" & intNewModelIndex.ToString() & ".mdl"
        strNewIconName = "cd" & intNewModelIndex.ToString() & ".png"

        'copy mdl and icon image
        Try
            ' A failed copy is caught here and the save stops.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strNewModelName)
        Catch exception1 As Exception
            ' Returning here happens before the counter is rewritten, so the same index is tried
            ' on the next save.
            MsgBox("Can't copy model file: " & exception1.Message)
            btnSaveMDL.Visible = True
            Return
        End Try

        Try
            ' Icon errors are swallowed, for example when picIcon has no image, and the save
            ' continues without a PNG.
            picIcon.Image.Save(".\meshes\interactive\" & strNewIconName, ImageFormat.Png)
        Catch exception1 As Exception
        End Try

        ' StreamWriter overwrites the file, so it always holds just the newest index.
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\index_cd.txt")
            writer.WriteLine(intNewModelIndex)
        End Using

        ' Each dataStorage file is overwritten with one line, in this order: manufacturer, part
        ' number, link text, price, level, then the four list selections.
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            writer.WriteLine(txtPrice.Value)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            writer.WriteLine(txtLevel.Value)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writer.WriteLine(txtData1.Text)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            writer.WriteLine(txtData2.Text)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            writer.WriteLine(txtData3.Text)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            writer.WriteLine(txtData4.Text)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(strGroupNumber)
        End Using

        'scan for index
        Dim strIndex As String = Nothing
        Dim intIndex As Integer

        ' Rereading the just-written counter previews the following ID, so after saving 5 the form
        ' shows ID = 6 and CD-006.
        strIndex = File.ReadAllLines(".\meshes\interactive\index_cd.txt")(0)
        intIndex = CInt(strIndex)
        intIndex = intIndex + 1
        strIndex = intIndex.ToString()

        lblID.Text = "ID = " & strIndex
        txtPartNumber.Text = "CD-00" & strIndex

        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        Dim result As DialogResult = OpenFileDialog2.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            ' The dialog's FileName remains the copy source for the save, and filling lblFileName
            ' clears the save guard.
            sourcePath = GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()

        If result = System.Windows.Forms.DialogResult.OK Then

            ' Size is checked before anything is read, so larger files are never decoded.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If

            Dim oldProfileFile As System.Drawing.Image = picProfileFile
            Try
                ' Decoding from an in-memory copy of the bytes keeps the file itself from being
                ' held open by the image. The previous image is kept in oldProfileFile until the
                ' new one is displayed.
                picProfileFile = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            Dim fs As System.IO.FileStream
            fs = New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' The second decode through a FileStream is displayed only until picProfileFile
            ' replaces it, and is then disposed.
            picIcon.Image = System.Drawing.Image.FromStream(fs)
            fs.Close()
            Dim streamImage As System.Drawing.Image = picIcon.Image

            picIcon.Image = picProfileFile
            streamImage.Dispose()
            ' The earlier image is disposed only after picIcon no longer shows it.
            If oldProfileFile IsNot Nothing Then oldProfileFile.Dispose()
            ' Loading an icon also makes the save button visible.
            btnSaveMDL.Visible = True

        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll

        Dim intMoneyValue As Integer
        Dim strMoneyValue As String
        intMoneyValue = txtLevel.Value
        strMoneyValue = intMoneyValue.ToString()

        lblLevelValue.Text = "Level " & strMoneyValue

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        Try
            ' Delete failures, such as a missing file, are ignored, since the copy below
            ' overwrites anyway.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try

        ' Each pause freezes the form for half a second.
        Call Sleep(500)

        Try
            ' The add-hardware copy of the DLL replaces the one in the working directory.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll", True)
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
        End Try

        Call Sleep(500)

        Try
            ' The executable path is the application directory with ".\mini_addhardware.exe"
            ' appended directly.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub

End Class
