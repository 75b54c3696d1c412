' Lets the user register a PC case side panel model, from picking an .mdl file and its details to
' launching a helper program. On load, Timer1 runs once to fill in default choices, read the
' currency setting and show the next free ID from the index_sidepanel.txt counter. Choosing a
' model reveals the save button. Saving copies the model under a name built from that counter,
' writes the counter and each field to its own text file, then starts Timer2. Timer2 replaces a
' DLL in the program folder and launches mini_addhardware.exe.
Imports System.IO

Public Class formModCaseSidePanel

    ''' <summary>
    ''' Holds the folder of the last model chosen in the dialog.
    ''' </summary>
    Public sourcePath As String = Nothing
    Dim picProfileFile As System.Drawing.Image
    ''' <summary>
    ''' Set by Timer1 from the settings file and read by the price slider handler to pick the
    ''' symbol; any other value leaves the price label unchanged.
    ''' </summary>
    Dim strSelectedCurrency As String

    ''' <summary>
    ''' Blocks the calling UI thread for the given number of milliseconds.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Turned off first so this setup runs only once after the form loads.
        Timer1.Enabled = False

        ' Setting index 0 throws if a list has no items.
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0

        txtData12.Text = "https://www.pcworkshop-game.example"

        Dim strOptionsCurrency() As String 'we set the variable as an array.
        strOptionsCurrency = IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        ' Only the first line is used; a missing or empty file throws here.
        strSelectedCurrency = strOptionsCurrency(0)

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

        'grab number from index and add one to pull up as id#

        Dim data As String
        ' The file holds the number of the last saved panel, so the next ID is one more: a file
        ' containing 7 shows ID = 8 and PC-PANEL-008. Text that is not a whole number throws.
        data = IO.File.ReadAllLines(".\meshes\interactive\index_sidepanel.txt")(0)

        Dim intCaseSidePanelID As Integer
        intCaseSidePanelID = CType(data, Integer)
        intCaseSidePanelID = intCaseSidePanelID + 1

        data = intCaseSidePanelID.ToString()

        lblID.Text = "ID = " & data

        ' The "00" prefix is fixed, not padding, so ID 12 gives PC-PANEL-0012.
        txtPartNumber.Text = "PC-PANEL-00" & data

    End Sub

    ''' <summary>
    ''' Rebuilds the price label from the slider value on each scroll, using the same
    ''' currency-to-symbol mapping as Timer1.
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll

        Dim intValuePrice As Integer
        intValuePrice = txtPrice.Value
        Dim strValuePrice As String
        strValuePrice = intValuePrice.ToString()

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & strValuePrice
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & strValuePrice
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & strValuePrice
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & strValuePrice
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & strValuePrice
        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        ' Hidden to stop a second click during saving; shown again if the copy fails or when
        ' Timer2 finishes.
        btnSaveMDL.Visible = False

        Dim strModelFileName As String
        strModelFileName = "error.mdl"

        Dim strGroupNumber As String = "11" 'default of 1 value is whichever group the PART is in the engine in game file. 

        ' Compares against the label's starting text, which the load dialog replaces with the
        ' chosen path.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
        Else

            Dim FileToGetNumber As String
            Dim FileNumber As Integer
            FileToGetNumber = System.IO.File.ReadAllLines(".\meshes\interactive\index_sidepanel.txt")(0)
            FileNumber = Integer.Parse(FileToGetNumber)

            FileNumber = FileNumber + 1

            ' With a counter of 7 the model is saved as sidepanel8.mdl.
            strModelFileName = "sidepanel" & FileNumber.ToString() & ".mdl"
            Dim strModelFileName2 As String
            strModelFileName2 = "sidepanel" & FileNumber.ToString() & ".png"

            Try
                System.IO.File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strModelFileName)
            Catch ex As Exception
                MsgBox("Can't copy the model file: " & ex.Message)
                btnSaveMDL.Visible = True
                Exit Sub
            End Try

            ' The counter is advanced only when the copy above succeeded. File.Copy does not
            ' overwrite, so an existing sidepanelN.mdl makes it fail.
            Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\index_sidepanel.txt")
                writer.WriteLine(FileNumber)
            End Using

            ' Each field goes to its own file. StreamWriter creates or truncates it, so only the
            ' latest save is kept.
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

            Using writer As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
                writer.WriteLine(strGroupNumber)
            End Using

            ' Re-reads the counter just written, so after saving panel 8 the form shows ID = 9.
            Dim data As String
            data = IO.File.ReadAllLines(".\meshes\interactive\index_sidepanel.txt")(0)

            Dim intCaseSidePanelID As Integer
            intCaseSidePanelID = CType(data, Integer)
            intCaseSidePanelID = intCaseSidePanelID + 1

            data = intCaseSidePanelID.ToString()

            lblID.Text = "ID = " & data
            txtPartNumber.Text = "PC-PANEL-00" & data

            ' The DLL swap and launch run on the next Timer2 tick, after this click handler has
            ' returned.
            Timer2.Enabled = True 'starts timer to automatically drop .exe
        End If

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        ' Cancelling the dialog leaves the previous selection and button state as they were.
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim intValue As Integer
        intValue = txtLevel.Value
        Dim strValue As String
        strValue = intValue.ToString()
        lblLevelValue.Text = "Level " & strValue
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        ' One-shot, like Timer1.
        Timer2.Enabled = False

        Try
            ' The old copy is removed first because CopyFile without overwrite fails when the
            ' target exists. Errors are ignored so a missing file does not stop the copy.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        ' Each pause freezes the form for half a second between delete, copy and launch.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            ' On failure the button comes back and the helper is not launched.
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)

        Try
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As Exception
            ' Any start error gives this message; the button is shown again either way.
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub

    Private Sub formModCaseSidePanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Setup is deferred to Timer1 rather than done here in Load.
        Timer1.Enabled = True

    End Sub
End Class
