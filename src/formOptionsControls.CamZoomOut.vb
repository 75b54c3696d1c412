' Validates the key chosen in the CamZoomOut box whenever its selection changes, using the back
' colors of the form's key boxes as shared state. Two gate chains come first: while any other box
' is red the handler warns and stops, and only this box's own red is cleared, so this handler
' never adds a second red pair. An ElseIf chain then compares this box's Text with the other boxes
' in a fixed order. The first equal one becomes a red pair with this box, unless the shared text
' is ---Unassigned---, and the rest turn white. With no match, every other box turns white and the
' save button is shown.
Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

#Region "Key Press Handlers"

    'Duplicate key management:
    Private Sub txtControlsCamZoomOut_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsCamZoomOut.SelectedIndexChanged
        'Check for duplicate keys (warn the user if found and update button visibility when none):

        'Controls Display Box Management Region
        'All boxes are White until duplicate keys are detected.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' The gate is split into two If chains. This first one tests Diagnostics and then the
            ' movement and camera boxes, and the first red box it meets warns and ends the
            ' handler. Red means BackColor equal to Color.Red, and System.Drawing.Color equality
            ' also compares how a color was named. So only boxes set to the named Color.Red, as
            ' this code does, are caught here.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here skips every comparison below: the selection just made in this box
            ' stays, its color is not recomputed and the save button keeps whatever visibility it
            ' had. MsgBox is modal, so this line runs only once the user closes the warning.
            Exit Sub
        ElseIf txtControlsForward.BackColor = Color.Red Then
            ' Because ElseIf stops at its first hit, two red boxes such as Forward and Backward
            ' still give one message, and the gate itself never changes any box's color.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
            ' While any other box is red, this handler cannot get past the gates, so a red pair
            ' has to lose its red before a new choice in this box is compared at all. Example:
            ' StrafeLeft and PanLeft are red, the user picks a new key here, the warning appears
            ' and nothing is compared or recolored.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanRight.BackColor = Color.Red Then
            ' PanRight, TiltUp and TiltDown follow. The order of these tests only decides which
            ' red box triggers the warning, not the outcome, since every hit gives the same
            ' message and exit.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltUp.BackColor = Color.Red Then
            ' Each test reads only BackColor, so a box whose color is neither red nor white passes
            ' this gate and is later set to white by whichever branch runs.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamUp.BackColor = Color.Red Then
            ' CamUp and CamDown are tested before CamZoomIn; none of these gate tests looks at any
            ' box's text, only at colors.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomIn.BackColor = Color.Red Then
            ' CamZoomIn closes the set of twelve boxes checked by this chain, so the branch below
            ' is reached only when none of them is red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomOut.BackColor = Color.Red Then
            ' This box's own red is cleared rather than warned about, since the comparison below
            ' recomputes its color from its new text. Example: this box was red and none of the
            ' twelve boxes above is, so it turns white and checking goes on; had one of them been
            ' red, this reset would not run and this box would keep its red.
            txtControlsCamZoomOut.BackColor = Color.White
        End If

        ' The second chain covers the other twelve boxes and runs even after the reset above.
        ' Example: this box and Hotkey are a red pair; the first chain finds none of its twelve
        ' red and whitens this box, then this chain finds Hotkey red, warns and exits, leaving
        ' Hotkey red and this box white.
        If txtControlsHotkey.BackColor = Color.Red Then
            ' The text matches the first chain's warning, so the user cannot tell from it which
            ' group holds the red box.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsInventory.BackColor = Color.Red Then
            ' Interaction boxes such as ActionMenu, Inventory and WorkOrder are gated here rather
            ' than in the first chain, so a red box here is only found after the first chain has
            ' already had its chance to whiten this box.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsWorkOrder.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsSkills.BackColor = Color.Red Then
            ' Skills and Stats sit in the middle of this chain; as above, the first red box found
            ' ends the handler, so boxes later in the list are not even read.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStats.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsFinances.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStore.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsToggleChat.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsToggleInspect.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsToggleBuildBreak.BackColor = Color.Red Then
            ' ToggleBuildBreak and Debug are the last boxes gated; together the two chains test 24
            ' boxes besides this one.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Passing this last test means none of the 25 boxes this handler touches is red, so
            ' any red set by the branches below marks a clash found by this very call.
            Exit Sub

        End If

        'Check for duplicate key assignments (turn red if found and reset other conflicting boxes to white):

        'Movement Specific
        If txtControlsCamZoomOut.Text = "---Unassigned---" Then
            ' The ---Unassigned--- text is the placeholder for a box with no key. Choosing it
            ' makes the save button visible before any comparison, and nothing later in this
            ' handler hides it. The comparison chain still runs, so an unassigned choice can still
            ' enter a branch below when another box is also unassigned.
            btnSaveChanges.Visible = True
        End If
        ' Only the first box in this ElseIf order whose text equals this box's text is handled, so
        ' one change marks at most one pair. Example: this box, Forward and Skills all read Q; the
        ' Forward branch turns this box and Forward red, and Skills is whitened with the rest, so
        ' its duplicate is not shown by this call.
        If txtControlsCamZoomOut.Text = txtControlsForward.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Both sides of the clash are marked so the user can see which two boxes share the
                ' key. The save button is not touched in this branch, so it keeps whatever
                ' visibility it had before.
                txtControlsForward.BackColor = Color.Red

                'Turn other text boxes white
                txtControlsStrafeRight.BackColor = Color.White
                ' The gates above guarantee none of these 23 boxes is red when this runs, so this
                ' list only returns any other color to white. Forward is left out because it was
                ' just set red, and listing it here would undo that, since these assignments run
                ' after the red ones.
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsBackward.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' If this box and Backward both read ---Unassigned--- and Forward does not, this
                ' branch is taken but the placeholder test fails, so no color changes. The Else
                ' branch below does not run either, and the save button was already shown by the
                ' placeholder check above.
                txtControlsBackward.BackColor = Color.Red

                'Turn other text boxes white
                txtControlsStrafeRight.BackColor = Color.White
                ' Unlike the Forward branch's list, this one includes Forward and leaves out
                ' Backward. Each list is written out by hand, so adding a new key box means adding
                ' it to the gates, to a new comparison branch and to the whitening lists.
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsStrafeLeft.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' StrafeLeft is compared only after Forward and Backward differ. Example: this
                ' box, StrafeLeft and Store all read A; this branch colors this box and StrafeLeft
                ' red and whitens Store with the rest, so the Store clash is not shown by this
                ' call.
                txtControlsStrafeLeft.BackColor = Color.Red

                'Turn other text boxes white
                txtControlsStrafeRight.BackColor = Color.White
                ' With the gates passed, these assignments only turn any non-red color back to
                ' white; they cannot clear a red pair, since none exists at this point.
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsStrafeRight.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Example: this box and StrafeRight both read D and no box earlier in the chain
                ' does. Both turn red and the rest turn white. From then on, every new choice here
                ' hits the StrafeRight test in the first gate and is refused until StrafeRight
                ' loses its red.
                txtControlsStrafeRight.BackColor = Color.Red

                'Turn other text boxes white
                txtControlsPanLeft.BackColor = Color.White
                ' This list starts with PanLeft instead of StrafeRight; the order of these
                ' assignments does not matter, since each one sets a separate control's color.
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsPanLeft.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' The match compares Text values as strings, so it depends only on what each box
                ' displays, not on the position of the chosen entry in its list.
                txtControlsPanLeft.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsPanRight.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' PanRight is tested after PanLeft; if this box's text equals both, only the
                ' PanLeft pair is colored, because that branch comes first.
                txtControlsPanRight.BackColor = Color.Red

                'Turn other text boxes white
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

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsTiltUp.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' A red pair is the only visible result of a clash here, since no comparison
                ' branch shows a message. The warning in this handler comes only from the gates,
                ' on a later change.
                txtControlsTiltUp.BackColor = Color.Red

                'Turn other text boxes white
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

        ElseIf txtControlsCamZoomOut.Text = txtControlsTiltDown.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' This box's own red never blocks a later change here, because the first chain
                ' clears it. The partner's red does block that change, so the TiltDown pair holds
                ' until TiltDown loses its red.
                txtControlsTiltDown.BackColor = Color.Red

                'Turn other text boxes white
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

        ElseIf txtControlsCamZoomOut.Text = txtControlsCamUp.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' The two boxes keep their selections; this handler never changes any box's Text
                ' or selection, only colors and the save button's visibility.
                txtControlsCamUp.BackColor = Color.Red

                'Turn other text boxes white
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

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsCamDown.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' CamDown is the last of the ten movement and camera boxes compared. A text equal
                ' to both CamUp and CamDown is handled by the CamUp branch, which leaves CamDown
                ' white.
                txtControlsCamDown.BackColor = Color.Red

                'Turn other text boxes white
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

        ElseIf txtControlsCamZoomOut.Text = txtControlsHotkey.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Hotkey is the first interaction box compared. Since it comes after the ten
                ' movement and camera boxes, it is colored only when this box's text differs from
                ' all of them.
                txtControlsHotkey.BackColor = Color.Red

                'Turn other text boxes white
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

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsActionMenu.Text Then
            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' ActionMenu opens the group the existing comment calls Interaction; the coloring
                ' works the same way as for the movement boxes.
                txtControlsActionMenu.BackColor = Color.Red

                'Turn other text boxes white "Interaction" Specific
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

        ElseIf txtControlsCamZoomOut.Text = txtControlsInventory.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                txtControlsInventory.BackColor = Color.Red

                'Turn other text boxes white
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

        ElseIf txtControlsCamZoomOut.Text = txtControlsWorkOrder.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Because the gates refused to run while anything was red, this pair is the only
                ' red among the boxes this handler touches after this call.
                txtControlsWorkOrder.BackColor = Color.Red

                'Turn other text boxes white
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

        ElseIf txtControlsCamZoomOut.Text = txtControlsSkills.Text Then
            ' This placeholder test keeps two unassigned boxes from counting as a clash. When this
            ' box and Skills both read ---Unassigned--- and no earlier box does, the Skills branch
            ' is still taken, so neither a later branch nor the Else branch runs and all colors
            ' stay as the gates left them.
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                txtControlsSkills.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsStats.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                txtControlsStats.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsFinances.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Example: this box reads F, Finances reads F and no earlier compared box reads F,
                ' so Finances and this box go red. Had Inventory also read F, the Inventory branch
                ' would have run instead and Finances would have been whitened.
                txtControlsFinances.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsStore.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' After a Store clash, the next selection change here gets through the first
                ' chain, which whitens this box. It then stops in the second gate at the Store
                ' test, so this box shows white while Store stays red.
                txtControlsStore.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsToggleChat.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' ToggleChat and the two toggles after it are compared in the order written; a
                ' match here means every box compared earlier holds a different text.
                txtControlsToggleChat.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsToggleInspect.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Example: this box and ToggleInspect both read T while ToggleChat reads something
                ' else, so this branch colors the pair. Had ToggleChat also read T, that earlier
                ' branch would have colored ToggleChat instead.
                txtControlsToggleInspect.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsToggleBuildBreak.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Once this branch runs, the chain ends, so the Diagnostics, Debug and Else
                ' branches do not run and the save button's visibility is left as it was.
                txtControlsToggleBuildBreak.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsDiagnostics.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Diagnostics is the first box the gate tests but the second-to-last one compared
                ' here; the gate order and the comparison order are independent of each other.
                txtControlsDiagnostics.BackColor = Color.Red

                'Turn other text boxes white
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
                txtControlsDebug.BackColor = Color.White

            End If

        ElseIf txtControlsCamZoomOut.Text = txtControlsDebug.Text Then

            'Check for KB and Mouse legencies (may be wrong)
            If txtControlsCamZoomOut.Text <> "---Unassigned---" Then

                'Turn red when a duplicate is found.
                txtControlsCamZoomOut.BackColor = Color.Red
                ' Debug is the last box compared. A text that equals none of the earlier boxes but
                ' equals Debug's ends up here rather than in the Else branch, so the save button
                ' stays as it was.
                txtControlsDebug.BackColor = Color.Red

                'Turn other text boxes white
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
                ' This Exit Sub ends the handler where it would end anyway, as nothing runs after
                ' the ElseIf chain; it is reached only when the Debug pair was actually colored.
                Exit Sub
            End If

        Else

            'All boxes are white until duplicate keys are detected.
            txtControlsForward.BackColor = Color.White
            ' Else runs only when this box's text equals none of the 23 compared boxes. Since the
            ' gates ruled out any red, this block turns every other box white and leaves this
            ' box's own color as the gates left it, which is white if it had been red.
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
            ' The save button is made visible only here, when no compared box shares this box's
            ' text, or by the placeholder check above; no path in this handler hides it.
            btnSaveChanges.Visible = True

        End If

    End Sub

#End Region

End Class
