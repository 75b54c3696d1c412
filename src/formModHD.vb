' Builds a new "hd" entry from a chosen model file, a PNG icon, a price, a level and several list
' choices, and stores it under .\meshes\interactive. Timer1 finishes setup once the form has
' loaded: it reads the currency name and the last used ID from text files. btnLoadMDL_Click_1 and
' btnOpenIcon_Click gather the inputs that btnSaveMDL_Click_1 later copies and writes, and the
' save button only appears once an icon is loaded. A successful save enables Timer2, which
' replaces acknex.dll and starts mini_addhardware.exe. While a save runs the save button stays
' hidden, and each path out shows it again.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.IO.Compression
Imports System.Drawing
Imports System.Drawing.Imaging

Public Class formModHD

    ''' <summary>
    ''' Holds the icon now shown in picIcon, decoded from a byte copy of the file.
    ''' </summary>
    Dim picProfileFile As System.Drawing.Image
    ''' <summary>
    ''' Taken from the first line of OptionsCurrency.txt; a name other than the five handled leaves
    ''' lblPrice unchanged here and in txtPrice_Scroll.
    ''' </summary>
    Dim strSelectedCurrency As String
    ''' <summary>
    ''' Set to the folder of the model chosen in btnLoadMDL_Click_1.
    ''' </summary>
    Public sourcePath As String = Nothing
    Private Sub formModHD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup runs on Timer1's first tick, after Load has returned.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the setup runs only once.
        Timer1.Enabled = False
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData12.Text = "https://www.game-site.example"

        Dim readText() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = readText(0)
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


        Dim strTemp As String
        Dim intTemp As Integer

        ' The index file holds the last used ID, so the shown ID is one higher: a stored 41 gives
        ' "ID = 42" and part number "hd-0042". A non-numeric line throws in CInt.
        strTemp = File.ReadAllLines(".\meshes\interactive\index_hd.txt")(0)
        intTemp = CInt(strTemp)
        intTemp = intTemp + 1
        strTemp = intTemp.ToString
        lblID.Text = "ID = " & strTemp

        txtPartNumber.Text = "hd-00" & strTemp


    End Sub

    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Appends the slider value to the currency symbol, e.g. 25 with Euro gives "€25".
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim sTemp As String
        Dim n As Integer

        n = txtPrice.Value
        sTemp = n.ToString

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & sTemp
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & sTemp
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & sTemp
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & sTemp
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & sTemp
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hidden so the save cannot start twice; every early return shows it again, and on success
        ' Timer2 does.
        btnSaveMDL.Visible = False
        Dim strModelName As String = "error.mdl"
        Dim strIconName As String
        Dim intTemp As Integer
        Dim strType As String

        strType = "7"

        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Return
        End If

        ' Read information values
        intTemp = Integer.Parse(File.ReadAllLines(".\meshes\interactive\index_hd.txt")(0))
        intTemp = intTemp + 1
        ' Uses the same stored ID plus one as Timer1, so a stored 41 gives hd42.mdl and hd42.png.
        strModelName = "hd" + intTemp.ToString + ".mdl"
        strIconName = "hd" + intTemp.ToString + ".png"

        ' Copy Model
        Try
            ' File.Copy does not overwrite. On any failure here the save stops before the text
            ' files are written.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" + strModelName)
        Catch ex As Exception
            MsgBox(ex.Message)
            btnSaveMDL.Visible = True
            Return
        End Try

        ' Copy Icon Image
        Try
            ' A failed icon save, including picIcon.Image being Nothing, is ignored and the save
            ' goes on.
            picIcon.Image.Save(".\meshes\interactive\" + strIconName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try


        ' Write Information
        Using writer As New StreamWriter(".\meshes\interactive\index_hd.txt")
            ' Writing the new ID back makes the next save pick the next number. Each StreamWriter
            ' here replaces its file with a single line.
            writer.WriteLine(intTemp)
        End Using

        ' dataStorage1 to 11 hold, in order, manufacturer, part number, link, price, level and the
        ' six list choices.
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

        ' The group value written is always the fixed "7".
        Using writer As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(strType)
        End Using

        Dim strTemp As String
        Dim intTest As Integer


        ' Re-reading the ID just written shows the ID that the next save will use.
        strTemp = File.ReadAllLines(".\meshes\interactive\index_hd.txt")(0)
        intTest = CInt(strTemp)
        intTest = intTest + 1
        strTemp = intTest.ToString
        lblID.Text = "ID = " & strTemp

        txtPartNumber.Text = "hd-00" & strTemp


        ' The DLL swap and launch happen on Timer2's tick, after this handler returns.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' Changing this label away from "No Model Loaded!" is what lets the save go ahead.
            lblFileName.Text = (OpenFileDialog2.FileName)
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim oldImage As System.Drawing.Image = picIcon.Image
            ' Size is checked before decoding; files over 800000 bytes are rejected and the
            ' current icon is kept.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                ' File too large
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            Else
                Using s As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                    Try
                        ' Test decode only: the image is disposed at once and the Using block
                        ' closes the file.
                        Drawing.Image.FromStream(s).Dispose()
                    Catch ex As Exception
                        MsgBox("Can't open the image file: " & ex.Message)
                        Exit Sub
                    End Try
                End Using
            End If
            ' Decoding from an in-memory copy leaves the file unlocked. The old image is disposed
            ' only after picIcon has been given the new one.
            picProfileFile = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            picIcon.Image = picProfileFile
            If oldImage IsNot Nothing Then oldImage.Dispose()
            ' The save button first appears here, once a valid icon is loaded.
            btnSaveMDL.Visible = True
        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll

        Dim sTemp As String
        Dim n As Integer

        n = txtLevel.Value
        sTemp = n.ToString

        ' E.g. a slider value of 3 shows "Level 3".
        lblLevelValue.Text = "Level " & sTemp
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' Delete errors are ignored; if the old DLL remains, the copy below fails because it
            ' does not overwrite.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        ' Sleep blocks the UI thread for 500 ms.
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
            ' A failed start only shows a message; the save button is shown again in either case.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub


End Class
