''' <summary>
''' Lets the user add one custom "av" item. It proposes the next ID from index_av.txt, takes a model
''' file and a PNG icon, and on save copies both into .\meshes\interactive\ under that ID. Timer1's
''' first tick after Load does the setup and stores the currency setting in strSelectedCurrency,
''' which the price slider's handler then uses to format lblPrice. The save writes the new index,
''' one value per dataStorage file and a group number, then turns on Timer2. Timer2's tick replaces
''' the DLL in the working folder and starts the helper program, and btnSaveMDL stays hidden from
''' the start of a save until a failure or the end of that tick.
''' </summary>
Public Class formModAV

    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Holds the memory-backed copy of the chosen icon. After a successful open it is the same
    ''' image shown in picIcon, so the next open disposes it as oldIcon.
    ''' </summary>
    Dim picProfileFile As Image
    ''' <summary>
    ''' Holds the first line of OptionsCurrency.txt. Before Timer1 ticks it is Nothing, so the
    ''' slider handler matches no currency and lblPrice keeps its text.
    ''' </summary>
    Dim strSelectedCurrency As String

    ''' <summary>
    ''' Win32 Sleep blocks the calling thread, here the UI thread, for the given number of
    ''' milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub formModAV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' The timer is turned off first, so the setup below runs only on the first tick.
        Timer1.Enabled = False
        ' Each of these lists needs at least one item, or setting index 0 throws.
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData12.Text = "https://www.game-site.example"

        ' The settings file must have at least one line, or objReader3(0) throws.
        Dim objReader3 As String() = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = objReader3(0)

        ' Only these five exact names set a price label; any other value leaves lblPrice as it
        ' was.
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

        ' This only reads the index. The ID shown is a proposal, and the file changes only when a
        ' save gets past the model copy.
        Dim objReader As String() = System.IO.File.ReadAllLines(".\meshes\interactive\index_av.txt")
        Dim strValueFromText As String = objReader(0)
        Dim INTstrValueToUseForItem As Integer

        ' The index file's first line holds the last ID used, and this form shows the next one.
        ' For example, a file holding "41" gives "ID = 42" and part number "AV-0042".
        INTstrValueToUseForItem = strValueFromText
        INTstrValueToUseForItem = INTstrValueToUseForItem + 1

        strValueFromText = INTstrValueToUseForItem.ToString
        lblID.Text = "ID = " & strValueFromText
        txtPartNumber.Text = "AV-00" & strValueFromText

    End Sub

    ''' <summary>
    ''' Builds the label from the slider and the stored currency, so a value of 25 with "British
    ''' Pound" gives "£25". The save stores the raw slider integer, not this text.
    ''' </summary>
    Private Sub txtPrice_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.Scroll
        Dim intSliderValue As Integer = txtPrice.Value
        Dim strSliderValue As String = intSliderValue.ToString
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strSliderValue
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strSliderValue
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & strSliderValue
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strSliderValue
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strSliderValue
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' The button is hidden so a second click cannot start another save. Each early exit below
        ' shows it again, and a full save leaves that to Timer2_Tick.
        btnSaveMDL.Visible = False
        Dim strModelFileName As String = "error.mdl"
        Dim strIconFileName As String
        Dim strGroupNumber As String = "29"

        ' lblFileName keeps this text until btnLoadMDL_Click_1 puts a path in it, so the text
        ' serves as the "no model chosen" test.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)", MsgBoxStyle.OkOnly, Nothing)
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        Dim objReader As String() = System.IO.File.ReadAllLines(".\meshes\interactive\index_av.txt")
        Dim strValueFromText As String = objReader(0)
        Dim INTstrValueToUseForItem As Integer
        ' The same next ID names the saved files. With 41 in the index they become
        ' av42.mdl and av42.png.
        INTstrValueToUseForItem = Integer.Parse(strValueFromText)
        INTstrValueToUseForItem = INTstrValueToUseForItem + 1
        strModelFileName = "av" & INTstrValueToUseForItem.ToString & ".mdl"
        strIconFileName = "av" & INTstrValueToUseForItem.ToString & ".png"

        Try
            ' File.Copy does not overwrite here. Any failed copy, including one onto an existing
            ' file, stops the save.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strModelFileName)
        Catch ex As Exception
            MsgBox("Can't copy the model file: " & ex.Message, MsgBoxStyle.OkOnly, Nothing)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Try
            ' Any failure here, such as picIcon having no image, is swallowed, and the save goes
            ' on without a PNG.
            picIcon.Image.Save(".\meshes\interactive\" & strIconFileName, System.Drawing.Imaging.ImageFormat.Png)

        Catch ex As Exception
        End Try

        ' StreamWriter replaces the file, so the index holds only the new ID, which the next read
        ' turns into the following one.
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\index_av.txt")
            writer.WriteLine(INTstrValueToUseForItem)
        End Using

        ' Each dataStorage file holds one value and is overwritten on every save. The chassis and
        ' component forms write the same paths, so only the last save's values remain.
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage1.txt")
            writer.WriteLine(txtManufacturer.Text)
        End Using

        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writer.WriteLine(txtPartNumber.Text)
        End Using

        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writer.WriteLine(txtData12.Text)
        End Using

        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage4.txt")
            writer.WriteLine(txtPrice.Value)
        End Using

        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage5.txt")
            writer.WriteLine(txtLevel.Value)
        End Using

        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writer.WriteLine(txtData1.Text)
        End Using

        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage7.txt")
            writer.WriteLine(txtData2.Text)
        End Using

        Using writer As New System.IO.StreamWriter(".\meshes\interactive\dataStorage8.txt")
            writer.WriteLine(txtData3.Text)
        End Using

        ' This form always writes 29 here. The chassis and component forms write 32 and 35 to the
        ' same file.
        Using writer As New System.IO.StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writer.WriteLine(strGroupNumber)
        End Using

        'refresh label
        Dim objReaderT As String() = System.IO.File.ReadAllLines(".\meshes\interactive\index_av.txt")
        ' Reads back the index just written, so after saving 42 the form shows "ID = 43" and
        ' "AV-0043".
        Dim strValueFromTextT As String = objReaderT(0)
        Dim INTstrValueToUseForItemT As Integer
        INTstrValueToUseForItemT = strValueFromTextT
        INTstrValueToUseForItemT = INTstrValueToUseForItemT + 1
        strValueFromTextT = INTstrValueToUseForItemT.ToString
        lblID.Text = "ID = " & strValueFromTextT
        txtPartNumber.Text = "AV-00" & strValueFromTextT

        ' The DLL swap and the helper launch run on Timer2's next tick, after this handler has
        ' returned.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        Me.OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If (Me.OpenFileDialog2.ShowDialog = System.Windows.Forms.DialogResult.OK) Then
            Me.sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' The full path replaces the "No Model Loaded!" text, which lets the save handler pass
            ' its check. Cancelling leaves the label as it was.
            lblFileName.Text = OpenFileDialog2.FileName
        End If


    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click

        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Try
                ' Decoding from an in-memory copy keeps the image apart from the file. An
                ' unreadable or non-image file ends the open here and changes nothing.
                picProfileFile = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            Dim myFileSize As Long = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length

            ' The limit is the size in bytes on disk, checked after decoding: 800,000 passes and
            ' 800,001 is refused.
            If myFileSize > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)", MsgBoxStyle.OkOnly, Nothing)
                picProfileFile.Dispose()
                Exit Sub
            End If
            Dim oldIcon As Image = picIcon.Image

            ' Loads the file once more through a stream that is closed at once. That image is
            ' shown only until the memory-backed one replaces it, and is then disposed.
            Dim fs As New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            picIcon.Image = System.Drawing.Image.FromStream(fs)
            fs.Close()
            Dim streamIcon As Image = picIcon.Image

            picIcon.Image = picProfileFile
            streamIcon.Dispose()
            If oldIcon IsNot Nothing Then oldIcon.Dispose()
            btnSaveMDL.Visible = True

        End If

    End Sub
    Private Sub txtLevel_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLevel.Scroll


        Dim intSliderValue As Integer = txtLevel.Value
        Dim strSliderValue As String = intSliderValue.ToString
        lblLevelValue.Text = "Level " & strSliderValue


    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' A failed delete, including a missing file, is ignored. If the file is still there,
            ' the copy below fails, because CopyFile does not overwrite by default.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        ' Both half-second pauses block the UI thread, so the form does not repaint during them.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message, MsgBoxStyle.OkOnly, Nothing)
            ' A failed copy ends the sequence without starting the helper, but brings back the
            ' save button.
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        Try
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe", MsgBoxStyle.OkOnly, Nothing)
        End Try
        ' Reached whether or not the helper started, which ends the hidden-button period that the
        ' save began.
        btnSaveMDL.Visible = True
    End Sub
End Class
