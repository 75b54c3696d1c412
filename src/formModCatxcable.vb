' Lets a user define a new catxcable hardware item and register it with the game. A one-shot
' Timer1 tick fills defaults, reads the currency setting, and previews the next ID from the
' counter in index_catxcable.txt. The user loads a .mdl model and a PNG icon and sets price and
' level with sliders. Saving copies the model and icon under counter-based names, advances the
' counter, writes each field to its own dataStorage file, and then starts Timer2, which swaps
' acknex.dll and launches mini_addhardware.exe. strSelectedCurrency must be set by the load tick
' before the price slider can label prices.
Imports System.IO

Public Class formModCatxcable
    Public sourcePath As String = Nothing
    ''' <summary>
    ''' Holds the chosen icon decoded from an in-memory copy, which picIcon then displays and
    ''' btnSaveMDL writes out.
    ''' </summary>
    Private picProfileFile As Image
    ''' <summary>
    ''' Holds the first line of OptionsCurrency.txt; only five exact, case-sensitive names change
    ''' lblPrice, and any other value leaves the label as it was.
    ''' </summary>
    Private strSelectedCurrency As String
    ''' <summary>
    ''' Blocks the calling UI thread for the given number of milliseconds; Timer2 uses it between
    ''' file steps.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub formModCatxcable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup is deferred to the first Timer1 tick, which then disables the timer so it runs
        ' once.
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False


        ' Each list starts on its first entry; this throws if a list has no items.
        txtData1.SelectedIndex() = 0
        txtData2.SelectedIndex() = 0
        txtData3.SelectedIndex() = 0
        txtData4.SelectedIndex() = 0
        txtData5.SelectedIndex() = 0
        txtData6.SelectedIndex() = 0
        txtData7.SelectedIndex() = 0
        txtData8.SelectedIndex() = 0
        txtData12.Text = "https://www.game-site.example"

        'Load settings
        Dim lines() As String = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' ReadAllLines throws if the settings file is missing, and lines(0) throws if the file is
        ' empty.
        strSelectedCurrency = lines(0)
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

        'Find index for ID number & other unknown data
        Dim lines6() As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_catxcable.txt")
        Dim lineString6 As String = lines6(0)
        ' The file holds the last used number; CInt throws on non-numeric text. With 7 stored, the
        ' label shows "ID = 8" and the part number "CATX-008"; with 12 it is "CATX-0012", because
        ' "00" is a fixed prefix, not padding.
        Dim numString6 As Integer = CInt(lineString6)
        numString6 = numString6 + 1
        lineString6 = numString6.ToString()
        lblID.Text = "ID = " + lineString6
        txtPartNumber.Text = "CATX-00" + lineString6

    End Sub
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll

        ' Slider values are whole numbers, so a value of 25 in Euro shows "€25".
        Dim pricenumber As Integer = txtPrice.Value
        Dim pricestring As String = pricenumber.ToString

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + pricestring
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + pricestring
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " + pricestring
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + pricestring
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + pricestring
        End If

    End Sub
    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' Each early return below and the end of Timer2_Tick show the button again.
        btnSaveMDL.Visible = False 'Disabling this so they don't Click it more than once.
        Dim strMDL As String = "error.mdl"
        Dim strPNG As String
        Dim strSavePath As String
        ' Written unchanged to ENGINEactiveGroup.txt on every save.
        Dim strGroupNumber As String = "25"

        'Ensure that a model was loaded
        If lblFileName.Text = "No Model Loaded!" Then
            ' The guard depends on the label's literal text, which btnLoadMDL replaces with the
            ' chosen path.
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'Reading the counter info from the index text file.
        'Setting the saving location where "meshes/interactive"
        Dim lines12() As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_catxcable.txt")
        Dim lineString12 As String = lines12(0)
        Dim numString12 As Integer = Integer.Parse(lineString12)
        numString12 = numString12 + 1
        'increases counter by 1 for the new file creation.
        strMDL = "catxcable" + numString12.ToString + ".mdl"
        ' With 7 in the counter file, the names are catxcable8.mdl and catxcable8.png.
        strPNG = "catxcable" + numString12.ToString + ".png"

        'Saving the model and the profile icon
        Try
            ' File.Copy does not overwrite, so an existing target throws and the save stops
            ' without registering the item.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" + strMDL) 'Model
        Catch ex As Exception
            MsgBox("Can't copy the model file: " + ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Try
            ' Any failure here, such as when no icon was chosen and Image is Nothing, is ignored,
            ' and the save goes on without a PNG.
            picIcon.Image.Save(".\meshes\interactive\" + strPNG, System.Drawing.Imaging.ImageFormat.Png) 'Profile icon
        Catch ex As Exception 'If texture already exists, an Error is thrown.
        End Try

        'Saving index total
        Using writetext7 As New StreamWriter(".\meshes\interactive\index_catxcable.txt")
            ' The counter is written only after the model copy succeeds, so a failed copy leaves
            ' it unchanged.
            writetext7.WriteLine(numString12)
        End Using

        'Copies the data into a text file to save
        Using writetext2 As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            ' Each dataStorage file is overwritten on every save, so together they hold only the
            ' latest item's fields.
            writetext2.WriteLine(txtManufacturer.Text)
        End Using
        Using writetext3 As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            writetext3.WriteLine(txtPartNumber.Text)
        End Using
        Using writetext4 As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            writetext4.WriteLine(txtData12.Text)
        End Using
        Using writetext5 As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' Price and level are written as their integer slider values, without a currency sign.
            writetext5.WriteLine(txtPrice.Value)
        End Using
        Using writetext6 As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            writetext6.WriteLine(txtLevel.Value)
        End Using
        Using writetext7 As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            writetext7.WriteLine(txtData1.Text)
        End Using
        Using writetext8 As New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            writetext8.WriteLine(txtData2.Text)
        End Using
        Using writetext9 As New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            writetext9.WriteLine(txtData3.Text)
        End Using
        Using writetext10 As New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            writetext10.WriteLine(txtData4.Text)
        End Using
        Using writetext11 As New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            writetext11.WriteLine(txtData5.Text)
        End Using
        Using writetext12 As New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            writetext12.WriteLine(txtData6.Text)
        End Using
        Using writetext13 As New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            writetext13.WriteLine(txtData7.Text)
        End Using
        Using writetext14 As New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            writetext14.WriteLine(txtData8.Text)
        End Using
        Using writetext3 As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            writetext3.WriteLine(strGroupNumber)
        End Using


        'Find index for ID number & other unknown data
        Dim lines6() As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_catxcable.txt")
        ' Re-reads the counter just written, so with 8 now stored the form previews "ID = 9" and
        ' "CATX-009" for the next item.
        Dim lineString6 As String = lines6(0)
        Dim numString6 As Integer = CInt(lineString6)
        numString6 = numString6 + 1
        lineString6 = numString6.ToString()
        lblID.Text = "ID = " + lineString6
        txtPartNumber.Text = "CATX-00" + lineString6

        'Add it to the game
        Timer2.Enabled = True

    End Sub
    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        'Loads the model file (.mdl)
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog = DialogResult.OK Then
            ' A cancelled dialog leaves the path, label and guard unchanged; the copy later reads
            ' OpenFileDialog2.FileName directly.
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If

    End Sub
    'Profile icon selection
    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click

        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            'sets form's picture to selected file 
            If picProfileFile IsNot Nothing AndAlso picProfileFile IsNot picIcon.Image Then picProfileFile.Dispose()
            Try
                ' Decoding from the bytes in memory means the Image does not keep the file open.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            'if the selected file is larger that about 800kb, displays error message and exits sub
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If
            Dim oldIcon As Image = picIcon.Image
            'opens selected file
            Using stream As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                'passes open file to picDisplay image control
                picIcon.Image = Image.FromStream(stream)
                'closes file
                stream.Close()
            End Using
            'passes originally selected image back to form so orginal selection can be saved at user request
            Dim streamIcon As Image = picIcon.Image
            ' The image loaded from the file stream is only a temporary copy: picIcon ends up
            ' showing picProfileFile, and both the temporary copy and the previous icon are
            ' disposed.
            picIcon.Image = picProfileFile
            streamIcon.Dispose()
            If oldIcon IsNot Nothing Then oldIcon.Dispose()
            ' Choosing a valid icon also re-enables saving.
            btnSaveMDL.Visible = True
        End If
    End Sub
    'Level
    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll

        Dim levelnumber As Integer = txtLevel.Value
        Dim levelstring As String = levelnumber.ToString
        ' A slider value of 5 shows "Level 5".
        lblLevelValue.Text = "Level " + levelstring

    End Sub

    'Adds the new hardware to the game
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' One-shot, started only at the end of a successful save.
        Timer2.Enabled = False
        Try
            ' A failed delete is ignored, but CopyFile below does not overwrite, so it then fails
            ' and reports the error.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        ' Each pause freezes the form for half a second between the delete, copy and launch steps.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " + ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        Try
            ' The process starts without waiting, and the save button is shown again whether or
            ' not it started.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        btnSaveMDL.Visible = True

    End Sub
End Class
