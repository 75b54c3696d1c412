' Registers a new display item from a chosen model file, a PNG icon, a price, a level and several
' text and list fields. The counter file index_display.txt holds the last saved number.
' Timer1_Tick shows the next number as the ID and part number. btnSaveMDL_Click_1 copies the model
' and icon into the interactive meshes folder under that number, writes each field to its own
' one-line file and advances the counter. The currency name read at startup sets the price label
' prefix. After a save, Timer2 swaps a DLL in the program folder for one from a subfolder, then
' starts a helper executable.
Imports System.IO
Imports System.IO.Compression
Imports System.IO.Compression.ZipFile
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Public Class formModDisplay

    ''' <summary>
    ''' Blocks the calling UI thread for the given milliseconds; Timer2_Tick uses it to pause
    ''' between the DLL delete, the copy and the launch.
    ''' </summary>
    <DllImport("kernel32", SetLastError:=True)> _
    Public Shared Sub Sleep(ByVal dwMilliseconds As Integer)
    End Sub

    ''' <summary>
    ''' Set to the folder of the model picked in btnLoadMDL_Click_1; it is public so other code can
    ''' read it.
    ''' </summary>
    Public sourcePath As String = Nothing

    ''' <summary>
    ''' Holds the icon decoded from an in-memory copy of the file's bytes; this is the image picIcon
    ''' ends up showing and saving.
    ''' </summary>
    Dim picProfileFile As Image

    ''' <summary>
    ''' Set once from the settings file in Timer1_Tick and reused by txtPrice_Scroll; a name
    ''' matching none of the five checks leaves the price label unchanged.
    ''' </summary>
    Dim strSelectedCurrency As String

    Private Sub formModDisplay_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Setup waits for the first Timer1 tick, and the tick disables the timer so setup runs
        ' only once.
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False

        ' Setting SelectedIndex to 0 throws if a list has no items.
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData7.SelectedIndex = 0
        txtData8.SelectedIndex = 0
        txtData9.SelectedIndex = 0
        txtData12.Text = "https://www.pc-fix-game.example"

        ' Only the first line is used; a missing file throws and stops the rest of setup.
        Dim strSettings As String() = File.ReadAllLines(".\settings\OptionsCurrency.txt")

        strSelectedCurrency = strSettings(0)

        ' The label starts at a price of 1; each later scroll replaces the number with the track
        ' bar value.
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

        ' The file's first line is the last saved number and the shown ID is one more. If the file
        ' holds 7, the label reads ID = 8 and the part number is DSPLY-008; 12 gives DSPLY-0013,
        ' since "00" is always prepended.
        Dim objReader As String() = File.ReadAllLines(".\meshes\interactive\index_display.txt")

        Dim nextDataSet As String = objReader(0)

        Dim nextDataSetNumber As Integer = CInt(nextDataSet)

        nextDataSetNumber = nextDataSetNumber + 1

        nextDataSet = nextDataSetNumber.ToString()

        lblID.Text = ("ID = " + nextDataSet)

        txtPartNumber.Text = ("DSPLY-00" + nextDataSet)

    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll

        ' The label is rebuilt from the current value. For example, Euro with a value of 25 shows
        ' "€25".
        Dim intPrice As Integer = txtPrice.Value
        Dim strPrice As String = intPrice.ToString

        If strSelectedCurrency = "US Dollar" Then

            lblPrice.Text = ("$" + strPrice)

        End If

        If strSelectedCurrency = "Euro" Then

            lblPrice.Text = ("€" + strPrice)

        End If

        If strSelectedCurrency = "Canadian Dollar" Then

            lblPrice.Text = ("CAD " + strPrice)

        End If

        If strSelectedCurrency = "British Pound" Then

            lblPrice.Text = ("£" + strPrice)

        End If

        If strSelectedCurrency = "Japanese Yen" Then

            lblPrice.Text = ("¥" + strPrice)

        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' Hidden while saving so the save can't start twice; failure exits re-show it here, and
        ' the success path re-shows it in Timer2_Tick.
        btnSaveMDL.Visible = False

        'This is error placeholder without convert would use error.mdl and error.png if data is not saved correctly
        Dim strModelFileName As String = "error.mdl"

        Dim strIconFileName As String

        Dim intNewFileNumber As Integer

        Dim groupNumber As String = "24"

        ' A missing model is detected by the label still holding its initial text, which the load
        ' dialog replaces with the file path.
        If lblFileName.Text = ("No Model Loaded!") Then

            MsgBox("Must load a model file (.mdl)")

            btnSaveMDL.Visible = True

            Exit Sub

        End If

        ' Uses the same number the form displays: if the file holds 7, the files are display8.mdl
        ' and display8.png.
        Dim objReader As String() = File.ReadAllLines(".\meshes\interactive\index_display.txt")

        Dim nextDataSet As String = objReader(0)

        intNewFileNumber = Integer.Parse(nextDataSet)

        intNewFileNumber = intNewFileNumber + 1

        strModelFileName = ("display" + intNewFileNumber.ToString() + ".mdl")

        strIconFileName = ("display" + intNewFileNumber.ToString() + ".png")

        Try

            ' File.Copy without overwrite fails if the target already exists. The handler then
            ' returns before any data file or the counter is written, so the next attempt uses the
            ' same number.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" + strModelFileName)

        Catch ex As Exception

            MsgBox("Could not copy the model file: " + ex.Message)

            btnSaveMDL.Visible = True

            Exit Sub

        End Try

        Try

            ' If no icon was loaded, picIcon.Image is Nothing and the exception is swallowed, so
            ' saving continues without a PNG.
            picIcon.Image.Save(".\meshes\interactive\" + strIconFileName, Imaging.ImageFormat.Png)

        Catch ex As Exception

        End Try

        'Store Text User Inputed data into text files.

        Using writer As New StreamWriter(".\meshes\interactive\index_display.txt")

            ' Advances the counter before the data files are written, so the next save gets a new
            ' number.
            writer.WriteLine(intNewFileNumber)

        End Using

        ' Each field maps to a fixed numbered file, and each file is overwritten in full on every
        ' save, so only the latest item's values remain.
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

            ' Price and level are stored as raw track bar integers, without the currency prefix.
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

        Using writer As New StreamWriter(".\meshes\interactive\dataStorage14.txt")

            writer.WriteLine(txtData9.Text)

        End Using

        ' The same group number, "24", is written on every save.
        Using writer As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")

            writer.WriteLine(groupNumber)

        End Using

        ' Re-reads the counter just written, so after saving item 8 the form shows ID = 9 for the
        ' next entry.
        Dim nextDataSet2 As String = File.ReadAllLines(".\meshes\interactive\index_display.txt")(0)

        Dim nextDataSetNumber As Integer = CInt(nextDataSet2)

        nextDataSetNumber = nextDataSetNumber + 1

        nextDataSet2 = nextDataSetNumber.ToString()

        lblID.Text = ("ID = " + nextDataSet2)

        txtPartNumber.Text = ("DSPLY-00" + nextDataSet2)

        ' The DLL swap and helper launch run on Timer2's next tick, after this handler returns.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Cancelling the dialog leaves the previous model path and label in place.
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)

            lblFileName.Text = OpenFileDialog2.FileName

        End If

    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click

        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Try
                ' Decoding from a MemoryStream of the bytes keeps the image independent of the
                ' file.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            ' The size is checked after decoding; over 800000 bytes, the decoded image is disposed
            ' and picIcon keeps its previous image.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
                Exit Sub
            End If

            Using fs As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)

                picIcon.Image = System.Drawing.Image.FromStream(fs)

            End Using

            ' Replaces the image loaded from the stream, so the image read from the file's bytes
            ' is the one shown and saved.
            Dim streamImage As Image = picIcon.Image
            picIcon.Image = picProfileFile
            streamImage.Dispose()

            ' Opening an icon makes the save button visible again.
            btnSaveMDL.Visible = True

        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll

        Dim intLevel As Integer = txtLevel.Value
        Dim strLevel As String = intLevel.ToString

        ' A value of 3 shows "Level 3".
        lblLevelValue.Text = ("Level " + strLevel)

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' One-shot: the timer is disabled so this runs once per save.
        Timer2.Enabled = False

        Try
            ' Delete errors are ignored. If the old file remains, the following CopyFile without
            ' overwrite throws and the swap is abandoned.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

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
            ' A failed launch is reported, but the save button is still re-shown below.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub
End Class
