Option Explicit On
Option Strict On
Imports System.IO

Public Class formModRAM
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing
    Dim picProfileFile As Image
    Dim strSelectedCurrency As String



    Private Sub formModRAM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so the setup below runs only once after the form is shown.
        Timer1.Enabled = False

        ' Each list has designer items, so index 0 is always valid and no combo starts blank.
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData12.Text = "https://www.partsgame.example"

        'load the currency that profile information is getting saved in
        Dim strArrayCurrency() As String = IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' Only the first line is used. A name not matched below leaves the designer default "$1".
        strSelectedCurrency = strArrayCurrency(0)

        'set the currency symbol for the set price
        If strSelectedCurrency = "US Dollar" Then lblPrice.Text = "$1"
        If strSelectedCurrency = "Euro" Then lblPrice.Text = "€1"
        If strSelectedCurrency = "Canadian Dollar" Then lblPrice.Text = "CAD 1"
        If strSelectedCurrency = "British Pound" Then lblPrice.Text = "£1"
        If strSelectedCurrency = "Japanese Yen" Then lblPrice.Text = "¥1"

        ' The first line of index_ram.txt holds the last used RAM id. A missing or empty file, or
        ' a non-numeric line, throws here.
        Dim strPartIndexNumber As String = System.IO.File.ReadAllLines(".\meshes\interactive\" & "index_ram.txt")(0)

        ' convert profile number to integer, then do the arithmetic, then convert back to string 
        Dim intPartNumber As Integer = CInt(strPartIndexNumber)
        intPartNumber += 1
        strPartIndexNumber = intPartNumber.ToString()

        lblID.Text = "ID = " & strPartIndexNumber
        txtPartNumber.Text = "RAM-00" & strPartIndexNumber
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim intSelectedPrice As Integer = txtPrice.Value
        Dim strSelectedPrice As String = intSelectedPrice.ToString

        'set the currency symbol for the selected price
        If strSelectedCurrency = "US Dollar" Then lblPrice.Text = "$" & strSelectedPrice
        If strSelectedCurrency = "Euro" Then lblPrice.Text = "€" & strSelectedPrice
        If strSelectedCurrency = "Canadian Dollar" Then lblPrice.Text = "CAD " & strSelectedPrice
        If strSelectedCurrency = "British Pound" Then lblPrice.Text = "£" & strSelectedPrice
        If strSelectedCurrency = "Japanese Yen" Then lblPrice.Text = "¥" & strSelectedPrice
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' The button is hidden while saving to block a second click. Timer2 shows it again once
        ' the helper is started.
        btnSaveMDL.Visible = False
        Dim strMDLfilename As String = "error.mdl"
        Dim strPicFileName As String
        Dim intPartNumber As Integer
        Dim strMDLactivegroup As String = "5"


        'check to see if a model was loaded and stop execution if it wasn't
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'load part index number
        intPartNumber = Int32.Parse(System.IO.File.ReadAllLines(".\meshes\interactive\" & "index_ram.txt")(0)) 'first line of the file is the index #

        ' add 1 to the current part number to create the name for the new part and convert to string 
        intPartNumber += 1
        ' Worked example: if index_ram.txt holds 12, this part becomes ram13.mdl and ram13.png,
        ' and 13 is written back as the new index.
        strMDLfilename = "ram" & intPartNumber.ToString & ".mdl"
        strPicFileName = "ram" & intPartNumber.ToString & ".png"

        'copy the model file to the game folder
        Try
            ' A failed copy, for example when the target name already exists, stops the save
            ' before any index or data file is written.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strMDLfilename)
        Catch ex As Exception
            MsgBox("Can't copy the model file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        'copy the profile icon to the game folder
        Try : picIcon.Image.Save(".\meshes\interactive\" & strPicFileName, System.Drawing.Imaging.ImageFormat.Png) : Catch ex As Exception : End Try

        'save the new index file with the new part id
        Using outputFile As New StreamWriter(".\meshes\interactive\index_ram.txt")
            outputFile.WriteLine(intPartNumber)
        End Using

        'save the text data to data text files for the common menu
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            outputFile.WriteLine(txtManufacturer.Text)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            outputFile.WriteLine(txtPartNumber.Text)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            outputFile.WriteLine(txtData12.Text)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            outputFile.WriteLine(txtPrice.Value)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            outputFile.WriteLine(txtLevel.Value)
        End Using

        'save the text data to data text files for the specific object menu
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            outputFile.WriteLine(txtData1.Text)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            outputFile.WriteLine(txtData2.Text)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            outputFile.WriteLine(txtData3.Text)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            outputFile.WriteLine(txtData4.Text)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            outputFile.WriteLine(txtData5.Text)
        End Using
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            outputFile.WriteLine(txtData6.Text)
        End Using

        'save the model active group to the game folder
        Using outputFile As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            outputFile.WriteLine(strMDLactivegroup)
        End Using

        ' increase part number to create the number to display when opening this menu for the next item
        Dim strIndex As String = System.IO.File.ReadAllLines(".\meshes\interactive\" & "index_ram.txt")(0)
        Dim intIndex As Integer = CInt(strIndex)
        intIndex += 1
        strIndex = intIndex.ToString()

        lblID.Text = "ID = " & strIndex
        txtPartNumber.Text = "RAM-00" & strIndex

        'start timer 2, which replaces the engine file and launches the helper that adds the new item to the game
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        'load a model from a file
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If (OpenFileDialog2.ShowDialog() = DialogResult.OK) Then
            ' sourcePath keeps only the folder of the chosen model.
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        'load an icon from a file
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            Dim fileSize As Long
            ' only allow the user to open images that are 800,000 bytes or less
            fileSize = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length
            ' The limit is checked against the file on disk, not the decoded image. A larger file
            ' leaves the icon and the save button unchanged.
            If fileSize > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If
            Try
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            Dim myStream As New FileStream(OpenFileDialog1.FileName,
                                      FileMode.Open,
                                      FileAccess.Read)
            Try
                picIcon.Image = System.Drawing.Bitmap.FromStream(myStream)
            Finally
                myStream.Close()
            End Try
            Dim streamImage As Image = picIcon.Image
            ' The displayed image is the one read from the file's bytes, not the one read from the stream.
            picIcon.Image = picProfileFile
            streamImage.Dispose()

            'make the save button visible
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim intSetLevel As Integer = txtLevel.Value
        Dim strSetLevel As String = intSetLevel.ToString
        lblLevelValue.Text = "Level " & strSetLevel
    End Sub

    ''' <summary>
    ''' Runs once per save because the timer disables itself before doing anything else.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        'delete file in root game folder
        Try : My.Computer.FileSystem.DeleteFile(".\acknex.dll") : Catch ex As Exception : End Try
        ' Sleep runs on the UI thread, so the form stops responding for each half second.
        Sleep(500)

        'replace removed file in root game folder with stored copy of the file
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace file acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)

        ' Launch the add hardware helper
        Try
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub
End Class
