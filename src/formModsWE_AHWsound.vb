' Adds a user-picked .ogg file as a new numbered sound. The counter file's first line holds the
' last used ID, and the next ID is that value plus one. Saving copies the sound under the next ID,
' rewrites the counter, name and group files, and then arms a second timer. That timer replaces
' acknex.dll with the copy in sub\add_we and starts mini_addwe.exe.
Imports System.IO
Imports System.Security
Imports System.Runtime.InteropServices.Marshal
Imports System.Convert

Public Class formModsWE_AHWsound

    ''' <summary>
    ''' Blocks the calling thread, here the UI thread, for the given number of milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing

    Private Sub formModsWE_AHWsound_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs once after the form loads and shows the next ID. For example, a counter of 41 shows "ID
    ''' = 42"; a non-numeric first line makes CInt throw.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        txtItemName.Text = "Custom"

        Dim reader As String
        reader = File.ReadAllLines(".\meshes\interactive_we\index_addsound.txt")(0)

        Dim nr As Integer = CInt(reader)
        nr = nr + 1
        reader = nr.ToString
        lblID.Text = "ID = " + reader

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        btnSaveMDL.Visible = False

        Dim newfilename As String = "error.mdl"

        Dim strID As String
        Dim strGroupNumber As String = "5"
        Dim nexID As Integer

        If lblFileName.Text = "No Sound Loaded!" Then
            MsgBox("Must load a sound file (.ogg)")
            Exit Sub
        End If
        ' The same derivation names the copy, so a counter of 41 gives addsound42.ogg.
        nexID = Integer.Parse(File.ReadAllLines(".\meshes\interactive_we\index_addsound.txt")(0))
        nexID = nexID + 1
        newfilename = "addsound" + nexID.ToString + ".ogg"

        Try
            ' Overwrites any existing file; if the copy fails, the counter is left unchanged and
            ' the ID is offered again.
            File.Copy(OpenFileDialog1.FileName, ".\audio\sndfx\" + newfilename, True)
        Catch ex As Exception
            MsgBox("Can't copy the sound file")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        ' StreamWriter truncates the file, so the counter ends up holding only the new ID.
        Using writetext As New StreamWriter(".\meshes\interactive_we\index_addsound.txt")
            writetext.WriteLine(nexID)
        End Using

        'Write Name to Storage:'
        Using writetext As New StreamWriter(".\meshes\interactive_we\dataStoragewe1.txt")
            writetext.WriteLine(txtItemName.Text)
        End Using

        'Write group file:'
        Using writetext As New StreamWriter(".\meshes\interactive_we\ENGINEactiveGroupWE.txt")
            writetext.WriteLine(strGroupNumber)
        End Using

        'Refresh and show final ID:
        strID = File.ReadAllLines(".\meshes\interactive_we\index_addsound.txt")(0)
        nexID = CInt(strID)
        nexID = nexID + 1
        strID = nexID.ToString
        lblID.Text = "ID = " + strID

        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click

        OpenFileDialog1.Filter = "WAV Files (*.ogg)|*.ogg"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog1.FileName)
            lblFileName.Text = OpenFileDialog1.FileName

            btnSaveMDL.Visible = True
        Else
            lblFileName.Text = "No Sound Loaded!"
        End If

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' Delete errors are ignored, but CopyFile without overwrite then throws if the old
            ' file remains.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try

        Sleep(500)

        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_we\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace file acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Sleep(500)

        Try
            ' A failed launch is only reported, and the save button is restored either way.
            Process.Start((My.Application.Info.DirectoryPath & ".\mini_addwe.exe"))
        Catch ex As Exception
            MsgBox("Can't find file mini_addwe.exe")
        End Try

        btnSaveMDL.Visible = True

    End Sub

End Class
