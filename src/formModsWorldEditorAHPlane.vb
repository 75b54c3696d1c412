' Registers a user-chosen model file as a new numbered plane entry under meshes\interactive_we and
' then starts a helper program. Load defers setup to Timer1, which shows the next ID (the stored
' index plus one). Loading a model reveals the save button. Saving copies the model as
' addplaneN.mdl, writes N back to the index along with the name, passable choice, size and group
' into separate text files, and then enables Timer2. Timer2 swaps in another acknex.dll and
' launches mini_addwe.exe.
Imports System.IO
Public Class formModsWorldEditorAHPlane
    Public sourcePath As String = Nothing
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' Despite its name, this handles txtSize.Scroll and keeps the size label in step with the
    ''' track bar.
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtSize.Scroll
        lblSize.Text = "Size = " & txtSize.Value
    End Sub

    Private Sub formModsWorldEditorAHPlane_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so the setup runs only once.
        Timer1.Enabled = False
        txtItemName.Text = "Custom"
        txtPassable.SelectedIndex = 0
        txtSize.Value = 1

        Dim data As String
        ' Only the first line is read, and it holds the last used ID; a stored 4 shows "ID = 5".
        data = System.IO.File.ReadAllLines(".\meshes\interactive_we\index_addplane.txt")(0)
        Dim counter As Integer
        Dim val As Integer = CInt(data)
        counter = val + 1
        Dim number As String = counter.ToString()
        lblID.Text = "ID = " & number
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hidden to stop repeated saves, and shown again when the copy fails or when Timer2
        ' finishes.
        btnSaveMDL.Visible = False
        Dim mdlFileNameFULL As String = "error.mdl"
        Dim mdlFileName As String
        Dim iMDL As Integer
        Dim strGroupNumber As String = "1"
        ' Relies on the label's starting text, which btnLoadMDL replaces with the chosen path.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            Exit Sub
        End If
        iMDL = Integer.Parse(System.IO.File.ReadAllLines(".\meshes\interactive_we\index_addplane.txt")(0))
        iMDL = iMDL + 1
        ' An index of 4 gives addplane5.mdl.
        mdlFileNameFULL = "addplane" & iMDL.ToString() & ".mdl"
        Try
            ' The copy never overwrites. If the target exists, the older file is kept and the
            ' save stops before the index advances.
            System.IO.File.Copy(OpenFileDialog1.FileName, ".\meshes\interactive_we\" & mdlFileNameFULL)
        Catch ex As Exception
            MsgBox("Can't copy model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        ' The index is rewritten only after the copy succeeded, so a failed copy leaves the next
        ' ID unchanged.
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\index_addplane.txt")
            writer.WriteLine(iMDL)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe1.txt")
            writer.WriteLine(txtItemName.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe2.txt")
            writer.WriteLine(txtPassable.Text)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe3.txt")
            writer.WriteLine(txtSize.Value)
        End Using
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\ENGINEactiveGroupWE.txt")
            writer.WriteLine(strGroupNumber)
        End Using

        Dim data As String
        ' Re-reads the index just written, so saving addplane5 makes the label show "ID = 6".
        data = System.IO.File.ReadAllLines(".\meshes\interactive_we\index_addplane.txt")(0)
        Dim counter As Integer
        Dim val As Integer = CInt(data)
        counter = val + 1
        Dim number As String = counter.ToString()
        lblID.Text = "ID = " & number

        ' Timer2 does the DLL swap on a later tick, after this handler has returned.
        Timer2.Enabled = True
    End Sub
    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog1.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Only the directory is kept here, while the save reads OpenFileDialog1.FileName
            ' directly.
            sourcePath = Path.GetDirectoryName(OpenFileDialog1.FileName)
            Me.lblFileName.Text = OpenFileDialog1.FileName
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' A failed delete is ignored, and the copy below then throws if the old file still
            ' exists, because CopyFile does not overwrite by default.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        ' Blocks the UI thread for 500 ms between the delete and the copy.
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_we\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        Try
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addwe.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addwe.exe")
        End Try
        ' Shown again even when the launch fails.
        btnSaveMDL.Visible = True
    End Sub
End Class
