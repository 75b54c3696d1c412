Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Runs each time the Diagnostics key selection changes. It first clears its own red mark, then
    ''' refuses to go on while any other field is marked red. It then compares the new Diagnostics
    ''' text with every other action's key and marks at most one clash. If no clash is found, it shows
    ''' the save button.
    ''' </summary>
    Private Sub txtControlsDiagnostics_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsDiagnostics.SelectedIndexChanged
        ' Diagnostics' own red mark is reset first, as every other handler resets its own;
        ' otherwise a clash that includes Diagnostics could never be cleared.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' Clearing Diagnostics before the gate means its own mark goes even when the gate then
            ' refuses the new selection. Example: Diagnostics and Forward share a key and are both
            ' red; the player picks another Diagnostics key, this line turns Diagnostics white,
            ' the Forward test below finds red, shows the message and exits. Forward stays red
            ' while Diagnostics is white.
            txtControlsDiagnostics.BackColor = Color.White
        End If
        ' The same gate repeats for every movement, camera and menu field. One message covers them
        ' all, so the player is not told which action clashes.
        If txtControlsForward.BackColor = Color.Red Then
            ' MsgBox is modal, so the Exit Sub below runs only after the player dismisses the box.
            ' Nothing else in the handler runs: no key is compared, no color is changed and the
            ' save button keeps whatever visibility it had.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving does not undo the selection. The Diagnostics field keeps the new key
            ' unchecked, and it shows white because of the reset at the top, so a key that clashes
            ' can sit in a white field after this exit.
            Exit Sub
        End If
        ' Each gate test compares BackColor with Color.Red through Color equality, which also
        ' looks at how the color was made. Only a field set to Color.Red itself counts here, so a
        ' red built from ARGB numbers would not stop the handler. Only the color is read, never
        ' the field's text.
        If txtControlsBackward.BackColor = Color.Red Then
            ' The message names no field and no key, so the player must find the red field on the
            ' form to know what to fix.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The order of the gate tests does not change the outcome. Whichever red field comes
        ' first, the same message appears and the handler exits, so reordering them would not
        ' change what the player sees.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            ' Because each test exits on its own, one selection change shows the message once,
            ' however many fields are red at the time.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The event also fires when code sets the selected index, not only when the player picks
        ' an entry. Filling or restoring the Diagnostics selection in code while a field is red
        ' brings up this message too.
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
        ' The gate reads the color a field has now, not whether its key still clashes. A field
        ' left red by an earlier clash blocks here even if that clash no longer exists, since
        ' nothing in this gate compares keys again.
        If txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' CamZoomIn is tested here like every other field. Its scroll-wheel rule in the comparison
        ' chain plays no part in the gate.
        If txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsCamZoomOut.BackColor = Color.Red Then
            ' Like CamZoomIn, CamZoomOut is gated by color alone, so whether either zoom field
            ' shows the scroll wheel makes no difference at this stage.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The gate does not stop at the first red field for any reason beyond the order written
        ' here. Adding a new action field means adding a red check to this list as well, or a
        ' clash on it will not block later selections.
        If txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' No gate exit in this handler sets a field white, and the paths that do set fields white
        ' are reached only once every gate test has passed. A field found red here is therefore
        ' never cleared by this handler itself; only the Diagnostics mark is removed, by the reset
        ' at the top.
        If txtControlsInventory.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsWorkOrder.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Example: Diagnostics clashed with Skills on an earlier change, so both were set red and
        ' every other field white. On the next change, the top reset whitens Diagnostics, the
        ' tests above find nothing, and this Skills test finds red, shows the message and exits.
        ' The new Diagnostics key is never compared.
        If txtControlsSkills.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsStats.BackColor = Color.Red Then
            ' The gate list follows the same field order as the comparison chain below, from
            ' Forward to ToggleBuildBreak, and Debug comes last among the key comparisons there.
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
        ' ToggleChat and ToggleInspect are gated like the menu fields. Between this list and the
        ' Debug arm below, every other action field gets a red test, so a clash on any of them
        ' blocks Diagnostics in the same way.
        If txtControlsToggleChat.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsToggleInspect.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Debug is the last field gated, but its red check sits as the first arm of the comparison
        ' chain below, not in this list.
        If txtControlsToggleBuildBreak.BackColor = Color.Red Then
            ' This is the last exit in the gate list. Past it, every field tested so far is white,
            ' and only Debug is left to test, which the first arm of the chain below does.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsDiagnostics.BackColor = Color.Red Then
            txtControlsDiagnostics.BackColor = Color.White
        End If
        ' Because Debug's red check is the first arm, a red Debug field blocks before any key is
        ' compared. Past this arm, every field is known to be white.
        If txtControlsDebug.BackColor = Color.Red Then
            ' Debug's arm behaves like the gate tests above: the message, then an exit that keeps
            ' the new selection unchecked. Because it sits first in the If chain, a red Debug
            ' field also stops the placeholder arm from showing the save button.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsDiagnostics.Text = "---Unassigned---" Then
            ' This arm sets no colors, but the gate has already found every other field white and
            ' the top reset has cleared Diagnostics, so all fields are white when the button
            ' appears.
            btnSaveChanges.Visible = True
        ElseIf txtControlsDiagnostics.Text = txtControlsForward.Text Then
            ' Two actions that are both unassigned share this placeholder text, which is not a
            ' clash. The handler leaves without marking anything and without showing the save
            ' button.
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                ' Only the clashing pair turns red, and every other field is set white. With a
                ' single clash, only one pair is ever red at a time. The Diagnostics field is not
                ' in the white list, since it is one of the pair.
                txtControlsDiagnostics.BackColor = Color.Red
                ' Keys are compared by the text each field shows. Only the placeholder is exempt,
                ' so two fields with empty text would match here and both turn red, just as two
                ' fields showing the same key name would.
                txtControlsForward.BackColor = Color.Red
                ' The chain takes the first arm that matches, and Forward is first. Example:
                ' Diagnostics, Forward and Store show the same key; this branch marks Diagnostics
                ' and Forward red, Store is set white further down this list, and the Store
                ' comparison is never made.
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
                txtControlsDebug.BackColor = Color.White
                ' Leaving here skips the final branch, so the save button is not made visible
                ' while a clash is shown.
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsBackward.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                ' Clash with Backward: this pair turns red and the rest turn white, including
                ' Forward, which sits before it in the chain.
                txtControlsDiagnostics.BackColor = Color.Red
                ' This arm is reached only when Forward did not match, so Diagnostics is known to
                ' differ from Forward here, and setting Forward white below cannot hide a clash
                ' between those two.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsStrafeLeft.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' StrafeLeft is compared before StrafeRight. If both show the Diagnostics key,
                ' this branch marks StrafeLeft and sets StrafeRight white, so only one of the two
                ' shows the clash.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsStrafeRight.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                ' Clash with StrafeRight: the white list is written in a different order here, but
                ' it covers the same fields as the other branches, minus the clashing one.
                txtControlsDiagnostics.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
                ' Every clash branch ends on an Exit Sub inside its Else. The handler returns with
                ' the pair red and the save button left as it was, neither shown nor hidden.
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsPanLeft.Text Then
            ' Each branch repeats the unassigned check, because the placeholder can match any
            ' action that has no key.
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                ' The four movement fields are compared before the pan fields. Example:
                ' Diagnostics, StrafeRight and PanLeft share one key; the StrafeRight arm matches
                ' first, so PanLeft is only set white and this branch is not reached.
                txtControlsDiagnostics.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsPanRight.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' Example: Diagnostics shows a key that PanRight also shows, and no field earlier
                ' in the chain shows it. Every arm from Forward to PanLeft fails, this one
                ' matches, and PanRight joins Diagnostics in red.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsTiltUp.Text Then
            ' From here down, every branch follows the same pattern: exit on the placeholder,
            ' otherwise mark the pair red and whiten all the others.
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                ' In each clash branch the partner is set red once and then left out of that
                ' branch's white list. A field added to the form must go into every other branch's
                ' white list but not its own, or a later white line would undo its red mark; it
                ' also needs its own gate test and its own arm in this chain.
                txtControlsDiagnostics.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsTiltDown.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' Reaching this arm means Diagnostics differs from every field from Forward to
                ' TiltUp, since each of those arms was tested first and failed.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsCamUp.Text Then
            ' Camera fields take part in the same duplicate check as movement and menu actions.
            ' One key cannot be shared between a camera control and any other action.
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsCamDown.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' CamUp is compared first, so if CamUp and CamDown both show the Diagnostics key,
                ' this arm is never reached and CamDown is only set white by the CamUp branch.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsCamZoomIn.Text Then
            ' Clash with CamZoomIn. This branch has an extra rule for the mouse scroll wheel
            ' below.
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                ' Diagnostics and CamZoomIn turn red. CamZoomIn is left out of the white list, so
                ' it stays red.
                txtControlsDiagnostics.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
                ' When the shared key is the scroll wheel, CamZoomIn is set red explicitly before
                ' leaving. Either way, the handler leaves without showing the save button.
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                    ' In this branch CamZoomIn's text equals the Diagnostics text, so this test
                    ' holds only when Diagnostics itself is set to the scroll wheel entry.
                    txtControlsCamZoomIn.BackColor = Color.Red
                    Exit Sub
                End If
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsCamZoomOut.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' This branch has no scroll-wheel test of its own. A Diagnostics scroll-wheel
                ' entry that matches CamZoomOut but not CamZoomIn is marked here like any other
                ' key.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsHotkey.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' Hotkey is the first arm after the camera fields, so it wins over any menu field
                ' that shares the same key with Diagnostics.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsActionMenu.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' Example: Diagnostics shows a key that ActionMenu and Finances both show. This
                ' arm comes first, so ActionMenu turns red and Finances is set white in the list
                ' below.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsInventory.Text Then
            ' A clash with Inventory leaves Inventory red. The next selection in this list will
            ' stop at the gate until that mark is cleared.
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsWorkOrder.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' Each branch writes every other field's color one by one, with no loop or shared
                ' list, so the field names here must be kept in step with the gate and the other
                ' branches by hand.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsSkills.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' Skills, Stats and Finances are compared in that order, so a key that all three
                ' share with Diagnostics is marked on Skills alone.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsStats.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' Example: Diagnostics and Stats show the same key while Skills shows another. The
                ' Skills arm fails, this one matches, and Stats becomes the only partner marked
                ' red.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsFinances.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsStore.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' Store is reached only when every field from Forward to Finances failed. In the
                ' three-field example at the Forward branch, this arm is not reached, because
                ' Forward matched first.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsToggleChat.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' The toggle fields are compared after all menu fields, so a toggle key that also
                ' matches a menu field is marked on the menu field instead.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsToggleInspect.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' If ToggleChat already matched, this arm is not reached and ToggleInspect is only
                ' set white by the ToggleChat branch.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsToggleBuildBreak.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                txtControlsDiagnostics.BackColor = Color.Red
                ' After this arm only Debug remains. A key that matches nothing up to here and
                ' does not match Debug falls through to the Else, which accepts it.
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsDiagnostics.Text = txtControlsDebug.Text Then
            If txtControlsDiagnostics.Text = "---Unassigned---" Then
                Exit Sub
            Else
                ' Diagnostics and Debug turn red. Every other action field, including both pan
                ' fields, is set white.
                txtControlsDiagnostics.BackColor = Color.Red
                txtControlsDebug.BackColor = Color.Red
                ' Debug was tested for red in the first arm of this chain, so it was white before
                ' this branch marked it red.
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
                Exit Sub
            End If
        Else
            ' No other action shares the Diagnostics key. All other fields are reset to white, and
            ' Diagnostics is already white because of the gate.
            txtControlsForward.BackColor = Color.White
            ' Example: Diagnostics picks a key that no other field shows. Every arm from Forward
            ' to Debug fails, this branch runs, sets the other fields white and shows the save
            ' button, so an accepted key always leaves every field white.
            txtControlsBackward.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
            txtControlsStrafeRight.BackColor = Color.White
            txtControlsPanLeft.BackColor = Color.White
            txtControlsPanRight.BackColor = Color.White
            txtControlsTiltUp.BackColor = Color.White
            txtControlsTiltDown.BackColor = Color.White
            txtControlsCamUp.BackColor = Color.White
            txtControlsCamDown.BackColor = Color.White
            ' CamZoomIn gets no scroll-wheel handling here. When no field matches, its text plays
            ' no part and it is set white like the rest.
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
            ' This is the only path in the handler that shows the save button, and the handler
            ' never hides it. Once it is visible, it stays visible even if a later selection marks
            ' a clash.
            btnSaveChanges.Visible = True
            ' Leaving here ends the only path where the key was accepted.
            Exit Sub
        End If

    End Sub

End Class
