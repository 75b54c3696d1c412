Option Strict On

Imports System
Imports System.Windows.Forms

Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the player picks a key for the inspect toggle. It first refuses to act while any
    ''' binding is marked red. It then compares the chosen text with the 24 other bindings in a
    ''' fixed order and marks the first clashing pair red. If nothing clashes, it clears all marks
    ''' and shows the save button.
    ''' </summary>
    Private Sub txtControlsToggleInspect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsToggleInspect.SelectedIndexChanged
        ' A red BackColor is the only record of an unresolved clash, and this guard reads it.
        ' While any of these bindings is red, the handler shows one message and stops before
        ' comparing keys. The event fires after the combo box has taken the new item, so exiting
        ' leaves the new text in place without checking it. The event also fires when code sets
        ' SelectedIndex, so these checks run then too.
        If txtControlsDiagnostics.BackColor = Drawing.Color.Red Then
            ' Every guard branch shows this same text and then leaves, so the order of the guard
            ' checks never changes the outcome; all that matters is whether any box is red. The
            ' test uses Color equality, which in .NET compares the stored colour name as well as
            ' the ARGB value. Only a BackColor assigned as Drawing.Color.Red therefore counts as a
            ' clash mark. A box painted with the same ARGB value made another way would pass this
            ' guard.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here skips everything below. The inspect box keeps its current colour, even
            ' if that colour is red, and the save button keeps whatever visibility it already had.
            ' The message box is modal, so the form waits for the player to close it before the
            ' handler returns.
            Exit Sub
        ElseIf txtControlsForward.BackColor = Drawing.Color.Red Then
            ' Worked trace: an earlier pass found the inspect box and Forward both holding W, and
            ' it painted both red. The player now picks Q for inspect. Diagnostics is not red but
            ' Forward is, so the player sees the message. Q stays selected but is never compared.
            ' Forward's red mark has to be gone before the inspect key can be checked again.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsBackward.BackColor = Drawing.Color.Red Then
            ' The guards read only BackColor, never Text. Backward keeps blocking while it is red,
            ' even if its text no longer matches anything, because this handler does not work out
            ' clashes again before it stops.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStrafeLeft.BackColor = Drawing.Color.Red Then
            ' The guard order is not the comparison order used further down. Diagnostics is tested
            ' first here but compared second to last below. Each guard branch does the same thing,
            ' so the two orders do not need to agree.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStrafeRight.BackColor = Drawing.Color.Red Then
            ' Picking the item a combo box already shows does not change its index. This handler,
            ' and with it this guard, runs only when the selection actually changes or when code
            ' assigns a different SelectedIndex.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanLeft.BackColor = Drawing.Color.Red Then
            ' The guards cover the same 24 bindings that the comparison chain tests: 22 in this
            ' block and two more after the inspect reset. A binding that the chain could paint red
            ' but that had no guard here would never block a later change of the inspect key.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanRight.BackColor = Drawing.Color.Red Then
            ' This handler never compares two other bindings with each other, for example PanLeft
            ' with PanRight. It tests only the inspect key against each of them, so a clash
            ' between two other boxes is neither found nor painted here.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltUp.BackColor = Drawing.Color.Red Then
            ' A new binding needs more than an entry in the whitening lists. It also needs a guard
            ' in one of the two guard blocks, its own comparison branch in the chain, and a White
            ' assignment in the final Else. Without the guard its red mark would be ignored.
            ' Without the comparison branch the inspect key could never be found to clash with it.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltDown.BackColor = Drawing.Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamUp.BackColor = Drawing.Color.Red Then
            ' The camera bindings, CamUp through CamZoomOut, are guarded here in the same order
            ' the chain compares them below.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamDown.BackColor = Drawing.Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomIn.BackColor = Drawing.Color.Red Then
            ' Within this handler, CamZoomIn turns red only through the CamZoomIn clash branch
            ' further down. Once it is red, the next change of the inspect box stops at this
            ' check.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomOut.BackColor = Drawing.Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsHotkey.BackColor = Drawing.Color.Red Then
            ' From Hotkey to ToggleChat, this guard block and the nested comparison chain list the
            ' bindings in the same order. Putting the two lists side by side is a quick way to
            ' spot one that was left out.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsActionMenu.BackColor = Drawing.Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsInventory.BackColor = Drawing.Color.Red Then
            ' A red mark on any one of these boxes is enough to stop the handler. It does not
            ' matter which binding it was paired with, or whether that pair involved the inspect
            ' box at all.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsWorkOrder.BackColor = Drawing.Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsSkills.BackColor = Drawing.Color.Red Then
            ' The message does not say which box is red. The player has to find the red boxes on
            ' the form to know what to correct.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStats.BackColor = Drawing.Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsFinances.BackColor = Drawing.Color.Red Then
            ' Finances, Store and ToggleChat close the block. None of these checks looks at Text,
            ' so an unassigned box that is still red blocks the same way as one holding a key.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStore.BackColor = Drawing.Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsToggleChat.BackColor = Drawing.Color.Red Then
            ' ToggleChat is the last box checked before the inspect reset. Up to this point the
            ' inspect box still has the colour it had when the handler started, so any exit from
            ' this block leaves a red inspect box red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The inspect box's own red mark does not block a new choice. It is cleared here, after
        ' the guard block above has passed, so the new key is judged fresh. If a clash is found
        ' below, it is set red again.
        If txtControlsToggleInspect.BackColor = Drawing.Color.Red Then
            ' If only the inspect box was red when the handler started, for example because its
            ' partner's mark has since turned white, this is where that old mark is removed. The
            ' new key is then compared as though no clash had been recorded.
            txtControlsToggleInspect.BackColor = Drawing.Color.White
        End If
        ' ToggleBuildBreak and Debug are guarded here, not in the block above, so the reset of the
        ' inspect box has already run when either of them exits. Keep that in mind before moving
        ' the reset or merging the two guard blocks.
        If txtControlsToggleBuildBreak.BackColor = Drawing.Color.Red Then
            ' Worked trace: an earlier pass painted inspect and ToggleBuildBreak red because both
            ' held B. The player picks C for inspect. None of the first 22 boxes is red, so the
            ' reset above turns the inspect box white, and then this check stops the handler. The
            ' form is left with inspect white and holding C, ToggleBuildBreak red and holding B,
            ' and C was never compared.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Exiting here leaves the other boxes and the save button as they were. The only
            ' change on this pass is the inspect box's colour, if the reset above changed it.
            Exit Sub
        ElseIf txtControlsDebug.BackColor = Drawing.Color.Red Then
            ' Debug acts like ToggleBuildBreak. It is tested after the inspect reset, so a Debug
            ' clash mark stops the handler after the inspect box has already been turned white.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsToggleInspect.Text = "---Unassigned---" Then
            ' Reaching this branch means all 24 guards passed and the inspect box is not red, so
            ' no box on the form has a red mark. An unassigned inspect key is never compared, so
            ' any number of bindings can share the unassigned text, and the other boxes keep their
            ' colours. The test needs the exact item text. If the list spells it differently, the
            ' test fails and the key is compared like any other value.
            btnSaveChanges.Visible = True
        ElseIf txtControlsToggleInspect.Text = txtControlsForward.Text Then
            ' Two bindings that both read "---Unassigned---" are not a clash. When the inspect box
            ' and this binding are both unassigned, the branch is still taken and ends the chain.
            ' No colour changes, later bindings are not compared, and the save button is not shown
            ' on this pass. The same check guards every branch below.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                ' Every guard passed before the chain started, so no other box is red at this
                ' point. A clash branch therefore ends with exactly two red boxes: the inspect box
                ' and the box it matched.
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                ' Forward is in the first guard block. This red mark makes every later change of
                ' the inspect box stop at the top until Forward is no longer red. No clash branch
                ' touches the save button, so if an earlier pass made it visible, it stays visible
                ' while the clash is shown.
                txtControlsForward.BackColor = Drawing.Color.Red
                ' Every binding other than the inspect box and its partner is set white. A
                ' leftover red mark from an earlier clash would otherwise make the guard at the
                ' top reject every later change. Each clash branch whitens the same 23 boxes, all
                ' 24 others minus its own partner, and any new binding must be added to every one
                ' of these lists.
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                ' The whitening lists are written in a different order from branch to branch. Each
                ' line is a separate assignment, so the order has no effect on the result; only
                ' which boxes appear in a list matters.
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsBackward.Text Then
            ' Reached only when the inspect text differs from Forward. Example: inspect holds S,
            ' Forward holds W and Backward holds S. Forward does not match, Backward does, so
            ' inspect and Backward turn red and the chain stops.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsBackward.BackColor = Drawing.Color.Red
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsStrafeLeft.Text Then
            ' As with every branch in this chain, a match here ends the whole If. Bindings
            ' compared later, such as StrafeRight or the menu keys, are not looked at on this
            ' pass, even if they also hold the same key.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsStrafeLeft.BackColor = Drawing.Color.Red
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsStrafeRight.Text Then
            ' The comparison uses the displayed Text of both boxes, not their indexes. Two boxes
            ' whose lists are ordered differently still clash when both show the same text.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsStrafeRight.BackColor = Drawing.Color.Red
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsPanLeft.Text Then
            ' Example of first-match order: inspect, PanLeft and PanRight all hold P. This branch
            ' wins because PanLeft is compared first. PanRight is set white in the list below, and
            ' its clash with the inspect key is not shown on this pass.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsPanLeft.BackColor = Drawing.Color.Red
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsPanRight.Text Then
            ' Reached only when the inspect key differs from Forward, Backward, both strafe keys
            ' and PanLeft.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsPanRight.BackColor = Drawing.Color.Red
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsTiltUp.Text Then
            ' TiltUp and TiltDown are compared separately. If both equal the inspect key, only
            ' TiltUp is painted, because it comes first.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsTiltUp.BackColor = Drawing.Color.Red
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsTiltDown.Text Then
            ' Every partner from Forward through CamDown is in the first guard block. A clash
            ' found in this part of the chain therefore blocks the next inspect change at the very
            ' top, before the inspect reset runs.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsTiltDown.BackColor = Drawing.Color.Red
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsCamUp.Text Then
            ' Example: inspect holds the same text as CamUp and no earlier binding matches.
            ' Inspect and CamUp turn red, and CamDown is set white without being compared.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsCamUp.BackColor = Drawing.Color.Red
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        ElseIf txtControlsToggleInspect.Text = txtControlsCamDown.Text Then
            ' This is the last comparison in the outer If. Any inspect key that reaches the Else
            ' below differs from every binding from Forward through CamDown.
            If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                txtControlsToggleInspect.BackColor = Drawing.Color.Red
                txtControlsCamDown.BackColor = Drawing.Color.Red
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                txtControlsDebug.BackColor = Drawing.Color.White
            End If
        Else
            ' This nested If continues the same comparison chain from CamZoomIn onward. The first
            ' match still wins, and the final Else below is reached only when no binding matched.
            If txtControlsToggleInspect.Text = txtControlsCamZoomIn.Text Then
                ' Example: inspect holds Z, CamZoomIn holds Z, and every binding from Forward to
                ' CamDown holds something else. The outer tests all fail, control enters this
                ' inner If, and this first test pairs the inspect box with CamZoomIn.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    ' CamZoomIn is guarded in the first block. After this, the inspect key cannot
                    ' be checked again until CamZoomIn's red mark is gone.
                    txtControlsCamZoomIn.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                    If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                        txtControlsCamZoomIn.BackColor = Drawing.Color.Red
                    End If
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsCamZoomOut.Text Then
                ' Worked example: inspect holds X, CamZoomIn holds Mouse Scroll Wheel and
                ' CamZoomOut holds X. CamZoomIn differs, so this branch runs, and CamZoomIn is set
                ' white along with the other 22 boxes in the list.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsCamZoomOut.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsHotkey.Text Then
                ' Hotkey starts the run of menu and interface bindings. Like all partners from
                ' here to ToggleChat, it is covered by the first guard block.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsHotkey.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsActionMenu.Text Then
                ' Reached only when the inspect key differs from all 14 bindings compared before
                ' ActionMenu.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsActionMenu.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsInventory.Text Then
                ' Example of a hidden second clash: inspect, Inventory and Store all hold I. This
                ' branch runs and Store is set white in the list below, so only Inventory is shown
                ' as clashing. The clash with Store can be found only on a later pass of this
                ' handler, once Inventory no longer matches.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsInventory.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsWorkOrder.Text Then
                ' WorkOrder follows the same pattern: the inspect box and WorkOrder end red, and
                ' the 23 other boxes end white.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsWorkOrder.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsSkills.Text Then
                ' If Skills and Stats both equal the inspect key, only Skills is painted, because
                ' it is compared first.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsSkills.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsStats.Text Then
                ' Stats is guarded in the first block, so its red mark from this branch stops the
                ' next inspect change before the reset.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsStats.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsFinances.Text Then
                ' Finances is compared before Store. A key shared by inspect, Finances and Store
                ' marks only Finances.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsFinances.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsStore.Text Then
                ' Reached only when the inspect key differs from every binding from Forward
                ' through Finances.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsStore.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsToggleChat.Text Then
                ' ToggleChat is the last partner that the first guard block covers. The three
                ' partners compared after it behave differently on the next pass, as described at
                ' each of them.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsToggleChat.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsToggleBuildBreak.Text Then
                ' ToggleBuildBreak is guarded only after the inspect reset. On the next change of
                ' the inspect key, this red pair turns into a white inspect box next to a red
                ' ToggleBuildBreak, and the new key is not compared.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsDiagnostics.Text Then
                ' Diagnostics is compared second to last, yet it is the first box the top guard
                ' tests. A red mark set here is caught by the very first check on the next pass.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsDiagnostics.BackColor = Drawing.Color.Red
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDebug.BackColor = Drawing.Color.White
                End If
            ElseIf txtControlsToggleInspect.Text = txtControlsDebug.Text Then
                ' This is the last comparison. If the inspect key equals Debug's, both are
                ' painted. Otherwise control reaches the Else, and the key counts as different
                ' from all 24 other bindings.
                If txtControlsToggleInspect.Text <> "---Unassigned---" Then
                    txtControlsToggleInspect.BackColor = Drawing.Color.Red
                    txtControlsDebug.BackColor = Drawing.Color.Red
                    txtControlsPanRight.BackColor = Drawing.Color.White
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsPanLeft.BackColor = Drawing.Color.White
                    txtControlsStrafeRight.BackColor = Drawing.Color.White
                    txtControlsStrafeLeft.BackColor = Drawing.Color.White
                    txtControlsForward.BackColor = Drawing.Color.White
                    txtControlsBackward.BackColor = Drawing.Color.White
                    txtControlsTiltUp.BackColor = Drawing.Color.White
                    txtControlsTiltDown.BackColor = Drawing.Color.White
                    txtControlsCamUp.BackColor = Drawing.Color.White
                    txtControlsCamDown.BackColor = Drawing.Color.White
                    txtControlsCamZoomIn.BackColor = Drawing.Color.White
                    txtControlsCamZoomOut.BackColor = Drawing.Color.White
                    txtControlsHotkey.BackColor = Drawing.Color.White
                    txtControlsActionMenu.BackColor = Drawing.Color.White
                    txtControlsInventory.BackColor = Drawing.Color.White
                    txtControlsWorkOrder.BackColor = Drawing.Color.White
                    txtControlsSkills.BackColor = Drawing.Color.White
                    txtControlsStats.BackColor = Drawing.Color.White
                    txtControlsFinances.BackColor = Drawing.Color.White
                    txtControlsStore.BackColor = Drawing.Color.White
                    txtControlsToggleChat.BackColor = Drawing.Color.White
                    txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                    txtControlsDiagnostics.BackColor = Drawing.Color.White
                End If
            Else
                ' This branch runs only when the inspect key matches none of the 24 other
                ' bindings. It is the only place that clears every box and offers saving. The
                ' inspect box is not touched, because the reset above already left it white.
                txtControlsForward.BackColor = Drawing.Color.White
                txtControlsBackward.BackColor = Drawing.Color.White
                txtControlsStrafeLeft.BackColor = Drawing.Color.White
                txtControlsStrafeRight.BackColor = Drawing.Color.White
                txtControlsPanLeft.BackColor = Drawing.Color.White
                txtControlsPanRight.BackColor = Drawing.Color.White
                txtControlsTiltUp.BackColor = Drawing.Color.White
                txtControlsTiltDown.BackColor = Drawing.Color.White
                txtControlsCamUp.BackColor = Drawing.Color.White
                txtControlsCamDown.BackColor = Drawing.Color.White
                txtControlsCamZoomIn.BackColor = Drawing.Color.White
                txtControlsCamZoomOut.BackColor = Drawing.Color.White
                txtControlsHotkey.BackColor = Drawing.Color.White
                txtControlsActionMenu.BackColor = Drawing.Color.White
                txtControlsInventory.BackColor = Drawing.Color.White
                txtControlsWorkOrder.BackColor = Drawing.Color.White
                txtControlsSkills.BackColor = Drawing.Color.White
                txtControlsStats.BackColor = Drawing.Color.White
                txtControlsFinances.BackColor = Drawing.Color.White
                txtControlsStore.BackColor = Drawing.Color.White
                txtControlsToggleChat.BackColor = Drawing.Color.White
                txtControlsToggleBuildBreak.BackColor = Drawing.Color.White
                txtControlsDiagnostics.BackColor = Drawing.Color.White
                ' Once this line has run, all 24 other boxes are white. This is the only outcome
                ' in which an inspect key other than the unassigned text reaches the save button.
                txtControlsDebug.BackColor = Drawing.Color.White
                ' This is the only place in this handler that sets the save button visible. The
                ' handler never sets Visible to False.
                btnSaveChanges.Visible = True
            End If
        End If
    End Sub

End Class
