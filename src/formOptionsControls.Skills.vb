Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Runs every time the skills key selection changes, in three stages. First it refuses to act
    ''' while any other binding is still marked as clashing. Then it compares the new skills key
    ''' with the 24 other bindings in a fixed order. Last, it either marks the first clash found or
    ''' clears every mark and shows the save button. The red background is the only clash state this
    ''' handler reads or writes, so the colors also serve as the lock.
    ''' </summary>
    Private Sub txtControlsSkills_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles txtControlsSkills.SelectedIndexChanged
        ' Guard stage. If any other binding is still red, an earlier clash is unresolved, so the
        ' new skills key is not compared and nothing is recoloured. This chain holds 17 checks and
        ' the next one holds 7, covering all 24 other bindings. A binding added to the form must
        ' go into this guard and into the comparison chain below; otherwise its clash would
        ' neither block nor be found.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' Every blocking branch shows the same modal message and changes no colors. The key
            ' the player just picked stays selected in the skills box, although it was never
            ' compared.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Diagnostics is tested before every other binding, so while it is red this exit wins
            ' over all later tests in the guard. Which binding triggers the exit makes no
            ' difference to the outcome, because every blocking branch shows the same message and
            ' returns. The skills box, the save button and the other backgrounds stay exactly as
            ' the last marked clash left them.
            Exit Sub
        ElseIf txtControlsForward.BackColor = Color.Red Then
            ' Worked example: the skills box and Forward both show the same key, so both are red.
            ' The player now picks a different key for skills. The guard reaches this test, shows
            ' the message and returns. The skills box now displays the new key, and both it and
            ' Forward are still red, because nothing after this point runs.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Returning here also skips the test further down that clears the skills box's own
            ' red. So a clash with any binding in this first group leaves both partners red, and
            ' later skills changes keep ending here until the partner itself is no longer red.
            Exit Sub
        ElseIf txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Apart from Diagnostics, which is moved to the front, the guard tests Forward through
            ' WorkOrder in the same relative order that the comparison stage uses. That order only
            ' matters for deciding which test exits first, since every exit behaves the same.
            Exit Sub
        ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomIn.BackColor = Color.Red Then
            ' In the comparison stage CamZoomIn is set red whenever it matches the skills key,
            ' whatever that key is. A zoom-in clash therefore always ends here on the next skills
            ' change, whether or not the shared key is Mouse Scroll Wheel.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomOut.BackColor = Color.Red Then
            ' The CamZoomOut branch below marks the pair but has no Exit Sub of its own. That
            ' makes no difference to this test, which only reads the red color that branch left
            ' behind.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsInventory.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsWorkOrder.BackColor = Color.Red Then
            ' WorkOrder is the last of the 17 bindings in this chain. Control reaches the skills
            ' box's own color test only when none of these 17 compares equal to Color.Red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsSkills.BackColor = Color.Red Then
            ' The skills box's own red does not block, because this is the box being changed. It
            ' is cleared only when none of the 17 bindings above is red. This happens before the
            ' second group is checked, so an exit in that group leaves the skills box white.
            txtControlsSkills.BackColor = Color.White
        End If
        ' The second half of the guard is a separate If, so it still runs after the skills
        ' highlight above has been cleared. Stats, Finances, Store, the three toggles and Debug
        ' are checked only here.
        If txtControlsStats.BackColor = Color.Red Then
            ' Worked example: the skills box and Stats both show the same key, so both are red.
            ' When the skills selection changes, the first chain finds only the skills box red and
            ' turns it white. This test then shows the message and returns, so Stats is left as
            ' the only red binding and the skills box shows the new key on white.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' After that first refused change, later skills changes pass the first chain because
            ' the skills box is already white. They end here again each time until Stats is no
            ' longer red, so the new skills key is never compared in the meantime.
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
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Getting past this exit means none of the 24 other bindings compares equal to
            ' Color.Red, and the skills box is not red either, because the first chain either
            ' cleared it or returned. The comparison stage therefore always starts with no red
            ' mark among the 25 bindings.
            Exit Sub
        End If

        ' Comparison stage. The ElseIf chain stops at the first binding whose text equals the
        ' skills text, so if several bindings share the key, only the earliest one in this order
        ' is marked. Example: if Skills, Inventory and Store all read the same key, only Skills
        ' and Inventory turn red, because Inventory is compared before Store. The order here is
        ' not the guard's order; Diagnostics is checked first in the guard but second to last
        ' here.
        If txtControlsSkills.Text = "---Unassigned---" Then
            ' When the skills box shows ---Unassigned---, the save button is made visible here,
            ' before anything is compared. If the chain below then matches another unassigned
            ' binding, it ends without reaching the Else branch. In that case this line is what
            ' leaves the button visible.
            btnSaveChanges.Visible = True
        End If
        ' Besides player choices, this handler runs whenever code changes the skills box's
        ' SelectedIndex. The restore-defaults handler sets it after Forward through WorkOrder but
        ' before Stats, Finances, Store, the three toggles, Diagnostics and Debug. In that run
        ' those later bindings are compared while they still hold their previous keys, and a clash
        ' can stop the handler partway through the restore.
        If txtControlsSkills.Text = txtControlsForward.Text Then
            ' "---Unassigned---" is exempt, so any number of bindings may be left without a key.
            ' If both the skills box and this binding hold it, the equality above has already
            ' ended the chain, so nothing is recoloured. The Else branch is also skipped, so marks
            ' are not cleared and the save button keeps its current visibility. The same holds for
            ' every branch below.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                ' Both sides of the clash are marked red. These two colors are what the guard
                ' above finds the next time the skills selection changes, and they keep it blocked
                ' until neither is red.
                txtControlsSkills.BackColor = Color.Red
                ' Forward belongs to the guard's first group. After this mark, any further skills
                ' change is refused at the Forward test with both boxes still red. The lock lasts
                ' until Forward is no longer red.
                txtControlsForward.BackColor = Color.Red
                ' Every other binding is reset to white so that only the current pair shows as
                ' clashing. Each branch lists the 23 bindings other than the skills box and its
                ' partner. Leaving one out would keep a stale red mark, which the guard would then
                ' treat as an unresolved clash.
                txtControlsStrafeRight.BackColor = Color.White
                ' Because the guard has already passed, none of these bindings compares equal to
                ' Color.Red when this list runs. The resets therefore replace any other background
                ' rather than a leftover red, so every binding outside the pair ends on the same
                ' white that the guard treats as unmarked.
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                ' The order of these resets does not matter, because nothing reads a color between
                ' them and the Exit Sub that follows.
                txtControlsDebug.BackColor = Color.White
                ' Ending here leaves the save button as it was; only the Else branch at the end
                ' makes it visible.
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsBackward.Text Then
            ' This branch, like each later one, is reached only when the skills key differs from
            ' every binding tested above it. Here that means it differs from Forward alone.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
                ' Backward is also in the guard's first group, so the next skills change is
                ' refused at the Backward test and the skills box keeps its red mark.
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsStrafeLeft.Text Then
            ' Reached when the skills key differs from both Forward and Backward. If StrafeLeft
            ' and StrafeRight both hold the skills key, only StrafeLeft is marked, because it is
            ' tested first. StrafeRight keeps the white it already had after the guard.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsStrafeRight.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
                ' The reset list in this branch starts with PanLeft instead of StrafeRight,
                ' because StrafeRight is now the partner that was just set red and must not be
                ' reset.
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsPanLeft.Text Then
            ' PanLeft and PanRight follow the strafe pair here, as they do in the guard. If the
            ' skills key is shared by both pan bindings, PanLeft is the one marked and PanRight
            ' stays white.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsPanRight.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsTiltUp.Text Then
            ' From this branch on, each branch keeps the same shape. A match that is not
            ' ---Unassigned--- marks exactly two boxes, clears the other 23 and returns, until the
            ' zoom branches, which end differently.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsTiltDown.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsCamUp.Text Then
            ' CamUp and CamDown are compared after both tilt bindings. A camera binding that
            ' clashes is refused at its own guard test on the next skills change, while the skills
            ' box stays red.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsCamDown.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsCamZoomIn.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                ' CamZoomIn was already set red two lines above, so either outcome of this test
                ' leaves the pair marked. This branch has no unconditional Exit Sub. It still ends
                ' the handler only because nothing follows the chain. Code added after End If
                ' would therefore run for a zoom-in clash on any key other than "Mouse Scroll
                ' Wheel". It would also run for an unassigned match in any branch.
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                    ' Setting red here repeats the color already set above. The only effect of the
                    ' Mouse Scroll Wheel test is that the handler leaves through the Exit Sub
                    ' below instead of running past the end of the chain. The colors and the save
                    ' button end the same either way.
                    txtControlsCamZoomIn.BackColor = Color.Red
                    Exit Sub
                End If
            End If
        ElseIf txtControlsSkills.Text = txtControlsCamZoomOut.Text Then
            ' Reached only when the skills key also differs from CamZoomIn. If both zoom bindings
            ' hold the skills key, which the restore-defaults indexes give them by matching each
            ' other, only CamZoomIn is marked. This branch has no Exit Sub and leaves the handler
            ' only because the chain is the last statement.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                ' After this last reset, control falls through to End If and End Sub. As in the
                ' other clash branches, the save button keeps its visibility, and the next skills
                ' change is refused at the CamZoomOut guard test.
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsSkills.Text = txtControlsHotkey.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
                ' Hotkey is compared after both zoom bindings. It is in the guard's first group,
                ' so a Hotkey clash keeps the skills box red on later changes as well.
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsActionMenu.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsInventory.Text Then
            ' If Skills, Inventory and Store share the key, this branch returns before Store is
            ' tested. Store keeps the white it already had after the guard. A later skills change
            ' is refused at the Inventory test, not the Store test.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsWorkOrder.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
                ' WorkOrder is the last partner taken from the guard's first group. Every branch
                ' from Stats onward marks a partner that the guard checks only in its second
                ' group, after the skills box's own red has been cleared.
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsStats.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
                ' Stats is in the guard's second group. After this mark, the next skills change
                ' clears the skills box to white before the Stats test refuses it, so only Stats
                ' remains red.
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsFinances.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
                ' Finances, like Stats, is checked only in the guard's second group. One refused
                ' skills change therefore turns the skills box white while Finances stays red and
                ' keeps blocking.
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
                txtControlsStats.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsStore.Text Then
            ' Store is reached only when Stats and Finances also differ from the skills key. If
            ' all three share it, Stats is marked and the other two stay white.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsToggleChat.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
                ' The three toggle bindings are compared here in the same order as in the guard's
                ' second group, and each one, once marked, is refused there after the skills box
                ' has been cleared.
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsToggleInspect.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsToggleBuildBreak.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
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
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsSkills.Text = txtControlsDiagnostics.Text Then
            If txtControlsSkills.Text <> "---Unassigned---" Then
                txtControlsSkills.BackColor = Color.Red
                ' Diagnostics is compared second to last here but is the first binding the guard
                ' tests. After this mark, the next skills change is refused at the very first
                ' guard test, and the skills box stays red.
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
        ElseIf txtControlsSkills.Text = txtControlsDebug.Text Then
            ' Debug is the last binding compared. A skills key that gets past this test equals
            ' none of the 24 other bindings.
            If txtControlsSkills.Text <> "---Unassigned---" Then
                ' Debug is in the guard's second group, so, as with Stats, the next skills change
                ' turns the skills box white before the Debug test refuses it.
                txtControlsSkills.BackColor = Color.Red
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
                Exit Sub
            End If
        Else
            ' The skills box is not in this list because it cannot be red here: the guard either
            ' cleared its red or returned. This branch runs when the skills key equals none of the
            ' 24 bindings. It also runs when the key is ---Unassigned--- and no other binding
            ' shows that text.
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
            txtControlsStats.BackColor = Color.White
            txtControlsFinances.BackColor = Color.White
            txtControlsStore.BackColor = Color.White
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            ' SaveOptions hides the save button after its last write. This branch, together with
            ' the ---Unassigned--- test before the chain, is where this handler makes the button
            ' visible again.
            txtControlsDebug.BackColor = Color.White
            ' This is the only place the handler sets the save button's visibility, and only to
            ' visible, after every binding has been compared and all marks cleared. Nothing here
            ' hides it again, so a clash marked on a later change leaves the button visible.
            btnSaveChanges.Visible = True
        End If

    End Sub
End Class
