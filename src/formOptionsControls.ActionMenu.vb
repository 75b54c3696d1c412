Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Handles every change of the action-menu selection, including changes made from code. A
    ''' field's red BackColor is the only clash flag; this handler reads it and writes it.
    ''' </summary>
    Private Sub txtControlsActionMenu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsActionMenu.SelectedIndexChanged
        ' A red field anywhere except the action-menu field blocks the check. The message box
        ' waits until it is dismissed, then the sub exits. The new selection stays in place and no
        ' colours are changed.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' The message does not name which field is red, so the user has to find it by its
            ' colour. Only the first red field in this guard order is reached before the exit, so
            ' one selection change shows at most one message box.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here skips the action-menu reset further down, so a red action-menu field
            ' left by an earlier clash stays red. Example: the action menu and Diagnostics were
            ' flagged together, and the user then picks a new entry. Diagnostics is still red, so
            ' both stay red and the new entry is not compared at all.
            Exit Sub
        End If
        ' Every guard shows the same text and exits the same way. Their order among themselves
        ' only decides which test fires first, so reordering them changes nothing the user sees,
        ' as long as none is moved across the action-menu reset.
        If txtControlsForward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Any red Backward field stops the handler here, whatever turned it red. Nothing on this
        ' path turns it back to white.
        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The strafe, pan and tilt guards run Left before Right and Up before Down, which is the
        ' same order the search below uses for those pairs.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The 14 tests before the action-menu reset and the 10 after it cover each of the 24 other
        ' fields exactly once.
        If txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' All camera fields are guarded here, even though the search below splits them. CamUp is
        ' in the first chain, CamDown is tested alone before the second chain, and the zoom fields
        ' are in the second chain.
        If txtControlsCamUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' CamDown is guarded together with the other camera fields, although its comparison below
        ' sits outside both chains.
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
        ' Hotkey is the last field tested before the action-menu reset. A red Hotkey therefore
        ' exits with the action-menu colour untouched, while a red Inventory just below exits
        ' after that colour has already been turned white.
        If txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The action-menu field's own red does not block, because the code below works out its
        ' clash again. This runs before the Inventory through Debug checks, so an exit from one of
        ' those leaves this field white.
        If txtControlsActionMenu.BackColor = Color.Red Then
            ' No clash branch below ever sets the action-menu field to white, and neither does the
            ' final no-clash branch. This assignment is the only place a stale red on that field
            ' is removed.
            txtControlsActionMenu.BackColor = Color.White
        End If
        ' Example: the action menu and Inventory were both flagged earlier, and the user changes
        ' the action menu. The reset above whitens the action-menu field, this test then finds
        ' Inventory still red, the message shows and the handler exits. Inventory is left red next
        ' to a white action-menu field.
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
        ' The chat, inspect and build-break guards come in the same order in which the second
        ' search chain compares those fields.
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
        ' Debug is tested last here and is also compared last in the search. A Debug clash is
        ' therefore found only after every other field has failed to match.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' The action-menu text is compared against each other field in turn, and the first match
        ' decides the outcome. Only that one pair is flagged, and later fields are not compared.
        ' Example: if Forward and Store both hold the same key, only Forward turns red. The string
        ' comparison follows the file's Option Compare setting.
        If txtControlsActionMenu.Text = "---Unassigned---" Then
            ' This test stands apart from the chain below. An unassigned action menu makes the
            ' save button visible before any comparison, and the button stays visible whatever the
            ' chain then does, including when another field is also unassigned.
            btnSaveChanges.Visible = True
        End If
        ' The first chain compares Forward, Backward, StrafeLeft, StrafeRight, PanLeft, PanRight,
        ' TiltUp, TiltDown and CamUp in that order. Control reaches the Else half only if none of
        ' these nine matches the action-menu text.
        If txtControlsActionMenu.Text = txtControlsForward.Text Then
            ' Two fields that both hold "---Unassigned---" do not clash. Because the outer ElseIf
            ' has already matched, the chain still ends here. No field is recoloured and the save
            ' button is not shown.
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                ' Clash flags must be set with Color.Red itself. The checks above compare with
                ' Color.Red, and Color equality also compares known-colour identity, so
                ' Color.FromArgb(255, 0, 0) would not count as red.
                txtControlsActionMenu.BackColor = Color.Red
                ' Once Forward is red, the Forward guard stops every later action-menu change.
                ' Example: the action menu and Forward share a key and both turn red. The user
                ' then picks a different, free key in the action menu, but the Forward guard shows
                ' the message and exits, so both stay red. The pair cannot be cleared from the
                ' action-menu field alone.
                txtControlsForward.BackColor = Color.Red
                ' The guards above ensure no other field is red on arrival here. So these white
                ' assignments reset the remaining fields' colours rather than clearing another
                ' clash. The action-menu field and its partner are not in this list.
                txtControlsStrafeRight.BackColor = Color.White
                ' Each clash branch whitens exactly 23 fields: the 24 compared fields minus the
                ' partner. A field added to the form needs a line in every one of these lists, in
                ' the guard list and in the final no-clash branch.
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
                ' On a clash btnSaveChanges is left as it was. This handler never hides it.
                Exit Sub
            End If
        ElseIf txtControlsActionMenu.Text = txtControlsBackward.Text Then
            ' This branch is reached only when Forward differs from the action-menu text. Example:
            ' the action menu, Forward and Backward all hold the same key. The Forward branch
            ' takes it, so Backward is never compared and is whitened there, even though it also
            ' duplicates the key.
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                ' Both red flags are set before any white, and no white list names the partner, so
                ' the partner keeps its red when the handler exits.
                txtControlsActionMenu.BackColor = Color.Red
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
                ' Nothing runs after the outer chain, so this exit ends the handler just as
                ' falling through would. Code added after the chain would still run for an
                ' unassigned match, which skips this exit, but it would not run for a clash.
                Exit Sub
            End If
        ElseIf txtControlsActionMenu.Text = txtControlsStrafeLeft.Text Then
            ' StrafeLeft is compared before StrafeRight. When both strafe fields hold the
            ' action-menu text, only StrafeLeft is flagged, and this branch whitens StrafeRight.
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                txtControlsActionMenu.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsActionMenu.Text = txtControlsStrafeRight.Text Then
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                txtControlsActionMenu.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.Red
                ' The white list here opens with PanLeft rather than StrafeRight, because
                ' StrafeRight is the partner. It still covers every field except the partner.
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
                Exit Sub
            End If
        ElseIf txtControlsActionMenu.Text = txtControlsPanLeft.Text Then
            ' Example: the action menu, PanLeft and Hotkey hold the same text. PanLeft comes first
            ' in the order, so PanLeft and the action menu turn red, and Hotkey is whitened even
            ' though it also duplicates the key.
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                txtControlsActionMenu.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsActionMenu.Text = txtControlsPanRight.Text Then
            ' PanRight is sixth in the first chain, so a match here means Forward through PanLeft
            ' all differ from the action-menu text.
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                txtControlsActionMenu.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsActionMenu.Text = txtControlsTiltUp.Text Then
            ' The tilt fields come after the pan fields. A key shared by PanRight and TiltUp is
            ' therefore reported against PanRight only.
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                txtControlsActionMenu.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsActionMenu.Text = txtControlsTiltDown.Text Then
            ' After this branch, only CamUp is left in the first chain.
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                txtControlsActionMenu.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsActionMenu.Text = txtControlsCamUp.Text Then
            ' CamUp is the ninth and last field of the first chain. When it also differs, the Else
            ' half takes over with CamDown and then the second chain.
            If txtControlsActionMenu.Text <> "---Unassigned---" Then
                txtControlsActionMenu.BackColor = Color.Red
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
                ' Once any branch of this chain is taken, the Else half is skipped. This exit and
                ' the unassigned fall-through therefore both end the handler.
                Exit Sub
            End If
        Else
            ' This half of the search is written as separate If blocks rather than one ElseIf
            ' chain. Each block either exits or falls through to the next test.
            If txtControlsActionMenu.Text = txtControlsCamDown.Text Then
                ' An unassigned match exits here, so the later comparisons and the save path are
                ' skipped, the same as an unassigned match in the branches above.
                If txtControlsActionMenu.Text = "---Unassigned---" Then
                    ' The save button is not shown here. An unassigned action menu has already
                    ' made it visible near the top, so it stays visible after this exit.
                    Exit Sub
                End If
                ' Example: the action menu and CamDown hold the same key, and none of the first
                ' nine fields does. Both turn red here, and the exit below keeps the second chain
                ' from running.
                txtControlsActionMenu.BackColor = Color.Red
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
                ' This exit is needed, unlike in the first chain, because the second chain
                ' follows. Without it, if Store also held the same text, the Store branch would
                ' turn Store red and whiten CamDown, moving the flag to a different pair.
                Exit Sub
            End If

            ' A fresh ElseIf chain starts here. The first match again decides, and an unassigned
            ' match ends the chain without showing the save button.
            If txtControlsActionMenu.Text = txtControlsCamZoomIn.Text Then
                ' The second chain compares CamZoomIn, CamZoomOut, Hotkey, Inventory, WorkOrder,
                ' Skills, Stats, Finances, Store, ToggleChat, ToggleInspect, ToggleBuildBreak,
                ' Diagnostics and Debug, in that order.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
                    ' The white list below leaves out CamZoomIn, so the scroll-wheel test that
                    ' follows finds this field still red.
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
                    ' CamZoomIn is already red from this branch, so this test changes no colour.
                    ' Example: if both fields hold Mouse Scroll Wheel, it is set red again and the
                    ' handler exits. With any other shared text it falls out of the chain and
                    ' reaches the end of the handler, with the same pair flagged.
                    If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                        txtControlsCamZoomIn.BackColor = Color.Red
                        Exit Sub
                    End If
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsCamZoomOut.Text Then
                ' CamZoomOut is compared after CamZoomIn. When both zoom fields match the
                ' action-menu text, the flag goes to CamZoomIn and CamZoomOut is whitened.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsHotkey.Text Then
                ' If the action menu and Hotkey are both unassigned, this branch is entered but
                ' changes nothing. Because a branch of the chain was taken, the final no-clash
                ' branch is skipped, and the save button stays as the top test left it, which is
                ' visible.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsInventory.Text Then
                ' After an Inventory clash, the next action-menu change is stopped by the
                ' Inventory guard. By then the reset has already whitened the action-menu field,
                ' so only Inventory stays red.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsWorkOrder.Text Then
                ' A WorkOrder match is flagged even if a later field such as Skills holds the same
                ' text, and Skills is whitened in this branch.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsSkills.Text Then
                ' Skills, Stats and Finances are compared in the same order as they are guarded. A
                ' key shared by all three and the action menu flags only Skills.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
            ElseIf txtControlsActionMenu.Text = txtControlsStats.Text Then
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsFinances.Text Then
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsStore.Text Then
                ' Store is the 19th field compared, so a match here means none of the 18 fields
                ' before it holds the action-menu text.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    ' Example: the action menu, Store and ToggleChat share a key, and none of the
                    ' first 18 fields does. Store and the action menu turn red, and ToggleChat is
                    ' whitened.
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsToggleChat.Text Then
                ' The three toggle fields come next, in the order chat, then inspect, then
                ' build-break.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsToggleInspect.Text Then
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsToggleBuildBreak.Text Then
                ' ToggleBuildBreak is the last of the toggles. After it, only Diagnostics and
                ' Debug are left to compare.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.Text = txtControlsDiagnostics.Text Then
                ' Diagnostics is the first field the guards test but the 23rd compared here. While
                ' red it blocks every later change, yet it is flagged only when no earlier field
                ' shares the key.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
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
            ElseIf txtControlsActionMenu.Text = txtControlsDebug.Text Then
                ' Debug is the 24th and last comparison. If it differs too, only the no-clash
                ' branch below is left.
                If txtControlsActionMenu.Text <> "---Unassigned---" Then
                    txtControlsActionMenu.BackColor = Color.Red
                    txtControlsDebug.BackColor = Color.Red
                    ' The white list in this branch starts with PanRight and still covers the 23
                    ' fields other than Debug.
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
                End If
            Else
                ' This branch is reached only when the action-menu text equals none of the 24
                ' fields. Example: the action menu holds a key that no other field holds, so every
                ' other field goes white and the save button is shown. An unassigned action menu
                ' with no other unassigned field also ends up here, which shows the button a
                ' second time.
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
                ' This branch does not set the action-menu field's own colour. It is white only if
                ' the reset near the top cleared it; otherwise it keeps whatever colour it already
                ' had.
                txtControlsDebug.BackColor = Color.White
                ' Save is offered only on this no-clash path.
                btnSaveChanges.Visible = True
            End If
        End If
    End Sub

End Class
