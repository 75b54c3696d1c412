' Registers a new mounting model from this form. On open, a one-shot timer fills in defaults,
' reads the currency from the settings file and shows the next ID from an index file. Saving
' copies the chosen .mdl file and the icon PNG into meshes\interactive under names built from that
' ID. It then rewrites the index and a set of one-line data files and starts a second one-shot
' timer. That timer replaces acknex.dll from sub\add_hardware and launches mini_addhardware.exe,
' and the save button stays hidden from the click until that timer finishes or a step fails.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Public Class formModRackmounting
    ''' <summary>
    ''' Set to the folder of the chosen model when the model dialog returns OK.
    ''' </summary>
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Blocks the calling thread for the given milliseconds; Timer2_Tick calls it on the UI thread,
    ''' so the form freezes while it waits.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' Holds the icon decoded from an in-memory copy of the PNG bytes, so it can be disposed when
    ''' another icon replaces it.
    ''' </summary>
    Private picProfileFile As Drawing.Image 'To load the file.
    ''' <summary>
    ''' Taken from the first line of OptionsCurrency.txt; only the five names tested below change
    ''' lblPrice, and any other text leaves it as it is.
    ''' </summary>
    Private strSelectedCurrency As String
    Private Sub formModRackmounting_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so that this setup runs only once.
        Timer1.Enabled = False

        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData12.Text = "https://www.mod-site.example"

        '========find currency and price.
        Dim aryCurrency As String() = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' Only the first line counts; an empty file makes this index throw.
        strSelectedCurrency = aryCurrency(0)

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

        '========FIND ID NUMBER.
        Dim strData As String = File.ReadAllLines(".\meshes\interactive\index_mounting.txt")(0)
        ' The first line holds the last ID used, so the form shows one more. For example, "7"
        ' gives "ID = 8" and "RKMT-008". CInt throws if the line is not a number.
        Dim i As Integer = CInt(strData)
        i = i + 1
        strData = i.ToString
        lblID.Text = "ID = " & strData
        txtPartNumber.Text = "RKMT-00" & strData
    End Sub
    '================================================PRICE SCROLL
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim strPriceValue As String
        Dim intPriceValue As Integer = txtPrice.Value
        strPriceValue = intPriceValue.ToString

        ' Uses the same prefixes as the startup code, now followed by the slider's current value.
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + strPriceValue
        End If

        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + strPriceValue
        End If

        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " + strPriceValue
        End If

        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + strPriceValue
        End If

        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + strPriceValue
        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hidden to block a second save while this one runs; each early exit below shows it again.
        btnSaveMDL.Visible = False

        Dim strItemFile As String = "error.mdl" 'in this case, mdl file name.
        Dim strItemIconFile As String 'in this case the icon file name.
        Dim i As Integer
        Dim strFolderGroupNumber As String = "39"

        ' lblFileName changes only when the model dialog returns OK, so this text means no model
        ' has been chosen yet.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        '=========find id number
        i = Integer.Parse(File.ReadAllLines(".\meshes\interactive\index_mounting.txt")(0))
        i = i + 1

        strItemFile = "mounting" & i.ToString & ".mdl"
        strItemIconFile = "mounting" & i.ToString & ".png"

        'copy to game (model) =====================================================

        Try
            ' File.Copy is called without overwrite, so an existing target throws. The save then
            ' stops before the index is changed.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strItemFile)
        Catch ex As Exception
            MsgBox("Can't copy the model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        'Save icon file to meshes\interactive =======================================================
        Try
            ' Any failure here is ignored, for example when no icon is loaded, and the model stays
            ' saved without an icon.
            picIcon.Image.Save(".\meshes\interactive\" & strItemIconFile, ImageFormat.Png)
        Catch ex As Exception

        End Try

        'update id number.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\index_mounting.txt")
            sw.WriteLine(i)
        End Using

        ' Each dataStorage file is overwritten with a single value from the form.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage1.txt") 'Common Properties
            sw.WriteLine(txtManufacturer.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            sw.WriteLine(txtPartNumber.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            sw.WriteLine(txtData12.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' Trackbar values are written as plain integers.
            sw.WriteLine(txtPrice.Value)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            sw.WriteLine(txtLevel.Value)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage6.txt") 'Type
            sw.WriteLine(txtData1.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            sw.WriteLine(txtData2.Text)
        End Using

        '=========================================================         Group--SUBFOLDER NUMBER SECTION
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            ' The existing comment below maps 39 to the Mounting group in meshes\interactive.
            sw.WriteLine(strFolderGroupNumber)
        End Using

        'set up some info for after add hardware exe runs.
        '39 = "Mounting" - .\meshes\interactive

        Dim strFind1 As String = File.ReadAllLines(".\meshes\interactive\index_mounting.txt")(0)
        ' The index is read again after the rewrite, so the form now offers the next ID. For
        ' example, saving mounting8 leaves "ID = 9".
        Dim intFind1 As Integer = CInt(strFind1)
        intFind1 = intFind1 + 1
        strFind1 = intFind1.ToString
        lblID.Text = "ID = " & strFind1
        txtPartNumber.Text = "RKMT-00" & strFind1

        'This section reads the new data into the game after save.  timers help set it up.

        Timer2.Enabled = True

        '=============================================================

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

        ' Show the dialog and get result.
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' A cancelled dialog keeps the earlier choice and label.
            lblFileName.Text = OpenFileDialog2.FileName
        End If
        '=========================================================================================================== 
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        ' Show the dialog and get result.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The size limit is checked before any decoding.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then 'if file greater than 800kb, throw error.
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If
            ' The current icon is kept so it can be disposed after the picture box has switched
            ' away from it.
            Dim oldProfileFile As Drawing.Image = picProfileFile
            Try
                ' Decoding from a MemoryStream over the file's bytes leaves no handle open on the
                ' PNG file.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            '==================Show file in picIcon.
            Dim img As System.IO.FileStream
            img = New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
            ' A second decode from a FileStream is shown only briefly and is then replaced.
            picIcon.Image = System.Drawing.Image.FromStream(img)
            img.Close()
            Dim imgFromStream As Drawing.Image = picIcon.Image
            ' The image kept is the one read from the file's bytes, so the PNG file is not held
            ' open.
            picIcon.Image = picProfileFile
            ' This is disposed only after picIcon has been switched to picProfileFile, so the box
            ' never holds a disposed image.
            imgFromStream.Dispose()
            If oldProfileFile IsNot Nothing Then oldProfileFile.Dispose()
            ' Loading an icon is a place where the save button becomes visible.
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll

        Dim intLevelValue As Integer = txtLevel.Value
        Dim strLevelValue As String = intLevelValue.ToString

        ' Shows the level slider's value, for example "Level 3".
        lblLevelValue.Text = "Level " & strLevelValue
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Disabled so it runs once for each save.
        Timer2.Enabled = False

        'This section reads the new data into the game after save.  timers help set it up.
        Try
            ' A failed delete is ignored, and the copy below then reports the problem.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

            'This happens if there is no file to delete.
        End Try

        Sleep(500)
        Try
            ' CopyFile is called without overwrite, so it fails if the old acknex.dll is still
            ' there.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)

        Try
            ' Process.Start does not wait for the program to exit, so the button comes back as
            ' soon as the launch is tried.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub
End Class
