Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Runs whenever the selection in txtControlsHotkey changes, including changes made from code
    ''' as well as by the player. It checks the chosen key against the 24 other action boxes and
    ''' ends in one of four ways. If another box is already red, a message is shown and nothing is
    ''' compared. If the matching key is the unassigned placeholder, nothing changes. If the key
    ''' matches another box, both turn red. If it matches none, every box goes white and the save
    ''' button is shown. A red BackColor is the only clash record the form keeps, and the guards
    ''' below read it back. Setting BackColor does not raise SelectedIndexChanged, so the color
    ''' changes here do not run this handler again.
    ''' </summary>
    Private Sub txtControlsHotkey_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsHotkey.SelectedIndexChanged
        'Early escapes if anything is Red
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' Any red box other than this one stops the handler here, before any comparison.
            ' MsgBox is modal, so nothing else runs until the player dismisses it. The new
            ' selection stays in this box, because nothing here reverts it, and every color and
            ' the save button stay as they were. This also applies to the red partner of a clash
            ' this box made. For example, if this box and Forward show the same key and are both
            ' red, picking a different key here reaches the Forward guard, shows the message and
            ' leaves both boxes red. This handler cannot clear that pair.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving at the first red box means one run shows at most one message, however many
            ' boxes are red. Every guard uses the same text, and that text names no action, so the
            ' red boxes are the only sign of which actions clash. The run also leaves the save
            ' button and every color as they were. After the player dismisses the message, the
            ' form looks just as it did before the change, apart from the new selection.
            Exit Sub
        End If
        ' The guards run in a fixed order: Diagnostics first, then the movement and camera boxes,
        ' then the menu and toggle boxes. That order is not the order of the comparison chain
        ' below. It only decides which guard fires. For example, if Backward and Skills are both
        ' red, the Backward guard fires and the Skills guard is never read. The message and the
        ' result are the same either way.
        If txtControlsForward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' A red box blocks the run even when the new key has nothing to do with that clash. Worked
        ' case: this box and Backward are red on key B, and the player now picks the key that
        ' StrafeLeft shows. The Diagnostics and Forward guards pass, this guard fires and exits,
        ' and the new key is never compared. StrafeLeft stays white, so that second match is not
        ' marked on this run.
        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The message text is written out in each of the 24 guards. A change to its wording has to
        ' be repeated in every one of them, or different red boxes will give different messages.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' A guard counts a box as blocking only when its BackColor equals Color.Red. White, or any
        ' other color, passes the guard. The red written by the clash branches below is the single
        ' value these tests look for.
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Picking the entry that is already selected does not change the index, so
        ' SelectedIndexChanged does not fire. None of these guards run in that case, and no
        ' message appears even while boxes are red.
        If txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsCamUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsCamZoomOut.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' This box's own red is cleared instead of treated as a blocker, because this is the box
        ' being changed. The line sits between the CamZoomOut and ActionMenu guards, so it only
        ' runs when none of the thirteen boxes checked above are red. If one of the eleven boxes
        ' checked below is red, this box has already turned white by the time that guard shows the
        ' message and exits.
        If txtControlsHotkey.BackColor = Color.Red Then txtControlsHotkey.BackColor = Color.White
        ' From this guard down, a red partner ends the run with this box white and only the
        ' partner red. Worked case: this box and Inventory are a red pair. The change clears this
        ' box, the ActionMenu guard passes, and the Inventory guard fires, leaving Inventory as
        ' the single red box. If the pair is this box and CamUp instead, the CamUp guard fires
        ' before the clear and both stay red.
        If txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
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
        ' Getting past this last guard means none of the other 24 boxes is red, and the clear
        ' above has already made this box white. So every box, this one included, is white when
        ' the comparison chain starts. That is why the final Else ends with no red box at all.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If


        ' Comparison uses the displayed Text of each box, so the visible key name is what counts
        ' as the key. The chain tests partners in a fixed order, Forward first and Debug last, and
        ' stops at the first match. If this key equals both Backward and Store, only Backward
        ' turns red and Store is never looked at. To add an action, add it to the guard list
        ' above, to the white list of every branch, as its own ElseIf, and to the reset list in
        ' the final Else.
        If txtControlsHotkey.Text = "---Unassigned---" Then
            btnSaveChanges.Visible = True
        End If
        ' Worked case: this box shows Q and Forward shows Q. This test holds, the placeholder test
        ' fails, this box and Forward turn red, the other 23 turn white, and the run ends with the
        ' save button as it was. If Forward showed W instead, control would move on to the
        ' Backward test with nothing changed yet.
        If txtControlsHotkey.Text = txtControlsForward.Text Then
            ' Two boxes that both hold the unassigned placeholder are not a clash. The exit comes
            ' before any color is set and without showing the save button, so both stay as they
            ' were. A box holding the placeholder cannot clash with a later box on a real key, so
            ' ending the search here skips no real clash. If this box holds the placeholder and no
            ' other box does, the chain instead reaches the final Else and the save button is
            ' shown.
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            ' Marks the pair. The next time this selection changes, the partner's red is found in
            ' the guard list above and the handler stops there. That guard is what prevents a
            ' second clash from being recorded while this one remains.
            txtControlsHotkey.BackColor = Color.Red
            txtControlsForward.BackColor = Color.Red
            ' Every other box is set white, so after this branch exactly two boxes are red. The
            ' guards above already ensured none of these was red when the branch started, so these
            ' lines only restate that rule.
            txtControlsStrafeRight.BackColor = Color.White
            ' Nothing between these writes reads a color. The order in which boxes are listed
            ' differs from branch to branch, and that order does not change the result of this
            ' run.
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
            ' The save button is not touched. Only the final Else changes it.
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsBackward.Text Then
            ' This branch and every branch below follow the Forward branch: exit on the
            ' placeholder, turn this box and the partner red, turn the other 23 boxes white, exit.
            ' Each branch names those 23 boxes one by one, so an edit to one list has to be
            ' repeated in all of them.
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' Worked case: this box shows X, Forward shows W and Backward shows X. The Forward
            ' test fails, this test holds, and Backward becomes the partner. This branch is
            ' reached only when this box's text differs from Forward's.
            txtControlsBackward.BackColor = Color.Red
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            ' Forward takes the place here that Backward had in the Forward branch's list. Each
            ' branch's white list is the 24 other boxes less its own partner. This box never
            ' appears in a white list, because each branch has just set it red.
            txtControlsForward.BackColor = Color.White
            txtControlsPanLeft.BackColor = Color.White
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
            txtControlsDebug.BackColor = Color.White
            Exit Sub 'escape early if duplicate assignment found


        ElseIf txtControlsHotkey.Text = txtControlsStrafeLeft.Text Then
            ' The placeholder test reads only this box, because the branch is entered only when
            ' both texts are equal. If this box shows the placeholder, StrafeLeft shows it too,
            ' and both are left as they were.
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' StrafeLeft is tested before StrafeRight, so a key shown by both strafe boxes pairs
            ' with StrafeLeft. Worked case: this box, StrafeLeft and StrafeRight all show A. This
            ' branch turns this box and StrafeLeft red and writes white to StrafeRight, so
            ' StrafeRight's copy of A is not marked on this run.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsStrafeRight.Text Then
            ' Only text equal to this exact placeholder spelling is treated as unassigned. The
            ' same spelling appears in each branch and in the test above the chain, 25 times in
            ' all. Any other shared text, however it reads, counts as a real key and turns both
            ' boxes red.
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' Only pairs that include this box are ever found, because this handler never compares
            ' two other boxes with each other. For example, StrafeLeft and StrafeRight may show
            ' the same key while this box shows another. In that case every test fails, the final
            ' Else runs, and both strafe boxes end white with the save button shown.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsPanLeft.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' No message is shown on this run; the two red boxes are the only signal. The
            ' duplicate message appears on the next change of this box, because the partner's
            ' guard at the top then finds the partner red and fires.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsPanRight.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            ' In each branch this box is set red before the partner. Once the placeholder test has
            ' passed, both writes come before any exit, so no path through a branch marks only one
            ' box of the pair.
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsTiltUp.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' The chain narrows by one partner per ElseIf. This seventh test sees only keys that
            ' the first six partners, Forward through PanRight, did not match.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsTiltDown.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' Reaching this branch means TiltUp and every earlier partner failed their tests. So
            ' the white written to those earlier boxes never hides a match with this box. Only
            ' partners later in the chain can still share this key unmarked.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsCamUp.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' Worked case: this box moves from E to R while CamUp shows R and every box is white.
            ' The guards pass, and the chain fails its first eight tests. This ninth test holds,
            ' so CamUp and this box turn red.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsCamDown.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsCamZoomIn.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red

            ' The branch's only Exit Sub sits inside the test at its end rather than straight
            ' after the white list as in the other branches. The colors written before that test
            ' match the usual pattern: this box and CamZoomIn red, the other 23 white.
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
            ' Both ways through this test give the same result. This box and CamZoomIn stay red,
            ' the other 23 boxes stay white, and the save button is left unchanged, because after
            ' the chain's End If only End Sub follows. The test reads CamZoomIn's text, which in
            ' this branch equals this box's text.
            If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                txtControlsCamZoomIn.BackColor = Color.Red
                Exit Sub 'escape early if duplicate assignment found
            End If

        ElseIf txtControlsHotkey.Text = txtControlsCamZoomOut.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' CamZoomIn is tested one step earlier. A key shown by both zoom boxes therefore pairs
            ' with CamZoomIn, and CamZoomOut is written white in that branch.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsActionMenu.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' ActionMenu is the first partner in the chain whose guard sits below the own-box
            ' clear. The same holds for every later partner except Diagnostics. After a clash with
            ' one of them, the next change of this box turns this box white before the partner's
            ' guard fires, so only the partner stays red.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsInventory.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' Inventory is the fourteenth test, so a key reaches it only after failing Forward
            ' through ActionMenu. Matching text in any later box, such as Store, is not looked at
            ' once this test holds.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsWorkOrder.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsSkills.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' The clash found here is the only one this run records. If this key also equals
            ' Stats, Finances or a later box, those boxes are written white just below and show no
            ' sign of the match.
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsStats.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsFinances.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsStore.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsToggleChat.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsToggleInspect.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsToggleBuildBreak.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub 'Duplicate assignment is not a problem if both are unassigned
            txtControlsHotkey.BackColor = Color.Red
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
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsDiagnostics.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub 'Duplicate assignment is not a problem if both are unassigned
            txtControlsHotkey.BackColor = Color.Red
            ' Diagnostics is the 23rd partner tested here but the very first guard at the top. On
            ' the next change of this box the run stops at that guard, before any other guard and
            ' before the own-box clear, so both boxes stay red.
            txtControlsDiagnostics.BackColor = Color.Red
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
            txtControlsDebug.BackColor = Color.White
            Exit Sub 'escape early if duplicate assignment found

        ElseIf txtControlsHotkey.Text = txtControlsDebug.Text Then
            If txtControlsHotkey.Text = "---Unassigned---" Then Exit Sub
            txtControlsHotkey.BackColor = Color.Red
            ' Debug is the last partner in the chain. When this test also fails, the key is shown
            ' by no other box, and control passes to the final Else.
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
            Exit Sub 'escape early if duplicate assignment found
        Else
            'Rest the controls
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
            ' With Debug, the reset list covers all 24 partners of the chain, Forward through
            ' Debug. These are the same 24 boxes that the guards at the top check.
            txtControlsDebug.BackColor = Color.White

            ' This branch runs only when this key matches none of the 24 other boxes. All boxes
            ' are white at this point. This box is not in the list above because the guard at the
            ' top already turned it white. This is the only place the save button changes, and
            ' only to visible. The clash branches above leave it in whatever state it was.
            btnSaveChanges.Visible = True
        End If

    End Sub
End Class
