Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the strafe-left selection changes, including changes made from code. Guards
    ''' block on existing clashes, then the chains find at most one clash partner for this field.
    ''' Example: if StrafeLeft, Forward and PanLeft all hold the same key, only StrafeLeft and
    ''' Forward turn red, because the chain stops at Forward. PanLeft stays white until this handler
    ''' runs again with the Forward clash gone.
    ''' </summary>
    Private Sub txtControlsStrafeLeft_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsStrafeLeft.SelectedIndexChanged
        ' Any other field still red means an earlier clash is unresolved, so the handler stops
        ' before rechecking. Nothing here reverts the player's new pick, so the changed selection
        ' stays in the box while the old colors remain.
        If txtControlsDiagnostics.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' On a single-line If, everything after Then, colon-joined, belongs to the condition.
        ' Splitting MsgBox and Exit Sub onto their own lines would make the handler exit every
        ' time.
        If txtControlsForward.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' These checks compare against Color.Red itself. System.Drawing.Color equality also
        ' compares the known-color identity, so a field painted with the same red built from ARGB
        ' values would not match and would not block.
        If txtControlsBackward.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' A red mark on this field does not block the way the others do; it is cleared and
        ' checking goes on. It is reached only when Diagnostics, Forward and Backward are not red,
        ' because their checks come first.
        If txtControlsStrafeLeft.BackColor = Color.Red Then txtControlsStrafeLeft.BackColor = Color.White
        ' From here on, an early exit leaves this field already reset to white while the field
        ' that caused the exit stays red.
        If txtControlsStrafeRight.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' Clash state lives only in the fields' BackColor. No flag or list records which pair
        ' clashed, so red is both what the player sees and what stops the next run. Example:
        ' StrafeLeft and PanLeft hold the same key and both are red, and the player picks a new
        ' key for StrafeLeft. Diagnostics, Forward and Backward pass their guards, StrafeLeft is
        ' whitened, StrafeRight passes, and this guard stops on PanLeft with the message.
        ' StrafeLeft is left white with its new key and PanLeft stays red.
        If txtControlsPanLeft.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' Every guard shows the same message and exits the same way, so the order of the guards
        ' changes only one thing: whether StrafeLeft has already been whitened when the handler
        ' stops. That has happened for every guard from StrafeRight onward. It has not happened
        ' for Diagnostics, Forward or Backward.
        If txtControlsPanRight.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' The message names no field, so the red color is the player's only pointer to the box
        ' that needs changing. MsgBox is modal, so Exit Sub runs only after the player closes the
        ' message.
        If txtControlsTiltUp.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' From StrafeRight onward, these guards run in the same order as the comparisons in the
        ' two chains below. Diagnostics is the exception: it is guarded first but compared second
        ' to last.
        If txtControlsTiltDown.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' Each of the 24 fields that can be StrafeLeft's partner has a guard here. After this
        ' handler marks a pair, its next run always stops at one of these guards. No path in this
        ' handler whitens a red partner, because every path that whitens fields runs through these
        ' guards first.
        If txtControlsCamUp.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' MsgBox comes from the Visual Basic runtime. Its result is discarded, so however the
        ' player closes the box, the same Exit Sub follows.
        If txtControlsCamDown.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' A CamZoomIn mark left by the CamZoomIn branch below is caught here on the next run, the
        ' same as any other partner.
        If txtControlsCamZoomIn.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsCamZoomOut.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsHotkey.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsActionMenu.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsInventory.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsWorkOrder.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsSkills.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsStats.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsFinances.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsStore.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsToggleChat.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsToggleInspect.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        If txtControlsToggleBuildBreak.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' Once this last guard passes, no field except StrafeLeft was red, and StrafeLeft has
        ' already been reset. So no field is red when the comparisons begin, and any red set below
        ' comes from this run alone.
        If txtControlsDebug.BackColor = Color.Red Then MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ' The order of comparisons sets priority: Forward through CamDown in this chain first,
        ' then CamZoomIn, then CamZoomOut through Debug. Each branch paints this field and its
        ' match red and the other 23 fields white. Adding an action means adding it to the guards
        ' above, to every branch's white list, and to the final reset.
        If txtControlsStrafeLeft.Text = "---Unassigned---" Then
            ' A sentinel pick shows the save button here, before any comparison, because most
            ' sentinel paths never reach the final reset. If another field is also unassigned, the
            ' chain stops at that field's branch or leaves at the CamZoomIn exit. Example:
            ' StrafeLeft and TiltUp are both unassigned. The chain stops at TiltUp and does
            ' nothing, so this line is the only thing that shows the button.
            btnSaveChanges.Visible = True
        End If
        ' Forward is compared first, so a key that StrafeLeft shares with Forward and with any
        ' later field is always reported as the Forward pair. The comparisons use each control's
        ' displayed Text, not its selected index, so two lists showing the same text at different
        ' positions still count as a clash.
        If txtControlsStrafeLeft.Text = txtControlsForward.Text Then
            ' The sentinel lets any number of actions stay unassigned without counting as a clash.
            ' When the shared text is the sentinel, this branch changes nothing and the chain ends
            ' here, so neither the reset nor the save button below is reached. The same holds for
            ' each branch below except CamZoomIn.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                ' StrafeLeft is always one of the two fields painted red, because every comparison
                ' in both chains is made against StrafeLeft's text. This handler never looks for a
                ' clash between two other fields.
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsForward.BackColor = Color.Red
                ' Whitening every other field clears marks left by an earlier clash elsewhere, so
                ' only the current pair shows red. StrafeLeft is not in this list because it was
                ' just set red.
                txtControlsBackward.BackColor = Color.White
                ' The guards let this point be reached only when no field is red. So these
                ' assignments do not lift an earlier red mark here. They set each listed field to
                ' exactly Color.White, which leaves only this pair red.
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
                ' Diagnostics is whitened with the rest even though it is the first field the
                ' guards check.
                txtControlsDiagnostics.BackColor = Color.White
                ' Forward is left out of this list because it was just painted red. Every branch
                ' follows the same rule: it lists the 23 fields other than StrafeLeft and its
                ' partner, in chain order, with Diagnostics placed just before Debug.
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStrafeLeft.Text = txtControlsBackward.Text Then
            ' This branch is reached only when StrafeLeft differs from Forward. Backward's guard
            ' runs before StrafeLeft is whitened, so after this pair is marked, the next run exits
            ' with both fields still red. Example: both hold one key and the player changes
            ' StrafeLeft. Diagnostics and Forward pass, the Backward guard fires, the message
            ' shows, and StrafeLeft keeps its red even though its text has changed.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsBackward.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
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
            End If
        ElseIf txtControlsStrafeLeft.Text = txtControlsStrafeRight.Text Then
            ' StrafeRight's guard is the first one after the StrafeLeft reset. That makes a marked
            ' StrafeRight pair the nearest case in which the next run whitens StrafeLeft and then
            ' stops, ending with StrafeLeft white and StrafeRight red.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStrafeLeft.Text = txtControlsPanLeft.Text Then
            ' Each ElseIf is tested only when every earlier condition was false. A sentinel match
            ' still makes its condition true, so an unassigned StrafeLeft that matches an
            ' unassigned Forward, Backward or StrafeRight never reaches this comparison, even
            ' though nothing was marked there.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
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
            End If
        ElseIf txtControlsStrafeLeft.Text = txtControlsPanRight.Text Then
            ' This white list differs from the PanLeft branch above only in that PanLeft replaces
            ' PanRight. Comparing neighbouring branches like this is the quickest way to confirm
            ' that a list still names all 23 other fields.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsPanRight.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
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
        ElseIf txtControlsStrafeLeft.Text = txtControlsTiltUp.Text Then
            ' If StrafeLeft shares its key with both TiltUp and TiltDown, this branch wins and
            ' TiltDown stays white. TiltDown is compared only when TiltUp differs.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStrafeLeft.Text = txtControlsTiltDown.Text Then
            ' Reaching this comparison means none of Forward, Backward, StrafeRight, PanLeft,
            ' PanRight or TiltUp equals StrafeLeft. All six failed their conditions, since a
            ' sentinel match would have ended the chain at that field.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStrafeLeft.Text = txtControlsCamUp.Text Then
            ' CamUp and CamDown belong to this first chain, while CamZoomIn and CamZoomOut are
            ' handled after the Else. A key that StrafeLeft shares with CamUp and with either zoom
            ' field is therefore reported as the CamUp pair.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsCamUp.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStrafeLeft.Text = txtControlsCamDown.Text Then
            ' This is the last comparison of the first chain. If it fails too, control reaches the
            ' Else below, which is the only route to the CamZoomIn check, the second chain and the
            ' save button at the very end.
            If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsCamDown.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
            End If
        Else
            ' Same marking pattern as the branches above, for a CamZoomIn match.
            If txtControlsStrafeLeft.Text = txtControlsCamZoomIn.Text Then
                ' Unlike every other branch, a sentinel match here leaves the handler at once, so
                ' the CamZoomOut-to-Debug checks below are skipped too and their colors stay as
                ' they were.
                If txtControlsStrafeLeft.Text = "---Unassigned---" Then Exit Sub
                ' The pair is marked the same way as in the other branches. Unlike them, this
                ' branch ends with its own Exit Sub, because the next check is a separate If
                ' statement that control would otherwise fall into.
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsCamZoomIn.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
                ' Without this exit, the second chain would run next. Example: StrafeLeft and
                ' CamZoomIn hold one key that no later field holds. That chain would reach its
                ' final Else, whiten both fields again and show the save button, so the clash
                ' would vanish from the screen.
                Exit Sub
            End If
            ' This starts a new If rather than continuing the ElseIf chain, so the
            ' CamZoomOut-to-Debug checks below run after the CamZoomIn check above only when that
            ' check marked no pair.
            If txtControlsStrafeLeft.Text = txtControlsCamZoomOut.Text Then
                ' An unassigned StrafeLeft that matches an unassigned CamZoomOut ends the chain
                ' here with nothing marked, and the fields after CamZoomOut are not compared. The
                ' save button is already visible, because the sentinel check before the first
                ' chain fired for this value.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    ' Only a match with CamZoomOut reaches this point. The CamZoomIn rule at the
                    ' end of this branch is the only place where a third field can end red.
                    txtControlsStrafeLeft.BackColor = Color.Red
                    ' Reaching this branch means StrafeLeft matched none of the ten fields from
                    ' Forward to CamZoomIn. A CamZoomIn match of either kind has already left the
                    ' handler before the second chain starts.
                    txtControlsCamZoomOut.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    ' Zoom-in is marked as well only when it holds "Mouse Scroll Wheel" and that is also
                    ' StrafeLeft's key, so it stays white when StrafeLeft matches zoom-out on a different key.
                    If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsStrafeLeft.Text Then
                        txtControlsCamZoomIn.BackColor = Color.Red
                    End If
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsHotkey.Text Then
                ' Like every branch from here to Debug, a marked Hotkey pair is simply left on
                ' screen. After the inner If, control passes through the End If lines to End Sub
                ' without touching the save button.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsHotkey.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsActionMenu.Text Then
                ' From here on, the branches differ only in the partner's name and in which field
                ' is left out of the white list. For ActionMenu, Hotkey now appears in the list
                ' and ActionMenu does not.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsActionMenu.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
            ElseIf txtControlsStrafeLeft.Text = txtControlsInventory.Text Then
                ' Example: StrafeLeft and Inventory hold one key, while Hotkey and ActionMenu hold
                ' other keys. The first chain and the CamZoomIn check fail. CamZoomOut, Hotkey and
                ' ActionMenu differ, and this branch paints StrafeLeft and Inventory red and the
                ' 23 others white.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsInventory.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
            ElseIf txtControlsStrafeLeft.Text = txtControlsWorkOrder.Text Then
                ' If StrafeLeft also shares its key with a field after WorkOrder, such as Skills,
                ' that second match is neither compared nor shown in this run, because the ElseIf
                ' chain stops at the first true condition.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsWorkOrder.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
            ElseIf txtControlsStrafeLeft.Text = txtControlsSkills.Text Then
                ' Skills, Stats and Finances are compared in that order. If StrafeLeft shares a
                ' key with two of them, only the first of the two is marked.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsSkills.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsStats.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsStats.Text Then
                ' As in every branch, this inner test filters out the one shared value that must
                ' not count. If Stats also holds the sentinel, the branch does nothing and the
                ' chain ends, so later fields are not compared. Nothing is lost, because any later
                ' match would be the sentinel too and would not count either.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsStats.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsFinances.Text Then
                ' This branch requires a non-sentinel key, so the sentinel check before the first
                ' chain did not fire in this run. btnSaveChanges keeps whatever visibility it had
                ' when the handler started.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsFinances.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsStore.Text Then
                ' This list names Finances but not Store. Every list is written out in full with
                ' no shared routine, so a renamed control must be renamed in each list, in the
                ' guards and in the final reset.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsStore.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsToggleChat.Text Then
                ' ToggleChat, ToggleInspect and ToggleBuildBreak are compared one after another.
                ' Among them, the earliest wins when StrafeLeft shares a key with more than one.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsToggleChat.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsToggleInspect.Text Then
                ' ToggleInspect is the 21st of the 24 comparisons. It is tested only when all 20
                ' earlier conditions were false, which excludes every earlier field that holds
                ' StrafeLeft's text, sentinel or not.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsToggleInspect.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsToggleBuildBreak.Text Then
                ' Diagnostics stays in this white list even though it is compared next. Each list
                ' leaves out only its own partner's name.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsToggleBuildBreak.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsDiagnostics.Text Then
                ' Diagnostics is compared second to last, yet its guard is the very first one,
                ' ahead of the StrafeLeft reset. After this pair is marked, the next run stops at
                ' that first guard before changing anything, so StrafeLeft and Diagnostics both
                ' stay red.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsDiagnostics.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStrafeLeft.Text = txtControlsDebug.Text Then
                ' Debug is the last field compared, and its guard is the last guard. When
                ' StrafeLeft shares a key with Debug alone, all 23 other comparisons fail before
                ' this branch marks the pair.
                If txtControlsStrafeLeft.Text <> "---Unassigned---" Then
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsDebug.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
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
                End If
            Else
                ' No clash was found against CamZoomOut through Debug. Every field, this one
                ' included, goes back to white. With a lone sentinel value this path is also
                ' taken, because the sentinel matched no other field.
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
                ' The save button is made visible only on this no-clash path. This handler never
                ' sets Visible to False, so a button shown here stays visible after a later clash
                ' is marked.
                btnSaveChanges.Visible = True
            End If
        End If
    End Sub

End Class
