' Lets the user pick a .mdl model and registers it as a numbered added tree or plant. The load
' handler stores the chosen path, and the save handler copies the model under the next ID, writes
' the counter and the item's settings to text files, then starts Timer2. Timer2 replaces the DLL
' in the working folder with the copy from sub\add_we and launches a helper executable. The save
' button stays hidden from the start of a save until that sequence ends or fails.
Imports System.IO
Public Class formModsWE_AHWplants
    Public sourcePath As String = Nothing

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtSize.Scroll
        lblSize.Text = "Size = " & txtSize.Value
    End Sub

    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    Private Sub formModsWE_AHWplants_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs once after Load, since the timer switches itself off. It shows the stored count plus
    ''' one, so a file holding 7 displays "ID = 8", the ID the next save will use. The first line of
    ''' the counter file must parse as an integer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        txtItemName.Text = "Custom"
        txtPassable.SelectedIndex = 0
        txtSize.Value = 1
        Dim txtCount As String = System.IO.File.ReadAllLines(".\meshes\interactive_we\index_addtrees.txt")(0)
        Dim IDnum As Integer = CInt(txtCount)
        IDnum = IDnum + 1
        txtCount = IDnum.ToString
        lblID.Text = "ID = " & txtCount
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        btnSaveMDL.Visible = False
        Dim txtCount As String = Nothing
        Dim txtFileName As String = "error.mdl"
        Dim strGroupNumber As String = "3"
        ' This text is only replaced by btnLoadMDL_Click_1, so a save is refused until a model has
        ' been chosen.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            Return
        End If

        'Get running total of added trees/plants
        txtCount = System.IO.File.ReadAllLines(".\meshes\interactive_we\index_addtrees.txt")(0)
        ' The ID comes from the same counter plus one, so a count of 7 names the copy
        ' addtrees8.mdl.
        Dim txtID As Int32 = Integer.Parse(txtCount)
        txtID = txtID + 1

        ''get file name
        txtFileName = "addtrees" & txtID.ToString & ".mdl"

        'Copy model file to destination folder
        Try
            ' If a file with this name already exists, File.Copy does not overwrite it and the
            ' save stops.
            System.IO.File.Copy(OpenFileDialog1.FileName,
                ".\meshes\interactive_we\" & txtFileName)
        Catch ex As Exception
            MsgBox("Can't copy model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try


        'write changes

        ' Save new ID number to file
        Using sw As New StreamWriter(".\meshes\interactive_we\index_addtrees.txt")
            sw.WriteLine(txtID)
        End Using

        ' Save Name
        Using sw As New StreamWriter(".\meshes\interactive_we\dataStoragewe1.txt")
            sw.WriteLine(txtItemName.Text)
        End Using

        ' Save passable
        Using sw As New StreamWriter(".\meshes\interactive_we\dataStoragewe2.txt")
            sw.WriteLine(txtPassable.Text)
        End Using

        ' Save size
        Using sw As New StreamWriter(".\meshes\interactive_we\dataStoragewe3.txt")
            sw.WriteLine(txtSize.Value)
        End Using

        ' Save Type Value
        Using sw As New StreamWriter(".\meshes\interactive_we\ENGINEactiveGroupWE.txt")
            sw.WriteLine(strGroupNumber)
        End Using

        'Refresh number
        txtCount = System.IO.File.ReadAllLines(".\meshes\interactive_we\index_addtrees.txt")(0)
        Dim IDnum As Integer = CInt(txtCount)
        IDnum = IDnum + 1
        txtCount = IDnum.ToString
        lblID.Text = "ID = " & txtCount
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog1.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            sourcePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            lblFileName.Text = OpenFileDialog1.FileName
            btnSaveMDL.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Errors from the delete are ignored, so a missing DLL does not stop the sequence. If the old
    ''' file could not be removed, CopyFile fails because it does not overwrite, and that case is
    ''' reported as the file being in use.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_we\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll, it may still be in use")
            btnSaveMDL.Visible = True
            Return
        End Try
        Sleep(500)
        Try
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addwe.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addwe.exe")
        End Try
        btnSaveMDL.Visible = True
    End Sub
End Class
