' Registers a new PDU model: the user picks a .mdl file and a PNG icon, sets price, level and five
' dropdown values, then saves. Saving takes the counter in index_pdu.txt and adds one to name the
' copied model and icon. It writes the new counter back, puts each field in its own dataStorage
' file, and writes the group number to ENGINEactiveGroup.txt. strSelectedCurrency is read on the
' first timer tick and picks the symbol on the price label. After a save, Timer2 swaps acknex.dll
' and starts the helper program.
Imports System.IO

Public Class formModPDU

    ''' <summary>
    ''' Set to the folder of the chosen model in btnLoadMDL_Click_1.
    ''' </summary>
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Decoded icon that becomes picIcon.Image once it passes the size check.
    ''' </summary>
    Private picProfileFile As Image
    ''' <summary>
    ''' First line of OptionsCurrency.txt; matching is exact, so any other text leaves lblPrice
    ''' unchanged.
    ''' </summary>
    Dim strSelectedCurrency As String

    ''' <summary>
    ''' Win32 Sleep, which blocks the UI thread for the given milliseconds.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)


    Private Sub formModPDU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup runs in the first Timer1 tick, after Load has returned.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled at once so the setup runs a single time.
        Timer1.Enabled = False

        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0

        txtData12.Text = "https://www.mod-portal.example"

        Dim dataStr As String()
        Dim dataStr2 As String()

        dataStr = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' Only the first line is used; an empty file makes dataStr(0) throw.
        strSelectedCurrency = dataStr(0)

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

        dataStr2 = File.ReadAllLines(".\meshes\interactive\index_pdu.txt")
        Dim strID = dataStr2(0)
        ' The file holds the last used ID, so the preview shows the next one, e.g. "7" gives ID 8
        ' and part number PDU-008, while "12" gives PDU-0012.
        Dim intID = CInt(strID)
        intID = intID + 1
        strID = intID.ToString

        lblID.Text = "ID = " & strID

        txtPartNumber.Text = "PDU-00" & strID

    End Sub

    ''' <summary>
    ''' Rebuilds the label from the slider value with the symbol from strSelectedCurrency.
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim Price As Integer = txtPrice.Value
        Dim PriceStr As String = Price.ToString

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & PriceStr
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & PriceStr
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & PriceStr
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & PriceStr
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & PriceStr
        End If


    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' Hidden to block repeat clicks; each early exit shows it again, and Timer2 shows it after
        ' a full save.
        btnSaveMDL.Visible = False

        Dim strMDLFileName As String = "error.mdl"
        Dim strMDLPicFileName As String

        Dim dataStr As String()

        Dim strGroupNumber As String = "20" '20 = PDU

        ' lblFileName keeps this text until btnLoadMDL_Click_1 puts a path in it.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        dataStr = File.ReadAllLines(".\meshes\interactive\index_pdu.txt")
        Dim strMDLID = dataStr(0)
        Dim intMDLID = Integer.Parse(strMDLID)
        intMDLID = intMDLID + 1
        ' A counter of 7 gives PDU8.mdl and PDU8.png.
        strMDLFileName = "PDU" & intMDLID.ToString & ".mdl"
        strMDLPicFileName = "PDU" & intMDLID.ToString & ".png"

        ' A copy failure stops the save. Image failures are swallowed, so the index below still advances.
        Try
            ' File.Copy does not overwrite, so an existing target throws and the save stops before
            ' the counter changes.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strMDLFileName)
        Catch ex As Exception
            MsgBox("Could not copy the model file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Try
            picIcon.Image.Save(".\meshes\interactive\" & strMDLPicFileName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
            'do nothing
        End Try

        ' Writing the new ID back makes the next save use the following number.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\index_pdu.txt")
            sw.WriteLine(intMDLID)
        End Using

        ' Each field goes to its own numbered file, and each save replaces that file's contents.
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

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            sw.WriteLine(txtData2.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            sw.WriteLine(txtData3.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            sw.WriteLine(txtData4.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            sw.WriteLine(txtData5.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            sw.WriteLine(strGroupNumber)
        End Using

        ' Reads the counter again to preview the next ID, as the Timer1 setup does.
        Dim dataStr2 = File.ReadAllLines(".\meshes\interactive\index_pdu.txt")
        Dim strID = dataStr2(0)
        Dim intID = CInt(strID)
        intID = intID + 1
        strID = intID.ToString

        lblID.Text = "ID = " & strID

        txtPartNumber.Text = "PDU-00" & strID

        ' The DLL swap and launch run on the Timer2 tick, after this handler returns.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

        If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The full path in lblFileName is also what passes the check in the save handler.
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = (OpenFileDialog2.FileName)
        End If

    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                ' Decoding from an in-memory copy of the bytes leaves no stream open on the file.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            Dim f As FileInfo
            Dim fileLen As Decimal
            Dim fileSize As Integer
            fileSize = 800000

            f = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName)
            fileLen = f.Length

            ' Limit of 800000 bytes; a rejected image is disposed and the current icon stays.
            If fileLen > fileSize Then 'check file size
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
                Exit Sub
            Else

                Dim oldIcon As Image = picIcon.Image
                Dim fs As New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                ' The image read from the FileStream is shown only briefly; it is then replaced by
                ' picProfileFile and disposed, together with the previous icon.
                picIcon.Image = System.Drawing.Bitmap.FromStream(fs)
                fs.Close()
                Dim streamIcon As Image = picIcon.Image
                picIcon.Image = picProfileFile
                streamIcon.Dispose()
                If oldIcon IsNot Nothing Then oldIcon.Dispose()
                btnSaveMDL.Visible = True
            End If
        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll

        Dim Level As Integer = txtLevel.Value
        Dim LevelStr As String = Level.ToString

        ' Only updates the label; the value is read from the slider again when saving.
        lblLevelValue.Text = "Level " & LevelStr

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' Disabled first so each save triggers one run.
        Timer2.Enabled = False

        Try
            ' A failed delete, e.g. when the file is absent, is ignored and the copy is still
            ' tried.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
            'do nothing
        End Try

        ' Half-second pauses between steps, during which the form does not respond.
        Sleep(500)

        Try
            ' CopyFile does not overwrite, so it fails if the old DLL could not be deleted.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't copy acknex.dll")
        End Try

        Sleep(500)

        Try
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch fileEx As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        ' Shown again whether or not the program started.
        btnSaveMDL.Visible = True

    End Sub
End Class
