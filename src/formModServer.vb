''' <summary>
''' A one-time form for adding a server model: the user picks a .mdl model and a PNG icon, sets a
''' price and a level with sliders, and chooses values in eight combo boxes. Timer1_Tick runs once
''' after load to set defaults, read the currency into strSelectedCurrency for the price label, and
''' show the next ID taken from index_server.txt. Saving copies the model and icon under names built
''' from the next index, writes each field to its own numbered dataStorage file, and saves the new
''' index. It then starts Timer2, whose tick replaces acknex.dll and launches mini_addhardware.exe.
''' btnSaveMDL is shown once an icon is loaded, hidden while a save runs, and shown again on each
''' exit path.
''' </summary>
Public Class formModServer

    ''' <summary>
    ''' Holds the icon shown in picIcon, decoded from an in-memory copy of the file's bytes; the
    ''' previous image is disposed when a new one replaces it.
    ''' </summary>
    Private picProfileFile As Image
    ''' <summary>
    ''' The first line of OptionsCurrency.txt; any value other than the five names checked leaves
    ''' lblPrice unchanged.
    ''' </summary>
    Private strSelectedCurrency As String

    ''' <summary>
    ''' Blocks the UI thread; Timer2_Tick uses it for 500 ms pauses between deleting, copying and
    ''' launching.
    ''' </summary>
    Public Declare Ansi Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub formModServer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer at once makes this setup run only a single time.
        Timer1.Enabled = False

        ' Each combo box must hold at least one item, or setting index 0 throws.
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData7.SelectedIndex = 0
        txtData8.SelectedIndex = 0

        txtData12.Text = "https://www.game-site.example"

        'set price labels
        Dim readText As String() = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' Only the first line is used; an empty file throws IndexOutOfRangeException here.
        strSelectedCurrency = readText(0)

        ' Until the slider is moved, the label shows a price of 1, for example "$1".
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + "1"
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + "1"
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD" + " 1"
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + "1"
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + "1"
        End If

        Dim readText3 As String() = System.IO.File.ReadAllLines(".\meshes\interactive\index_server.txt")
        Dim readText4 As String = readText3(0)

        ' Implicit string-to-Integer conversion; a non-numeric first line throws. For a stored
        ' index of 41, lblID shows "ID = 42" and the part number becomes "SRV-0042".
        Dim intNextIndexValue As Integer = readText4
        intNextIndexValue = intNextIndexValue + 1
        Dim newNumber As String = intNextIndexValue.ToString
        lblID.Text = "ID = " + newNumber
        txtPartNumber.Text = "SRV-00" + newNumber
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll

        ' Rebuilds the price label from the slider value; only the Canadian format puts a space
        ' before the number, as in "CAD 25".
        Dim value As Integer = txtPrice.Value

        Dim strValue As String = value.ToString

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + strValue
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + strValue
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD" + " " + strValue
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + strValue
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + strValue
        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' Hidden so the save cannot start twice; each early exit shows it again, and on success it
        ' stays hidden until Timer2_Tick finishes.
        btnSaveMDL.Visible = False

        Dim strMDLname As String = "error.mdl"
        Dim strIconname As String

        Dim intGroupActive As String = "17"

        'check if MDL file is loaded
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If


        'Specify mod settings
        Dim readText4 As Integer = Int32.Parse(System.IO.File.ReadAllLines(".\meshes\interactive\index_server.txt")(0))

        readText4 = readText4 + 1
        strMDLname = "server" + readText4.ToString + ".mdl"
        strIconname = "server" + readText4.ToString + ".png"


        'Copy model files to mesh folder
        Try
            ' File.Copy is called without overwrite. If the target already exists, the save stops
            ' and the existing model stays in place.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" + strMDLname)
        Catch ex As Exception
            MsgBox("Can't copy the model file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Try
            ' If picIcon holds no image or the save fails, the error is swallowed and the save
            ' continues without an icon file.
            picIcon.Image.Save(".\meshes\interactive\" + strIconname, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try

        'Export settings to addhardware script files
        Using writer As New IO.StreamWriter(".\meshes\interactive\index_server.txt")
            writer.WriteLine(readText4)
        End Using
        ' Each value goes to its own file, overwritten on every save: 1 manufacturer, 2 part
        ' number, 3 site text, 4 price, 5 level, and 6 to 13 combo boxes 1 to 8.
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage4.txt")
            writer.WriteLine(txtPrice.Value)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage5.txt")
            writer.WriteLine(txtLevel.Value)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writer.WriteLine(txtData1.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage7.txt")
            writer.WriteLine(txtData2.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage8.txt")
            writer.WriteLine(txtData3.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage9.txt")
            writer.WriteLine(txtData4.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage10.txt")
            writer.WriteLine(txtData5.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage11.txt")
            writer.WriteLine(txtData6.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage12.txt")
            writer.WriteLine(txtData7.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\dataStorage13.txt")
            writer.WriteLine(txtData8.Text)
        End Using
        Using writer As New IO.StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(intGroupActive)
        End Using


        'set lblID to new number
        Dim readText5 As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_server.txt")(0)

        Dim intNextIndexValue As Integer = readText5
        intNextIndexValue = intNextIndexValue + 1
        Dim newNumber As String = intNextIndexValue.ToString
        lblID.Text = "ID = " + newNumber
        txtPartNumber.Text = "SRV-00" + newNumber

        ' The DLL swap and the launch run on Timer2's next tick, after this handler has returned.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' This label text is what btnSaveMDL_Click_1 checks to decide whether a model is
            ' loaded.
            lblFileName.Text = OpenFileDialog2.FileName
        End If

    End Sub

    Public sourcePath As String = Nothing

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        ' Display the dialog

        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' The size is checked before the file is opened or decoded.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If

            'prevent locking file or filestream
            ' Load the image and scale it
            Dim filestream As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim streamImage As Image
            Try
                streamImage = Image.FromStream(filestream)
            Catch ex As Exception
                filestream.Close()
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The old image is disposed only after picIcon points to the new one, so the control
            ' never draws a disposed image.
            Dim oldProfile As Image = Me.picProfileFile
            Me.picProfileFile = Image.FromStream(New System.IO.MemoryStream(IO.File.ReadAllBytes(OpenFileDialog1.FileName)))
            streamImage.Dispose()
            filestream.Close()

            picIcon.Image = Me.picProfileFile
            If oldProfile IsNot Nothing Then oldProfile.Dispose()

            ' Saving is enabled only once an icon has loaded successfully.
            btnSaveMDL.Visible = True

        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim value As Integer = txtLevel.Value

        Dim strValue As String = value.ToString


        lblLevelValue.Text = "Level " + strValue

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Runs once per save; btnSaveMDL_Click_1 turns it on again each time.
        Timer2.Enabled = False

        Try
            ' A failed delete is ignored, but the copy below then fails if the old file is still
            ' there, because CopyFile does not overwrite by default.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch x As Exception
        End Try
        Sleep(500)

        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Sleep(500)
        Try
            ' A launch failure is only reported; the saved files stay in place.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        ' Restores the save button whether or not the launch succeeded.
        btnSaveMDL.Visible = True
    End Sub

    Private Sub txtData2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtData2.SelectedIndexChanged
    End Sub
End Class
