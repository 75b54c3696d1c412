' Collects the data for one CPU game item: a model file, a PNG icon, price and level sliders, ten
' dropdown fields and some text fields. Timer1 fires once after load to set defaults, read the
' currency setting and show the next ID from index_cpu.txt. Saving copies the model and icon under
' the next index name into meshes\interactive, rewrites the index, writes each field to its own
' numbered dataStorage file and writes group number 4. Timer2 then replaces a DLL in the program
' folder and starts a helper program. The save button stays hidden from the start of a save until
' that chain ends or an early exit restores it.
Imports System.IO ' for file reading/writing

Public Class formModCPU
    ''' <summary>
    ''' Blocks the calling thread, here the UI thread, for the given milliseconds; Timer2_Tick uses
    ''' it between file steps.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" _
       (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' Folder of the chosen model file, set when a model is picked.
    ''' </summary>
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Icon image owned by the form; it is disposed when a newer icon replaces it.
    ''' </summary>
    Private picProfileFile As Image
    ''' <summary>
    ''' First line of OptionsCurrency.txt; only the five exact names checked below pick a symbol,
    ''' and any other value leaves lblPrice unchanged.
    ''' </summary>
    Dim strSelectedCurrency As String
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' first tick generated 100ms after form load
        Timer1.Enabled = False

        ' Setting index 0 throws if a dropdown has no items, so each list must be filled before
        ' this tick runs.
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
        txtData12.Text = "https://www.game-site.example"

        ' An empty currency file makes strLines(0) throw.
        Dim strLines() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = strLines(0)
        ' The label starts at a price of 1, e.g. "Euro" gives "€1".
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
        ' The index file holds the last number used, and the shown ID is one more: a file
        ' containing 7 gives "ID = 8" and "CPU-008". The prefix always adds two zeros, so 12 gives
        ' "CPU-0012".
        Dim strTemp2 As String = File.ReadAllLines(".\meshes\interactive\index_cpu.txt")(0)
        Dim indexNumber2 As Integer = CType(strTemp2, Integer)
        indexNumber2 += 1
        strTemp2 = indexNumber2.ToString
        lblID.Text = "ID = " & strTemp2
        txtPartNumber.Text = "CPU-00" & strTemp2
    End Sub
    ''' <summary>
    ''' Rebuilds the label from the slider value, e.g. 250 with "British Pound" gives "£250".
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim PriceValue As Integer = txtPrice.Value
        Dim PriceText As String = PriceValue.ToString
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & PriceText
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & PriceText
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & PriceText
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & PriceText
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & PriceText
        End If
    End Sub
    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' The button shows again when Timer2_Tick finishes, when a new icon is opened, or on the
        ' early exits below.
        btnSaveMDL.Visible = False

        Dim strNewMDLFileName As String = "error.mdl"
        Dim strNewPNGFileName As String
        Dim MYindexNumber As Integer
        Dim strGroupNumber As String = "4"
        ' The label holds this placeholder until btnLoadMDL_Click_1 puts a path in it, so the
        ' check depends on this exact text.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If
        ' Same next-number rule as Timer1, e.g. a file containing 7 gives cpu8.mdl and cpu8.png.
        MYindexNumber = Integer.Parse(File.ReadAllLines(".\meshes\interactive\index_cpu.txt")(0))
        MYindexNumber += 1
        strNewMDLFileName = "cpu" & MYindexNumber.ToString & ".mdl"
        strNewPNGFileName = "cpu" & MYindexNumber.ToString & ".png"

        Try
            ' File.Copy does not overwrite, so an existing target throws and the save stops.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strNewMDLFileName)
        Catch ex As Exception
            ' probably already exists
            MsgBox("Can't copy the model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Try
            ' Any failure here, including no icon being set, is ignored and the save goes on.
            picIcon.Image.Save(".\meshes\interactive\" & strNewPNGFileName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
            ' probably already exists
        End Try
        ' Runs only after the model copy succeeded. It overwrites the index with the number just
        ' used, so the next save and the next shown ID move up by one.
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\index_cpu.txt")
            writer.WriteLine(MYindexNumber)
        End Using
        ' Each field goes to its own numbered file, overwritten on every save, so these files hold
        ' only the latest item. Files 1–5 take manufacturer, part number, the web field, price and
        ' level, and files 6–15 take dropdowns 1–10.
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            writer.WriteLine(txtPrice.Value)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            writer.WriteLine(txtLevel.Value)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writer.WriteLine(txtData1.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            writer.WriteLine(txtData2.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            writer.WriteLine(txtData3.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            writer.WriteLine(txtData4.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            writer.WriteLine(txtData5.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            writer.WriteLine(txtData6.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            writer.WriteLine(txtData7.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            writer.WriteLine(txtData8.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage14.txt")
            writer.WriteLine(txtData9.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage15.txt")
            writer.WriteLine(txtData10.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(strGroupNumber)
        End Using

        ' this is just to increment the count by 1 & show it to the user
        Dim strTemp3 As String = File.ReadAllLines(".\meshes\interactive\index_cpu.txt")(0)
        Dim indexNumber3 As Integer = CType(strTemp3, Integer)
        indexNumber3 += 1
        strTemp3 = indexNumber3.ToString
        lblID.Text = "ID = " & strTemp3
        txtPartNumber.Text = "CPU-00" & strTemp3
        ' Timer2 runs after this handler returns, so the labels update before its blocking sleeps.
        Timer2.Enabled = True
    End Sub
    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        ' load model file
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub
    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim oldImage As Image = picProfileFile
            Try
                ' Decoding from a byte copy means the image does not depend on the PNG file. On
                ' failure the old icon stays in place.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The size check comes after decoding, so an oversized file's image is disposed and
            ' the previous one restored. The save button is left as it was.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
                picProfileFile = oldImage
            Else
                ' This image from the FileStream is shown only briefly. It is swapped for
                ' picProfileFile and disposed, so the picture box holds the byte-copy image.
                Dim fs As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                picIcon.Image = Image.FromStream(fs)
                fs.Close()
                Dim streamImage As Image = picIcon.Image
                ' The image kept for display and saving is the one loaded from the file's bytes above.
                picIcon.Image = picProfileFile
                streamImage.Dispose()
                ' The old image is disposed only after the picture box stops pointing to it.
                If oldImage IsNot Nothing Then oldImage.Dispose()
                btnSaveMDL.Visible = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows the slider value, e.g. 3 gives "Level 3".
    ''' </summary>
    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim PriceValue As Integer = txtLevel.Value
        Dim PriceText As String = PriceValue.ToString
        lblLevelValue.Text = "Level " & PriceText
    End Sub
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Disabled first so the tick runs once per save.
        Timer2.Enabled = False

        Try
            ' cleanup when done
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        ' Each pause blocks the form for half a second, about one second in total.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)

        Try
            ' The path is built from the application folder. A failed launch is reported, but the
            ' button is still restored below.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")

        End Try
        ' finished restoring
        btnSaveMDL.Visible = True
    End Sub
    ''' <summary>
    ''' Setup is left to Timer1 rather than done in this handler.
    ''' </summary>
    Private Sub formModCPU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub
End Class
