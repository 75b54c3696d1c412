' Lets the user pick an .mdl model, copies it into the interactive_we folder under a numbered
' name, and saves the item's settings to text files. It then replaces acknex.dll and starts
' mini_addwe.exe. The first line of index_addbuilding.txt holds the last number used. Timer1 and
' Timer2 each run once to do work after Load and after a save. All paths starting with ".\" depend
' on the current working directory.
Imports System.IO

Public Class formModsWE_AHWbuilding

    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (
        ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Set to the folder of the model chosen in btnLoadMDL_Click_1.
    ''' </summary>
    Public sourcePath As String = Nothing

    Private Sub txtPrice_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSize.Scroll
        lblSize.Text = "Size = " & txtSize.Value
    End Sub

    Private Sub formModsWE_AHWbuilding_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling at once makes this tick run only once, just after Load.
        Timer1.Enabled = False

        txtItemName.Text = "Custom"
        txtPassable.SelectedIndex = 0
        txtSize.Value = 1

        'Set ID#  
        Dim s5 As String = File.ReadAllLines(".\meshes\interactive_we\index_addbuilding.txt")(0)
        ' Implicit string-to-Integer conversion throws if the first line is not numeric; a stored
        ' 7 shows "ID = 8".
        Dim i5 As Integer = s5
        i5 = i5 + 1
        s5 = i5.ToString() 'Convert to string
        lblID.Text = "ID = " & s5 'Grab highest num in file and add 1
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hidden so it can't be clicked again until processing ends or a copy fails.
        btnSaveMDL.Visible = False

        Dim Model As String = "error.mdl"
        Dim strGroupNumber As String
        Dim iMDL As Integer
        strGroupNumber = "4"

        ' The label still holding this text means no model was chosen, because btnLoadMDL_Click_1
        ' replaces it with the file path.
        If lblFileName.Text = "No Model Loaded!" Then
            MsgBox("Must load a model file (.mdl)")
            Exit Sub
        Else

            ' With 7 stored, the copied model becomes addbuilding8.mdl.
            iMDL = (Int32.Parse((File.ReadAllLines(".\meshes\interactive_we\index_addbuilding.txt"))(0)))
            iMDL = iMDL + 1
            Model = "addbuilding" & iMDL.ToString() & ".mdl"

            Try
                ' File.Copy does not overwrite, so an existing target aborts the save before any
                ' text file is written.
                System.IO.File.Copy(OpenFileDialog1.FileName, ".\meshes\interactive_we\" & Model)
            Catch ex As Exception
                MsgBox("Can't copy model file: " & ex.Message)
                btnSaveMDL.Visible = True
                Exit Sub
            End Try

            'Set latest MDL value
            Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\index_addbuilding.txt")
                writer.WriteLine(iMDL)
            End Using

            'Save item name
            Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe1.txt")
                writer.WriteLine(txtItemName.Text)
            End Using

            'Save passable
            Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe2.txt")
                writer.WriteLine(txtPassable.Text)
            End Using

            'Save initial size
            Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe3.txt")
                writer.WriteLine(txtSize.Value)
            End Using

            'Save New Group Num 
            Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\ENGINEactiveGroupWE.txt")
                writer.WriteLine(strGroupNumber)
            End Using

            'Get ID#  
            Dim s7 As String = File.ReadAllLines(".\meshes\interactive_we\index_addbuilding.txt")(0)
            Dim i7 As Integer = s7
            i7 = i7 + 1
            s7 = i7.ToString() 'Convert to string
            lblID.Text = "ID = " & s7 'Grab highest num in file and add 1

            ' Starts the file swap and launch on a later tick, after this handler returns.
            Timer2.Enabled = True

        End If
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog1.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog1.FileName)

            lblFileName.Text = OpenFileDialog1.FileName
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        'Start processing the custom item
        Try
            ' Delete errors are ignored, for example when the file is absent.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try

        ' Blocks the UI thread for half a second.
        Sleep(500)

        Try
            ' CopyFile without overwrite fails if the old file could not be deleted.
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

        ' Restored even if the launch failed.
        btnSaveMDL.Visible = True
    End Sub

    Private Sub txtPassable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtPassable.SelectedIndexChanged

    End Sub
End Class
