' Lets the user pick an .mdl model and register it as the next addoutlet item. A one-shot timer
' sets the form's defaults and shows the next ID, which it reads from the first line of
' index_addoutlet.txt, where the last ID used is stored. Saving copies the model under that ID,
' advances the index, and writes the name, passable choice, size and group into single-line text
' files. It then starts a second timer, which swaps in another acknex.dll and launches
' mini_addwe.exe. The save button appears only after a model is loaded and stays hidden until the
' copy fails or that sequence ends.
Imports System.IO
Public Class formModsWE_AHWoutlets
    ''' <summary>
    ''' Win32 pause in milliseconds; called from a timer tick, it blocks the UI thread while it
    ''' waits.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing
    Private Sub formModsWE_AHWoutlets_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Enabled = True
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtSize.Scroll
        lblSize.Text = "Size = " & txtSize.Value
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer disables itself first, so this setup runs only once; with 7 in the index file,
        ' the label shows "ID = 8", the ID the next save will use.
        Timer1.Enabled = False
        txtItemName.Text = "Custom"
        txtPassable.SelectedIndex = 0
        txtSize.Value = 1
        Dim strID As String = File.ReadAllLines(".\meshes\interactive_we\index_addoutlet.txt")(0)
        Dim intID As Integer = CInt(strID)
        intID = intID + 1
        strID = intID.ToString
        lblID.Text = "ID = " & strID
    End Sub


    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        btnSaveMDL.Visible = False
        Dim fileName As String = "error.mdl"
        Dim AllID As Integer
        Dim strGroupNumber As String = "8"
        ' lblFileName changes from this text only when a model is chosen in btnLoadMDL_Click_1, so
        ' this stops a copy with no source file.
        If lblFileName.Text = "No Model Loaded!" Then MsgBox("Must load a model file (.mdl)") : Return
        AllID = Integer.Parse(File.ReadAllLines(".\meshes\interactive_we\index_addoutlet.txt")(0))
        AllID = AllID + 1
        fileName = "addoutlet" & AllID.ToString & ".mdl"
        Try
            ' A failed copy, such as an existing target, stops the save before the index advances.
            File.Copy(OpenFileDialog1.FileName, ".\meshes\interactive_we\" & fileName)
        Catch ex As Exception
            'File already exists error
            MsgBox(ex.Message)
            btnSaveMDL.Visible = True
            Return
        End Try
        ' The index advances only after the copy succeeds: with 7 stored, the model becomes
        ' addoutlet8.mdl and 8 is written back.
        Using sw As New StreamWriter(".\meshes\interactive_we\index_addoutlet.txt")
            sw.WriteLine(AllID)
        End Using
        ' Each StreamWriter overwrites its file, so each file holds only the latest item's value.
        Using sw As New StreamWriter(".\meshes\interactive_we\dataStoragewe1.txt")
            sw.WriteLine(txtItemName.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive_we\dataStoragewe2.txt")
            sw.WriteLine(txtPassable.Text)
        End Using
        Using sw As New StreamWriter(".\meshes\interactive_we\dataStoragewe3.txt")
            sw.WriteLine(txtSize.Value)
        End Using
        ' The group number is fixed at 8 by this form.
        Using sw As New StreamWriter(".\meshes\interactive_we\ENGINEactiveGroupWE.txt")
            sw.WriteLine(strGroupNumber)
        End Using
        'reset the ID detecter to reveal new ID
        Dim strID As String = File.ReadAllLines(".\meshes\interactive_we\index_addoutlet.txt")(0)
        Dim intID As Integer = CInt(strID)
        intID = intID + 1
        strID = intID.ToString
        lblID.Text = "ID = " & strID
        ' Timer2 runs the DLL swap and the launch on a later tick, after this handler returns.
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog1.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            'Save the root folder
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            lblFileName.Text = OpenFileDialog1.FileName
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' Any delete failure is ignored; if the old DLL remains, the copy below fails and its
            ' message is shown.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
            'noFile
        End Try
        ' Two half-second pauses separate delete, copy and launch, freezing the form for about a
        ' second.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_we\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox(ex.Message)
            btnSaveMDL.Visible = True
            Return
        End Try
        Sleep(500)
        Try
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addwe.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addwe.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub
End Class
