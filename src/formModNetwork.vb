Imports System.IO
Public Class formModNetwork

  Public sourcePath As String = Nothing
  Dim picProfileFile As Image
  Dim strSelectedCurrency As String

  Public Declare Ansi Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

  Private Sub formModNetwork_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    ' The remaining setup runs on the first Timer1 tick, after the form has loaded.
    Timer1.Enabled = True
  End Sub
  Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    ' Disabling the timer first makes the setup run only once.
    Timer1.Enabled = False

    'optional fields
    txtData1.SelectedIndex = 0
    ' As with txtData1, index 0 is selected so each list has text to save. DropDownList boxes stay
    ' empty until an item is chosen.
    txtData2.SelectedIndex = 0
    txtData3.SelectedIndex = 0
    txtData4.SelectedIndex = 0
    txtData5.SelectedIndex = 0

    'website
    txtData12.Text = "https://www.game-home.example"

    'get currency type
    Dim strArray() As String
    ' Only the first line is read, and an empty file throws here. An unknown currency name leaves
    ' lblPrice as set in the designer.
    strArray = File.ReadAllLines(".\settings\OptionsCurrency.txt")
    strSelectedCurrency = strArray(0)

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

    'generate new id number
    Dim strLoopStop As String = File.ReadAllLines(".\meshes\interactive\index_network.txt")(0)
    ' The first line must be a whole number, or the implicit conversion throws. The prefix is
    ' fixed, not padding, so 12 gives NET-0012.
    Dim intLoopStop As Integer = strLoopStop
    intLoopStop += 1
    strLoopStop = intLoopStop.ToString

    lblID.Text = "ID = " & strLoopStop
    txtPartNumber.Text = "NET-00" & strLoopStop

  End Sub
  Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
    'get numbers only
    Dim intPrice As Integer = txtPrice.Value
    ' Uses the same format as the load-time label. The slider runs from 1 to 5000 in whole units.
    Dim strPrice As String = intPrice.ToString

    'add currency symbol
    If strSelectedCurrency = "US Dollar" Then
      lblPrice.Text = "$" & strPrice
    End If
    If strSelectedCurrency = "Euro" Then
      lblPrice.Text = "€" & strPrice
    End If
    If strSelectedCurrency = "Canadian Dollar" Then
      lblPrice.Text = "CAD " & strPrice
    End If
    If strSelectedCurrency = "British Pound" Then
      lblPrice.Text = "£" & strPrice
    End If
    If strSelectedCurrency = "Japanese Yen" Then
      lblPrice.Text = "¥" & strPrice
    End If
  End Sub

  Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
    ' Hidden until Timer2 has launched the helper, so the same entry cannot be saved again in
    ' between.
    btnSaveMDL.Visible = False

    Dim strOldFileName As String = "error.mdl"
    Dim strOldFileNameImage As String
    Dim intNewFileNumber As Integer
    ' Written to ENGINEactiveGroup.txt before the helper starts.
    Dim strGroupNumber As String = "22"

    ' The only model check is this label text, which btnLoadMDL_Click_1 sets.
    If lblFileName.Text = "No Model Loaded!" Then
      MsgBox("Must load a model file (.mdl)")
      btnSaveMDL.Visible = True
      Exit Sub
    End If

    'get last generated file's number
    intNewFileNumber = Integer.Parse(File.ReadAllLines(".\meshes\interactive\index_network.txt")(0))

    'add one to make new filename
    intNewFileNumber += 1

    'set newfilename to .mdl file name
    strOldFileName = "network" & intNewFileNumber.ToString & ".mdl"
    strOldFileNameImage = "network" & intNewFileNumber.ToString & ".png"

    'save mdl file
    Try
      ' If a file of this name already exists, the copy throws and the save stops, so the
      ' existing file stays.
      File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strOldFileName)
    Catch ex As Exception
      MsgBox("Can't copy model file")
      btnSaveMDL.Visible = True
      Exit Sub
    End Try
    'save image file
    Try
      picIcon.Image.Save(".\meshes\interactive\" & strOldFileNameImage, System.Drawing.Imaging.ImageFormat.Png)
    Catch ex As Exception
    End Try


    'save new entry numbers
    Using outputFile As New StreamWriter(".\meshes\interactive\index_network.txt")
      outputFile.WriteLine(intNewFileNumber)
    End Using

    'save datastorage files
    Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
      outputFile.WriteLine(txtManufacturer.Text)
    End Using

    Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
      outputFile.WriteLine(txtPartNumber.Text)
    End Using

    Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
      outputFile.WriteLine(txtData12.Text) 'website
    End Using

    Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
      outputFile.WriteLine(txtPrice.Value) 'price
    End Using

    Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
      outputFile.WriteLine(txtLevel.Value) 'level
    End Using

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

    Using outputFile As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
      outputFile.WriteLine(strGroupNumber)
    End Using

    '______________________________________________________________
    'generate new id number
    Dim strLoopStop As String = File.ReadAllLines(".\meshes\interactive\index_network.txt")(0)
    ' Rereads the index just written, so the form shows the next free ID. After saving 8 it shows
    ' ID = 9 and NET-009.
    Dim intLoopStop As Integer = strLoopStop
    intLoopStop += 1
    strLoopStop = intLoopStop.ToString


    lblID.Text = "ID = " & strLoopStop
    txtPartNumber.Text = "NET-00" & strLoopStop
    '______________________________________________________________

    Timer2.Enabled = True

  End Sub

  Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
    OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

    If (OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
      sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
      lblFileName.Text = OpenFileDialog2.FileName
    End If
  End Sub
  Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
    OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

    If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

      'Set pictureFile to selected file
      Try
        picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
      Catch ex As Exception
        MsgBox("Can't open the image file: " & ex.Message)
        Exit Sub
      End Try

      'Do nothing if icon over 800kb
      Dim fileLength As Long = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length
      ' The limit is 800,000 bytes, measured on the file on disk.
      If fileLength > 800000 Then
        MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
        Exit Sub
      End If

      'Open file into a filestream
      Dim fs As System.IO.FileStream
      fs = New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

      'Show picture. For some reason if it is not shown first it will not save later
      Dim oldIcon As Image = picIcon.Image
      picIcon.Image = System.Drawing.Image.FromStream(fs)
      Dim streamIcon As Image = picIcon.Image

      'Close file filestream
      fs.Close()


      'Show picture again in picIcon. For some reason if it is not shown first it will not save later
      picIcon.Image = picProfileFile
      streamIcon.Dispose()
      If oldIcon IsNot Nothing Then oldIcon.Dispose()

      'show the save profile button
      btnSaveMDL.Visible = True

    End If
  End Sub
  Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
    'level
    Dim intLevel As Integer = txtLevel.Value
    Dim strLevel As String = intLevel.ToString
    lblLevelValue.Text = "Level " & strLevel

  End Sub

  Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
    Timer2.Enabled = False

    Dim fileName As String
    Dim destFile As String

    'delete old files
    Try
      ' CopyFile below throws if the destination already exists, so the old copy is removed first.
      ' A failed delete, such as when no file is present, is ignored.
      My.Computer.FileSystem.DeleteFile(".\acknex.dll")
    Catch ex As Exception
    End Try
    ' Sleep blocks the UI thread for 500 ms each time.
    Sleep(500) 'allow other sleep command over timer to work more accurately
    'copy templates dll
    fileName = ".\sub\add_hardware\acknex.dll"
    destFile = ".\acknex.dll"
    Try
      My.Computer.FileSystem.CopyFile(fileName, destFile)
    Catch ex As Exception
      MsgBox("Can't replace acknex.dll")
      btnSaveMDL.Visible = True
      Exit Sub
    End Try

    'fix errors with incompatible DLL
    Sleep(500) 'allow other sleep command over timer to work more accurately

    'Start the add hardware program
    Try
      Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
    Catch ex As Exception
      MsgBox("Can't find file mini_addhardware.exe")
    End Try

    ' Shown again after the launch attempt, whether or not it succeeded.
    btnSaveMDL.Visible = True

  End Sub

End Class
