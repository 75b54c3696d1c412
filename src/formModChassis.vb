' Adds one custom chassis item. The next free ID comes from index_chassis.txt, and a save copies
' the chosen model and icon into .\meshes\interactive\ as "chassis" plus that ID with .mdl and
' .png. Timer1's first tick after Load presets the ten option lists, stores the currency in
' strSelectedCurrency for the price slider, and shows the proposed ID and part number. Saving
' rewrites the index, dataStorage1 to dataStorage15 and ENGINEactiveGroup.txt, then turns on
' Timer2. Timer2's tick replaces the DLL in the working folder and starts the helper program, and
' btnSaveMDL stays hidden from the start of a save until a failure or the end of that tick.
Imports System.IO
Imports System.IO.Compression

Public Class formModChassis

    ''' <summary>
    ''' Win32 Sleep stops the UI thread for the given number of milliseconds when Timer2_Tick calls
    ''' it.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' Holds the decoded icon kept in memory. Once opened it is the image picIcon shows, so the
    ''' next open disposes it through oldIcon.
    ''' </summary>
    Dim picProfileFile As System.Drawing.Image
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Set on Timer1's tick. Until then the price slider matches no currency and leaves lblPrice
    ''' unchanged.
    ''' </summary>
    Dim strSelectedCurrency As String


    Private Sub formModChassis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The setup waits for Timer1_Tick, which runs after Load returns.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling the timer first makes the setup run only once.
        Timer1.Enabled = False
        'INITIALIZE 
        txtData1.SelectedIndex = 1
        ' Each list needs more items than the index given, for example at least four for txtData2,
        ' or the assignment throws ArgumentOutOfRangeException.
        txtData2.SelectedIndex = 3
        txtData3.SelectedIndex = 1
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 1
        txtData6.SelectedIndex = 1
        txtData7.SelectedIndex = 1
        txtData8.SelectedIndex = 0
        txtData9.SelectedIndex = 0
        txtData10.SelectedIndex = 0
        txtData12.Text = "https://www.game-site.example"
        'LOAD CURRENCY TO DISPLAY
        Dim strLines() As String
        ' The settings file needs at least one line, or strLines(0) throws.
        strLines = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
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
        'GET NEXT ID NUMBER
        Dim IDnew1 As String = File.ReadAllLines(".\meshes\interactive\index_chassis.txt")(0) 'get the number
        ' This implicit String-to-Integer conversion throws if the index file's first line is not
        ' a number.
        Dim IDnew2 As Integer = IDnew1
        IDnew2 = IDnew2 + 1
        IDnew1 = IDnew2.ToString()
        'DISPLAY NUMBERS
        lblID.Text = "ID = " & IDnew1
        ' The "00" prefix is fixed, so ID 7 gives CHAS-007 and ID 12 gives CHAS-0012.
        txtPartNumber.Text = "CHAS-00" & IDnew1
    End Sub

    ''' <summary>
    ''' Prefixes the slider value with the stored currency's sign, so 30 with "Euro" gives "€30".
    ''' Only the five known names change the label.
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim intValue As Integer = txtPrice.Value
        Dim strValue As String = intValue.ToString()
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strValue
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strValue
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & strValue
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strValue
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strValue
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' Hiding the button blocks a second save while this one runs. Every early exit shows it
        ' again, and a full save leaves that to Timer2_Tick.
        btnSaveMDL.Visible = False

        Dim newFileName As String = "error.mdl"
        Dim newFileNamePNG As String
        Dim IDnew2 As Integer
        Dim strGroupNumber As String = "32"

        'CHECK - must load a model file first
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'SET NEW OBJECT FILE NAMES
        IDnew2 = Integer.Parse(File.ReadAllLines(".\meshes\interactive\index_chassis.txt")(0))
        IDnew2 = IDnew2 + 1
        ' With 7 in the index the new ID is 8, and the files are named chassis8.mdl and
        ' chassis8.png.
        newFileName = "chassis" & IDnew2.ToString() & ".mdl"
        newFileNamePNG = "chassis" & IDnew2.ToString() & ".png"


        'SAVE MODEL FILE 
        Try
            ' File.Copy does not overwrite. If the target name exists or the source is missing,
            ' the save stops here.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & newFileName)
        Catch ex As Exception
            MsgBox("Can't copy the model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        'SAVE ICON FILE - if ANY
        Try
            ' Errors are swallowed here, so a missing icon only means no PNG is written and the
            ' save continues.
            picIcon.image.save(".\meshes\interactive\" & newFileNamePNG, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
        End Try



        'SAVE NEW ID NUMBER, increase by one
        Using sw As New StreamWriter(".\meshes\interactive\index_chassis.txt")
            ' StreamWriter overwrites the index, which then holds only this ID.
            sw.WriteLine(IDnew2)
        End Using
        'SAVE NEW MANUFACTURER
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            ' The same dataStorage paths are shared with the AV and component forms, so each save
            ' overwrites the previous item's values.
            sw.WriteLine(txtManufacturer.Text)
        End Using
        'SAVE NEW PART NUMBER
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            sw.WriteLine(txtPartNumber.Text)
        End Using
        'SAVE NEW WEBSITE
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            sw.WriteLine(txtData12.Text)
        End Using
        'SAVE NEW PRICE
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' The slider's integer is stored, not the currency-formatted label.
            sw.WriteLine(txtPrice.Value)
        End Using
        'SAVE NEW LEVEL
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            sw.WriteLine(txtLevel.Value)
        End Using
        'SAVE NEW VARIABLES
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            sw.WriteLine(txtData1.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            sw.WriteLine(txtData2.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            sw.WriteLine(txtData3.Text)
        End Using
        ' Slots 9 to 15 are written only by this form. The AV and component forms stop at 8, so
        ' these keep the last chassis values.
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            sw.WriteLine(txtData4.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            sw.WriteLine(txtData5.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            sw.WriteLine(txtData6.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            sw.WriteLine(txtData7.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            sw.WriteLine(txtData8.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage14.txt")
            sw.WriteLine(txtData9.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\dataStorage15.txt")
            sw.WriteLine(txtData10.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            ' This form's fixed group value is 32, where the AV form writes 29 and the component
            ' form 35.
            sw.WriteLine(strGroupNumber)
        End Using

        'GET ID
        Dim IDnew1 As String = File.ReadAllLines(".\meshes\interactive\index_chassis.txt")(0) 'get the number
        ' Reads the index just saved, so the display moves to the next free ID: after 8 it shows
        ' "ID = 9" and "CHAS-009".
        Dim IDnew As Integer = IDnew1
        IDnew = IDnew + 1
        IDnew1 = IDnew.ToString()
        'DISPLAY NUMBERS
        lblID.Text = "ID = " & IDnew1
        txtPartNumber.Text = "CHAS-00" & IDnew1

        ' Timer2's next tick, after this handler has returned, does the DLL replacement and starts
        ' the helper.
        Timer2.Enabled = True


    End Sub

    'New load from files
    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' A full path here clears the "No Model Loaded!" check in the save handler. A
            ' cancelled dialog leaves the label unchanged.
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    'New ICON
    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim oldIcon As System.Drawing.Image = picIcon.Image
            Try
                ' Reading all the bytes into memory leaves the file free after decoding. A file
                ' that fails to decode ends the open with nothing changed.
                picProfileFile = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            ' The size on disk is compared after decoding, and anything above 800,000 bytes is
            ' refused and its decoded image released.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
                Exit Sub
            Else
                Dim fs As System.IO.FileStream
                ' A second decode through a stream that is closed straight away. The image it
                ' gives is replaced and disposed a few lines on.
                fs = New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                picIcon.Image = System.Drawing.Image.FromStream(fs)
                fs.Close()
                Dim streamIcon As System.Drawing.Image = picIcon.Image

                picIcon.Image = picProfileFile
                streamIcon.Dispose()
                ' The earlier icon is disposed only after picIcon has switched to the new one.
                If oldIcon IsNot Nothing Then oldIcon.Dispose()
                btnSaveMDL.Visible = True
            End If
        End If
    End Sub


    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim intValue As Integer = txtLevel.Value
        Dim strValue As String = intValue.ToString()
        ' Shows the slider position. The save writes txtLevel.Value directly.
        lblLevelValue.Text = "Level " & strValue

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' A failed delete is ignored. If the file survives, the copy below fails, because
            ' CopyFile does not overwrite by default.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            ' A failed copy skips the helper launch but shows the save button again.
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)

        'ALL
        Try
            ' Starts the helper from the application folder. A failure only shows a message, and
            ' the button comes back either way.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub


End Class
