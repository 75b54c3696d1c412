Imports System.IO
Imports System.IO.Compression

Public Class formSpecialCodes
    ''' <summary>
    ''' Win32 Sleep from kernel32 blocks the calling thread for the given number of milliseconds.
    ''' Every call in this form runs on the UI thread, so the window stops responding for that half
    ''' second.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Each recognised code runs the same steps in its own branch. It deletes any earlier archive
    ''' and downloads a fresh support.zip into the working directory. It then extracts every entry
    ''' that stays inside that directory, deletes the archive and closes the form. Only the remote
    ''' folder segment changes from branch to branch, and the last branch also shows formLogin.
    ''' </summary>
    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        ' The code is compared with the text exactly as typed, with no trimming. For example, "
        ' patch" with a leading space matches no branch and reaches the final Else.
        If txtCode.Text = "patch" Then
            ' Removes a support.zip left by an earlier run. The empty Catch makes a missing or
            ' locked file harmless here, because the download below overwrites the target anyway.
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' DownloadFile arguments in order: source, target, empty user name and password,
                ' showUI True for the progress dialog with a Cancel button, a 500 ms connection
                ' timeout, and overwrite True. Pressing Cancel raises an exception, so a cancel
                ' lands in the Catch below just like a network failure.
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/patch/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                ' Exit Sub leaves the form open and skips extraction entirely. The user can then
                ' correct the code or press the button again.
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            ' Both paths are relative to the process's current working directory, which need not
            ' be the folder that holds the executable.
            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            ' The Using block must end before the archive is deleted further down.
            ' ZipFile.OpenRead keeps the file open until the archive is disposed, so an earlier
            ' delete would fail and the Catch there would swallow the failure.
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    ' Entry names may use forward slashes, for example "data/x.cfg" combines to
                    ' ".\data/x.cfg". If an entry name is rooted, such as a drive path,
                    ' Path.Combine returns that rooted path unchanged, and the check below then
                    ' rejects it.
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    ' Entries that would land outside the working directory are skipped silently
                    ' rather than raising an error. An entry named "../a.txt" resolves to the
                    ' parent folder and fails IsInsideFolder.
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    ' For a directory entry such as "data/", the full path is ".\data/" and
                    ' GetDirectoryName gives ".\data". The folder is therefore still created even
                    ' though no file is written.
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        ' CreateDirectory also builds any missing parent folders, so deeply nested
                        ' entries need no earlier entry for their parents.
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        ' Directory entries end in a separator, so GetFileName returns an empty
                        ' string for them. Only entries that name a file are extracted.
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            ' The True argument overwrites existing files, so the archive's
                            ' contents replace whatever is already on disk under the same names.
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        ' The Try is inside the loop, so a failure on one entry shows this message
                        ' and extraction goes on with the next entry. Several locked files
                        ' therefore produce several message boxes, and the form still closes
                        ' afterwards.
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            ' Runs only after the Using block has released the archive. A failed delete is
            ' ignored, and the next run's initial delete gets another chance to remove it.
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            ' Dispose closes and releases this form once extraction finishes, whether or not some
            ' entries failed.
            Dispose()
        ElseIf txtCode.Text = "updater" Then
            ' Same cleanup as the first branch. Every branch works on the single shared file name
            ' support.zip, so two codes can never hold separate archives at once.
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' The download differs from the first branch only in the remote folder segment
                ' "updater". All other arguments and the failure handling are the same.
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/updater/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    ' The same containment check applies here, so this package can only write
                    ' inside the working directory.
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "game_update" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Fetches the package from the "game_update" folder segment, with the same
                ' progress dialog, timeout and overwrite behaviour as the other branches.
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/game_update/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    ' Path traversal entries in this package are skipped exactly as in the other
                    ' branches.
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "101" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "101" maps to remote folder segment "1", not "101". Codes 102 to 105 follow
                ' the same pattern and map to 2 to 5.
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/1/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    ' Rooted or parent-relative entries are dropped here before any folder is
                    ' created.
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "102" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "102" downloads from folder segment "2".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/2/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            ' Creates only folders that resolve inside the working directory,
                            ' because the check above has already passed.
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "103" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "103" downloads from folder segment "3".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/3/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            ' Existing files with the same relative path are replaced here,
                            ' because overwrite is True.
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "104" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "104" downloads from folder segment "4".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/4/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            ' A file held open by another process makes this call throw, and the
                            ' Catch below reports it.
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "105" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "105" downloads from folder segment "5".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/5/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        ' One message appears per failing entry, and the loop carries on with the
                        ' remaining entries.
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "9000" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' From this code onward, the folder segment is the code itself, so "9000"
                ' downloads from "9000".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/9000/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    ' Same skip rule for entries that would resolve outside the working directory.
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "9001" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "9001" downloads from folder segment "9001".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/9001/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            ' Overwrites files in place, as in the other branches.
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "9002" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "9002" downloads from folder segment "9002".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/9002/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            ' The archive is removed only after the Using block above has closed it.
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "9003" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "9003" downloads from folder segment "9003".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/9003/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            ' Cleanup follows the same rule as in the first branch: failures are ignored and the
            ' next run deletes any leftover archive before downloading.
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "9004" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "9004" downloads from folder segment "9004".
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/9004/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            ' Deletes the downloaded package. Its extracted contents stay in the working
            ' directory.
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            Dispose()
        ElseIf txtCode.Text = "9005" Then
            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try : Sleep(500)
            Try
                ' Code "9005" downloads from folder segment "9005". Its branch differs from the
                ' others only in what happens after cleanup.
                My.Computer.Network.DownloadFile("https://downloads.example/log/update_official/SpecialCodes/Support_Stuff/9005/support.zip", ".\support.zip", "", "", True, 500, True)
            Catch
                MsgBox("File support.zip is currently being used by another program or has been cancelled!")
                Exit Sub
            End Try : Sleep(500)

            Dim zipPath As String = ".\support.zip"
            Dim destinationPath = ".\"
            Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In archive.Entries
                    Dim fullPath As String = Path.Combine(destinationPath, entry.FullName)
                    If Not IsInsideFolder(destinationPath, fullPath) Then Continue For
                    Dim directoryPath As String = Path.GetDirectoryName(fullPath)
                    Try
                        If Not Directory.Exists(directoryPath) Then
                            Directory.CreateDirectory(directoryPath)
                        End If
                        If Not String.IsNullOrEmpty(Path.GetFileName(fullPath)) Then
                            entry.ExtractToFile(fullPath, True)
                        End If
                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using

            Try : My.Computer.FileSystem.DeleteFile(".\support.zip") : Catch ex As Exception : End Try
            ' This is the only branch that shows formLogin before closing. It is made visible
            ' first so that a window is still on screen once this form is disposed.
            formLogin.Visible = True
            Dispose()
        Else
            ' Reached for any text that matches no branch, including empty input. Nothing is
            ' downloaded or deleted, and the form stays open.
            MsgBox("That code didn't exist!")
        End If
    End Sub

    ''' <summary>
    ''' Resolves both paths to absolute form and checks whether the candidate starts with the base
    ''' folder. For example, with a working directory of C:\App the base becomes "C:\App\". Then
    ''' ".\data\x.cfg" resolves to "C:\App\data\x.cfg" and passes, while ".\..\x.cfg" resolves to
    ''' "C:\x.cfg" and fails.
    ''' </summary>
    Private Shared Function IsInsideFolder(baseFolder As String, fullPath As String) As Boolean
        Dim basePath As String = Path.GetFullPath(baseFolder)
        ' Adding the trailing separator stops sibling folders from matching by prefix. Without it,
        ' "C:\AppOther\x" would start with "C:\App" and pass.
        If Not basePath.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            basePath &= Path.DirectorySeparatorChar
        End If
        ' The comparison ignores case, matching how Windows treats path names, so "c:\app\X" still
        ' counts as inside "C:\App\".
        Return Path.GetFullPath(fullPath).StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function
    Private Sub Label6_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtCode_TextChanged(sender As Object, e As EventArgs) Handles txtCode.TextChanged

    End Sub

    ''' <summary>
    ''' Holds the first line of the language settings file. It is set in the Load handler and read
    ''' only there.
    ''' </summary>
    Dim strLanguage As String
    ''' <summary>
    ''' Replaces the designer text of the title label, the instruction label and the submit button
    ''' with text for the chosen language.
    ''' </summary>
    Private Sub formSpecialCodes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The settings file must exist relative to the working directory and contain at least one
        ' line. Otherwise ReadAllLines or the index below throws while the form is loading.
        Dim strFileSizeText As String() = IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
        ' Only the first line counts, and any further lines are ignored. The value must equal a
        ' language name exactly, with no trimming, so "German " with a trailing space matches
        ' nothing.
        strLanguage = strFileSizeText(0)
        ' The language checks are independent If blocks, not an ElseIf chain. Since the names
        ' differ, at most one of them can apply.
        If strLanguage = "German" Then
            Label7.Text = "Remote-Support-Systemsteuerung"
            Label8.Text = "Bitte geben Sie den folgenden Code ein, um die Aufgabe zu starten und drücken Sie die OK-Taste."
            btnSubmit.Text = "einreichen"
        End If
        If strLanguage = "Japanese" Then
            Label7.Text = "リモートサポートコントロールパネル"
            Label8.Text = "以下のコードを入力してタスクを開始し、OKボタンを押してください。"
            btnSubmit.Text = "提出する"
        End If
        If strLanguage = "French" Then
            Label7.Text = "Panneau de commande de support à distance"
            Label8.Text = "Veuillez entrer le code ci-dessous pour lancer la tâche et appuyez sur le bouton OK."
            btnSubmit.Text = "Soumettre"
        End If
        ' Any other value, including "English" or an empty first line, leaves the labels and the
        ' button with their designer text.
        If strLanguage = "Spanish" Then
            Label7.Text = "Panel de control de soporte remoto"
            Label8.Text = "Ingrese el código a continuación para iniciar la tarea y presione el botón OK."
            btnSubmit.Text = "Enviar"
        End If
    End Sub
End Class
