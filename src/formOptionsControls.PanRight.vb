Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the pan-right selection changes, and compares the new key against the other
    ''' 24 action boxes. BackColor is the only record of a clash. Color.Red marks one side of an
    ''' unresolved duplicate, and Color.White marks a box with no clash. Nothing else in this
    ''' handler tracks clash state, so any code that changes these colours also changes what the
    ''' guard below sees.
    ''' </summary>
    Private Sub txtControlsPanRight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsPanRight.SelectedIndexChanged

        ' This guard runs before any comparison. If any other box is still red, a message box is
        ' shown and the handler exits at the first red box it finds, so only one message appears
        ' per change. Exiting does not undo the new selection: pan-right keeps it, the other
        ' colours stay as they were, and the save button is not touched. Color equality compares
        ' the named colour, so only a BackColor set to Color.Red matches. A colour built with
        ' Color.FromArgb(255, 0, 0) would not count as red here.
        If txtControlsDiagnostics.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        ' Worked case: an earlier change left pan-right and forward both on "Q", so both boxes are
        ' red. Picking a new key in pan-right now stops here, at forward's red, before any
        ' comparison runs. Pan-right keeps the new key but stays red, and forward stays red. A
        ' pan-right change alone therefore cannot clear a clash whose partner is one of the boxes
        ' checked before pan-right's own reset further down.
        If txtControlsForward.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        ' Backward, like forward, is checked ahead of pan-right's reset. An exit here leaves a red
        ' pan-right red. The same holds for the strafe-left, strafe-right and pan-left checks on
        ' the next three lines.
        If txtControlsBackward.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsStrafeLeft.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsStrafeRight.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        ' Pan-left is the last box checked ahead of the reset. A red box anywhere from diagnostics
        ' through pan-left makes the handler return with every colour exactly as it found them,
        ' pan-right's included, so nothing on the form shows that the new selection was looked at.
        If txtControlsPanLeft.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        ' Pan-right's own red is cleared here instead of blocking, because this box is about to be
        ' compared again. This line sits between the pan-left and tilt-up checks. So if a box
        ' further down the list is red, the handler exits after pan-right has already been turned
        ' white.
        If txtControlsPanRight.BackColor = Color.Red Then : txtControlsPanRight.BackColor = Color.White : End If
        ' The checks below follow the same rule as those above. Their order only decides which red
        ' box triggers the exit, not whether one does.
        If txtControlsTiltUp.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        ' Worked case: pan-right and tilt-up both held "Q" and are red. On the next pan-right
        ' change the six checks above pass, the reset line turns pan-right white, and this line
        ' exits with the message. Tilt-up is then the only red box, even though pan-right now
        ' holds a key that was never compared with anything.
        If txtControlsTiltDown.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsCamUp.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsCamDown.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsCamZoomIn.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsCamZoomOut.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        ' Hotkey, like every box checked from tilt-up down to debug, comes after the reset. An
        ' exit on any of these lines leaves pan-right non-red, whatever it was on entry.
        If txtControlsHotkey.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsActionMenu.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsInventory.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsWorkOrder.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsSkills.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsStats.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsFinances.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsStore.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsToggleChat.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsToggleInspect.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        If txtControlsToggleBuildBreak.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If
        ' Passing this last check means none of the 24 other boxes was red on entry. It also means
        ' pan-right, if it was red, has been turned white. The comparisons below therefore start
        ' with no red box among the 25.
        If txtControlsDebug.BackColor = Color.Red Then : MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub : End If

        ' When pan-right is set to the placeholder, the save button is shown here, before the
        ' comparisons and whatever they find. The placeholder can still equal another unassigned
        ' box below, and the matching branch then skips its colour changes. If no other box is
        ' unassigned, the chain falls through to the final Else, which whitens every box.
        If txtControlsPanRight.Text = "---Unassigned---" Then
            btnSaveChanges.Visible = True
        End If
        ' The chain stops at the first box whose Text equals pan-right's. Worked case: pan-right
        ' "Q", forward "W", backward "Q", skills "Q". Forward fails and backward matches, so
        ' pan-right and backward turn red and skills is whitened with the rest, even though it
        ' also holds "Q". A third holder of the same key is never marked in the same pass.
        If txtControlsPanRight.Text = txtControlsForward.Text Then
            ' Two unassigned boxes do not count as a clash. When pan-right and the matched box are
            ' both "---Unassigned---", this branch does nothing. No colours change, and no later
            ' box is compared because the ElseIf has already matched. The save button also keeps
            ' whatever visibility it had. The literal must equal the placeholder entry exactly,
            ' since the comparison is plain string equality on Text.
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                ' Marks both sides of the clash red. The guard at the top will then stop the next
                ' change of this box until the other side is reassigned. The save button is not
                ' shown on this path.
                txtControlsPanRight.BackColor = Color.Red
                ' The partner's red is what keeps the clash in force. The guard turns a red
                ' pan-right white but blocks on any other red box. Without this line, the next
                ' pan-right change would pass the guard as if no clash existed.
                txtControlsForward.BackColor = Color.Red
                ' Every box other than the clashing pair is set to white, so after this branch
                ' exactly two boxes are red. Pan-right is left out of this list because it was
                ' just set to red. The order of these assignments has no effect, since each box is
                ' set once.
                txtControlsStrafeRight.BackColor = Color.White
                ' The guard has already exited if any of these boxes was red. This whitening
                ' therefore never removes a clash mark. It only changes boxes that held some other
                ' non-red colour on entry, and it makes the two red boxes the only non-white ones.
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsBackward.Text Then
            ' This branch and each one after it repeat the forward pattern with their own partner
            ' box. The partner goes red, pan-right goes red, and every other box is set to white.
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Backward is checked in the guard before pan-right's reset. While this pair stays
                ' red, the next pan-right change exits on backward, and pan-right stays red with
                ' whatever new key was picked.
                txtControlsBackward.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                ' Forward appears in this white list because it is the box that did not match. The
                ' list names the 23 boxes other than pan-right and backward, so changing a
                ' branch's partner means changing which name is left out of its list.
                txtControlsForward.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsStrafeLeft.Text Then
            ' Worked case for the placeholder test: pan-right and strafe-left are both
            ' "---Unassigned---" while forward and backward hold keys. This branch matches and
            ' does nothing, and no later box is compared. The save button stays as the placeholder
            ' check before the chain left it, which is visible.
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Strafe-left is guarded before pan-right's reset. This pair therefore keeps both
                ' boxes red across further pan-right changes, and each of those changes ends with
                ' the duplicate message, until strafe-left is no longer red.
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsStrafeRight.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Strafe-right is the fifth box the guard checks, still ahead of the reset. A
                ' repeat pan-right change leaves this pair red and shows the duplicate message
                ' without comparing the new key.
                txtControlsStrafeRight.BackColor = Color.Red
                ' This list starts with pan-left rather than strafe-right. Only which boxes are
                ' whitened affects the result, not their order, and the list leaves out only
                ' pan-right and strafe-right.
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsPanLeft.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Pan-left and pan-right holding the same key, for example both "E", lands here.
                ' Pan-left is the last box guarded before the reset, so on the next pan-right
                ' change the handler exits with pan-right still red.
                txtControlsPanLeft.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsTiltUp.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Tilt-up is the first box guarded after the reset. On the next pan-right change,
                ' pan-right is turned white and the handler exits at tilt-up, which is left as the
                ' only red box.
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsTiltDown.Text Then
            ' The placeholder test sits inside every branch because the ElseIf condition alone
            ' also matches two unassigned boxes. Without it, two empty assignments would be
            ' painted red as a clash, and the guard would then block further pan-right changes.
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Every partner from tilt-up to toggle-build-break, and debug, is guarded after
                ' the reset line. Each of those pairs behaves like the tilt-up case on the next
                ' pan-right change: pan-right turns white and the partner alone stays red.
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsCamUp.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' If cam-up and cam-down both hold pan-right's new key, only cam-up is paired here
                ' and cam-down is whitened. The duplicate between cam-up and cam-down is not
                ' compared by this handler.
                txtControlsCamUp.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsCamDown.Text Then
            ' A match here means every box from forward to cam-up holds a Text different from
            ' pan-right's, so cam-down is the earliest box in this chain that holds the key.
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                txtControlsCamDown.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
                txtControlsCamUp.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsCamZoomIn.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Zoom-in is compared before zoom-out. A key held by pan-right and by both zoom
                ' boxes therefore pairs pan-right with zoom-in here, and zoom-out is whitened with
                ' the others.
                txtControlsCamZoomIn.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
                txtControlsCamUp.BackColor = Color.White
                txtControlsCamDown.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsCamZoomOut.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Zoom-out is guarded after the reset. Like tilt-up's pair, this pair leaves
                ' zoom-out as the only red box once pan-right is changed again.
                txtControlsCamZoomOut.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
                txtControlsCamUp.BackColor = Color.White
                txtControlsCamDown.BackColor = Color.White
                txtControlsCamZoomIn.BackColor = Color.White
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
                ' Zoom-in is marked as well only when it holds "Mouse Scroll Wheel" and that is also
                ' PanRight's key, so it stays white when PanRight matches zoom-out on a different key.
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsPanRight.Text Then
                    txtControlsCamZoomIn.BackColor = Color.Red
                    Exit Sub
                End If
            End If
        ElseIf txtControlsPanRight.Text = txtControlsHotkey.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Worked case: pan-right is set to "H", which hotkey also holds, so both turn red.
                ' The user then picks "J" in pan-right. The guard whitens pan-right and exits at
                ' hotkey, leaving pan-right on "J" in white and hotkey on "H" in red, even though
                ' the two no longer share a key.
                txtControlsHotkey.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
                txtControlsCamUp.BackColor = Color.White
                txtControlsCamDown.BackColor = Color.White
                txtControlsCamZoomIn.BackColor = Color.White
                txtControlsCamZoomOut.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsActionMenu.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Only Text is compared, not the selected index. Two boxes clash whenever their
                ' displayed strings are equal, even if the entries came from different positions
                ' in their lists.
                txtControlsActionMenu.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
                txtControlsCamUp.BackColor = Color.White
                txtControlsCamDown.BackColor = Color.White
                txtControlsCamZoomIn.BackColor = Color.White
                txtControlsCamZoomOut.BackColor = Color.White
                txtControlsHotkey.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsInventory.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Once inventory is red, nothing in this handler can turn it white again. Every
                ' white list runs only after the guard has passed, and the guard stops at
                ' inventory's red first.
                txtControlsInventory.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
                txtControlsCamUp.BackColor = Color.White
                txtControlsCamDown.BackColor = Color.White
                txtControlsCamZoomIn.BackColor = Color.White
                txtControlsCamZoomOut.BackColor = Color.White
                txtControlsHotkey.BackColor = Color.White
                txtControlsActionMenu.BackColor = Color.White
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
            End If
        ElseIf txtControlsPanRight.Text = txtControlsWorkOrder.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Worked count: after this branch, two of the 25 boxes are red, pan-right and work
                ' order, and 23 are white. The next pan-right change will therefore show exactly
                ' one message, at work order.
                txtControlsWorkOrder.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
                txtControlsCamUp.BackColor = Color.White
                txtControlsCamDown.BackColor = Color.White
                txtControlsCamZoomIn.BackColor = Color.White
                txtControlsCamZoomOut.BackColor = Color.White
                txtControlsHotkey.BackColor = Color.White
                txtControlsActionMenu.BackColor = Color.White
                txtControlsInventory.BackColor = Color.White
                txtControlsSkills.BackColor = Color.White
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsSkills.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' While this pair is red, each further pan-right change raises the duplicate
                ' message once. MsgBox waits for the user to dismiss it before the handler
                ' returns, and the new selection stays in place afterwards.
                txtControlsSkills.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsStats.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' If pan-right's key is also held by debug, stats is still the box paired here
                ' because it comes earlier in the chain. Debug is whitened in the list below.
                txtControlsStats.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsFinances.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Finances is reached only after all 16 earlier partners failed to match, from
                ' forward through stats. A match here leaves those 16 boxes white, along with the
                ' seven later ones.
                txtControlsFinances.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsStore.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Store and finances are whitened by each other's branches, so at most one of them
                ' ends red from a single pan-right change, even if both hold the new key.
                txtControlsStore.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsToggleChat.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Toggle-chat is guarded after the reset, near the end of the guard list. On the
                ' next pan-right change, every guard check from tilt-up to store passes before the
                ' handler exits here.
                txtControlsToggleChat.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsToggleInspect.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' A clash with toggle-inspect is marked only when pan-right's Text differs from
                ' all 20 boxes before it in this chain, from forward through toggle-chat.
                txtControlsToggleInspect.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsToggleBuildBreak.Text Then
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Toggle-build-break is the last partner guarded after the reset before debug. Its
                ' pair follows the tilt-up pattern: the next pan-right change whitens pan-right
                ' and stops on toggle-build-break.
                txtControlsToggleBuildBreak.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsDiagnostics.Text Then
            ' The guard checks diagnostics first, but here it is compared near the end. The guard
            ' order and the comparison order are independent of each other.
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Diagnostics is the first box the guard checks. On the next pan-right change the
                ' handler exits at once, with pan-right still red, unlike the pairs from tilt-up
                ' onward.
                txtControlsDiagnostics.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsPanRight.Text = txtControlsDebug.Text Then
            ' Debug is the last box compared. A clash with it is only reported when pan-right
            ' differs from every box above it in this chain.
            If txtControlsPanRight.Text <> "---Unassigned---" Then
                txtControlsPanRight.BackColor = Color.Red
                ' Debug is guarded last and after the reset. The next pan-right change whitens
                ' pan-right and runs through every other guard check before stopping at debug.
                txtControlsDebug.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
            End If
        Else
            ' Reached only when pan-right's text differs from all 24 other boxes, whether or not
            ' pan-right itself is unassigned. Resetting every box to white here loses no recorded
            ' clash, because the guard above exits whenever another box is red.
            txtControlsForward.BackColor = Color.White
            ' Worked case: pan-right changes from "Q" to "R", and no other box holds "R". No
            ' branch above matches, all 25 boxes end white and the save button is shown. A box
            ' that held some other non-red colour on entry is whitened here too.
            txtControlsBackward.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsPanLeft.BackColor = Color.White
            ' Pan-right is included so this branch leaves all 25 boxes white, whatever colour it
            ' had on entry.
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
            ' Shown only when pan-right differs from every other box and no other box was red on
            ' entry. Pairs of other boxes are not compared with each other here. This is the only
            ' place the handler changes the button, and it only ever shows it. No branch in this
            ' handler sets it back to hidden.
            btnSaveChanges.Visible = True
        End If

    End Sub

End Class
