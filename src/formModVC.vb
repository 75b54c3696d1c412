' Collects the data for a new GPU item (a model file, a PNG icon, price, level and ten dropdown
' fields) and stores it as one-line text files under .\meshes\interactive, then starts an external
' helper. Load arms Timer1, whose single tick sets defaults, reads the currency setting and shows
' the next ID, taken from index_gpu.txt plus one. Saving copies the model and icon as gpuN, writes
' N back to the index, writes the field files and arms Timer2, which swaps in a DLL and launches
' mini_addhardware.exe. The load and icon buttons fill OpenFileDialog2 and picIcon, which the save
' then reads, and strSelectedCurrency from Timer1 drives the price label.
Imports System.IO.Path
Imports System.Drawing.Imaging
Imports System.IO

Public Class formModVC

    ''' <summary>
    ''' Blocks the calling thread for the given milliseconds; Timer2 uses it on the UI thread, so
    ''' the form freezes during each pause.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Set to the folder of the chosen model file when a model is picked.
    ''' </summary>
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Holds the icon decoded from an in-memory copy of the file's bytes; it becomes picIcon.Image.
    ''' </summary>
    Dim picProfileFile As System.Drawing.Image
    ''' <summary>
    ''' First line of OptionsCurrency.txt; only five exact names change the price label, and any
    ''' other value leaves it as it was.
    ''' </summary>
    Dim strSelectedCurrency As String

    Private Sub formModVC_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The setup runs on the first Timer1 tick, after Load has returned.
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Turning the timer off first makes this setup run once.
        Timer1.Enabled = False

        ' Set defaults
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
        txtData12.Text = "https://www.game-mods.example"

        ' Load currency settings

        Dim FILE_NAME3 As String = ".\settings\OptionsCurrency.txt"
        Dim TextLine3 As String
        ' The settings file must exist and have at least one line, or this read throws.
        TextLine3 = System.IO.File.ReadAllLines(FILE_NAME3)(0)
        strSelectedCurrency = TextLine3

        ' Shows a starting price of 1 with the currency mark, e.g. "€1", or "CAD 1" with a space
        ' for Canadian Dollar.
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + "1"
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + "1"
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD" + " " + "1"
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + "1"
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + "1"
        End If

        ' Load ID and partnumber of new item
        Dim FILE_NAME4 As String = ".\meshes\interactive\index_gpu.txt"
        Dim TextLine4 As String
        Dim intFileID As Integer
        ' index_gpu.txt holds the last saved ID, so a stored 7 shows "ID = 8" and part number
        ' "GPU-008"; the "GPU-00" prefix is fixed, so ID 12 gives "GPU-0012".
        TextLine4 = System.IO.File.ReadAllLines(FILE_NAME4)(0)
        intFileID = CInt(TextLine4)
        intFileID = intFileID + 1
        TextLine4 = intFileID.ToString
        lblID.Text = "ID = " & TextLine4
        txtPartNumber.Text = "GPU-00" & TextLine4

    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll

        ' Same currency mapping as Timer1 but with the trackbar value, e.g. 250 in Japanese Yen
        ' gives "¥250".
        Dim intValue As Integer = txtPrice.Value
        Dim strValue As String = intValue.ToString

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + strValue
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + strValue
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD" + " " + strValue
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + strValue
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + strValue
        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' Hiding the button blocks repeat clicks while saving; each early exit shows it again, and
        ' on success Timer2 does.
        btnSaveMDL.Visible = False

        Dim FILE_NAME As String
        Dim FILE_NAME5 As String
        Dim strGroupNumber As String
        Dim FILE_ID As Integer
        FILE_NAME = "error.mdl"
        ' This group number is written to ENGINEactiveGroup.txt for every saved item.
        strGroupNumber = "6"

        ' lblFileName changes only when a model is picked in btnLoadMDL, so this text means no
        ' model was chosen.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        ' The new ID is read again from the index, not from lblID, e.g. stored 7 gives gpu8.mdl
        ' and gpu8.png.
        Dim TextLine4 As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_gpu.txt")(0)
        FILE_ID = Integer.Parse(TextLine4)
        FILE_ID = FILE_ID + 1
        FILE_NAME = "gpu" & FILE_ID.ToString & ".mdl"
        FILE_NAME5 = "gpu" & FILE_ID.ToString & ".png"

        Try
            ' File.Copy does not overwrite, so an existing gpuN.mdl is kept and the save
            ' stops.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & FILE_NAME)
        Catch ex As System.Exception
            MsgBox("Can't copy the model file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        ' Save image
        Try
            ' Errors here are swallowed, so the save goes on without a PNG, e.g. when picIcon has
            ' no image.
            picIcon.Image.Save(".\meshes\interactive\" + FILE_NAME5, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As System.Exception
        End Try

        '----------------------------------------------------------------------------------------
        ' Save ID of item
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\index_gpu.txt")
            ' Each StreamWriter replaces its file, so the index now holds the ID just used and the
            ' next read yields one more.
            sw.WriteLine(FILE_ID)
        End Using

        ' Save company/manufacturer
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            sw.WriteLine(txtManufacturer.Text)
        End Using

        ' Save Partnumber
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            sw.WriteLine(txtPartNumber.Text)
        End Using

        ' Save website
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            sw.WriteLine(txtData12.Text)
        End Using

        ' Save Price
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' The raw trackbar number is stored, with no currency mark.
            sw.WriteLine(txtPrice.Value)
        End Using

        ' Save Level
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            sw.WriteLine(txtLevel.Value)
        End Using

        ' Save other data

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            ' dataStorage6 to dataStorage15 take txtData1 to txtData10 in that order.
            sw.WriteLine(txtData1.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            sw.WriteLine(txtData2.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            sw.WriteLine(txtData3.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            sw.WriteLine(txtData4.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            sw.WriteLine(txtData5.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            sw.WriteLine(txtData6.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            sw.WriteLine(txtData7.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            sw.WriteLine(txtData8.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage14.txt")
            sw.WriteLine(txtData9.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage15.txt")
            sw.WriteLine(txtData10.Text)
        End Using

        ' Update group file
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            sw.WriteLine(strGroupNumber)
        End Using

        ' Update ID and partnumber of new item
        Dim TextLine5 As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_gpu.txt")(0)
        Dim FILE_ID2 As Integer = CInt(TextLine5)
        FILE_ID2 = FILE_ID2 + 1
        TextLine5 = FILE_ID2.ToString
        lblID.Text = "ID = " & TextLine5
        txtPartNumber.Text = "GPU-00" & TextLine5

        ' The DLL swap and helper launch run on Timer2's next tick.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        ' Cancelling leaves the earlier selection and label in place; the save copies from
        ' OpenFileDialog2.FileName.
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
            sourcePath = GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If

    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click

        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Try
                ' Decoding from a byte copy leaves the file unlocked; a file that is not a valid
                ' image fails here with a message.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The size limit is checked after decoding, so an image over 800000 bytes is decoded
            ' and then disposed.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                picProfileFile.Dispose()
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            Else
                ' The file is decoded again through a FileStream and shown, then replaced by
                ' picProfileFile and disposed; the previous icon is disposed only after picIcon
                ' holds the new one.
                Dim oldImage As System.Drawing.Image = picIcon.Image
                Using fs As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                    picIcon.Image = System.Drawing.Image.FromStream(fs)
                End Using
                Dim streamImage As System.Drawing.Image = picIcon.Image

                picIcon.Image = picProfileFile
                streamImage.Dispose()
                If oldImage IsNot Nothing Then oldImage.Dispose()

                ' The save button is made visible only after an icon loads.
                btnSaveMDL.Visible = True
            End If
        End If

    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll

        Dim intValue As Integer = txtLevel.Value
        Dim strValue As String = intValue.ToString

        ' E.g. a trackbar value of 5 shows "Level 5".
        lblLevelValue.Text = "Level " & strValue

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' Turning the timer off makes this run once for each save.
        Timer2.Enabled = False

        ' Extract addhardware tools

        Try
            ' A failed delete is ignored; CopyFile does not overwrite, so if the old DLL is still
            ' there the copy below fails and the message is shown.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't copy file acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)

        Try
            ' A failed launch only shows a message, and the save button comes back either way.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub

    ''' <summary>
    ''' Nothing happens on a new selection; txtData1's text is read only when saving.
    ''' </summary>
    Private Sub txtData1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtData1.SelectedIndexChanged

    End Sub

End Class
