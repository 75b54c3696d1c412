' Collects the details of a new tool item (model file, PNG icon, price, level and six selectable
' fields), gives it the next number from a counter file, and saves everything as plain-text files
' under .\meshes\interactive. A one-shot timer fills in defaults after load. The two load buttons
' pick the model and the icon. The save button copies the model, writes the icon, advances the
' counter and writes each field to its own file. A second one-shot timer, started by a completed
' save, replaces a library in the working folder and launches a helper program.
Imports System.IO
Public Class formModTool

    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing
    Private picProfileFile As Image
    ''' <summary>
    ''' Holds the first line of OptionsCurrency.txt. Timer1_Tick sets it, and both that method and
    ''' the price slider use it to pick the price label's prefix.
    ''' </summary>
    Dim strSelectedCurrency As String

    Private Sub formModTool_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The defaults are filled in by Timer1's first tick rather than here, and that tick
        ' switches the timer off so it runs only once.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData12.Text = "https://www.toolmods.example"

        ' Only the first line is read, so an empty file makes linescurrency(0) throw. A name other
        ' than the five below leaves lblPrice as the designer set it.
        Dim filepathcurrency As String = ".\settings\OptionsCurrency.txt"
        Dim linescurrency As String() = File.ReadAllLines(filepathcurrency)
        strSelectedCurrency = linescurrency(0)
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & "1"
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & "1"
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD" & " 1"
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & "1"
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & "1"
        End If

        ' The counter file holds the last ID used, so the form shows the next one. A file
        ' containing 4 gives "ID = 5" and TOOL-005, and 12 gives TOOL-0012 because "00" is always
        ' prepended.
        Dim filepathIndex As String = ".\meshes\interactive\index_tool.txt"
        Dim linesIndex As String() = File.ReadAllLines(filepathIndex)
        'Read the first line of text
        Dim strIndex As String = linesIndex(0)
        Dim intIndex As Integer = CInt(strIndex)
        intIndex += 1
        strIndex = intIndex.ToString
        lblID.Text = "ID = " & strIndex
        txtPartNumber.Text = "TOOL-00" & strIndex


    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim intValue As Integer = txtPrice.Value
        Dim strValue As String = intValue.ToString
        ' The same five prefixes as at startup are applied to the slider's whole-number value, so
        ' 25 in Euro shows €25.
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strValue
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strValue
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD" & " " & strValue
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strValue
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strValue
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' The button is hidden while saving so it can't be clicked twice. Each early exit shows it
        ' again, and after a full save Timer2_Tick does.
        btnSaveMDL.Visible = False
        Dim newMDLName As String = "error.mdl"
        Dim newPNGName As String

        Dim newItemType As String = "18"

        ' This compares against the placeholder text, which btnLoadMDL replaces with the chosen
        ' path.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        Dim filepathIndex As String = ".\meshes\interactive\index_tool.txt"
        Dim linesIndex As String() = File.ReadAllLines(filepathIndex)
        'Read the first line of text
        Dim intIndex As Integer
        Dim strIndex As String = linesIndex(0)
        intIndex = Integer.Parse(strIndex)
        intIndex += 1
        ' With the counter at 4, these names become tool5.mdl and tool5.png, matching the ID shown
        ' on the form.
        newMDLName = "tool" + intIndex.ToString + ".mdl"
        newPNGName = "tool" + intIndex.ToString + ".png"

        Try
            ' File.Copy does not overwrite, so an existing file of the same name stays and the
            ' save stops before the counter is advanced.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & newMDLName)
        Catch ex As Exception
            MsgBox("Can't copy model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Try
            ' Any failure here, including no icon loaded (picIcon.Image is Nothing), is swallowed
            ' and the save goes on without a PNG.
            picIcon.Image.Save(".\meshes\interactive\" & newPNGName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try


        'SAVE ALL DATA
        Using writer = New StreamWriter(".\meshes\interactive\index_tool.txt")
            ' The counter is rewritten only after the model copy succeeded, so a failed copy
            ' leaves the same number for the next attempt.
            writer.WriteLine(intIndex)
        End Using

        ' Each StreamWriter replaces its file, so each dataStorage file holds only the latest
        ' item's single value.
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

        Using writer = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            ' The item type is always written as the fixed value "18".
            writer.WriteLine(newItemType)
        End Using


        ' The counter just written is re-read to show the next free ID, in the same way as
        ' Timer1_Tick.
        Dim filepathIndex2 As String = ".\meshes\interactive\index_tool.txt"
        Dim linesIndex2 As String() = File.ReadAllLines(filepathIndex2)
        'Read the first line of text
        Dim strIndex2 As String = linesIndex2(0)
        Dim intIndex2 As Integer = CInt(strIndex2)
        intIndex2 += 1
        strIndex2 = intIndex2.ToString
        lblID.Text = "ID = " & strIndex2
        txtPartNumber.Text = "TOOL-00" & strIndex2

        ' The library swap and the program launch happen on Timer2's next tick, after this handler
        ' returns.
        Timer2.Enabled = True


    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' sourcePath keeps only the folder, while OpenFileDialog2.FileName keeps the full path
            ' that btnSaveMDL copies from.
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub


    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The size is checked before opening, so a file over 800,000 bytes is refused and the
            ' current icon stays.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If

            Dim oldIcon As Image = picIcon.Image
            Try
                ' Loading from a MemoryStream over the file's bytes means the image does not keep
                ' the PNG file open.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            picIcon.Image = picProfileFile
            ' The old image is disposed only after the new one is shown, so a file that fails to
            ' load leaves the previous icon in place.
            If oldIcon IsNot Nothing Then oldIcon.Dispose()
            btnSaveMDL.Visible = True
        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim intValue As Integer = txtLevel.Value
        Dim strValue As String = intValue.ToString
        lblLevelValue.Text = "Level " & strValue

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Disabling the timer first makes this a single run for each save.
        Timer2.Enabled = False
        Try
            ' A missing or locked file is ignored here, and the half-second Sleep calls that
            ' follow block the UI thread.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        ' CopyFile does not overwrite by default. If the delete above failed, this throws and
        ' the existing library is kept.
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        Try
            ' A failed start is reported, but the save button is still restored below.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub

End Class
