''' <summary>
''' Lets the user assemble a new UPS mod item from an .mdl model, a PNG icon, price and level
''' sliders and several data fields, then saves it into the meshes\interactive folder. Load starts
''' Timer1, whose first tick fills defaults, sets the price label from the currency setting and
''' shows the next ID. The save button copies the model and icon, stores the new ID, writes one
''' value per data-storage file plus the group file, then starts Timer2. Timer2 replaces acknex.dll
''' and launches mini_addhardware.exe. index_ups.txt holds the last used ID, so the displayed ID and
''' the saved file names are both that value plus one.
''' </summary>
Public Class formModUPS
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Holds the icon currently shown in picIcon; a replaced icon is disposed only after picIcon
    ''' points at the new one.
    ''' </summary>
    Private picProfileFile As Image
    ''' <summary>
    ''' Set from the first line of OptionsCurrency.txt and compared exactly, including case, so a
    ''' name matching none of the five cases leaves the price label unchanged.
    ''' </summary>
    Private strSelectedCurrency As String

    ''' <summary>
    ''' Each call blocks the UI thread for the given milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Private Sub formModUPS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The setup runs on the first Timer1 tick, after Load has returned.
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the setup below runs once.
        Timer1.Enabled = False

        'assign to variable
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData7.SelectedIndex = 0
        ' This default ends up in dataStorage3.txt on save.
        txtData12.Text = "https://www.modsite.example"

        'PRICE LABEL
        Dim strFileNameAsArray() As String = IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = strFileNameAsArray(0)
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

        'ID
        Dim strNewIndexValue As String
        strNewIndexValue = IO.File.ReadAllLines(".\meshes\interactive\index_ups.txt")(0)
        ' If the file holds 41, the form shows "ID = 42" and part number "UPS-0042".
        Dim intNewIndexValue As Integer = CInt(strNewIndexValue)
        intNewIndexValue = intNewIndexValue + 1
        strNewIndexValue = intNewIndexValue.ToString
        lblID.Text = "ID = " & strNewIndexValue
        ' The "00" prefix is fixed, so ID 7 gives "UPS-007" and ID 123 gives "UPS-00123".
        txtPartNumber.Text = "UPS-00" & strNewIndexValue
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim intPrice As Integer
        ' Uses the same currency prefixes as Timer1_Tick, so a change to one list has to be made
        ' in the other.
        intPrice = txtPrice.Value
        Dim strPrice As String
        strPrice = intPrice.ToString
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + strPrice
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + strPrice
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " + strPrice
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + strPrice
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + strPrice
        End If
    End Sub
    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hidden while saving to block a second click; every early exit shows it again, and Timer2
        ' shows it after a full save.
        btnSaveMDL.Visible = False
        Dim strNewName As String = "error.mdl"
        Dim strNewTexture As String
        Dim intNewIndexValue As Integer
        ' This group number is what gets written to ENGINEactiveGroup.txt.
        Dim strGroup As String = "21"

        'Check for errors
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'Copy .mdl file
        intNewIndexValue = Integer.Parse(IO.File.ReadAllLines(".\meshes\interactive\index_ups.txt")(0))
        intNewIndexValue = intNewIndexValue + 1
        strNewName = "ups" & intNewIndexValue.ToString & ".mdl"
        strNewTexture = "ups" & intNewIndexValue.ToString & ".png"
        Dim strNewIndexValue As String
        Dim intNextIndexValue As Integer
        Try
            ' File.Copy does not overwrite. If the name already exists the copy throws and the
            ' save stops before the later steps.
            IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strNewName)
        Catch ex As Exception
            MsgBox("Can't copy the model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        'Copy Icon .PNG file
        Try
            ' If no icon was chosen, or the save fails, the error is ignored and the save goes on
            ' without the PNG.
            picIcon.Image.Save(".\meshes\interactive\" & strNewTexture, Imaging.ImageFormat.Png)
        Catch ex As Exception
        End Try

        'Update the new ID
        Using sw As New IO.StreamWriter(".\meshes\interactive\index_ups.txt")
            sw.WriteLine(intNewIndexValue)
        End Using

        'create data storage files (12 files) to bin mod items
        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage1.txt")
            sw.WriteLine(txtManufacturer.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage2.txt")
            sw.WriteLine(txtPartNumber.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage3.txt")
            sw.WriteLine(txtData12.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' The slider's integer value is written, not the currency-prefixed label text.
            sw.WriteLine(txtPrice.Value)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage5.txt")
            sw.WriteLine(txtLevel.Value)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage6.txt")
            sw.WriteLine(txtData1.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage7.txt")
            sw.WriteLine(txtData2.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage8.txt")
            sw.WriteLine(txtData3.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage9.txt")
            sw.WriteLine(txtData4.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage10.txt")
            sw.WriteLine(txtData5.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage11.txt")
            sw.WriteLine(txtData6.Text)
        End Using

        Using sw As New IO.StreamWriter(".\meshes\interactive\dataStorage12.txt")
            sw.WriteLine(txtData7.Text)
        End Using

        'add the new UPS to the list
        Using sw As New IO.StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            sw.WriteLine(strGroup)
        End Using

        ' Reads the ID just written and shows the next one, so after saving 42 the form shows 43
        ' and "UPS-0043".
        strNewIndexValue = IO.File.ReadAllLines(".\meshes\interactive\index_ups.txt")(0)
        intNextIndexValue = CInt(strNewIndexValue)
        intNextIndexValue = intNextIndexValue + 1
        strNewIndexValue = intNextIndexValue.ToString
        lblID.Text = "ID = " & strNewIndexValue
        txtPartNumber.Text = "UPS-00" & strNewIndexValue

        'execute mini_addhardware.exe
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog = DialogResult.OK Then
            'Proceed
            Me.sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then


            ' The size is checked before the file is read, so a file over 800,000 bytes is never
            ' loaded.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
            Else
                Dim oldImage As Image = picProfileFile
                Try
                    ' Loading from a byte copy leaves the file on disk unlocked; the memory stream
                    ' stays open because the image still reads from it.
                    picProfileFile = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(OpenFileDialog1.FileName)))
                Catch ex As Exception
                    MsgBox("Can't open the image file: " & ex.Message)
                    ' On failure the previous icon stays in place and the save button is not
                    ' shown.
                    Exit Sub
                End Try
                picIcon.Image = picProfileFile
                If oldImage IsNot Nothing Then oldImage.Dispose()
                ' Choosing a valid icon is the path that shows the save button again.
                btnSaveMDL.Visible = True
            End If
        End If
    End Sub
    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim intLevel As Integer
        intLevel = txtLevel.Value
        Dim strLevel As String
        strLevel = intLevel.ToString
        ' Shows the slider value, e.g. "Level 3".
        lblLevelValue.Text = "Level " + strLevel
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Disabled first so the DLL swap and launch run once per save.
        Timer2.Enabled = False
        'Delete original dll
        Try
            ' A failed delete, such as when the file is absent, is ignored and the copy below is
            ' tried anyway.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        'copy larger dll from addhardware subfolder
        Try
            ' CopyFile does not overwrite by default, so this fails if the delete above did not
            ' remove the existing file.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't copy acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        'launch addhardware executable
        Try
            ' Process.Start does not wait for the program to exit, so the button comes back while
            ' it is still running.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub
End Class
