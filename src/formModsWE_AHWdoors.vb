' Copies a chosen .mdl model into the interactive_we meshes folder under the next door index. It
' records the item's name, passability, size and a fixed group number in text files, then replaces
' acknex.dll and launches mini_addwe.exe. Timer1 fills defaults and shows the next ID once after
' load. Loading a model reveals the save button, and a successful save starts Timer2 for the DLL
' swap and launch. The first line of index_adddoor.txt holds the last used index and ties all
' steps together.
Imports System.IO
Imports System.IO.Compression
Public Class formModsWE_AHWdoors


    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing

    Private Sub formModsWE_AHWdoors_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtSize.Scroll
        lblSize.Text = "Size = " & txtSize.Value
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        txtItemName.Text = "Custom"
        txtPassable.SelectedIndex = 0
        txtSize.Value = 1

        ' The shown ID is the stored index plus one: a file holding 4 shows "ID = 5", the number a
        ' save will use; CInt throws if that first line is not numeric.
        Dim mylines As String = File.ReadAllLines(".\meshes\interactive_we\index_adddoor.txt")(0)
        Dim myInt As Integer = CInt(mylines)
        myInt += 1
        mylines = myInt.ToString()

        lblID.Text = "ID = " & mylines
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hidden while a save runs; a copy failure or the end of Timer2_Tick shows it again.
        btnSaveMDL.Visible = False
        Dim idData As String = "error.mdl"
        Dim myInt As Integer
        Dim strGroupNumber As String = "7"


        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            Exit Sub
        Else

            ' Same value the label showed, so a stored 4 gives adddoor5.mdl.
            myInt = Integer.Parse(File.ReadAllLines(".\meshes\interactive_we\index_adddoor.txt")(0))
            myInt += 1
            idData = "adddoor" & myInt.ToString() & ".mdl"

            Try
                ' File.Copy does not overwrite an existing file; on any failure the save stops
                ' before the index and data files below are written.
                System.IO.File.Copy(OpenFileDialog1.FileName, ".\meshes\interactive_we\" & idData)
            Catch ex As Exception
                MsgBox("Can't copy model file: " & ex.Message)
                btnSaveMDL.Visible = True
                Exit Sub
            End Try



            ' The index is only advanced after the copy succeeded, keeping it in step with the
            ' model files present.
            Using writer As New StreamWriter(".\meshes\interactive_we\index_adddoor.txt")
                writer.WriteLine(myInt)
            End Using

            ' Each dataStorage file is overwritten and ends up holding just this item's value.
            Using writer As New StreamWriter(".\meshes\interactive_we\dataStoragewe1.txt")
                writer.WriteLine(txtItemName.Text)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive_we\dataStoragewe2.txt")
                writer.WriteLine(txtPassable.Text)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive_we\dataStoragewe3.txt")
                writer.WriteLine(txtSize.Value)
            End Using
            Using writer As New StreamWriter(".\meshes\interactive_we\ENGINEactiveGroupWE.txt")
                writer.WriteLine(strGroupNumber)
            End Using

            ' Re-reading the index just written moves the label on, e.g. 5 becomes "ID = 6".
            Dim mylines As String = File.ReadAllLines(".\meshes\interactive_we\index_adddoor.txt")(0)
            Dim myInt2 As Integer = CInt(mylines)
            myInt2 += 1
            mylines = myInt2.ToString()

            lblID.Text = "ID = " & mylines
            ' The swap and launch run from Timer2 after this handler returns.
            Timer2.Enabled = True
        End If

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog1.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            sourcePath = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            lblFileName.Text = OpenFileDialog1.FileName
            btnSaveMDL.Visible = True
        End If

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' A failed delete is ignored; CopyFile below does not overwrite, so it then fails and
            ' reports.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try


        ' Each Sleep blocks the UI thread for half a second.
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
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & ".\mini_addwe.exe")
        Catch ex As Exception
            ' A failed launch still lets the save button reappear below.
            MsgBox("Can't find file mini_addwe.exe")
        End Try

        btnSaveMDL.Visible = True
    End Sub

End Class
