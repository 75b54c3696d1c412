' Registers a chosen model file under the next free numeric ID in meshes\interactive_we, then
' launches a preview. On load, a one-shot timer sets defaults and shows an ID one above the number
' on the first line of index_addgeneral.txt. Saving copies the model as addgeneral<ID>.mdl and
' writes that ID back to the index. It also stores the name, passable choice, size and group
' number, each in its own text file. A second timer then swaps acknex.dll for the copy under
' sub\add_we and starts mini_addwe.exe.
Option Explicit On
Option Strict On
Imports System.IO

Public Class formModsWE_AHWgeneral


    ''' <summary>
    ''' Blocks the calling thread, here the UI thread, for the given milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing  'define where they are for copy
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtSize.Scroll

        lblSize.Text = "Size = " & txtSize.Value

    End Sub

    Private Sub formModsWE_AHWgeneral_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Turning the timer off first makes this run once. The index's first line must parse as an
    ''' integer or CInt throws; a stored 4 shows "ID = 5".
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        txtItemName.Text = "Custom"
        txtPassable.SelectedIndex = 0 'set default as no
        txtSize.Value = 1
        Dim str As String
        str = File.ReadAllLines(".\meshes\interactive_we\index_addgeneral.txt")(0)
        Dim i As Integer = CInt(str)
        i += 1
        str = i.ToString
        lblID.Text = "ID = " & str
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        btnSaveMDL.Visible = False
        Dim fileName As String = "error.mdl"
        Dim i As Integer
        Dim strGroupNumber As String = "2"
        ' This relies on the label still holding its exact initial text, which loading a model
        ' replaces.
        If lblFileName.Text = "No Model Loaded!" Then 'checks if a model was loaded
            MsgBox("Must load a model file (.mdl)")
            Exit Sub
        End If
        'get the count of next free ID
        i = Integer.Parse(File.ReadAllLines(".\meshes\interactive_we\index_addgeneral.txt")(0))
        ' An index holding 4 gives addgeneral5.mdl, and 5 is written back below.
        i += 1
        fileName = "addgeneral" & i.ToString & ".mdl"

        Try
            ' File.Copy does not overwrite, so an existing target throws and the save stops.
            System.IO.File.Copy(OpenFileDialog1.FileName, ".\meshes\interactive_we\" & fileName)
        Catch ex As Exception
            MsgBox("Can't copy model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        ' The index is rewritten only after the copy succeeds, so a failed copy uses up no ID.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive_we\index_addgeneral.txt")
            sw.WriteLine(i)
        End Using

        ' Each writer overwrites its file with a single line.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe1.txt")
            sw.WriteLine(txtItemName.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe2.txt")
            sw.WriteLine(txtPassable.Text)
        End Using
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe3.txt")
            sw.WriteLine(txtSize.Value)
        End Using


        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive_we\ENGINEactiveGroupWE.txt")
            sw.WriteLine(strGroupNumber)
        End Using

        ' This re-reads the ID just saved, so the label shows the next free one.
        Dim str2 As String
        str2 = File.ReadAllLines(".\meshes\interactive_we\index_addgeneral.txt")(0)

        Dim i2 As Integer = CInt(str2)
        i2 += 1
        str2 = i2.ToString
        lblID.Text = "ID = " & str2
        ' The DLL swap and launch run on a later tick, after this handler returns.
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog1.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            sourcePath = System.IO.Path.GetDirectoryName((OpenFileDialog1.FileName))
            lblFileName.Text = OpenFileDialog1.FileName
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        'try to delete it first
        Try
            ' Delete failures such as a missing file are ignored; the copy below reports a file
            ' that is still locked.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
            'file does not exist!!!
        End Try
        Sleep(500)

        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_we\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll, close the running preview and save again")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Sleep(500)
        Try
            ' A launch failure is only reported; the button is shown again either way.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addwe.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addwe.exe")

        End Try
        btnSaveMDL.Visible = True
    End Sub
End Class
