Partial Public Class formOptionsControls
    Inherits Form


    ''' <summary>
    ''' Runs whenever the debug key choice changes. It compares the debug key text with the text of
    ''' every other action field and marks a clash by painting fields red. Those red backgrounds are
    ''' the only record of a conflict this handler reads or writes. There are three outcomes: the
    ''' change is refused with a message, a clash is highlighted and the save button is left as it
    ''' was, or every highlight is cleared and the save button is shown.
    ''' </summary>
    Private Sub txtControlsDebug_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsDebug.SelectedIndexChanged

        ' Gate: if any other action field is already red, an unresolved clash exists and the
        ' change is refused before anything is repainted. This check has to come first because
        ' every clash branch below resets all other fields to white, which would wipe out the red
        ' marking of that other pair. The debug field itself is not tested here; its own red is
        ' cleared further down.
        If txtControlsForward.BackColor = Color.Red Then
            ' SelectedIndexChanged fires after the new item is already selected, and nothing here
            ' puts the old item back. On this path the debug field keeps showing the new text
            ' while every colour and the save button stay as they were. MsgBox is modal, so the
            ' Exit Sub below runs only after the user dismisses the dialog.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here skips the later step that turns the debug field white, so a red debug
            ' field stays red through a refused change. Example: an earlier run marked the debug
            ' field and Forward red. The Forward check fires, the message shows, and both fields
            ' remain red.
            Exit Sub
        End If
        ' The checks run one after another, and the first red field found ends the handler, so at
        ' most one message appears per change. The text is identical for every field and does not
        ' say which field is red. The user has to find the red field on the form.
        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Worked case: the debug key was clashing with StrafeLeft, so both fields are red. Forward
        ' and Backward are white, so their checks pass. This check finds StrafeLeft red and stops
        ' the change before any text comparison runs.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The gate tests the same action fields that the two comparison chains below compare with
        ' the debug text, and in the same order. First come the ten fields of the first chain,
        ' from Forward to CamDown. Then come the fourteen of the second chain, from CamZoomIn to
        ' Diagnostics.
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' A clash marked by this handler paints its partner red, and every possible partner is
        ' tested in this gate. So once the debug key clashes with, say, PanLeft, every later debug
        ' change stops at the PanLeft check for as long as PanLeft stays red. This handler has no
        ' path that clears that red itself.
        If txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The gate reads only BackColor and never compares any text. A red highlight left on a
        ' field for any reason blocks a debug change, including one painted for a clash between
        ' two other actions.
        If txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Every Exit Sub in the gate leaves before the save button is reached, so a refused change
        ' does not show the button. If the button was hidden, it stays hidden.
        If txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' CamDown is the last field of the group that the first chain compares. The checks from
        ' here on cover the fields that only the second chain compares.
        If txtControlsCamUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' CamZoomIn is the first field of the second chain's group. It is gated exactly like the
        ' movement fields, so a red zoom field blocks a debug change just as a red Forward field
        ' does.
        If txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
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
        ' Example: the debug key is F5 and an earlier run painted the debug field and Inventory
        ' red. Choosing a new debug key such as F6, which clashes with nothing, is still stopped
        ' here. The red on Inventory and on the debug field stays, because nothing after this
        ' point runs.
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
        ' The gate only prevents new painting while a red field exists. It does not check whether
        ' that older clash is still real, because it reads the colour and not the texts.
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
        ' The toggle fields are gated in the same order as they are compared in the second chain:
        ' ToggleChat, then ToggleInspect, then ToggleBuildBreak.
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
        ' This is the last field in the gate. A field left out of this list would not block the
        ' change, and its red could then be reset to white by the branches below. Keep this list
        ' in step with the fields the branches compare.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' This is the last gate message. It is reached only when all twenty-three earlier
            ' action fields were found not red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Once past this check, no action field other than the debug field is red when the
            ' comparisons start. The unassigned jumps below depend on this: together with the next
            ' step, it makes those jumps end with no red field anywhere on the form.
            Exit Sub
        End If

        ' The debug field's own red is cleared before any comparison. Without this step, a clash
        ' that has just been resolved would stay red, because the Else branch below only resets
        ' the other fields and never touches the debug field. The unassigned jumps also depend on
        ' it: when they skip to the end, the debug field has already been turned white.
        If txtControlsDebug.BackColor = Color.Red Then txtControlsDebug.BackColor = Color.White

        ' First chain. Every branch here ends with Exit Sub, so only the first action in this
        ' order whose text equals the debug text is marked, even if several actions share that
        ' key. Example: if the debug key is "F1" and both Forward and Stats are "F1", only Forward
        ' turns red.
        If txtControlsDebug.Text = "---Unassigned---" Then
            ' The save button is shown here, before any comparison, whenever the debug text is the
            ' unassigned text. Every run with an unassigned debug key therefore ends with the
            ' button visible. Example: if Hotkey is also unassigned, the Hotkey comparison matches
            ' and jumps to cls2 with the button already shown. If no action is unassigned, no
            ' comparison matches, and the Else shows it again.
            btnSaveChanges.Visible = True
        End If
        If txtControlsDebug.Text = txtControlsForward.Text Then
            ' Two fields that both read "---Unassigned---" do not count as a clash. The jump goes
            ' to the end of the sub and leaves every field and the save button unchanged. Because
            ' this test runs only after a match, an unassigned debug key skips the rest only when
            ' some other action is also unassigned. If no other action is unassigned, the Else
            ' branch below runs instead.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            ' After this branch, exactly two fields are red: the debug field and the matching
            ' action. Every other field is reset to white, so an earlier highlight cannot linger.
            txtControlsDebug.BackColor = Color.Red
            ' With the gate passed and the debug field just turned white, these two assignments
            ' create the only red on the form. The partner field is then red, and the gate will
            ' stop the next debug change until that red is gone.
            txtControlsForward.BackColor = Color.Red
            ' The white resets name every action field except the one that matched. Their order
            ' differs from branch to branch, which has no effect, since each line is a separate
            ' assignment that depends on no other.
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            ' Diagnostics is reset here even though only the second chain compares it. A white
            ' reset has to reach every action field, not just the ones compared in this chain.
            txtControlsDiagnostics.BackColor = Color.White
            ' Stop here so the second chain cannot run. Its Else branch would clear these
            ' highlights and show the save button even though a clash exists.
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsBackward.Text Then
            ' When this jump is taken, the gate has shown that no other field is red, and the
            ' debug field has already been turned white. The handler therefore ends with no red
            ' field anywhere. The save button is already visible from the unassigned step before
            ' the chains.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            ' Backward is the second comparison and is reached only when the debug text differs
            ' from Forward's text. Example: with debug "S", Forward "W" and Backward "S", the
            ' Forward test fails and this branch marks Backward.
            txtControlsBackward.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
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
            ' Leaving here keeps the second chain from also running a match. Without it, a debug
            ' key shared by Backward and Hotkey would first mark Backward and then repaint for
            ' Hotkey. That second branch turns Backward white again, so only Hotkey would stay
            ' marked.
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsStrafeLeft.Text Then
            ' Worked trace: debug "A", Forward "W", Backward "S", StrafeLeft "A". The Forward and
            ' Backward tests fail and this branch matches. The unassigned test fails because the
            ' text is "A", so the debug field and StrafeLeft turn red and the rest turn white.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            txtControlsStrafeLeft.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsStrafeRight.Text Then
            ' This branch matches only after Forward, Backward and StrafeLeft have all differed
            ' from the debug text. A key that StrafeRight shares with one of those three is
            ' therefore marked against the earlier field instead.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsPanLeft.Text Then
            ' Worked trace: debug "Q", Forward "W", Backward "S", StrafeLeft "A", StrafeRight "D",
            ' PanLeft "Q". Four comparisons fail before this one matches. Only the debug field and
            ' PanLeft turn red, even if a later field such as Hotkey is also "Q".
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsPanRight.Text Then
            ' PanRight is the sixth comparison. As in the other branches, the unassigned test here
            ' runs only because the texts already matched, so both fields hold the unassigned text
            ' when the jump is taken.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            txtControlsPanRight.BackColor = Color.Red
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
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsTiltUp.Text Then
            ' TiltUp matches only when all of the movement and pan fields differ from the debug
            ' text. The outcome is the same two-field red marking as in the earlier branches.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            txtControlsTiltUp.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsTiltDown.Text Then
            ' Example: debug "F", TiltUp "R", TiltDown "F". The TiltUp test fails, this branch
            ' matches, and the debug field and TiltDown are painted red while every other action
            ' field is set white.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            txtControlsTiltDown.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsCamUp.Text Then
            ' CamUp is the ninth comparison. The rule is the same: the jump is taken only when
            ' both texts are the unassigned text, and otherwise the pair is painted red.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            txtControlsCamUp.BackColor = Color.Red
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
            txtControlsDiagnostics.BackColor = Color.White
            Exit Sub
        ElseIf txtControlsDebug.Text = txtControlsCamDown.Text Then
            ' CamDown is the last comparison of the first chain. Like every branch in this chain,
            ' it ends with Exit Sub, so the second chain does not run after a match here.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls
            txtControlsDebug.BackColor = Color.Red
            txtControlsCamDown.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
            ' If the debug text matched none of the ten fields tested so far, control passes End
            ' If without a jump. It moves on to the second chain with no colour changed since the
            ' debug field was turned white.
            Exit Sub
        End If

        ' Second chain, covering the remaining actions. It is reached only when no branch above
        ' exited. Its branches have no Exit Sub; after a match, control passes over the Else and
        ' ends at the labels, so the save button is still not shown for a clash. As in the first
        ' chain, only the first matching action in order is marked. Example: if the debug key is
        ' "F5" and Inventory is "F5", the debug field and Inventory turn red and every other field
        ' turns white.
        If txtControlsDebug.Text = txtControlsCamZoomIn.Text Then
            ' Same unassigned rule as the first chain. The labels cls and cls2 mark the same place
            ' at the end of the sub, so either jump ends the handler without painting anything.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            ' The painting in the second chain works the same way as in the first: the debug field
            ' and the matched field turn red, and every other action field turns white.
            txtControlsDebug.BackColor = Color.Red
            txtControlsCamZoomIn.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
            If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then txtControlsCamZoomIn.BackColor = Color.Red
        ElseIf txtControlsDebug.Text = txtControlsCamZoomOut.Text Then
            ' cls2 is the jump target here, as in every second-chain branch. It is the same place
            ' as cls, so the result matches a first-chain jump. Nothing is painted, no field is
            ' red, and the save button stays visible from the unassigned step.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsCamZoomOut.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
            ' The branch ends with no Exit Sub. The ElseIf structure alone keeps the Else from
            ' running, so control goes straight past End If to the labels. The debug field and
            ' CamZoomOut stay red, and the button is left as it was.
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsHotkey.Text Then
            ' Worked trace: debug "H" reaches this test only after all ten first-chain fields and
            ' both zoom fields have differed from "H". If Hotkey is "H", the debug field and
            ' Hotkey turn red.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsHotkey.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsDebug.Text = txtControlsActionMenu.Text Then
            ' ActionMenu is compared after Hotkey. If both hold the debug key, only Hotkey is
            ' marked, because the earlier branch wins and the ElseIf skips the rest.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsActionMenu.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsDebug.Text = txtControlsInventory.Text Then
            ' Inventory matches the debug text here only if every field tested earlier in both
            ' chains held a different text.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsInventory.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsDebug.Text = txtControlsWorkOrder.Text Then
            ' WorkOrder follows the same pattern: the unassigned test, then the two red
            ' assignments, then the white resets for all the remaining action fields.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsWorkOrder.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            txtControlsSkills.BackColor = Color.White
            txtControlsStats.BackColor = Color.White
            txtControlsFinances.BackColor = Color.White
            txtControlsStore.BackColor = Color.White
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsSkills.Text Then
            ' Skills, Stats and Finances come next in that order. A key shared among them is
            ' marked only against the first one of the three in this sequence.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsSkills.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            txtControlsStats.BackColor = Color.White
            txtControlsFinances.BackColor = Color.White
            txtControlsStore.BackColor = Color.White
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsStats.Text Then
            ' Example: debug "K", Skills "J", Stats "K". The Skills test fails, this branch
            ' matches, and the debug field and Stats are marked red.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsStats.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            txtControlsFinances.BackColor = Color.White
            txtControlsStore.BackColor = Color.White
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsFinances.Text Then
            ' Finances is compared only after Stats differs. Its reset list still includes Skills
            ' and Stats, so any earlier white state is kept for them.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsFinances.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            txtControlsStore.BackColor = Color.White
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsStore.Text Then
            ' Store is the last of the panel fields compared before the toggle fields.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsStore.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsToggleChat.Text Then
            ' ToggleChat starts the toggle group. A debug key equal to ToggleChat's text is marked
            ' here only if no earlier field already matched it.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsToggleChat.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsToggleInspect.Text Then
            ' ToggleInspect is compared after ToggleChat. The painting and the unassigned jump
            ' behave exactly as in the other second-chain branches.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsToggleInspect.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsToggleBuildBreak.Text Then
            ' ToggleBuildBreak is the second-to-last comparison. If its text differs, only
            ' Diagnostics remains before the Else.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsToggleBuildBreak.BackColor = Color.Red
            txtControlsPanLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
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
            txtControlsDiagnostics.BackColor = Color.White
        ElseIf txtControlsDebug.Text = txtControlsDiagnostics.Text Then
            ' Diagnostics is the last of the twenty-four comparisons. If the debug text differs
            ' from it too, the Else below runs.
            If txtControlsDebug.Text = "---Unassigned---" Then GoTo cls2
            txtControlsDebug.BackColor = Color.Red
            txtControlsDiagnostics.BackColor = Color.Red
            txtControlsPanRight.BackColor = Color.White
            txtControlsPanLeft.BackColor = Color.White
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
        Else
            ' The Else is reached only when the debug text equals none of the twenty-four action
            ' texts. That includes an unassigned debug key when no action is unassigned, which
            ' ends here all white with the button visible. That is the same result as a real key
            ' with no clash.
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
            ' Given the gate, the action fields are already not red when these lines run. The
            ' resets still set every one explicitly to white, so after the Else no field keeps any
            ' other background colour.
            txtControlsDiagnostics.BackColor = Color.White
            ' This handler only ever shows the save button and never hides it. After a clash is
            ' highlighted, the button keeps whatever visibility it already had.
            btnSaveChanges.Visible = True
        End If

' Both labels sit at the very end of the sub. The unassigned jumps land here, skipping all
' painting and the save button step.
cls:
' Only End Sub follows the labels. Falling through from a second-chain branch and jumping here
' both end the handler with the colours and button as they stand at that moment.
cls2:
    End Sub
End Class
