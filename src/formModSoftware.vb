' Gathers the details of a new software item (a model file, a PNG icon, a price, a level, three
' list choices and text fields) and stores it under the next number in index_software.txt. Timer1
' runs once after load, reading the currency setting and the counter to show the next ID. Saving
' copies the model and icon under names built from that number, rewrites the counter and one
' dataStorage file per field, then enables Timer2. Timer2 replaces acknex.dll and launches
' mini_addhardware.exe. The Save button's visibility gates each save, and strSelectedCurrency is
' shared by the load tick and the price slider.
Imports System.Drawing.Imaging
Imports System.IO

Public Class formModSoftware
    ''' <summary>
    ''' Set to the folder of the last model chosen in btnLoadMDL_Click_1.
    ''' </summary>
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Icon decoded from an in-memory copy of the file's bytes; it ends up as picIcon.Image.
    ''' </summary>
    Private picProfileFile As System.Drawing.Image
    ''' <summary>
    ''' First line of OptionsCurrency.txt; only five exact names change lblPrice, and any other
    ''' value leaves the label as it was.
    ''' </summary>
    Private strSelectedCurrency As String
    ''' <summary>
    ''' Blocks the calling thread (here the UI thread) for the given milliseconds; Timer2_Tick uses
    ''' it between file steps.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub formModSoftware_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The setup work runs in Timer1's tick, after Load has returned.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the setup runs only once.
        Timer1.Enabled = False

        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData12.Text = "https://www.mod-portal.example"

        'Set dollar type
        Dim optionLines As String() = IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' Only the first line is read; an empty file makes index 0 throw.
        strSelectedCurrency = optionLines(0)
        If strSelectedCurrency = ("US Dollar") Then
            lblPrice.Text = "$1"
        End If
        If strSelectedCurrency = ("Euro") Then
            lblPrice.Text = "€1"
        End If
        If strSelectedCurrency = ("Canadian Dollar") Then
            lblPrice.Text = "CAD 1"
        End If
        If strSelectedCurrency = ("British Pound") Then
            lblPrice.Text = "£1"
        End If
        If strSelectedCurrency = ("Japanese Yen") Then
            lblPrice.Text = "¥1"
        End If
        'Read from file (.\meshes\interactive\index_software.txt)
        Dim oString1 As String
        Dim fileReader1 As String = Nothing

        ' The first line holds the last saved ID and the form shows the next one: a file holding 7
        ' gives "ID = 8" and "SOFT-008".
        fileReader1 = IO.File.ReadAllLines(".\meshes\interactive\index_software.txt")(0)
        oString1 = fileReader1

        'Cast text to integer and increment by 1
        Dim iValue1 As Integer = CInt(oString1)
        iValue1 = iValue1 + 1

        'Convert integer back to text
        oString1 = iValue1.ToString()
        lblID.Text = "ID = " & oString1
        ' The two zeros are plain text, not padding, so ID 12 becomes "SOFT-0012".
        txtPartNumber.Text = "SOFT-00" & oString1
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        ' The slider value is shown with the same currency symbol chosen at load.
        Dim oIntValue As Integer = txtPrice.Value
        Dim oTextValue As String = oIntValue.ToString
        If strSelectedCurrency = ("US Dollar") Then
            lblPrice.Text = "$" & oTextValue
        End If
        If strSelectedCurrency = ("Euro") Then
            lblPrice.Text = "€" & oTextValue
        End If
        If strSelectedCurrency = ("Canadian Dollar") Then
            lblPrice.Text = "CAD " & oTextValue
        End If
        If strSelectedCurrency = ("British Pound") Then
            lblPrice.Text = "£" & oTextValue
        End If
        If strSelectedCurrency = ("Japanese Yen") Then
            lblPrice.Text = "¥" & oTextValue
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' The button stays hidden until Timer2 has started the helper, or until the save is
        ' abandoned, so a second save cannot begin before then.
        btnSaveMDL.Visible = False

        Dim nameedited As String = "error.mdl"
        Dim nameimage As String

        Dim strGroupNumber As String = "31"

        ' The label keeps this text until btnLoadMDL_Click_1 records a chosen model.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
        Else
            'Read index_software.txt
            Dim fileReader As String
            Dim strValueTemp As Integer
            fileReader = IO.File.ReadAllLines(".\meshes\interactive\index_software.txt")(0)
            ' A non-numeric first line throws here, before any file is copied or written.
            strValueTemp = Integer.Parse(fileReader)
            strValueTemp = strValueTemp + 1

            ' Model and icon share the new number: counter 7 gives software8.mdl and
            ' software8.png.
            nameedited = "software" & strValueTemp.ToString & ".mdl"
            nameimage = "software" & strValueTemp.ToString & ".png"

            Try
                ' File.Copy does not overwrite, so an existing target file makes it throw. A
                ' failed copy stops the save and shows the button again.
                File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & nameedited)
            Catch ex As Exception
                MsgBox(ex.Message)
                btnSaveMDL.Visible = True
                Exit Sub
            End Try

            Try
                ' A failed icon save, for example when picIcon has no image, is ignored and the
                ' save carries on.
                picIcon.Image.Save(".\meshes\interactive\" & nameimage, ImageFormat.Png)
            Catch ex As Exception
            End Try



            'Data storage files
            Using writer As New StreamWriter(".\meshes\interactive\index_software.txt")
                ' Each StreamWriter replaces its file, so the counter now holds the new number,
                ' and reloads and later saves start from it.
                writer.WriteLine(strValueTemp)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
                ' Each dataStorage file receives one field on a single line, overwriting the
                ' previous item's value.
                writer.WriteLine(txtManufacturer.Text)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
                writer.WriteLine(txtPartNumber.Text)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
                writer.WriteLine(txtData12.Text)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
                ' Slider values are written as integers without the currency symbol.
                writer.WriteLine(txtPrice.Value)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
                writer.WriteLine(txtLevel.Value)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
                writer.WriteLine(txtData1.Text)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\dataStorage7.txt")
                writer.WriteLine(txtData2.Text)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\dataStorage8.txt")
                writer.WriteLine(txtData3.Text)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
                writer.WriteLine(strGroupNumber)
            End Using

            'Read from file (.\meshes\interactive\index_software.txt)
            Dim oString1 As String
            Dim fileReader1 As String = Nothing

            ' Reads back the counter just written so the form is ready for the next item, for
            ' example showing ID 9 after saving 8.
            fileReader1 = IO.File.ReadAllLines(".\meshes\interactive\index_software.txt")(0)
            oString1 = fileReader1

            'Cast text to integer and increment by 1
            Dim iValue1 As Integer = CInt(oString1)
            iValue1 = iValue1 + 1

            'Convert integer back to text
            oString1 = iValue1.ToString()
            lblID.Text = "ID = " & oString1
            txtPartNumber.Text = "SOFT-00" & oString1

            'Add objects back to game -- run mini_addhardware.exe
            Timer2.Enabled = True
        End If
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        ' Only .mdl files are offered; lblFileName shows the full path chosen.
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' Decoding from a MemoryStream means the image does not hold the file open.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            ' The size is checked after decoding; an oversized file is rejected, its decoded image
            ' disposed and picIcon left unchanged.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
            Else
                ' The file is decoded a second time from a FileStream, and the previous icon is
                ' disposed once it is replaced.
                Dim MS As FileStream = New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                Dim oldIcon As System.Drawing.Image = picIcon.Image
                picIcon.Image = Image.FromStream(MS)
                MS.Close()
                If oldIcon IsNot Nothing Then oldIcon.Dispose()
                oldIcon = picIcon.Image
                ' The displayed image is then swapped for the memory-backed copy, and the
                ' FileStream-decoded one is disposed.
                picIcon.Image = picProfileFile
                oldIcon.Dispose()
                ' Accepting an icon is what makes Save available again.
                btnSaveMDL.Visible = True
            End If
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim oIntValue As Integer = txtLevel.Value
        Dim oTextValue As String = oIntValue.ToString
        ' Shows the slider value, for example "Level 3".
        lblLevelValue.Text = "Level " & oTextValue
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Disabled first so each save starts the helper only once.
        Timer2.Enabled = False

        'FIRST, DELETE ACKNEX.DLL IF IT EXISTS
        Try
            ' A missing file or a failed delete is ignored.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try

        Sleep(500)

        'SECOND, COPY ACKNEX TO CURRENT FOLDER
        Try
            ' CopyFile does not overwrite, so this relies on the delete above; on failure the
            ' button returns and the helper is not started.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Return
        End Try

        Sleep(500)

        'THIRD, ADD HARDWARE
        Try
            ' Process.Start does not wait, so the button is shown again as soon as the launch is
            ' attempted.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub
End Class
