Imports System.IO

Public Class formModPowerSupply
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing
    Private picProfileFile As Image
    Private strSelectedCurrency As String

    Private Sub formModPowerSupply_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Defaults, currency and ID are set on the first tick after Load rather than in Load itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        'disable this timer to prevent recursive events upon the load event
        Timer1.Enabled = False
        ' Each index must fall within that list's designer items, or setting it throws.
        txtData1.SelectedIndex = 1
        txtData2.SelectedIndex = 3
        txtData3.SelectedIndex = 1
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 1
        txtData6.SelectedIndex = 1
        txtData7.SelectedIndex = 1
        txtData8.SelectedIndex = 0
        txtData9.SelectedIndex = 0
        txtData10.SelectedIndex = 0
        txtData12.Text = "https://www.hardware-mods.example"

        '*Get currency value from updated settings file
        Dim lines As String() = IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' Only the first line is read. A currency name not listed below leaves the designer text
        ' "$1" in place.
        strSelectedCurrency = lines(0)
        If strSelectedCurrency = "US Dollar" Then lblPrice.Text = "$1"
        If strSelectedCurrency = "Euro" Then lblPrice.Text = "€1"
        If strSelectedCurrency = "Canadian Dollar" Then lblPrice.Text = "CAD 1"
        If strSelectedCurrency = "British Pound" Then lblPrice.Text = "£1"
        If strSelectedCurrency = "Japanese Yen" Then lblPrice.Text = "¥1"

        '*Read automated index from a textfile.
        Dim txtreader As String = File.ReadAllLines(".\meshes\interactive\index_psu.txt")(0)
        Dim x As Integer
        x = CInt(txtreader)
        x = x + 1
        txtreader = x.ToString()
        lblID.Text = "ID = " & txtreader
        ' The ID is not padded to a fixed width: ID 12 gives "PSU-0012".
        txtPartNumber.Text = "PSU-00" & txtreader.ToString()

    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim x As Integer
        x = txtPrice.Value
        Dim y As String = x.ToString()
        ' With an unlisted currency, the label never follows the slider.
        If strSelectedCurrency = "US Dollar" Then lblPrice.Text = "$" & y
        If strSelectedCurrency = "Euro" Then lblPrice.Text = "€" & y
        If strSelectedCurrency = "Canadian Dollar" Then lblPrice.Text = "CAD " & y
        If strSelectedCurrency = "British Pound" Then lblPrice.Text = "£" & y
        If strSelectedCurrency = "Japanese Yen" Then lblPrice.Text = "¥" & y

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Timer2 shows the button again once the helper has been started, so a second save cannot
        ' begin with the same index before then.
        btnSaveMDL.Visible = False
        Dim sourceFILENAME As String = "error.mdl"
        Dim sourceFILENAMEpng As String
        Dim categoryGROUP As String = "33"
        Dim x As Integer

        '*If no files are loaded, show an error message
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        '*Read automated index from a textfile.
        x = Integer.Parse(IO.File.ReadAllLines(".\meshes\interactive\index_psu.txt")(0))
        x = x + 1
        sourceFILENAME = "psu" & x.ToString & ".mdl"
        sourceFILENAMEpng = "psu" & x.ToString & ".png"

        '*Check for successful save
        Try
            'copy mdl to directory
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & sourceFILENAME)
        Catch ex As Exception
            MsgBox("Can't copy model file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        'Save picture file under the .png name
        Try
            ' Any failure to write the icon is swallowed, so the save carries on without it.
            picIcon.Image.Save(".\meshes\interactive\" & sourceFILENAMEpng, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
        End Try
        '*Create new text file to store current item's index number
        Using writer As New StreamWriter(".\meshes\interactive\index_psu.txt")
            ' The helper reads the index and the dataStorage files written below, so each write
            ' replaces the whole file with a single line.
            writer.WriteLine(x)
        End Using
        '*Create new text file to store current item's manufacturer
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using
        '*Create new text file to store current item's part number
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using
        '*Create new text file to store current item's website
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using
        '*Create new text file to store current item's price value
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' Price is written as the bare slider number (1 to 1000), with no currency sign.
            writer.WriteLine(txtPrice.Value)
        End Using
        '*Create new text file to store current item's level value
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            ' Level is the slider value, 1 to 9.
            writer.WriteLine(txtLevel.Value)
        End Using
        '*Create new text file to store current item's custom value 1 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writer.WriteLine(txtData1.Text)
        End Using
        '*Create new text file to store current item's custom value 2 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            writer.WriteLine(txtData2.Text)
        End Using
        '*Create new text file to store current item's custom value 3 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            writer.WriteLine(txtData3.Text)
        End Using
        '*Create new text file to store current item's custom value 4 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            writer.WriteLine(txtData4.Text)
        End Using
        '*Create new text file to store current item's custom value 5 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            writer.WriteLine(txtData5.Text)
        End Using
        '*Create new text file to store current item's custom value 6 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            writer.WriteLine(txtData6.Text)
        End Using
        '*Create new text file to store current item's custom value 7 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            writer.WriteLine(txtData7.Text)
        End Using
        '*Create new text file to store current item's custom value 8 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            writer.WriteLine(txtData8.Text)
        End Using
        '*Create new text file to store current item's custom value 9 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage14.txt")
            writer.WriteLine(txtData9.Text)
        End Using
        '*Create new text file to store current item's custom value 10 from the 12 available
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage15.txt")
            writer.WriteLine(txtData10.Text)
        End Using
        '*Create new text file to store current item's group value for categories
        Using writer As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            ' This is always "33" for this form.
            writer.WriteLine(categoryGROUP)
        End Using
        '*Show the next index
        Dim txtreader As String = File.ReadAllLines(".\meshes\interactive\index_psu.txt")(0)
        Dim z As Integer
        z = CInt(txtreader)
        z = z + 1
        txtreader = z.ToString()
        lblID.Text = "ID = " & txtreader
        txtPartNumber.Text = "PSU-00" & txtreader.ToString()

        ' The helper is started from Timer2's tick instead of from this click handler.
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If (OpenFileDialog2.ShowDialog() = DialogResult.OK) Then
            ' sourcePath changes only when the dialog returns OK.
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            Try
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' If the file is over 800,000 bytes, the previous icon stays and Save is not enabled.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If
            Dim fs As New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim oldIcon As Image = picIcon.Image
            picIcon.Image = Image.FromStream(fs)
            fs.Close()
            Dim streamIcon As Image = picIcon.Image
            picIcon.Image = picProfileFile
            streamIcon.Dispose()
            If oldIcon IsNot Nothing Then oldIcon.Dispose()
            ' Save is offered only once an icon has been chosen. A model is checked for on click.
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim x As Integer
        x = txtLevel.Value
        Dim y As String = x.ToString()
        lblLevelValue.Text = "Level " & y
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' The copy below does not overwrite. If this delete fails and the file remains,
            ' CopyFile throws.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
            'nevermind if acknex.dll can not be deleted
        End Try
        'wait 0.5 second
        Sleep(500)
        'copy acknex to main folder
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        ' Sleep blocks the UI thread for half a second each time.
        Sleep(500)
        'open mini_addhardware.exe
        Try
            ' A failed start is reported, and the Save button is shown again either way.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
        '*end mini add hardware
    End Sub

End Class
