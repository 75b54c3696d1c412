Imports System.IO
Imports System.IO.Compression

Public Class formModThreads
    Public sourcePath As String = Nothing
    Private picProfileFile As Image

    Dim strSelectedCurrency As String      'Selected currency for store item pricing

    Private Sub formModThreads_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True           'Begin loading of game properties
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Disabled first so the defaults and ID load run only once.
        Timer1.Enabled = False          'Disable timers

        ' With DropDownList, Text stays empty until an item is selected. That empty text would be
        ' written out on save.
        txtData1.SelectedIndex = 0      'Default to 1st entry
        txtData2.SelectedIndex = 0      'Default to 1st entry
        txtData3.SelectedIndex = 0      'Default to 1st entry
        txtData4.SelectedIndex = 0      'Default to 1st entry

        txtData12.Text = "https://www.hardware-mods.example"    'Set default website

        'Load price options

        Dim lines() As String = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' All relative paths here resolve against the working directory. Only the first line
        ' counts. An unlisted name leaves the designer's "$1" text, and the Scroll handler then
        ' never changes the label.
        strSelectedCurrency = lines(0)                  'Read price selection from file

        'Price line

        If strSelectedCurrency = "US Dollar" Then       '$

            lblPrice.Text = "$1"

        End If

        If strSelectedCurrency = "Euro" Then            '€

            lblPrice.Text = "€1"

        End If

        If strSelectedCurrency = "Canadian Dollar" Then '$

            lblPrice.Text = "CAD 1"

        End If

        If strSelectedCurrency = "British Pound" Then   '£

            lblPrice.Text = "£1"

        End If

        If strSelectedCurrency = "Japanese Yen" Then    '¥

            lblPrice.Text = "¥1"

        End If

        'Load last used ID value

        Dim strData As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_threads.txt")(0)
        ' Throws if the first line is not a whole number. An empty or missing file also throws
        ' before this line.
        Dim intData As Integer = CType(strData, Integer)
        intData += 1
        strData = intData.ToString
        Me.lblID.Text = "ID = " + strData
        ' The prefix is not padded to a fixed width. ID 12 gives "HW-0012" and ID 123 gives
        ' "HW-00123".
        Me.txtPartNumber.Text = "HW-00" + strData

    End Sub

    ''' <summary>
    ''' Fires only on user scrolling. Setting Value in code does not refresh the label.
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll      'Update price property when user slides scroll bar

        Dim IntData As Integer = txtPrice.Value
        Dim strData As String = IntData.ToString

        'Price line

        If strSelectedCurrency = "US Dollar" Then       '$
            lblPrice.Text = "$" + strData
        End If

        If strSelectedCurrency = "Euro" Then            '€
            lblPrice.Text = "€" + strData
        End If

        If strSelectedCurrency = "Canadian Dollar" Then '$
            lblPrice.Text = "CAD " + strData
        End If

        If strSelectedCurrency = "British Pound" Then   '£
            lblPrice.Text = "£" + strData
        End If

        If strSelectedCurrency = "Japanese Yen" Then    '¥
            lblPrice.Text = "¥" + strData
        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        btnSaveMDL.Visible = False

        Dim strMDLName As String = "error.mdl"      'Default model file name
        Dim strIconName As String                   'Icon file name
        Dim intName As Integer                      'Current ID value
        ' Written to ENGINEactiveGroup.txt on every save from this form.
        Dim strCategory As String = "12"            '"Threads" Category

        'Error checking

        If lblFileName.Text = "No Model Loaded!" Then

            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'Get next available ID

        Dim strData As String
        Dim intData As Integer

        ' The stored value is the last used ID. If the file holds 7, this save writes threads8.mdl
        ' and threads8.png and then stores 8.
        intName = Integer.Parse(System.IO.File.ReadAllLines(".\meshes\interactive\index_threads.txt")(0))
        intName += 1
        strMDLName = "threads" + intName.ToString + ".mdl"
        strIconName = "threads" + intName.ToString + ".png"

        'Copy model file into interactive folder

        Try
            ' File.Copy does not overwrite. If the model was not copied, the save stops here.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" + strMDLName)
        Catch ex As Exception
            MsgBox("Could not copy model file: " + ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        'Copy image file into interactive folder

        Try
            picIcon.Image.Save(".\meshes\interactive\" + strIconName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
        End Try

        'Update textfile with new ID value

        Using sw As New IO.StreamWriter(".\meshes\interactive\index_threads.txt")
            ' Written after the copies, so the ID is used up even if the icon copy failed.
            sw.WriteLine(intName)
        End Using

        'Save common properties

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage1.txt")        'Manufacturer
            sw.WriteLine(txtManufacturer.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage2.txt")        'Part Number
            sw.WriteLine(txtPartNumber.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage3.txt")        'Website
            sw.WriteLine(txtData12.Text)
        End Using

        'Save game properties

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage4.txt")        'Price
            ' Stores the bare slider number (1 to 1000) with no currency symbol. Level is likewise
            ' stored as 1 to 9.
            sw.WriteLine(txtPrice.Value)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage5.txt")        'Level
            sw.WriteLine(txtLevel.Value)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage6.txt")        'Distribution
            sw.WriteLine(txtData1.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage7.txt")        'Type of Hardware
            sw.WriteLine(txtData2.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage8.txt")        'Length
            sw.WriteLine(txtData3.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage9.txt")        'Diameter
            sw.WriteLine(txtData4.Text)
        End Using

        'Save Category

        Using sw As New IO.StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")        'Category
            sw.WriteLine(strCategory)
        End Using

        'Update lblID ready for new model

        strData = System.IO.File.ReadAllLines(".\meshes\interactive\index_threads.txt")(0)  'Reset to latest ID, for when item saved repeatedly
        intData = CType(strData, Integer)
        intData += 1
        strData = intData.ToString
        Me.lblID.Text = "ID = " + strData
        Me.txtPartNumber.Text = "HW-00" + strData

        ' Timer2 does the library swap on a later tick, after this handler has returned.
        Timer2.Enabled = True       'Timer delay to copy dll to root folder
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"              'Set filter to ensure only certain files can be loaded

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName                 'Record filename
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click

        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"              'Set filter to ensure only certain files can be loaded

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            Dim oldImage As Image = picIcon.Image
            Try
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            'Check file size

            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then    '800,000 bytes (800kb)
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
            Else
                Dim fs As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                picIcon.Image = Image.FromStream(fs)
                fs.Close()
                Dim streamImage As Image = picIcon.Image
                picIcon.Image = picProfileFile
                streamImage.Dispose()
                If oldImage IsNot Nothing Then oldImage.Dispose()
                ' Save only appears once an icon is accepted, so picIcon.Image is set whenever
                ' Save can run.
                btnSaveMDL.Visible = True
            End If

        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll       'Update level property when user slides scroll bar
        Dim IntData As Integer = txtLevel.Value
        Dim strData As String = IntData.ToString
        Me.lblLevelValue.Text = "Level " + strData
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False          'Disable timers

        ' We want to change the main DLL into the new one

        Try
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")         'Delete DLL
        Catch ex As Exception
            If File.Exists(".\acknex.dll") Then
                MsgBox("Could not replace acknex.dll: " + ex.Message)
                btnSaveMDL.Visible = True
                Exit Sub
            End If
        End Try


        ' Blocks the UI thread for 500 ms between removing the old library and copying the new
        ' one.
        Sleep(500)

        ' CopyFile without overwrite throws if .\acknex.dll still exists; the handler stops above
        ' when the old library could not be removed.
        My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")    'Copy new DLL into root folder

        Sleep(500)

        Try
            Process.Start((My.Application.Info.DirectoryPath + ".\mini_addhardware.exe"))                          'Execute programme
        Catch ex As Exception

            MsgBox("Can't find file mini_addhardware.exe")

        End Try

        btnSaveMDL.Visible = True

    End Sub

    ''' <summary>
    ''' This also handles Load. Enabling Timer1 a second time has no further effect.
    ''' </summary>
    Private Sub formModCPU_Load(sender As Object, e As EventArgs) Handles MyBase.Load           'Begin loading lastest ID
        Timer1.Enabled = True
    End Sub

    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
End Class
