' Lets the user register a cable model: pick a .mdl file and a PNG icon, set price, level and
' three list options, then save everything into .\meshes\interactive under the next number from
' index_cable.txt. The load handler only starts Timer1, whose single tick fills defaults, reads
' the currency name that every price label depends on, and shows the upcoming ID and part number.
' Saving copies the model, writes the icon, advances the index and writes one value per storage
' file, then starts Timer2. Timer2 replaces the root DLL with the copy in sub\add_hardware and
' launches mini_addhardware.exe. btnSaveMDL is hidden while a save runs and shown again when it
' stops early or Timer2 finishes.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Public Class formModCables

    Public sourcePath As String = Nothing

    ''' <summary>
    ''' Blocks the calling thread, here the UI thread, for the given number of milliseconds.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' Memory-backed copy of the last chosen icon. After a successful pick it is the image shown in
    ''' picIcon, so it must not be disposed while still displayed.
    ''' </summary>
    Private picProfileFile As Image
    ''' <summary>
    ''' First line of OptionsCurrency.txt. Only the five names tested below change lblPrice; any
    ''' other value leaves the label's existing text.
    ''' </summary>
    Private strSelectedCurrency As String

    Private Sub formModCables_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Timer1 disables itself on its first tick, so its setup runs once, after Load has
        ' returned.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData12.Text = "https://www.studio-homepage.example"
        Dim strValues As String() = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = strValues(0)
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
        ' The index file holds the last used number, so the next ID is one more. For example, 7
        ' gives "ID = 8" and part "CABL-008", while 12 gives "CABL-0013", since "00" is always
        ' prefixed.
        Dim strID As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_cable.txt")(0)
        Dim intID As Integer = CInt(strID)
        intID = intID + 1
        strID = intID.ToString
        lblID.Text = "ID = " & strID
        'Adjust part number
        txtPartNumber.Text = "CABL-00" & strID
    End Sub

    ''' <summary>
    ''' Rebuilds the label from the slider value, e.g. 25 with Euro gives "€25".
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim intTime As Integer = txtPrice.Value
        Dim strTime As String = intTime.ToString
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strTime
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strTime
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & strTime
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strTime
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strTime
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hidden so the save cannot be clicked again while it runs.
        btnSaveMDL.Visible = False
        Dim strFileNameMDL As String = "error.mdl"
        Dim strFileNamePNG As String
        Dim intID As Integer
        Dim strType As String = "38"
        ' btnLoadMDL replaces this text with the chosen path, so it still showing means no model
        ' was picked.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If
        'Get an ID value and increment the value by 1.
        Dim strID As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_cable.txt")(0)
        ' If the index holds 5, the files become cable6.mdl and cable6.png, and 6 is written back
        ' below.
        intID = Int32.Parse(strID)
        intID = intID + 1
        strID = intID.ToString
        strFileNameMDL = "cable" & strID & ".mdl"
        strFileNamePNG = "cable" & strID & ".png"
        'Save .MDL file
        Try
            ' File.Copy does not overwrite, so an existing target throws. Any error here stops
            ' the save before the remaining steps run.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strFileNameMDL) ' Try to copy.
        Catch ex As Exception
            MsgBox("Can't copy the model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        'Save .PNG icon file
        Try
            ' Errors here are swallowed, so a missing or unsavable icon does not stop the save.
            picIcon.Image.Save(".\meshes\interactive\" & strFileNamePNG, ImageFormat.Png)
        Catch ex As Exception
        End Try
        'Save new ID value as the new highest index value
        Using writer As New StreamWriter(".\meshes\interactive\index_cable.txt")
            writer.WriteLine(intID)
        End Using
        'Store other values (these will be used by crs.exe, not AddHardware.exe)
        Using writer As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            ' Files 1 to 8 hold manufacturer, part number, site text, price, level and the three
            ' list choices, one line each, overwritten on every save.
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
        Using writer As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            ' Fixed type code for this form, written as-is.
            writer.WriteLine(strType)
        End Using
        'Adjust ID and part number
        Dim strID2 As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_cable.txt")(0)
        ' Rereads the index just written, so after saving 6 the form shows "ID = 7" and "CABL-007"
        ' for the next cable.
        Dim intID2 As Integer = CInt(strID2)
        intID2 = intID2 + 1
        strID2 = intID2.ToString
        lblID.Text = "ID = " & strID2
        'Adjust part number
        txtPartNumber.Text = "CABL-00" & strID2
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            ' Only a confirmed dialog updates the label, so cancelling keeps the earlier choice or
            ' the no-model text.
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Disposes the previous memory copy only when it is not the image on display, e.g. one
            ' that failed the size check.
            If picProfileFile IsNot Nothing AndAlso picProfileFile IsNot picIcon.Image Then picProfileFile.Dispose()
            Try
                ' Decoding from an in-memory byte copy means the image holds no handle on the
                ' file.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            Dim sizeBytes As Long = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length
            ' The size test runs after decoding: 800,000 bytes passes, 800,001 is rejected and the
            ' display is unchanged.
            If sizeBytes > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
            Else
                Dim oldIcon As Image = picIcon.Image
                Using fs As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                    picIcon.Image = System.Drawing.Image.FromStream(fs)
                    fs.Close()
                End Using
                ' The stream-loaded image is swapped for the memory copy and disposed, and the
                ' earlier icon is disposed too.
                Dim streamIcon As Image = picIcon.Image
                picIcon.Image = picProfileFile
                streamIcon.Dispose()
                If oldIcon IsNot Nothing Then oldIcon.Dispose()
                btnSaveMDL.Visible = True
            End If
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim intTime As Integer = txtLevel.Value
        Dim strTime As String = intTime.ToString
        lblLevelValue.Text = "Level " & strTime
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' Failure is ignored, e.g. when the file is absent.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        Try
            ' CopyFile without overwrite fails if the old DLL could not be deleted, which shows
            ' this message.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        Try
            ' A launch failure only shows a message, and the button is restored either way.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub
End Class
