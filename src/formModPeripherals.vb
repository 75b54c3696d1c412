' Lets the user register a peripheral model by picking a model file and a PNG icon, setting a
' price, a level and other fields, and saving them into the interactive meshes folder. A counter
' file, index_periph.txt, supplies the next ID: the form shows counter+1 on load, and a save
' copies the files under that number and writes it back as the new counter. After a save, a second
' timer swaps in a DLL from a subfolder and starts a helper program. The save button stays hidden
' until an icon loads, and while a save is running.
Imports System.IO
Public Class formModPeripherals
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing
    Dim picProfileFile As Image
    Dim strSelectedCurrency As String
    Private Sub formModPeripherals_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The setup work runs on the first timer tick rather than in Load itself.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes this setup run only once.
        Timer1.Enabled = False
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData12.Text = "https://www.sample-site.example"
        ' Only the first line of the settings file is read. A currency name not matched below
        ' leaves lblPrice with its designer text.
        Dim strFileValues() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = strFileValues(0)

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
        Dim strFile As String = File.ReadAllLines(".\meshes\interactive\index_periph.txt")(0)
        Dim intID As Integer
        ' Example: if the counter file holds "5", the label reads "ID = 6" and the part number
        ' "KMP-006". CInt throws if the line is not numeric.
        intID = CInt(strFile)
        intID = intID + 1
        strFile = intID.ToString
        lblID.Text = "ID = " & strFile
        txtPartNumber.Text = "KMP-00" & strFile
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim intPriceValue As Integer
        ' Example: a slider value of 250 with "Canadian Dollar" selected gives "CAD 250", while
        ' the other currencies put their symbol directly before the number.
        intPriceValue = txtPrice.Value
        Dim strPriceValue As String
        strPriceValue = intPriceValue.ToString

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + strPriceValue
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + strPriceValue
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD" + " " + strPriceValue
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + strPriceValue
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + strPriceValue
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        btnSaveMDL.Visible = False
        Dim strFileMDL As String = "error.mdl"
        Dim strFileICON As String
        Dim intFileVerNum As Integer
        Dim strAssemblyGroup As String = "14"

        ' The label still holds its placeholder text until btnLoadMDL stores a chosen path in it.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'Read Number/Version
        intFileVerNum = Integer.Parse(File.ReadAllLines(".\meshes\interactive\index_periph.txt")(0))
        ' Example: a counter of 5 names the files periph6.mdl and periph6.png, the same number the
        ' form showed before the save.
        intFileVerNum = intFileVerNum + 1
        strFileMDL = "periph" & intFileVerNum.ToString & ".mdl"
        strFileICON = "periph" & intFileVerNum.ToString & ".png"

        'Copy MDL file and ICON file to mesh directory
        Try
            ' File.Copy without the overwrite flag throws if the destination already exists. That
            ' aborts the save before the counter or any data file is written.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strFileMDL)
        Catch ex As Exception
            MsgBox("Can't copy model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Try
            ' A failed icon save is ignored, and the save goes on without it.
            picIcon.Image.Save(".\meshes\interactive\" & strFileICON, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try
        ' Each StreamWriter replaces the whole file, so every dataStorage file holds only the
        ' latest peripheral's value.
        Using writer As New StreamWriter(".\meshes\interactive\index_periph.txt")
            writer.WriteLine(intFileVerNum)
        End Using

        Using writer As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using

        Using writer As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using

        Using writer As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using

        Using writer As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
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

        Using writer As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(strAssemblyGroup)
        End Using

        ' Reads back the counter just written so the form is ready for the next entry; 6 becomes
        ' 7.
        Dim strFile As String = File.ReadAllLines(".\meshes\interactive\index_periph.txt")(0)
        Dim intID As Integer
        intID = CInt(strFile)
        intID = intID + 1
        strFile = intID.ToString
        lblID.Text = "ID = " & strFile
        txtPartNumber.Text = "KMP-00" & strFile

        ' The DLL swap and program launch run later, on Timer2's tick, after this handler returns.
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            'Grab Path of mdl File:
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' Decoding from an in-memory copy means the file is not held open, and an
                ' unreadable image stops the handler before the size check.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' Files above 800,000 bytes are rejected. The save button then stays hidden, because
            ' it is only shown at the end of this branch.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            Else
                Dim fs As System.IO.FileStream        ' stream variable to input image
                fs = New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)     ' fs will hold the image
                picIcon.Image = Image.FromStream(fs)   'put image into the picbox
                fs.Close()       ' close the filestream

                picIcon.Image.Dispose()
                ' The image shown is the one decoded from memory, not the stream-based one it
                ' replaces.
                picIcon.Image = picProfileFile
            End If
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim intLevelValue As Integer
        intLevelValue = txtLevel.Value
        Dim strLevelValue As String
        strLevelValue = intLevelValue.ToString

        lblLevelValue.Text = "Level " + strLevelValue
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' Errors are swallowed, so a missing or locked DLL does not stop the copy that
            ' follows.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        ' Sleep blocks the UI thread for half a second between the file steps.
        Sleep(500)
        Try
            ' CopyFile without overwrite fails if the old DLL could not be deleted. The handler
            ' then gives back the save button and stops.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't copy acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        Try
            ' The executable path is built from the application folder rather than the working
            ' directory used by the other paths.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub

End Class
