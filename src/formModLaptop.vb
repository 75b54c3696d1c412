' Adds a laptop model to the meshes\interactive folder from a model file, a PNG icon and the
' values entered on the form. The index file index_laptop.txt drives numbering: startup and each
' save read its first line and show that number plus one as the next ID and part number. Saving
' copies the model and icon as laptopN files, rewrites the index and a set of one-line data files,
' then starts Timer2. Timer2 swaps in acknex.dll and launches mini_addhardware.exe. The icon
' picker, the model picker and the currency read at startup each leave state that the save and
' scroll handlers read later.
Imports System.IO

Public Class formModLaptop


    ''' <summary>
    ''' Set to the folder of the model chosen in the model picker.
    ''' </summary>
    Public sourcePath As String = Nothing

    ''' <summary>
    ''' Holds the decoded icon, and is the same object that picIcon ends up showing, so disposing
    ''' one disposes both.
    ''' </summary>
    Private picProfileFile As System.Drawing.Image
    ''' <summary>
    ''' Read once from the first line of the currency settings file; both price label writers
    ''' compare it against five fixed names.
    ''' </summary>
    Private strSelectedCurrency As String


    ''' <summary>
    ''' Blocks the calling thread, which here is the UI thread, for the given number of
    ''' milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" _
  (ByVal dwMilliseconds As Integer)


    Private Sub formModLaptop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Turning the timer off first makes this setup run only once, after the form has loaded.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'used to set items and do any needed initial settings changes

        Timer1.Enabled = False


        txtData1.SelectedIndex = 1
        txtData2.SelectedIndex = 3
        txtData3.SelectedIndex = 1
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 1
        txtData6.SelectedIndex = 1

        txtData12.Text = "https://www.modhub.example"

        'load current currency settings
        Dim sr() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = sr(0)
        ' A currency name outside the five checked leaves lblPrice with its designer text.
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

        Dim strIndex As String = File.ReadAllLines(".\meshes\interactive\index_laptop.txt")(0)

        Dim theValue As Int32 = CInt(strIndex)

        ' The shown ID is the stored index plus one, for example 7 in the file gives "ID = 8" and
        ' "LPTOP-008".
        theValue += 1
        strIndex = theValue.ToString

        lblID.Text = "ID = " & strIndex

        ' The prefix is always "00" with no padding, so index 12 gives "LPTOP-0013".
        txtPartNumber.Text = "LPTOP-00" & strIndex


    End Sub


    Private Sub txtPrice_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrice.Scroll

        Dim mySlider As Integer
        Dim myString As String
        mySlider = txtPrice.Value
        myString = mySlider.ToString
        'change the label number to the changed slider number
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & myString
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & myString
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & myString
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & myString
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & myString
        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        Dim defaultFile As String = "error.mdl"
        Dim defaultIcon As String

        btnSaveMDL.Visible = False

        ' This fixed group number is written to ENGINEactiveGroup.txt further down.
        Dim category As String = "16"

        ' The label text is the only check that a model was picked, since the model picker is the
        ' only code shown that changes it.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'update index file
        Dim dataHolder As String = File.ReadAllLines(".\meshes\interactive\index_laptop.txt")(0)
        Dim numb As Integer = Integer.Parse(dataHolder)

        numb += 1 'add one to the last item found for faster processing 
        ' With 7 in the index file, numb is 8 and the files are laptop8.mdl and laptop8.png.
        defaultFile = "laptop" & numb.ToString & ".mdl"
        defaultIcon = "laptop" & numb.ToString & ".png"

        'Copy MDL file
        Try
            ' File.Copy does not overwrite, so an existing laptopN.mdl is kept and the save
            ' stops.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & defaultFile)

        Catch ex As Exception
            'model file could not be copied, so stop before the index changes
            MsgBox("Can't copy model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        'save icon file
        Try
            ' If no icon was picked, picIcon.Image is Nothing and the save throws, which the empty
            ' catch ignores; the index still advances.
            picIcon.Image.Save(".\meshes\interactive\" & defaultIcon, System.Drawing.Imaging.ImageFormat.Png)

        Catch ex As Exception
            'image file already exists, so skip copy 
        End Try

        'save index number
        Using outputFile0 As New StreamWriter(".\meshes\interactive\index_laptop.txt")
            outputFile0.WriteLine(numb)
        End Using

        'save manufacturer
        Using outputFile1 As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            outputFile1.WriteLine(txtManufacturer.Text)
        End Using

        'save part number
        Using outputFile2 As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            outputFile2.WriteLine(txtPartNumber.Text)
        End Using

        'save website
        Using outputFile3 As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            outputFile3.WriteLine(txtData12.Text)
        End Using

        'save price
        Using outputFile4 As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            outputFile4.WriteLine(txtPrice.Value)
        End Using

        'save level
        Using outputFile5 As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            outputFile5.WriteLine(txtLevel.Value)
        End Using

        'save other data
        Using outputFile6 As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            outputFile6.WriteLine(txtData1.Text)
        End Using

        Using outputFile7 As New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            outputFile7.WriteLine(txtData2.Text)
        End Using

        Using outputFile8 As New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            outputFile8.WriteLine(txtData3.Text)
        End Using

        Using outputFile9 As New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            outputFile9.WriteLine(txtData4.Text)
        End Using

        Using outputFile10 As New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            outputFile10.WriteLine(txtData5.Text)
        End Using

        Using outputFile11 As New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            outputFile11.WriteLine(txtData6.Text)
        End Using


        'save category setting
        Using outputFile13 As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            outputFile13.WriteLine(category)
        End Using


        ' Re-reads the index just written, for example 8, and shows 9 as the next ID and part
        ' number.
        Dim strIndex As String = File.ReadAllLines(".\meshes\interactive\index_laptop.txt")(0)
        Dim theValue As Int32 = CInt(strIndex)
        theValue += 1
        strIndex = theValue.ToString
        lblID.Text = "ID = " & strIndex

        txtPartNumber.Text = "LPTOP-00" & strIndex

        'do gui refresh
        Timer2.Enabled = True

    End Sub


    Private Sub btnLoadMDL_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoadMDL.Click

        ' The chosen path is kept in the dialog; Save copies from OpenFileDialog2.FileName, and
        ' Cancel leaves the previous choice in place.
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If

    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click

        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' The previous picture is captured before the swap and disposed only after picIcon has
            ' its replacement.
            Dim oldImage As System.Drawing.Image = picIcon.Image
            Try
                ' Decoding from an in-memory copy of the bytes keeps the image from holding the
                ' file open.
                picProfileFile = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            ' The size test runs after decoding, so an oversized file is decoded first and then
            ' disposed.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000L Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
                Exit Sub
            Else

                Dim fs As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                picIcon.Image = Image.FromStream(fs)
                fs.Close()
                Dim streamImage As System.Drawing.Image = picIcon.Image

                ' The picture box ends up showing the memory-stream image; the image decoded from
                ' the FileStream is disposed right after.
                picIcon.Image = picProfileFile
                streamImage.Dispose()
                If oldImage IsNot Nothing Then oldImage.Dispose()

                ' A successful icon load shows the save button.
                btnSaveMDL.Visible = True

            End If

        End If

    End Sub


    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim mySlider As Integer
        Dim myString As String
        mySlider = txtLevel.Value
        myString = mySlider.ToString
        'change the label number to the changed slider number
        lblLevelValue.Text = "Level " & myString
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        'delete dll
        Try
            ' Deletion failures, such as a missing file, are ignored so the copy below is still
            ' tried.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
            'do nothing
        End Try

        ' Each pause freezes the form for half a second between the delete, the copy and the
        ' launch.
        Sleep(500)

        Try
            ' CopyFile does not overwrite by default, so it fails if the delete above did not
            ' remove the old file.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Sleep(500)

        Try
            ' The executable path is built by appending ".\mini_addhardware.exe" directly to the
            ' application folder path.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        ' Reached after a launch or a launch failure, so the form is ready for another save either
        ' way.
        btnSaveMDL.Visible = True

    End Sub


End Class
