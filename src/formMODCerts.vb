' Builds a compliance certificate record from form inputs and lets the user save it as a numbered
' model and icon pair. A one-shot timer reads the chosen currency and the last used index, then
' shows the next ID and part number. The currency name read at load is kept in a field for the
' price slider to use. Saving copies the model and icon, stores the new index and writes each
' field to its own storage file. It then starts a second one-shot timer, which replaces a DLL and
' launches the previewer.
Imports System.IO
Public Class formMODCerts

    Public sourcePath As String = Nothing
    Private picProfileFile As Image
    ''' <summary>
    ''' Set from the first line of the currency settings file. Any value other than the five names
    ''' checked below leaves the price label unchanged.
    ''' </summary>
    Private strSelectedCurrency As String


    ''' <summary>
    ''' A Win32 import that blocks the calling thread, which here is the UI thread.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)


    Private Sub formMODCerts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup happens on the timer's first tick rather than during Load.
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes this handler run only once.
        Timer1.Enabled = False
        txtData1.Text = ""
        txtData12.Text = "https://www.gamestudio.example"

        Dim strLine() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")

        strSelectedCurrency = strLine(0)

        ' Only exact matches count. Any other name keeps the label's designer text.
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = ("$1")
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = ("€1")
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = ("CAD 1")
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = ("£1")
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = ("¥1")
        End If

        ' The index file holds the last saved number, and the form shows the one after it. For
        ' example, 7 gives "ID = 8" and "CERT-008". The prefix is fixed, so 12 gives "CERT-0012".
        Dim strLine3 As String = File.ReadAllLines(".\meshes\interactive\index_compliance.txt")(0)
        Dim myValue As Integer = CInt(strLine3)
        myValue += 1
        strLine3 = myValue.ToString
        lblID.Text = "ID = " & strLine3
        txtPartNumber.Text = "CERT-00" & strLine3
    End Sub
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim myValue As Integer = txtPrice.Value
        Dim myText As String = myValue.ToString

        ' Uses the same currency mapping as the load tick, with the slider value in place of 1.
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = ("$" & (myText))
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = ("€" & (myText))
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = ("CAD " & (myText))
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = ("£" & (myText))
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = ("¥" & (myText))
        End If
    End Sub
    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hidden so it can't be clicked again. Timer2 makes it visible again.
        btnSaveMDL.Visible = False
        Dim myfilename As String = "error.mdl"
        Dim myfileicon As String
        Dim strGroupNumber As String = "36"
        ' Computes the same next number that the load tick displayed.
        Dim strLine3 As Integer = System.Int32.Parse(File.ReadAllLines(".\meshes\interactive\index_compliance.txt")(0))
        strLine3 += 1
        myfilename = "compliance" & strLine3.ToString & ".mdl"
        myfileicon = "compliance" & strLine3.ToString & ".png"
        ' If no model was picked or the target already exists, the copy fails silently. The index
        ' is still advanced below.
        Try
            Dim sourcePathMDL As String = OpenFileDialog2.FileName
            System.IO.File.Copy(sourcePathMDL, ".\meshes\interactive\" & myfilename) 'saves as a MDL
        Catch ex As Exception

        End Try
        Try
            Me.picIcon.Image.Save(".\meshes\interactive\" & myfileicon, Imaging.ImageFormat.Png)

        Catch ex As Exception

        End Try

        ' Overwrites the index with the number just used, so the next save gets the next number.
        Using outputFile As New StreamWriter(".\meshes\interactive\index_compliance.txt")
            outputFile.WriteLine(strLine3)
        End Using

        ' Each storage file is overwritten with a single value, so only the latest certificate is
        ' kept.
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
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            outputFile.WriteLine(txtData1.Text)
        End Using
        ' The group number is always 36 for this form.
        Using outputFile As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            outputFile.WriteLine(strGroupNumber)
        End Using

        ' Shows the number after the one just saved. For example, after saving 8 the form shows 9.
        Dim strLine32 As String = File.ReadAllLines(".\meshes\interactive\index_compliance.txt")(0)
        Dim myValue As Integer = CInt(strLine32)
        myValue += 1
        strLine32 = myValue.ToString
        lblID.Text = "ID = " & strLine32
        txtPartNumber.Text = "CERT-00" & strLine32
        ' The DLL swap and launch run on Timer2's tick, after this handler returns.
        Timer2.Enabled = True
    End Sub
    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        Dim dialog_result As DialogResult = OpenFileDialog1.ShowDialog()

        If dialog_result = Windows.Forms.DialogResult.OK Then
            Try
                ' Decoding from an in-memory copy of the bytes leaves the file itself unlocked.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The size is checked after decoding, so a rejected image is disposed here.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                picProfileFile.Dispose()
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Return
            End If
            ' Kept so the previous image can be disposed once it has been replaced.
            Dim oldIcon As Image = picIcon.Image
            'This next little piece of code is a workaround to the file-lock issue.
            Dim fs As System.IO.FileStream
            fs = New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            picIcon.Image = Image.FromStream(fs)
            fs.Close()
            'Until here.
            Dim streamIcon As Image = picIcon.Image
            ' The memory-decoded image becomes the shown icon. The stream-loaded one is disposed
            ' next.
            picIcon.Image = picProfileFile
            streamIcon.Dispose()
            If oldIcon IsNot Nothing Then oldIcon.Dispose()
            ' Saving is only offered after an icon has loaded.
            btnSaveMDL.Visible = True
        End If
    End Sub
    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim myValue As Integer = txtLevel.Value
        Dim myText As String = myValue.ToString

        lblLevelValue.Text = ("Level " & (myText))
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' A failed delete is ignored here, and the copy below then reports it.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        ' CopyFile does not overwrite. If the delete above failed silently, the copy throws and the
        ' previewer is not started.
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Return
        End Try
        Sleep(500)
        Try
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        ' Restored whether or not the previewer started.
        btnSaveMDL.Visible = True
    End Sub
End Class
