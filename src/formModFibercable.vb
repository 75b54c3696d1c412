' Builds a new fiber cable mod entry. The user picks a .mdl model and a PNG icon and fills in the
' fields. Saving copies the model and icon into .\meshes\interactive under a numbered name and
' writes each field to its own dataStorage text file. The running ID is kept on the first line of
' index_fibercable.txt: Timer1 reads it to show the next ID, and the save handler rewrites it with
' the ID it used. After a save, Timer2 replaces acknex.dll from a subfolder and starts a helper
' executable, and the save button stays hidden until that finishes or a step fails.
Imports System.IO
Public Class formModFibercable
    ''' <summary>
    ''' Set by btnLoadMDL to the folder of the chosen model file.
    ''' </summary>
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Owns the icon image shown in picIcon; the previous one is disposed whenever a new icon
    ''' replaces it.
    ''' </summary>
    Dim picProfileFile As Image
    ''' <summary>
    ''' First line of OptionsCurrency.txt, read on the Timer1 tick; both price label handlers
    ''' compare it against five exact, case-sensitive names.
    ''' </summary>
    Dim strSelectedCurrency As String

    ''' <summary>
    ''' Win32 Sleep blocks the calling thread, which here is the UI thread.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Private Sub formModFibercable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup runs on the first Timer1 tick rather than directly in Load.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this setup run only once.
        Timer1.Enabled = False

        ' Each of the eight lists starts on its first item, so dataStorage6 to dataStorage13 get a
        ' value even if the user changes nothing.
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData7.SelectedIndex = 0
        txtData8.SelectedIndex = 0

        txtData12.Text = "https://www.gamesite.example"

        'Set Currency Notation
        Dim lines3() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' An empty settings file makes lines3(0) throw, and nothing here catches it.
        strSelectedCurrency = lines3(0)

        ' If the name matches none of the five checks, lblPrice keeps whatever text it already
        ' had.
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

        'Calc index of ID for new mod
        Dim strSavedNumber As String = Nothing
        Dim lines1() As String = File.ReadAllLines(".\meshes\interactive\index_fibercable.txt")

        strSavedNumber = lines1(0)

        Dim myNumber As Integer
        ' CInt throws if the line is not numeric. Example: a file holding 7 shows "ID = 8".
        myNumber = CInt(strSavedNumber)

        myNumber = myNumber + 1

        strSavedNumber = myNumber.ToString()

        lblID.Text = "ID = " & strSavedNumber

        ' "00" is a fixed prefix, not padding: ID 8 gives FIBR-008, ID 12 gives FIBR-0012.
        txtPartNumber.Text = "FIBR-00" & strSavedNumber
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        ' The price is a whole number from the slider, so a value of 25 with Euro shows "€25".
        Dim numberBeingTracked As Integer = txtPrice.Value
        Dim myStringNumber As String = numberBeingTracked.ToString()

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & myStringNumber

        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & myStringNumber

        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & myStringNumber

        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & myStringNumber

        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & myStringNumber

        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Timer2 shows the button again after the tool starts. The early returns below show it
        ' again themselves.
        btnSaveMDL.Visible = False
        'Variables
        Dim mymodelFileName As String = "error.mdl"
        Dim myiconFileName As String

        ' Fixed group code that is written to ENGINEactiveGroup.txt.
        Dim strGroupNumber As String = "26"

        'Make sure a mod model has been selected
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Return
        End If

        'Calculate the next save ID
        Dim intSavedNumber As Integer
        Dim lines1() As String = File.ReadAllLines(".\meshes\interactive\index_fibercable.txt")

        ' Integer.Parse throws on a non-numeric first line, and nothing here catches it.
        intSavedNumber = Integer.Parse(lines1(0))

        intSavedNumber = intSavedNumber + 1

        'Create model name and icon name with number tail
        mymodelFileName = "fibercable" & intSavedNumber.ToString() & ".mdl"
        myiconFileName = "fibercable" & intSavedNumber.ToString() & ".png"

        'Copy model to interactive meshes
        Try
            ' File.Copy without overwrite throws if the target exists. Any failure here stops the
            ' save before the data files are written.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & mymodelFileName)
        Catch ex As Exception
            MsgBox("Can't copy the model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Return
        End Try

        'Save Icon
        Try
            ' An empty picIcon or a write error is ignored, and the save continues without an
            ' icon.
            picIcon.Image.Save(".\meshes\interactive\" & myiconFileName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try

        'Save Stuff
        Using writer As New StreamWriter(".\meshes\interactive\index_fibercable.txt")
            writer.WriteLine(intSavedNumber)

        End Using

        ' Each StreamWriter truncates its file, so every dataStorage file holds only the latest
        ' save's single line.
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
            ' The slider's integer value is written as plain text.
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

        Using writer As New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            writer.WriteLine(txtData4.Text)

        End Using

        Using writer As New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            writer.WriteLine(txtData5.Text)

        End Using

        Using writer As New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            writer.WriteLine(txtData6.Text)

        End Using


        Using writer As New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            writer.WriteLine(txtData7.Text)

        End Using


        Using writer As New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            writer.WriteLine(txtData8.Text)

        End Using

        ' This writes the fixed code held in strGroupNumber.
        Using writer As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(strGroupNumber)

        End Using

        'Increment ID for next number
        Dim strSavedNumber As String = Nothing
        ' Rereads the number just written and adds one: an index of 7 saves as 8, stores 8, and
        ' then shows ID 9 and FIBR-009.
        Dim lines23() As String = File.ReadAllLines(".\meshes\interactive\index_fibercable.txt")

        strSavedNumber = lines23(0)

        Dim myNumber As Integer
        myNumber = CInt(strSavedNumber)

        myNumber = myNumber + 1

        strSavedNumber = myNumber.ToString()

        lblID.Text = "ID = " & strSavedNumber

        txtPartNumber.Text = "FIBR-00" & strSavedNumber

        ' Timer2 fires after this handler returns; until its tick finishes, the save button stays
        ' hidden.
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            ' A cancelled dialog leaves the previous model and label unchanged.
            Me.sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then ' Test result.
            Dim loadedImage As Image
            Try
                ' Loading from an in-memory copy of the bytes means the image does not keep the
                ' file open.
                loadedImage = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The limit applies to the file's size on disk; exactly 800000 bytes is still
            ' accepted.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                loadedImage.Dispose()
            Else
                ' The image read from this stream is shown only briefly, then replaced by
                ' loadedImage and disposed below.
                Dim fs As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                Dim streamImage As Image = System.Drawing.Image.FromStream(fs)
                picIcon.Image = streamImage
                fs.Close()
                ' The old icon is released before picProfileFile takes the new one.
                If picProfileFile IsNot Nothing Then picProfileFile.Dispose()
                picProfileFile = loadedImage
                picIcon.Image = picProfileFile
                streamImage.Dispose()
                ' A successful icon load is the one place in this handler that reveals the save
                ' button.
                btnSaveMDL.Visible = True
            End If
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim numberBeingTracked As Integer = txtLevel.Value
        Dim myStringNumber As String = numberBeingTracked.ToString()

        ' A slider value of 3 shows "Level 3".
        lblLevelValue.Text = "Level " & myStringNumber

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        Try
            ' A failed delete, such as when the file is missing, is ignored.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")

        Catch ex As Exception

        End Try


        ' Pauses the UI thread for 500 ms before the copy.
        Sleep(500)
        Try
            ' CopyFile without overwrite throws if .\acknex.dll still exists, so this step fails
            ' whenever the delete above did not work.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Return
        End Try

        Sleep(500)
        Try
            ' A failure to start the program only shows a message; the save button is shown again
            ' either way.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True
    End Sub
End Class
