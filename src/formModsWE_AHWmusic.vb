' Lets the user pick an .ogg file, copies it into audio\music under a numbered name, and records
' the new number, the item name and a group code in text files under meshes\interactive_we. The
' first line of index_addmusic.txt is the shared counter: each read adds one to get the next ID.
' Saving writes the files, then starts Timer2, which swaps in the acknex.dll from sub\add_we and
' launches mini_addwe.exe. The counter line must parse as an integer, or the Timer1 tick and the
' save throw.
Imports System.IO

Public Class formModsWE_AHWmusic
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Public sourcePath As String = Nothing
    Private Sub formModsWE_AHWmusic_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs once, since it disables itself first, and shows the ID the next save will use: a stored
    ''' 7 gives "ID = 8".
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        txtItemName.Text = "Custom"


        Dim strIDs As String = File.ReadAllLines(".\meshes\interactive_we\index_addmusic.txt")(0)

        Dim intID As Integer = CInt(strIDs)

        intID = intID + 1
        strIDs = intID.ToString()

        lblID.Text = "ID = " + strIDs

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        btnSaveMDL.Visible = False
        Dim savedAs As String = "error.mdl"
        Dim ident As Integer
        Dim strGroupNumber As String = "6"

        ' A cancelled dialog sets the label to an empty string, so this check also catches it.
        If lblFileName.Text = "No music Loaded!" OrElse lblFileName.Text = "" Then
            MsgBox("Must load a music file (.ogg)")
            Exit Sub
        End If

        ident = Integer.Parse(File.ReadAllLines(".\meshes\interactive_we\index_addmusic.txt")(0))
        ' For example, a stored 7 gives the file addmusic8.ogg, and 8 is written back as the new
        ' last-used ID.
        ident = ident + 1 'increment as last is already used

        savedAs = ("addmusic" & ident.ToString & ".ogg")

        Try
            ' Overwrites any existing file of the same name.
            File.Copy(OpenFileDialog1.FileName, ".\audio\music\" & savedAs, True)
        Catch ex As Exception
            MsgBox("failed to copy")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        'Save text data ID
        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\index_addmusic.txt")
            'Write actual info here:
            writer.WriteLine(ident)
        End Using

        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\dataStoragewe1.txt")
            'Write actual info here:
            writer.WriteLine(txtItemName.Text)
        End Using


        Using writer As StreamWriter = New StreamWriter(".\meshes\interactive_we\ENGINEactiveGroupWE.txt") '1 = teleporter  2 = sign  3 = key =4 mdl 5=soundedit 6 =music
            'Write actual info here:
            writer.WriteLine(strGroupNumber)
        End Using
        'view  INDEX ID
        Dim strIDs As String = File.ReadAllLines(".\meshes\interactive_we\index_addmusic.txt")(0)

        ' The counter now holds the ID just saved, so adding one again shows the following ID: 8
        ' stored gives "ID = 9".
        Dim intID As Integer = CInt(strIDs)

        intID = intID + 1
        strIDs = intID.ToString()

        lblID.Text = "ID = " + strIDs

        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click


        OpenFileDialog1.Filter = "WAV Files (*.ogg)|*.ogg"
        OpenFileDialog1.FileName = ""

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            sourcePath = Path.GetDirectoryName(OpenFileDialog1.FileName) 'get source dir path
        End If


        lblFileName.Text = OpenFileDialog1.FileName

        btnSaveMDL.Visible = True

    End Sub

    ''' <summary>
    ''' Runs once after a save, because it disables itself before doing any work.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        'use sub game folder acknex.dll to build config
        Try
            ' A failed delete is ignored here, and the copy below reports an error if the old file
            ' still blocks it.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try
        Sleep(500)
        Try
            My.Computer.FileSystem.CopyFile(".\sub\add_we\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll")
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)

        Try
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + ".\mini_addwe.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addwe.exe")
        End Try
        ' The save button comes back whether or not the launch succeeded.
        btnSaveMDL.Visible = True
    End Sub
End Class
