' Persists the controls options form's key-binding choices, writing each setting to its own text
' file under a settings folder relative to the current directory. SaveOptions reads the Text of
' each of the 25 binding controls, overwrites the matching file with that value and then hides the
' save button. The save button's click handler does not write files itself; it hands off to
' CheckForDuplicateKeys. The restore-defaults handler sets a fixed list position in each control
' and then calls SaveOptions straight away, so only the save button path runs
' CheckForDuplicateKeys first.
Imports System.IO

Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The click never calls SaveOptions directly; CheckForDuplicateKeys is the only step it runs.
    ''' </summary>
    Private Sub btnSaveChanges_Click(sender As Object, e As EventArgs) Handles btnSaveChanges.Click
        CheckForDuplicateKeys()

    End Sub
    ''' <summary>
    ''' Copies all 25 control texts into locals before any file is opened, so every file is written
    ''' from one snapshot of the form. Each StreamWriter is built from a path alone, so it replaces
    ''' an existing file or creates a missing one, but it throws DirectoryNotFoundException if the
    ''' settings folder is absent. An exception part way through leaves earlier files rewritten,
    ''' skips the later ones and keeps the save button visible.
    ''' </summary>
    Sub SaveOptions()
        Dim txtControlsForward As String = Me.txtControlsForward.Text
        Dim txtControlsBackward As String = Me.txtControlsBackward.Text
        Dim txtControlsStrafeLeft As String = Me.txtControlsStrafeLeft.Text
        Dim txtControlsStrafeRight As String = Me.txtControlsStrafeRight.Text
        Dim txtControlsPanLeft As String = Me.txtControlsPanLeft.Text
        Dim txtControlsPanRight As String = Me.txtControlsPanRight.Text
        Dim txtControlsTiltUp As String = Me.txtControlsTiltUp.Text
        Dim txtControlsTiltDown As String = Me.txtControlsTiltDown.Text
        Dim txtControlsCamUp As String = Me.txtControlsCamUp.Text
        Dim txtControlsCamDown As String = Me.txtControlsCamDown.Text
        Dim txtControlsCamZoomIn As String = Me.txtControlsCamZoomIn.Text
        Dim txtControlsCamZoomOut As String = Me.txtControlsCamZoomOut.Text
        Dim txtControlsHotkey As String = Me.txtControlsHotkey.Text
        Dim txtControlsActionMenu As String = Me.txtControlsActionMenu.Text
        Dim txtControlsInventory As String = Me.txtControlsInventory.Text
        Dim txtControlsWorkOrder As String = Me.txtControlsWorkOrder.Text
        Dim txtControlsSkills As String = Me.txtControlsSkills.Text
        Dim txtControlsStats As String = Me.txtControlsStats.Text
        Dim txtControlsFinances As String = Me.txtControlsFinances.Text
        Dim txtControlsStore As String = Me.txtControlsStore.Text
        Dim txtControlsToggleChat As String = Me.txtControlsToggleChat.Text
        Dim txtControlsToggleInspect As String = Me.txtControlsToggleInspect.Text
        Dim txtControlsToggleBuildBreak As String = Me.txtControlsToggleBuildBreak.Text
        Dim txtControlsDiagnostics As String = Me.txtControlsDiagnostics.Text
        Dim txtControlsDebug As String = Me.txtControlsDebug.Text


        ' Each Using block disposes its writer before the next one starts, which flushes the text
        ' and releases the file. WriteLine adds a line terminator, so an empty selection still
        ' produces a file holding only a newline.
        Using outputFileForward As New StreamWriter(".\settings\OptionsControlsForward.txt")
            outputFileForward.WriteLine(txtControlsForward)
        End Using
        ' A Sleep(30) call sits between each pair of consecutive writes, so one full save makes 24
        ' such calls.
        Sleep(30)
        Using outputFileBackward As New StreamWriter(".\settings\OptionsControlsBackward.txt")
            outputFileBackward.WriteLine(txtControlsBackward)
        End Using
        Sleep(30)
        Using outputFileStrafeLeft As New StreamWriter(".\settings\OptionsControlsStrafeLeft.txt")
            outputFileStrafeLeft.WriteLine(txtControlsStrafeLeft)
        End Using
        Sleep(30)
        Using outputFileStrafeRight As New StreamWriter(".\settings\OptionsControlsStrafeRight.txt")
            outputFileStrafeRight.WriteLine(txtControlsStrafeRight)
        End Using
        Sleep(30)
        Using outputFilePanLeft As New StreamWriter(".\settings\OptionsControlsPanLeft.txt")
            outputFilePanLeft.WriteLine(txtControlsPanLeft)
        End Using
        Sleep(30)
        Using outputFilePanRight As New StreamWriter(".\settings\OptionsControlsPanRight.txt")
            outputFilePanRight.WriteLine(txtControlsPanRight)
        End Using
        Sleep(30)
        Using outputFileTiltUp As New StreamWriter(".\settings\OptionsControlsTiltUp.txt")
            outputFileTiltUp.WriteLine(txtControlsTiltUp)
        End Using
        Sleep(30)
        Using outputFileTiltDown As New StreamWriter(".\settings\OptionsControlsTiltDown.txt")
            outputFileTiltDown.WriteLine(txtControlsTiltDown)
        End Using
        Sleep(30)
        Using outputFileCamUp As New StreamWriter(".\settings\OptionsControlsCamUp.txt")
            outputFileCamUp.WriteLine(txtControlsCamUp)
        End Using
        Sleep(30)
        Using outputFileCamDown As New StreamWriter(".\settings\OptionsControlsCamDown.txt")
            outputFileCamDown.WriteLine(txtControlsCamDown)
        End Using
        Sleep(30)
        Using outputFileCamZoomIn As New StreamWriter(".\settings\OptionsControlsCamZoomIn.txt")
            outputFileCamZoomIn.WriteLine(txtControlsCamZoomIn)
        End Using
        Sleep(30)
        Using outputFileCamZoomOut As New StreamWriter(".\settings\OptionsControlsCamZoomOut.txt")
            outputFileCamZoomOut.WriteLine(txtControlsCamZoomOut)
        End Using
        Sleep(30)
        Using outputFileHotkey As New StreamWriter(".\settings\OptionsControlsHotkey.txt")
            outputFileHotkey.WriteLine(txtControlsHotkey)
        End Using
        Sleep(30)
        Using outputFileActionMenu As New StreamWriter(".\settings\OptionsControlsActionMenu.txt")
            outputFileActionMenu.WriteLine(txtControlsActionMenu)
        End Using
        Sleep(30)
        Using outputFileInventory As New StreamWriter(".\settings\OptionsControlsInventory.txt")
            outputFileInventory.WriteLine(txtControlsInventory)
        End Using
        Sleep(30)
        Using outputFileWorkOrder As New StreamWriter(".\settings\OptionsControlsWorkOrder.txt")
            outputFileWorkOrder.WriteLine(txtControlsWorkOrder)
        End Using
        Sleep(30)
        ' File names do not always match control names: Skills is stored as
        ' OptionsControlsSkill.txt, and further down Store goes to OptionsControlsShop.txt,
        ' ToggleChat to OptionsControlsChat.txt and Diagnostics to OptionsControlsDiag.txt.
        ' Renaming a control does not change these paths.
        Using outputFileSkill As New StreamWriter(".\settings\OptionsControlsSkill.txt")
            outputFileSkill.WriteLine(txtControlsSkills)
        End Using
        Sleep(30)
        Using outputFileStats As New StreamWriter(".\settings\OptionsControlsStats.txt")
            outputFileStats.WriteLine(txtControlsStats)
        End Using
        Sleep(30)
        Using outputFileFinances As New StreamWriter(".\settings\OptionsControlsFinances.txt")
            outputFileFinances.WriteLine(txtControlsFinances)
        End Using
        Sleep(30)
        Using outputFileShop As New StreamWriter(".\settings\OptionsControlsShop.txt")
            outputFileShop.WriteLine(txtControlsStore)
        End Using
        Sleep(30)
        Using outputFileChat As New StreamWriter(".\settings\OptionsControlsChat.txt")
            outputFileChat.WriteLine(txtControlsToggleChat)
        End Using
        Sleep(30)
        Using outputFileToggleInspect As New StreamWriter(".\settings\OptionsControlsToggleInspect.txt")
            outputFileToggleInspect.WriteLine(txtControlsToggleInspect)
        End Using
        Sleep(30)
        Using outputFileToggleBuildBreak As New StreamWriter(".\settings\OptionsControlsToggleBuildBreak.txt")
            outputFileToggleBuildBreak.WriteLine(txtControlsToggleBuildBreak)
        End Using
        Sleep(30)
        Using outputFileDiagnostics As New StreamWriter(".\settings\OptionsControlsDiag.txt")
            outputFileDiagnostics.WriteLine(txtControlsDiagnostics)
        End Using
        Sleep(30)
        Using outputFileDebug As New StreamWriter(".\settings\OptionsControlsDebug.txt")
            outputFileDebug.WriteLine(txtControlsDebug)
        End Using

        ' This line is reached only when all 25 writes succeed.
        Me.btnSaveChanges.Visible = False
    End Sub
    ''' <summary>
    ''' Chooses a fixed position in each binding control's item list, which also replaces that
    ''' control's Text with the chosen item, and then saves through SaveOptions without the
    ''' CheckForDuplicateKeys step. An index at or beyond a control's item count makes the setter
    ''' throw ArgumentOutOfRangeException. In that case the controls after it keep their old values
    ''' and nothing is saved.
    ''' </summary>
    Private Sub btnOptionsVideoRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsVideoRestoreDefaults.Click
        'reset the values
        txtControlsForward.SelectedIndex = 27
        ' SelectedIndex counts from zero, so Forward at 27 takes the 28th item of its list and
        ' Backward at 23 takes the 24th.
        txtControlsBackward.SelectedIndex = 23
        txtControlsStrafeLeft.SelectedIndex = 5
        txtControlsStrafeRight.SelectedIndex = 8
        txtControlsPanLeft.SelectedIndex = 71
        txtControlsPanRight.SelectedIndex = 72
        txtControlsTiltUp.SelectedIndex = 69
        txtControlsTiltDown.SelectedIndex = 70
        txtControlsCamUp.SelectedIndex = 67
        txtControlsCamDown.SelectedIndex = 68
        ' Zoom in and zoom out both get index 4, so after a restore their two files hold the same
        ' text.
        txtControlsCamZoomIn.SelectedIndex = 4
        txtControlsCamZoomOut.SelectedIndex = 4
        txtControlsHotkey.SelectedIndex = 1
        txtControlsActionMenu.SelectedIndex = 54
        txtControlsInventory.SelectedIndex = 31
        txtControlsWorkOrder.SelectedIndex = 19
        txtControlsSkills.SelectedIndex = 32
        txtControlsStats.SelectedIndex = 33
        txtControlsFinances.SelectedIndex = 34
        txtControlsStore.SelectedIndex = 35
        txtControlsToggleChat.SelectedIndex = 7
        txtControlsToggleInspect.SelectedIndex = 13
        txtControlsToggleBuildBreak.SelectedIndex = 6
        txtControlsDiagnostics.SelectedIndex = 73
        ' Debug's index of 79 is the largest here, so every binding control needs at least 80
        ' items for the restore to reach SaveOptions.
        txtControlsDebug.SelectedIndex = 79
        'saveOptions
        SaveOptions()
    End Sub

End Class
