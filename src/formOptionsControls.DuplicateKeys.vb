' Tracks duplicate key bindings on the controls options form through the background color of its
' key-binding text boxes. DefaultColors paints every binding box white, which clears any flag.
' CheckForDuplicateKeys reads a red background as the mark of a clashing key, so the boxes must be
' colored before it runs. It blocks saving while any box is red; otherwise it calls SaveOptions
' and hides the save button. A network-options button replaces this form with the network form.
Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears every duplicate flag by returning all 25 binding boxes to white.
    ''' CheckForDuplicateKeys tests the same 25 boxes, so a new binding box must be added to both
    ''' lists or its flag will never be cleared or never be checked.
    ''' </summary>
    Public Sub DefaultColors()
        txtControlsForward.BackColor = Color.White
        txtControlsBackward.BackColor = Color.White
        txtControlsStrafeLeft.BackColor = Color.White
        txtControlsStrafeRight.BackColor = Color.White
        txtControlsPanLeft.BackColor = Color.White
        txtControlsPanRight.BackColor = Color.White
        txtControlsTiltUp.BackColor = Color.White
        txtControlsTiltDown.BackColor = Color.White
        txtControlsCamUp.BackColor = Color.White
        txtControlsCamDown.BackColor = Color.White
        txtControlsCamZoomIn.BackColor = Color.White
        txtControlsCamZoomOut.BackColor = Color.White
        txtControlsHotkey.BackColor = Color.White
        txtControlsActionMenu.BackColor = Color.White
        txtControlsInventory.BackColor = Color.White
        txtControlsWorkOrder.BackColor = Color.White
        txtControlsSkills.BackColor = Color.White
        txtControlsStats.BackColor = Color.White
        txtControlsFinances.BackColor = Color.White
        txtControlsStore.BackColor = Color.White
        txtControlsToggleChat.BackColor = Color.White
        txtControlsToggleInspect.BackColor = Color.White
        txtControlsToggleBuildBreak.BackColor = Color.White
        txtControlsDiagnostics.BackColor = Color.White
        txtControlsDebug.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Guards saving: the first red box found shows one message and leaves the method. SaveOptions
    ''' is then never reached and btnSaveChanges stays visible for another try. The test uses Color
    ''' equality, which also compares the color's name, so a box tinted with an ARGB red built
    ''' another way would not match Color.Red and would pass unnoticed.
    ''' </summary>
    Public Sub CheckForDuplicateKeys()
        ' Each test has the same message and the same early exit, so the order of tests only
        ' decides which box stops the scan, never the result.
        If txtControlsForward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsCamUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsCamZoomOut.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsInventory.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsWorkOrder.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsSkills.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        ' Example: with only Stats red, the seventeen earlier tests pass, this test shows the
        ' message, and nothing is saved.
        If txtControlsStats.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsFinances.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsStore.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsToggleChat.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsToggleInspect.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsToggleBuildBreak.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        ' Debug is tested before Diagnostics, the reverse of DefaultColors, which has no effect on
        ' the outcome.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        If txtControlsDiagnostics.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!")
            Exit Sub
        End If

        'No Duplicates
        SaveOptions()
        ' Reached only when none of the 25 boxes is red, so the button disappears only after a
        ' save has been requested.
        btnSaveChanges.Visible = False
    End Sub

    Private Sub btnOptionsNetwork_Click(sender As Object, e As EventArgs) Handles btnOptionsNetwork.Click
        ' Show runs before Dispose so the network form is up before this one is released. Any
        ' unsaved bindings and red flags held by this instance are discarded with it.
        formOptionsNetwork.Show()
        Dispose()
    End Sub

    Private Sub pnlOptionsGeneral_Paint(sender As Object, e As PaintEventArgs) Handles pnlOptionsGeneral.Paint

    End Sub
End Class
