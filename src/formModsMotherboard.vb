Imports System.Drawing.Imaging
Imports System.IO

Public Class formModsMotherboard

    ''' <summary>
    ''' Holds the folder of the model file chosen in btnLoadMDL_Click_1; it is set there and not
    ''' read anywhere else in this class.
    ''' </summary>
    Public sourcePath As String = Nothing

    ''' <summary>
    ''' Holds the icon image currently shown in picIcon, so that it can be disposed when a new icon
    ''' replaces it.
    ''' </summary>
    Private picProfileFile As Image 'profile picture memory stream
    ''' <summary>
    ''' Set from the first line of the currency settings file on the first Timer1 tick. Both the
    ''' tick and the price slider use it to pick the symbol in lblPrice; a name that matches none of
    ''' the five cases leaves lblPrice unchanged.
    ''' </summary>
    Private strSelectedCurrency As String

    ''' <summary>
    ''' Blocks the calling thread, here the UI thread, for the given number of milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Setup is deferred to the first Timer1 tick, so it runs only after the form has finished
    ''' loading.
    ''' </summary>
    Private Sub formModsMotherboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so the setup below runs once only.
        Timer1.Enabled = False

        ' Every spec list starts on its first entry, so a save always has a value for each field.
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData7.SelectedIndex = 0
        txtData8.SelectedIndex = 0
        txtData9.SelectedIndex = 0
        txtData10.SelectedIndex = 0

        txtData12.Text = "https://www.repair-game.example"


        'update the currency selector
        Dim strRead() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' For example, a first line of "Euro" makes lblPrice read "€1" until the price slider is
        ' moved.
        strSelectedCurrency = strRead(0)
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

        ' The first line of the index file holds the last saved motherboard ID, and the ID shown
        ' is the next one. For example, a file holding 7 shows "ID = 8".
        Dim strID As String = File.ReadAllLines(".\meshes\interactive\index_mb.txt")(0)

        Dim intActualID As Integer = CInt(strID)
        intActualID += 1
        strID = intActualID.ToString()
        lblID.Text = "ID = " & strID

        ' The "MB-00" prefix is fixed, so ID 8 gives MB-008 and ID 12 gives MB-0012.
        txtPartNumber.Text = "MB-00" & strID

    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll

        ' The slider's integer value is used as is; the label shows the symbol followed by that
        ' number, for example "CAD 25".
        Dim intActualValue As Integer = txtPrice.Value

        Dim strCurrentLevel As String = intActualValue.ToString

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strCurrentLevel
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strCurrentLevel
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & strCurrentLevel
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strCurrentLevel
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strCurrentLevel
        End If

    End Sub

    ''' <summary>
    ''' Copies the model, saves the icon, bumps the index and writes one field per data file. It
    ''' then hands off to Timer2, which swaps the DLL and starts the helper program.
    ''' </summary>
    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' The button is hidden so a second click can't start another save. Each early exit shows
        ' it again, and so does the end of Timer2_Tick.
        btnSaveMDL.Visible = False

        Dim strFileName As String = "error.mdl"
        Dim strImgName As String

        ' The fixed group number written to ENGINEactiveGroup.txt for this part type.
        Dim strGroupNumber As String = "3"

        ' The label only changes from this text once a model has been picked in
        ' btnLoadMDL_Click_1.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        ' The index is read again here, so the file names use the same next ID that the form
        ' showed. For example, 7 in the file gives mb8.mdl and mb8.png.
        Dim strRead() As String = File.ReadAllLines(".\meshes\interactive\index_mb.txt")
        Dim intActualID As Integer = Integer.Parse(strRead(0))
        intActualID += 1

        strFileName = "mb" & intActualID.ToString & ".mdl"
        strImgName = "mb" & intActualID.ToString & ".png"

        Try
            ' The model is copied under the new ID's name. A copy failure stops the save before
            ' any data file is written.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strFileName)
        Catch ex As Exception
            MsgBox("Can't copy the model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Try
            ' If the icon can't be saved, the error is ignored and the save goes on without the
            ' png.
            picIcon.Image.Save(".\meshes\interactive\" & strImgName, ImageFormat.Png)

        Catch ex As Exception

        End Try

        ' The index is overwritten with the new ID, so the next save takes the following number.
        Using fileOutput = New StreamWriter(".\meshes\interactive\index_mb.txt")
            fileOutput.WriteLine(intActualID)
        End Using

        ' Each dataStorage file is recreated and holds one line. The file's number fixes which
        ' field it carries, so the order of these writes must match what reads them.
        Using fileOutput2 = New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            fileOutput2.WriteLine(txtManufacturer.Text)
        End Using

        Using fileOutput3 = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            fileOutput3.WriteLine(txtPartNumber.Text)
        End Using

        Using fileOutput4 = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            fileOutput4.WriteLine(txtData12.Text)
        End Using

        Using fileOutput5 = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' The slider values are stored as plain numbers, without the currency symbol or the
            ' "Level" text.
            fileOutput5.WriteLine(txtPrice.Value)
        End Using

        Using fileOutput6 = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            fileOutput6.WriteLine(txtLevel.Value)
        End Using

        Using fileOutput7 = New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            fileOutput7.WriteLine(txtData1.Text) 'form factor
        End Using

        Using fileOutput8 = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            fileOutput8.WriteLine(txtData2.Text) 'cpu socket type
        End Using

        Using fileOutput9 = New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            fileOutput9.WriteLine(txtData3.Text) 'hard drive interface
        End Using

        Using fileOutput10 = New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            fileOutput10.WriteLine(txtData4.Text) 'ps2 interface
        End Using

        Using fileOutput11 = New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            fileOutput11.WriteLine(txtData5.Text) 'cpu type
        End Using

        Using fileOutput12 = New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            fileOutput12.WriteLine(txtData6.Text) 'memory slots type
        End Using

        Using fileOutput13 = New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            fileOutput13.WriteLine(txtData7.Text) 'max memory
        End Using

        Using fileOutput14 = New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            fileOutput14.WriteLine(txtData8.Text) 'has onboard video
        End Using

        Using fileOutput15 = New StreamWriter(".\meshes\interactive\dataStorage14.txt")
            fileOutput15.WriteLine(txtData9.Text) 'has usb support
        End Using

        Using fileOutput16 = New StreamWriter(".\meshes\interactive\dataStorage15.txt")
            fileOutput16.WriteLine(txtData10.Text) 'has pci support
        End Using

        Using fileOutput17 = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            fileOutput17.WriteLine(strGroupNumber)
        End Using

        ' The index now holds the ID just saved, so adding one again shows the next free ID for
        ' the next part.
        Dim strID As String = File.ReadAllLines(".\meshes\interactive\index_mb.txt")(0)

        Dim intActualID2 As Integer = CInt(strID)
        intActualID2 += 1
        strID = intActualID2.ToString()
        lblID.Text = "ID = " & strID

        txtPartNumber.Text = "MB-00" & strID

        ' The DLL swap and program launch run on the next Timer2 tick, after this handler returns.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        ' Only an OK result records the path; cancelling leaves the earlier choice in place.
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim fileName As String = OpenFileDialog2.FileName
            Dim sourceFolder As String = Path.GetDirectoryName(fileName)

            sourcePath = sourceFolder ' set source path for later

            ' The full path shown here is also the signal btnSaveMDL_Click_1 checks before it will
            ' save.
            lblFileName.Text = OpenFileDialog2.FileName
        End If


    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click

        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The old image is kept so it can be restored if the new file is rejected, or disposed
            ' once the new one is shown.
            Dim oldImage As Image = picProfileFile
            Try
                ' Decoding from a byte copy in memory keeps the png file itself from being locked.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The size limit is checked after decoding. A file over 800,000 bytes is discarded and
            ' the previous icon stays.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                picProfileFile.Dispose()
                picProfileFile = oldImage
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
            Else
                picIcon.Image = picProfileFile
                If oldImage IsNot Nothing Then oldImage.Dispose()
                ' A valid icon makes the save button visible again.
                btnSaveMDL.Visible = True
            End If
        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll

        Dim intActualValue As Integer = txtLevel.Value

        Dim strCurrentLevel As String = intActualValue.ToString

        ' For example, a slider value of 3 shows "Level 3".
        lblLevelValue.Text = "Level " & strCurrentLevel

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' Disabled first so the launch happens once per save.
        Timer2.Enabled = False

        Try
            ' The delete failing is ignored; a failing copy below stops the launch.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try

        ' Half-second pauses are placed around the copy, and they block the UI thread.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll", True)
        Catch ex As Exception
            MsgBox("Can't update acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)

        Try
            ' A failed launch only shows a message; the save already written stays.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub

    ''' <summary>
    ''' The handler is empty, so changing this list has no effect here.
    ''' </summary>
    Private Sub txtData2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtData2.SelectedIndexChanged

    End Sub
End Class
