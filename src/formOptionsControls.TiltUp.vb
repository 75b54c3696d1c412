Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Runs after the tilt-up list already holds its new selection. A Color.Red background is the
    ''' only clash marker this form reads, so the whole method works on colors. It first refuses to
    ''' go on while another box is red. It then compares tilt-up with the other actions in a fixed
    ''' order and repaints. Only tilt-up is compared here; two other actions that share a key are
    ''' not looked for in this handler.
    ''' </summary>
    Private Sub txtControlsTiltUp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsTiltUp.SelectedIndexChanged
        ' A red box on any other action means a clash is still open. Exiting leaves the new
        ' tilt-up selection in place but skips every comparison and repaint below. The order of
        ' these guards only decides which red box stops the method first; each one exits the same
        ' way.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' The text is the same for every box, so it does not say which action clashes. The red
            ' background is what points the user to it.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here comes before the tilt-up reset further down, so a tilt-up box that was
            ' red from an earlier pair keeps its red along with Diagnostics. Only a path that gets
            ' past the PanRight guard can turn tilt-up white.
            Exit Sub
        End If
        ' MsgBox shows a modal box, so the Exit Sub after it runs only once the user has closed
        ' the message. Every guard below works the same way: one message, then the method ends.
        If txtControlsForward.BackColor = Color.Red Then
            ' The handler is bound with Handles to SelectedIndexChanged. It therefore runs
            ' whenever the selected index changes, including changes made from code. When that
            ' happens, these guards and their message can appear without the user picking anything
            ' in the tilt-up list.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Example: an earlier run paired tilt-up with Backward on key S, so both are red. The user
        ' now picks Q for tilt-up. Diagnostics and Forward pass, and this guard sees Backward
        ' still red and leaves. Tilt-up now holds Q, and both boxes keep their red.
        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The test compares Color values. In the .NET drawing library, Color equality also checks
        ' whether a color is a named one. So only the exact Color.Red value stops the method, and
        ' a red built from ARGB numbers would pass this guard.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Each guard is a separate If with its own Exit Sub, and the checks are not combined. When
        ' several boxes are red, the message appears once, for the first red box in this order,
        ' and the rest are never looked at.
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The guards read only BackColor and never Text. Two boxes that hold the same key but are
        ' painted white do not stop the method here. The comparisons below catch such a pair only
        ' when one side of it is tilt-up.
        If txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' PanRight is the last guard before tilt-up's own reset. If any box from Diagnostics
        ' through this one is red, tilt-up's color is left exactly as it was when the handler
        ' started.
        If txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Tilt-up's own red does not block, because this handler is where its clash gets
        ' re-evaluated. It is reset to white here so that, when no clash is found, the branches
        ' below can leave it untouched. This check sits between PanRight and TiltDown, so it is
        ' reached only when the boxes checked before it are white.
        If txtControlsTiltUp.BackColor = Color.Red Then
            ' The reset comes before the remaining guards. A later exit can therefore leave
            ' tilt-up white while its old partner is still red; the CamUp guard below traces such
            ' a case.
            txtControlsTiltUp.BackColor = Color.White
        End If
        ' From here on a red box still exits, but tilt-up has already been turned white by the
        ' step above.
        If txtControlsTiltDown.BackColor = Color.Red Then
            ' A red TiltDown stops the method here on its own. The text just chosen for tilt-up is
            ' then compared with neither TiltDown nor any other action, and no box is repainted.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Trace: an earlier run left tilt-up and CamUp red on key E, and the user now picks R for
        ' tilt-up. Diagnostics through PanRight are not red, so tilt-up is reset to white.
        ' TiltDown passes, then this guard finds CamUp red and leaves. Tilt-up shows white and
        ' CamUp stays red.
        If txtControlsCamUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' CamDown through Debug repeat the same test. The tilt-up reset above runs at most once
        ' per call, and nothing between here and the comparisons undoes it.
        If txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' CamZoomIn and CamZoomOut are guarded like any other box. By the time the comparison
        ' chain reaches the zoom pair, neither of them can be red.
        If txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsCamZoomOut.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' From Hotkey onward, these guards follow the same order as the second comparison chain
        ' under the final Else. The one difference is Diagnostics, which is checked first here but
        ' compared second to last there.
        If txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Like every guard, this one tests only the Inventory box. Whether Inventory's key also
        ' matches any other action plays no part in whether the method goes on.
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
        ' Stats, Finances and Store are guarded in the same order in which they are compared
        ' later. This order only decides which red box is found first; it does not change the
        ' result of any comparison.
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
        ' The three toggle actions are guarded one after another. A red on any of them stops the
        ' method before a single key comparison takes place.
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
        ' Once this last guard passes, none of the other 24 action boxes is Color.Red, and tilt-up
        ' is no longer red either. Every path below therefore starts with no red box on the form,
        ' which is why a single call can leave at most one red pair.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Comparison chain: the first action whose text equals tilt-up's text wins. Because of the
        ' ElseIf structure, no later action is compared after a match. So one change marks at most
        ' one pair, even when tilt-up equals several actions. The order is Forward, Backward,
        ' StrafeLeft, StrafeRight, PanLeft, PanRight, TiltDown, CamUp, CamDown, then the nested
        ' block under Else.
        If txtControlsTiltUp.Text = "---Unassigned---" Then
            ' The button is shown as soon as tilt-up holds the no-key entry, before any
            ' comparison. Choosing that entry therefore makes it visible even on paths that return
            ' early later, such as the unassigned CamZoomIn match that exits further down.
            btnSaveChanges.Visible = True
        End If
        ' String = in Visual Basic follows Option Compare, which is Binary unless set otherwise.
        ' Under the default, only exact, case-sensitive text counts as a match. If tilt-up and
        ' Forward both hold the no-key entry, this branch is still taken. Its inner test then
        ' fails, nothing is repainted, no later action is compared, and the no-clash branch does
        ' not run.
        If txtControlsTiltUp.Text = txtControlsForward.Text Then
            ' "---Unassigned---" is the no-key entry. Two actions that are both unassigned do not
            ' count as a clash, so nothing is painted red for them.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                ' Both boxes of the pair turn red. On the next tilt-up change, Forward's red stops
                ' the method at its guard, while tilt-up's red is reset there.
                txtControlsTiltUp.BackColor = Color.Red
                ' With no red box left after the guards, this pair becomes the only red on the
                ' form. Example: tilt-up W and Forward W turn exactly these two boxes red, even if
                ' Store also holds W, because the ElseIf chain stops at this branch.
                txtControlsForward.BackColor = Color.Red
                ' Every other action is painted white, which clears any pair this handler marked
                ' earlier. Each branch repeats this list without its own pair. A new action box
                ' therefore has to be added to every list, to the guards above and to the no-clash
                ' branch at the end.
                txtControlsStrafeRight.BackColor = Color.White
                ' The guards have already ruled out Color.Red for every box. These assignments
                ' therefore change only a box whose color was some third value; a white box simply
                ' stays white. Tilt-up and Forward are the two boxes left out of this list.
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                ' Debug closes each white list. No branch from Forward through CamDown touches the
                ' save button, so a clash found in any of them leaves the button's visibility as
                ' it was, unless the no-key check above already showed it.
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltUp.Text = txtControlsBackward.Text Then
            ' Same pattern as the Forward branch. Only the red pair and the box left out of the
            ' white list differ.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                ' This branch is reached only when tilt-up differs from Forward. Example: tilt-up
                ' S, Forward W and Backward S turn tilt-up and Backward red. Forward then takes
                ' Backward's place in this branch's white list.
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsBackward.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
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
        ElseIf txtControlsTiltUp.Text = txtControlsStrafeLeft.Text Then
            ' This branch is reached only when tilt-up differs from both Forward and Backward.
            ' Every branch from Forward through CamDown uses the same no-key test as this one.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                ' Example: tilt-up A and StrafeLeft A, with Forward and Backward on other keys.
                ' These two assignments make the pair red, and the list below whitens the other 23
                ' boxes.
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
        ElseIf txtControlsTiltUp.Text = txtControlsStrafeRight.Text Then
            ' StrafeRight is the fourth action compared. If StrafeLeft, StrafeRight and tilt-up
            ' all share a key, the StrafeLeft branch takes it. This branch is never reached for
            ' that key, and StrafeRight is painted white.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.Red
                ' This white list starts with PanLeft rather than StrafeRight. The order of these
                ' assignments has no effect, because each one sets a different box.
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltUp.Text = txtControlsPanLeft.Text Then
            ' This branch is reached only after Forward, Backward and both strafe actions have
            ' failed to match. If PanRight holds the same key as well, the pair is still reported
            ' on PanLeft, and PanRight ends up white.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.Red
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
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltUp.Text = txtControlsPanRight.Text Then
            ' PanRight is the last of the pan actions. A match here paints PanRight. TiltDown is
            ' compared only when this test fails.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsPanRight.BackColor = Color.Red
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
        ElseIf txtControlsTiltUp.Text = txtControlsTiltDown.Text Then
            ' TiltDown gets no special handling. The same key on tilt-up and TiltDown marks both
            ' boxes red, and two no-key entries mark nothing, exactly as for the actions before
            ' it.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
        ElseIf txtControlsTiltUp.Text = txtControlsCamUp.Text Then
            ' Example: tilt-up E and CamUp E, with no match earlier in the chain, turn tilt-up and
            ' CamUp red. If Inventory also holds E, the list below paints it white, not red.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsCamUp.BackColor = Color.Red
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
            End If
        ElseIf txtControlsTiltUp.Text = txtControlsCamDown.Text Then
            ' CamDown is the last ElseIf of the first chain. If this test also fails, control
            ' moves into the Else block, where the zoom actions and every action after them are
            ' compared.
            If txtControlsTiltUp.Text <> "---Unassigned---" Then
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsCamDown.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
            ' This is a standalone If, not another ElseIf. The chain starting at CamZoomOut below
            ' is evaluated after it only when this check finds no match.
            If txtControlsTiltUp.Text = txtControlsCamZoomIn.Text Then
                ' Unlike the other branches, an unassigned match here leaves the whole method.
                ' Nothing below runs, including the chain that can show the save button.
                If txtControlsTiltUp.Text = "---Unassigned---" Then
                    ' Without this exit, an unassigned tilt-up that matched an unassigned
                    ' CamZoomIn would fall through and paint both boxes red. This test therefore
                    ' has to stay ahead of the painting. The save button was already shown by the
                    ' no-key check before the chain.
                    Exit Sub
                End If
                ' Same red pair and white list pattern as the branches above, for CamZoomIn.
                txtControlsTiltUp.BackColor = Color.Red
                ' Reaching here means tilt-up differs from every action from Forward through
                ' CamDown and equals CamZoomIn on a real key.
                txtControlsCamZoomIn.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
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
                ' This exit keeps the zoom-in pair red. Without it, the second chain would run
                ' next. If no other action shared the key, its final Else would repaint CamZoomIn
                ' white and show the save button, leaving only tilt-up red. Example: tilt-up Z and
                ' CamZoomIn Z would end with CamZoomIn white.
                Exit Sub
            End If
            ' Second chain, from CamZoomOut through Debug. It keeps the same first-match-wins rule
            ' and ends in the branch taken when nothing matched.
            If txtControlsTiltUp.Text = txtControlsCamZoomOut.Text Then
                ' This test is reached only when tilt-up and CamZoomIn differ, because an equal
                ' CamZoomIn leaves the method above. As in the first chain, the first match from
                ' here on wins.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsCamZoomOut.BackColor = Color.Red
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
                    ' Zoom-in is marked as well only when it holds "Mouse Scroll Wheel" and that is also
                    ' TiltUp's key, so it stays white when TiltUp matches zoom-out on a different key.
                    If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsTiltUp.Text Then
                        txtControlsCamZoomIn.BackColor = Color.Red
                    End If
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsHotkey.Text Then
                ' Example: tilt-up H, CamZoomOut on another key, and Hotkey H. The CamZoomOut test
                ' fails, and this branch turns tilt-up and Hotkey red while every other box,
                ' including both zoom boxes, is whitened.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsHotkey.BackColor = Color.Red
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
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsActionMenu.Text Then
                ' ActionMenu follows Hotkey in the order. If tilt-up, Hotkey and ActionMenu all
                ' share a key, only the Hotkey pair turns red, and ActionMenu is painted white by
                ' the Hotkey branch.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsActionMenu.BackColor = Color.Red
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
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsInventory.Text Then
                ' Reaching this test means tilt-up differs from every action from Forward through
                ' ActionMenu, including both zoom actions.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsTiltUp.Text = txtControlsWorkOrder.Text Then
                ' WorkOrder is the fifteenth of the 24 actions compared. The same no-key test
                ' guards its painting, so two unassigned entries leave the form as it is.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsTiltUp.Text = txtControlsSkills.Text Then
                ' Skills, Stats and Finances follow one another. Each branch whitens the other
                ' two, so at most one of the three can be red after a call.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsSkills.BackColor = Color.Red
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
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsStats.Text Then
                ' Example: tilt-up T equals Stats and Finances but none of the earlier actions.
                ' This branch takes the match, and Finances is painted white, not red.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsFinances.Text Then
                ' Finances is compared only after Stats. When this branch paints, Stats is in its
                ' white list.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsFinances.BackColor = Color.Red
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
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsStore.Text Then
                ' Store is the nineteenth action compared. It can only match when tilt-up differs
                ' from all 18 actions before it in this order.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsStore.BackColor = Color.Red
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
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsToggleChat.Text Then
                ' ToggleChat begins the three toggle actions. A key shared with ToggleInspect or
                ' ToggleBuildBreak is reported here, and the later toggle boxes are painted white.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsToggleChat.BackColor = Color.Red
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
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsToggleInspect.Text Then
                ' This test is reached only when ToggleChat failed to match. Its white list
                ' includes ToggleChat and leaves out only ToggleInspect and tilt-up.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsToggleInspect.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsToggleBuildBreak.Text Then
                ' ToggleBuildBreak is the last toggle action compared. Diagnostics and Debug are
                ' compared only if this test fails.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsToggleBuildBreak.BackColor = Color.Red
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
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsDiagnostics.Text Then
                ' Diagnostics is compared 23rd of the 24 actions, although it is the first box
                ' guarded at the top. Guard order and comparison order are independent of each
                ' other.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsDiagnostics.BackColor = Color.Red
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
                End If
            ElseIf txtControlsTiltUp.Text = txtControlsDebug.Text Then
                ' Debug is the last action compared. Reaching the Else below means tilt-up matched
                ' none of the actions in this chain.
                If txtControlsTiltUp.Text <> "---Unassigned---" Then
                    ' Example: tilt-up P equal only to Debug. Every earlier test fails, this pair
                    ' turns red, and the other 23 boxes are painted white.
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsDebug.BackColor = Color.Red
                    txtControlsPanRight.BackColor = Color.White
                    txtControlsPanLeft.BackColor = Color.White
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
                End If
            Else
                ' No action in the chain matched tilt-up, so every other box goes white. Tilt-up
                ' itself is not repainted here; if it was red, the guard near the top already
                ' reset it.
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
                txtControlsCamUp.BackColor = Color.White
                txtControlsCamDown.BackColor = Color.White
                ' Example: tilt-up K with no other action on K. The guard reset, the 24 white
                ' assignments here and the button below leave no red box on the form and the save
                ' button visible.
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
                ' Debug ends the list. Tilt-up is not repainted on this path. If tilt-up holds the
                ' no-key entry, the button was already shown before the chain, and the statement
                ' below sets it again with the same result.
                txtControlsDebug.BackColor = Color.White
                ' The save button is made visible only on this path. This handler only ever sets
                ' Visible to True, never to False.
                btnSaveChanges.Visible = True
            End If
        End If
    End Sub

End Class
