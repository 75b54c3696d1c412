Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the key for raising the camera changes. It refuses to act while any other box
    ''' is marked red. Otherwise it compares this box's text with every other action in a fixed
    ''' order, marks the first clash it finds, and shows the save button only when no comparison
    ''' matches. The background colour is the only record of a clash on this form, so every step
    ''' here reads or writes BackColor.
    ''' </summary>
    Private Sub txtControlsCamUp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsCamUp.SelectedIndexChanged
        ' Any red box other than this one is treated as a lock, and the handler stops before any
        ' comparison. A new choice is therefore never compared while an older clash is still
        ' marked.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' The message is modal. Exiting does not revert the selection just made, so after the
            ' message this box can show a key that has not been compared with anything.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here skips every comparison and colour change below, so the diagnostics box
            ' stays red, this box keeps whatever colour it had, and the save button keeps the
            ' state it had before this change. Diagnostics is the first lock checked here but is
            ' compared almost last further down. The two lists only need to cover the same boxes,
            ' so their different orders do not change which calls are allowed through.
            Exit Sub
        End If
        ' The remaining lock checks follow the same rule. Their order only decides which one exits
        ' first, since all show the same message.
        If txtControlsForward.BackColor = Color.Red Then
            ' If an earlier run of this handler paired this box with forward, forward is still
            ' red, and this is the check that stops the next change of this box. Nothing in this
            ' handler can turn forward white while it is red, because every line that whitens
            ' boxes lies below these exits.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Backward, like forward, is checked before this box's own reset further down. A call that
        ' stops here therefore leaves this box's own red, if any, exactly as it was.
        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Each lock check reads only BackColor and never the key text. A red box therefore stops
        ' this handler even when its key no longer has anything in common with this box's new
        ' choice. For example, if strafe-left is red and this box is changed to 'Z', a key no
        ' other box holds, the call still ends at this exit and 'Z' is never compared.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The message does not name the red box. The user has to find it by its colour, and only
        ' the first red box met in this order decides where the handler stops.
        If txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' A red mark on a box that has nothing to do with this one still blocks it. With pan-right
        ' red, every change of this box stops here, including a choice that would have clashed
        ' with nothing.
        If txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Tilt-down is the last box checked before this box's own reset. The reset below can run
        ' only if every box checked up to here is white.
        If txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' This box's own mark does not block the handler; it is cleared so the new choice can be
        ' judged again. The reset sits in the middle of the lock checks. If a box checked above it
        ' is red, the handler exits with this box still red. If a box checked below it is red, the
        ' handler exits after this box has already turned white.
        If txtControlsCamUp.BackColor = Color.Red Then
            ' The comparisons below start with this box freshly whitened only when it was the
            ' single red box on the form. For example, suppose this box and stats were marked
            ' together. A new choice turns this box white on this line, and the stats check
            ' further down then exits. Stats is left red on its own, and this box is white
            ' although it was never compared.
            txtControlsCamUp.BackColor = Color.White
        End If
        ' Camera-down is the first box checked after the reset. It is the first point at which a
        ' call can stop with a message after this box has already been turned white.
        If txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Zoom-in is locked here like any other box. The comparison section gives zoom-in its own
        ' separate test, but that test is never reached while zoom-in is red, because this exit
        ' comes first.
        If txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Zoom-out is compared only in the second chain below, but for locking it is treated
        ' exactly like the boxes before it.
        If txtControlsCamZoomOut.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' No lock check changes the save button, and both lines that show it come after the last
        ' lock. A call that stops at this or any other lock therefore leaves the button as it was,
        ' even when this box reads the unassigned marker.
        If txtControlsInventory.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsWorkOrder.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsSkills.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsStats.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsFinances.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsStore.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The toggle locks follow and work the same way. Apart from the possible reset of this box
        ' above, a call that stops at one of them leaves every colour on the form as it found it.
        If txtControlsToggleChat.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsToggleInspect.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsToggleBuildBreak.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Debug is the last lock. A call that gets past it reaches the comparisons with every
        ' other box white, and with this box white too if it was red on entry. Each branch below
        ' therefore starts from a form with no red mark at all.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The tests form one If/ElseIf chain, so only the first matching action is marked, even
        ' when this key also equals later ones. For example, if this box, forward and backward all
        ' hold the same key, this box and forward turn red and backward stays white.
        If txtControlsCamUp.Text = "---Unassigned---" Then
            ' This test sits before the comparison chain and is not part of it. When this box
            ' reads the marker, the button is made visible before any comparison runs, and no
            ' later line of this handler hides it. For example, if this box and inventory are both
            ' unassigned, the button becomes visible here, and the inventory branch then exits
            ' without touching any colour.
            btnSaveChanges.Visible = True
        End If
        ' After any branch of this first chain finishes, control goes to the end of the handler
        ' without touching the save button. A button shown by an earlier run stays visible while
        ' this pair is red, and a hidden button stays hidden.
        If txtControlsCamUp.Text = txtControlsForward.Text Then
            ' Two boxes that both read the unassigned marker do not count as a clash. The handler
            ' exits without changing any colour or the save button, and the remaining comparisons
            ' are skipped. Since this box holds the marker, it could only match other unassigned
            ' boxes. So an unassigned camera-up key shows the save button only when no other box
            ' is unassigned either.
            If txtControlsCamUp.Text = "---Unassigned---" Then
                ' This exit ends the whole call. The button has already been made visible before
                ' the chain, and every box is white from the lock checks, so the form keeps that
                ' state.
                Exit Sub
            End If
            ' Both sides of the clash turn red, so the lock checks above stop the next change of
            ' this box while the partner stays red.
            txtControlsCamUp.BackColor = Color.Red
            ' The pair's red is the only sign of the clash that is left behind. It is read again
            ' only by the lock checks at the top on the next change of any box that runs them.
            txtControlsForward.BackColor = Color.Red
            ' The other boxes are reset so that only this pair stays marked. When this branch runs
            ' they are already white, because any red one would have exited at the top.
            txtControlsStrafeRight.BackColor = Color.White
            ' This reset list names every box except this one and forward. The order of the
            ' assignments differs from branch to branch but has no effect, because each assignment
            ' only sets one box's colour.
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanLeft.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsCamUp.Text = txtControlsBackward.Text Then
            ' If this box reads the marker at this point, forward holds a real key and backward is
            ' unassigned too. The exit then skips strafe-left and every box after it.
            If txtControlsCamUp.Text = "---Unassigned---" Then
                Exit Sub
            End If
            txtControlsCamUp.BackColor = Color.Red
            txtControlsBackward.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsPanLeft.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsCamUp.Text = txtControlsStrafeLeft.Text Then
            If txtControlsCamUp.Text = "---Unassigned---" Then
                Exit Sub
            End If
            txtControlsCamUp.BackColor = Color.Red
            txtControlsStrafeLeft.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanLeft.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsCamUp.Text = txtControlsStrafeRight.Text Then
            If txtControlsCamUp.Text = "---Unassigned---" Then
                Exit Sub
            End If
            txtControlsCamUp.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsCamUp.Text = txtControlsPanLeft.Text Then
            If txtControlsCamUp.Text = "---Unassigned---" Then
                Exit Sub
            End If
            txtControlsCamUp.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsCamUp.Text = txtControlsPanRight.Text Then
            If txtControlsCamUp.Text = "---Unassigned---" Then
                Exit Sub
            End If
            txtControlsCamUp.BackColor = Color.Red
            txtControlsPanRight.BackColor = Color.Red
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
        ElseIf txtControlsCamUp.Text = txtControlsTiltUp.Text Then
            If txtControlsCamUp.Text = "---Unassigned---" Then
                Exit Sub
            End If
            txtControlsCamUp.BackColor = Color.Red
            txtControlsTiltUp.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsCamUp.Text = txtControlsTiltDown.Text Then
            If txtControlsCamUp.Text = "---Unassigned---" Then
                Exit Sub
            End If
            txtControlsCamUp.BackColor = Color.Red
            txtControlsTiltDown.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
            txtControlsTiltUp.BackColor = Color.White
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
        ElseIf txtControlsCamUp.Text = txtControlsCamDown.Text Then
            If txtControlsCamUp.Text = "---Unassigned---" Then
                Exit Sub
            End If
            txtControlsCamUp.BackColor = Color.Red
            txtControlsCamDown.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
            txtControlsTiltUp.BackColor = Color.White
            txtControlsTiltDown.BackColor = Color.White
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
        Else
            ' Zoom-in is tested with a separate If, not an ElseIf. The zoom-out chain below runs
            ' after this test only when it finds no match.
            If txtControlsCamUp.Text = txtControlsCamZoomIn.Text Then
                ' Exiting here also skips the whole zoom-out chain below, not just this test.
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    ' Reaching this test with the marker means this box and zoom-in both read it,
                    ' while forward through camera-down do not. Skipping the zoom-out chain also
                    ' skips its Else, which whitens every box. The form is already all white,
                    ' however, and the save button was shown before the first chain.
                    Exit Sub
                End If
                ' This box and zoom-in are marked here, and the chain that follows is skipped.
                txtControlsCamUp.BackColor = Color.Red
                txtControlsCamZoomIn.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
                ' This exit is what keeps the zoom-in mark. Without it the zoom-out chain would
                ' run, and any branch of that chain would turn zoom-in white again. Its Else would
                ' also show the save button while the clash still stands.
                Exit Sub
            End If
            ' This starts the second If/ElseIf chain. As in the first, only its first match is
            ' marked.
            If txtControlsCamUp.Text = txtControlsCamZoomOut.Text Then
                ' This branch heads the second chain. It is reached only when the key differs from
                ' all ten boxes tested so far: forward through camera-down, plus zoom-in. Unlike
                ' the zoom-in test, the branches of this chain do not exit after marking. Each one
                ' lets control run on to the end of the handler, and none of them touches the save
                ' button.
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                ' Zoom-out is marked together with this box. Zoom-in is first turned white with
                ' the rest and then looked at again just below.
                txtControlsCamUp.BackColor = Color.Red
                txtControlsCamZoomOut.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
                ' CamUp's key, so it stays white when CamUp matches zoom-out on a different key.
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsCamUp.Text Then
                    txtControlsCamZoomIn.BackColor = Color.Red
                End If
            ElseIf txtControlsCamUp.Text = txtControlsHotkey.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsHotkey.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
            ElseIf txtControlsCamUp.Text = txtControlsActionMenu.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsActionMenu.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
            ElseIf txtControlsCamUp.Text = txtControlsInventory.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsInventory.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
            ElseIf txtControlsCamUp.Text = txtControlsWorkOrder.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsWorkOrder.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
            ElseIf txtControlsCamUp.Text = txtControlsSkills.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsSkills.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
            ElseIf txtControlsCamUp.Text = txtControlsStats.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsStats.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            ElseIf txtControlsCamUp.Text = txtControlsFinances.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsFinances.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            ElseIf txtControlsCamUp.Text = txtControlsStore.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsStore.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            ElseIf txtControlsCamUp.Text = txtControlsToggleChat.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsToggleChat.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            ElseIf txtControlsCamUp.Text = txtControlsToggleInspect.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsToggleInspect.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            ElseIf txtControlsCamUp.Text = txtControlsToggleBuildBreak.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsToggleBuildBreak.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            ElseIf txtControlsCamUp.Text = txtControlsDiagnostics.Text Then
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                txtControlsCamUp.BackColor = Color.Red
                txtControlsDiagnostics.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
            ElseIf txtControlsCamUp.Text = txtControlsDebug.Text Then
                ' If this box reads the marker here, debug is the only other unassigned box,
                ' because every earlier box differed from this one.
                If txtControlsCamUp.Text = "---Unassigned---" Then
                    Exit Sub
                End If
                ' As in every branch, only this pair stays marked, so any earlier pair's red is
                ' gone after this change.
                txtControlsCamUp.BackColor = Color.Red
                txtControlsDebug.BackColor = Color.Red
                txtControlsPanRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
            Else
                ' Every other box goes white here, zoom-in included.
                txtControlsForward.BackColor = Color.White
                ' Unlike the branches above, this list does not name this box. If this box was red
                ' on entry, the reset near the top has already turned it white. For example, if
                ' this box is on 'Z' and no other box is on 'Z', the call ends with every box
                ' white and the save button shown.
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                ' Debug is the last box whitened before the save button is made visible. The same
                ' assignment also runs before the first chain when this box is unassigned. For
                ' that key, the button is made visible twice in one call.
                txtControlsDebug.BackColor = Color.White
                ' This is the only place in the handler that sets the save button's visibility,
                ' and it only ever sets it to true. Once shown, the button stays visible even when
                ' a later change of this box marks a clash.
                btnSaveChanges.Visible = True
            End If
        End If
    End Sub
End Class
