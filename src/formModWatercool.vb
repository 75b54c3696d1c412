' Registers a new item from a chosen .mdl model and PNG icon, plus price, level, manufacturer,
' website and five list choices. The save copies the model and icon into the interactive meshes
' folder under the next index number and writes each field to its own numbered text file. The
' index file holds the last used number, and the form shows that number plus one as the ID and
' part number, both at startup and after each save. After a save, a second timer replaces a DLL in
' the working folder with one from a subfolder and starts a separate executable that reads those
' files. The save button stays hidden until an icon has loaded, and it is hidden again while a
' save and its handoff are running.
Imports System.IO
Public Class formModWatercool
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set when a model is chosen, but the save copies from OpenFileDialog2.FileName directly.
    ''' </summary>
    Public sourcePath As String = Nothing         ' Variable storing the path of Source file (to be copied) 
    Dim picProfileFile As Image
    Dim strSelectedCurrency As String
    ''' <summary>
    ''' Blocks the UI thread for the given milliseconds. It is used only to pause between the DLL
    ''' swap and the launch.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub formModWatercool_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup runs in Timer1's first tick, after loading finishes. The tick disables the timer,
        ' so it runs once.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        ' Selects the first entry of each list. Setting index 0 on an empty list throws.
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData12.Text = "https://www.sample-site.example"
        ' Only the first line of the currency file is read. A value that matches none of the five
        ' names leaves lblPrice as designed, and scrolling will not change it either.
        Dim lines() As String = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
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
        Dim strIndex As String
        Dim strLines() As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_watercool.txt")
        strIndex = strLines(0)
        ' For example, if the file holds 7, this shows "ID = 8" and "WC-008". For 12 it shows
        ' "WC-0012", because the "00" prefix is fixed.
        Dim intIndex As Integer = CInt(strIndex)
        intIndex = intIndex + 1
        strIndex = intIndex.ToString
        lblID.Text = "ID = " & strIndex
        txtPartNumber.Text = "WC-00" & strIndex
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim price As Integer
        price = txtPrice.Value
        Dim strPrice As String = price.ToString
        ' Uses the same currency-to-symbol mapping as startup, with the slider's whole-number
        ' value appended.
        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strPrice
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strPrice
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & strPrice
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strPrice
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strPrice
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        Dim strModelFilename As String
        Dim strIconFileName As String
        ' Hiding the button stops a second click during the save. Each early exit below shows it
        ' again.
        btnSaveMDL.Visible = False
        strModelFilename = "error.mdl"
        Dim intIndex As Integer
        Dim strDir As String = ".\meshes\interactive\"
        Dim strGroupNumber As String
        strGroupNumber = "10" 'temp
        ' Depends on the label's initial designer text. Only btnLoadMDL replaces it.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If


        ' increase the index number and save it to file 
        Dim strIndex As String
        Dim strLines() As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_watercool.txt")
        strIndex = strLines(0)
        intIndex = Integer.Parse(strIndex)
        intIndex = intIndex + 1
        ' Both files take the new index. If the file holds 7, they become watercool8.mdl and
        ' watercool8.png.
        strModelFilename = "watercool" & intIndex.ToString & ".mdl"
        strIconFileName = "watercool" & intIndex.ToString & ".png"
        ' copy the model file to the proper folder
        Try
            ' File.Copy does not overwrite. A failure stops the save.
            System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strModelFilename)
        Catch ex As Exception
            ' The index has not been written yet, so a retry uses the same number.
            MsgBox("Can't copy the model file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        ' A failed icon save, including an empty picture box, is caught and the save continues.
        Try
            ' Save picture to game_folder/meshes/interactive
            picIcon.Image.Save(".\meshes\interactive\" & strIconFileName, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception
        End Try

        ' The index is rewritten only after the model and icon copies, and it is written even if
        ' the icon save failed.
        Using fWrite As New StreamWriter(".\meshes\interactive\index_watercool.txt")
            ' Written as a plain integer line so that the next read can parse it back.
            fWrite.WriteLine(intIndex)
        End Using
        ' now we save all our text boxes to corresponding files so the add hardware app can read them

        ' manufacturer
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            fWrite.WriteLine(txtManufacturer.Text)
        End Using
        ' part number
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            fWrite.WriteLine(txtPartNumber.Text)
        End Using
        ' website
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            fWrite.WriteLine(txtData12.Text)
        End Using
        ' price
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' Stores the raw slider number, not the currency text shown in lblPrice.
            fWrite.WriteLine(txtPrice.Value)
        End Using
        ' level
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            fWrite.WriteLine(txtLevel.Value)
        End Using
        ' data 1
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            fWrite.WriteLine(txtData1.Text)
        End Using
        ' data 2
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            fWrite.WriteLine(txtData2.Text)
        End Using
        ' data 3
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            fWrite.WriteLine(txtData3.Text)
        End Using
        ' data 4
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            fWrite.WriteLine(txtData4.Text)
        End Using
        ' data 5
        Using fWrite As New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            fWrite.WriteLine(txtData5.Text)
        End Using
        ' This file always receives the fixed value held in strGroupNumber.
        Using fWrite As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            fWrite.WriteLine(strGroupNumber)
        End Using
        ' show the next index number so user can make another
        Dim strIndex2 As String
        ' Rereads the index just written, so the displayed ID is the saved index plus one.
        Dim strLines2() As String = System.IO.File.ReadAllLines(".\meshes\interactive\index_watercool.txt")
        strIndex2 = strLines2(0)
        Dim intIndex2 As Integer = CInt(strIndex2)
        intIndex2 = intIndex2 + 1
        strIndex2 = intIndex2.ToString
        lblID.Text = "ID = " & strIndex2
        txtPartNumber.Text = "WC-00" & strIndex2
        ' The DLL swap and launch run on Timer2's tick, after this handler returns. The save
        ' button stays hidden until that tick ends.
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Keeps only the folder. lblFileName gets the full path, which the save checks.
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The size is checked before the file is read, so images over 800,000 bytes are never
            ' decoded.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000L Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If

            ' im using these 3 lines in case user moves the file on them while running, we detach to prevent lock
            Try
                ' The bytes are read into memory first, so the image is not tied to the file on
                ' disk.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            picIcon.Image = picProfileFile

            ' The save button appears only after an icon loads successfully. The save still
            ' refuses to run if no model has been loaded.
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim level As Integer
        Dim strLevel As String
        level = txtLevel.Value
        strLevel = level.ToString
        ' Keeps the label in step with the level slider. The saved value is read from the slider
        ' itself.
        lblLevelValue.Text = "Level " & strLevel
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' A failed delete is ignored. Without the delete, the copy below fails because
            ' CopyFile does not overwrite by default, and a message is shown.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
        End Try
        Sleep(500)
        ' Launch mini_addhardware.exe
        Try
            ' Starts the program and does not wait for it to exit. A failure only shows a message.
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try
        ' Shows the save button again so that another item can be added with the ID already on
        ' display.
        btnSaveMDL.Visible = True
    End Sub
End Class
