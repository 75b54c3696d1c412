' Lets the user describe a desktop computer item, choose a model file and a PNG icon, and save
' them into the interactive meshes folder under the next number after the one stored in
' index_desktop.txt. Timer1 fills in the defaults once, reading the currency setting and the
' stored index to preview the ID and part number. Saving copies the model and icon, stores the new
' index, writes each field to its own dataStorage file, then starts Timer2. Timer2 puts the
' add_hardware copy of acknex.dll in place and launches mini_addhardware.exe. The save button is
' hidden while a save runs and is shown again once an icon has loaded.
Imports System.IO

Public Class formModComputerFull
    Public sourcePath As String = Nothing
    Private picProfileFile As Image
    ''' <summary>
    ''' Holds the first line of OptionsCurrency.txt. It is set by Timer1 and read on each price
    ''' scroll. Only five exact names pick a symbol, and any other value leaves lblPrice unchanged.
    ''' </summary>
    Private strSelectedCurrency As String

    ''' <summary>
    ''' Blocks the calling thread, which here is the form's own thread, for the given number of
    ''' milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub formModComputerFull_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes this setup run only on the first tick.
        Timer1.Enabled = False
        ' Index 0 needs each list to hold at least one item, or the assignment throws.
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
        txtData12.Text = "https://www.mod-portal.example"
        ' ReadAllLines followed by (0) throws if the settings file is missing or empty.
        Dim strLines() As String = IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = strLines(0)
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
        ' The preview ID is the stored index plus one. A stored 7 gives "ID = 8" and "DSKTP-008".
        ' A stored 10 gives "DSKTP-0011", because the zeros are a fixed prefix, not padding.
        Dim strP2 As String = IO.File.ReadAllLines(".\meshes\interactive\index_desktop.txt")(0)
        Dim I2 As Integer = CInt(strP2)
        I2 += 1
        strP2 = I2.ToString
        lblID.Text = "ID = " + strP2
        txtPartNumber.Text = "DSKTP-00" + strP2
    End Sub

    ''' <summary>
    ''' Rebuilds the price label from the slider value with the same currency mapping that Timer1
    ''' uses.
    ''' </summary>
    Private Sub txtPrice_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.Scroll
        Dim strVal As Integer
        strVal = txtPrice.Value
        Dim strPrc As String
        strPrc = strVal.ToString
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + strPrc
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + strPrc
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " + strPrc
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + strPrc
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + strPrc
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveMDL.Click
        ' Hiding the button stops a second click while the save and the Timer2 work run.
        btnSaveMDL.Visible = False
        Dim strModelFileName As String = "error.mdl"
        Dim strIconFileName As String
        Dim iP1 As Integer
        Dim infoGroup As String = "15"
        ' The check compares against the exact placeholder text, which a successful model load
        ' replaces with the file path.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Return
        End If
        ' Uses the same number as the preview, so a stored 7 produces desktop8.mdl and
        ' desktop8.png.
        iP1 = Integer.Parse(IO.File.ReadAllLines(".\meshes\interactive\index_desktop.txt")(0))
        iP1 += 1
        strModelFileName = "desktop" + iP1.ToString + ".mdl"
        strIconFileName = "desktop" + iP1.ToString + ".png"
        Dim strP1 As String
        Dim I1 As Integer
        Try
            ' File.Copy without overwrite throws if the target exists, and the Catch then stops
            ' the save.
            IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" + strModelFileName)
        Catch ex As Exception
            MsgBox("Can't copy model file: " + ex.Message)
            btnSaveMDL.Visible = True
            Return
        End Try
        Try
            ' Any failure to write the icon is ignored, and the save goes on without it.
            picIcon.Image.Save(".\meshes\interactive\" + strIconFileName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
        End Try
        ' The index is written only after the model and icon copies, so the next save gets new
        ' file names. A failed icon save is swallowed above and still uses up the number.
        Using writer = New StreamWriter(".\meshes\interactive\index_desktop.txt")
            writer.WriteLine(iP1)
        End Using
        ' Each field goes to its own numbered file, which each save overwrites. In order: 1
        ' manufacturer, 2 part number, 3 the link field, 4 price, 5 level, and 6 to 15 the ten
        ' lists.
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            writer.WriteLine(txtPrice.Value)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            writer.WriteLine(txtLevel.Value)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writer.WriteLine(txtData1.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            writer.WriteLine(txtData2.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            writer.WriteLine(txtData3.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            writer.WriteLine(txtData4.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            writer.WriteLine(txtData5.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            writer.WriteLine(txtData6.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            writer.WriteLine(txtData7.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            writer.WriteLine(txtData8.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage14.txt")
            writer.WriteLine(txtData9.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\dataStorage15.txt")
            writer.WriteLine(txtData10.Text)
        End Using
        Using writer = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(infoGroup)
        End Using

        ' Re-reads the index just written to move the preview on to the next number. After saving
        ' 8, the form shows ID = 9.
        strP1 = IO.File.ReadAllLines(".\meshes\interactive\index_desktop.txt")(0)
        I1 = CInt(strP1)
        I1 += 1
        strP1 = I1.ToString
        lblID.Text = "ID = " + strP1
        txtPartNumber.Text = "DSKTP-00" + strP1

        ' The dll swap and the launch run on Timer2's tick, after this handler has returned.
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' Showing the full path replaces the placeholder, so the save check passes. The save
            ' copies from OpenFileDialog2.FileName.
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The size is checked before the file is loaded. Rejecting it leaves the save
            ' button in its current state.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Return
            End If
            ' The old image is kept so it can be disposed once the picture box no longer uses it.
            Dim oldIcon As Image = picProfileFile
            Try
                ' Loading from a MemoryStream of the file's bytes means the image does not keep
                ' the PNG file open.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The image read through this stream is shown only briefly. It is swapped for
            ' picProfileFile and then disposed.
            Dim fs As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
            picIcon.Image = Image.FromStream(fs)
            fs.Close()
            Dim streamImage As Image = picIcon.Image
            picIcon.Image = picProfileFile
            streamImage.Dispose()
            If oldIcon IsNot Nothing Then oldIcon.Dispose()
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLevel.Scroll
        Dim strVal As Integer
        strVal = txtLevel.Value
        Dim strLev As String
        strLev = strVal.ToString
        lblLevelValue.Text = "Level " + strLev
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Turning the timer off first makes this run once for each save.
        Timer2.Enabled = False
        Try
            ' A failed delete, for example when the file is absent, is ignored. The copy below
            ' then throws if the old file is still there, because CopyFile does not overwrite by
            ' default.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        ' Pauses for 500 ms, during which the form does not respond.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Return
        End Try
        Sleep(500)
        Try
            ' A failed launch only shows a message. The save button is shown again either way.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub

End Class
