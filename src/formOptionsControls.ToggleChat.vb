Partial Public Class formOptionsControls
    Inherits Form

    '=========================================================================================
    'Event Name: txtControlsToggleChat_SelectedIndexChanged
    'Inputs: None
    'Return Type -
    'Summary: Detects changes to the "Toggle Chat" control and then sets
    'the control's BackColor property to red if it is the same as any of
    'the other asigned keyboard keys.  Additionally, it changes all other
    'assigned keys in the same manner to draw attention to the duplicate
    'assignments.  If no duplicate assignemnts are found, it sets all the
    'control's BackColor properties to white which removes the duplicate
    'assignment warning.
    '=========================================================================================
    Private Sub txtControlsToggleChat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtControlsToggleChat.SelectedIndexChanged

        'Don't allow the player to change any other input if a duplicate control assignment was made.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' The duplicate flag is the BackColor itself. Color equality in System.Drawing
            ' compares the color's name as well as its ARGB value. So a binding counts as flagged
            ' only when it was set with Color.Red; a red built with Color.FromArgb(255, 0, 0)
            ' would not match here.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' SelectedIndexChanged fires after the selection has already changed, including when
            ' code sets the selection. Exiting here leaves the new key showing in
            ' txtControlsToggleChat, unchecked, with no colors changed.
            Exit Sub
        ElseIf txtControlsForward.BackColor = Color.Red Then
            ' Each guard reads one binding's BackColor and stops at the first that equals
            ' Color.Red. No key text is looked at in this guard chain, so a red mark on any of
            ' these bindings, whatever set it, blocks every ToggleChat change until that binding's
            ' color is no longer Color.Red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here skips both the clearing of ToggleChat and the comparison chain. No
            ' BackColor is changed on this path and btnSaveChanges keeps the visibility it had
            ' before the event.
            Exit Sub
        ElseIf txtControlsBackward.BackColor = Color.Red Then
            ' Backward is tested only after Diagnostics and Forward pass. When several bindings
            ' are red at once, only the first one in this order triggers the message, and the
            ' message does not say which binding is red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' MsgBox blocks until the player dismisses it, and only then does this Exit Sub run.
            ' The rest of the handler never acts on the new selection.
            Exit Sub
        ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
            ' Apart from Diagnostics, which is guarded first here but compared near the end of the
            ' chain below, the guards follow the same order as the later comparisons: Forward,
            ' Backward, StrafeLeft and StrafeRight, then the pan, tilt and camera keys.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanLeft.BackColor = Color.Red Then
            ' Example: an earlier ToggleChat change left ToggleChat and PanLeft red. On the next
            ' change Diagnostics through StrafeRight pass and this guard fires. That happens
            ' before the clearing step, so both bindings stay red and the message is shown again.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltUp.BackColor = Color.Red Then
            ' TiltUp and TiltDown are guarded after the pan keys. Any of them being red is enough
            ' to stop the handler; which pair the red belongs to does not matter here.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamUp.BackColor = Color.Red Then
            ' CamUp is the first of the four camera bindings guarded. CamDown, CamZoomIn and
            ' CamZoomOut follow in the same order the comparison chain uses.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomIn.BackColor = Color.Red Then
            ' When the chain below pairs ToggleChat with CamZoomIn, including the "Mouse Scroll
            ' Wheel" case, CamZoomIn ends up red. From then on this guard stops each ToggleChat
            ' change with the generic message.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomOut.BackColor = Color.Red Then
            ' CamZoomOut is guarded like the others. Unlike CamZoomIn, its branch in the chain
            ' below has no scroll wheel check of its own.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsHotkey.BackColor = Color.Red Then
            ' The order of these guards only decides which check fires first. Every path shows the
            ' same message and exits without comparing keys.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsActionMenu.BackColor = Color.Red Then
            ' From ActionMenu to Store the guards cover the menu and panel bindings, in the same
            ' order as their comparisons further down.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsInventory.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' The decision rests on color alone. A binding keeps blocking here for as long as its
            ' BackColor is Color.Red, whatever key text it currently shows.
            Exit Sub
        ElseIf txtControlsWorkOrder.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsSkills.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStats.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsFinances.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Finances and Store are the last two guards in the first block. Together with
            ' Diagnostics through Stats they make 21 bindings whose red mark stops the handler
            ' while ToggleChat's own color is still untouched.
            Exit Sub
        ElseIf txtControlsStore.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Store is the last guard before ToggleChat's own color is reset. Up to this point the
            ' handler has read colors only and has changed nothing.
            Exit Sub
        End If

        ' ToggleChat's own red mark from an earlier clash is cleared before the comparisons, so it
        ' never blocks this handler. The chain below paints it red again if the new key still
        ' clashes. Because this runs before the next three checks, an exit on any of them leaves
        ' ToggleChat white.
        If txtControlsToggleChat.BackColor = Color.Red Then
            ' Example: an earlier clash left ToggleChat and Debug red, and the player picks a new
            ' key. All 21 guards above pass, this line makes ToggleChat white, and then the Debug
            ' guard below exits. ToggleChat ends up white, Debug stays red, and the new key has
            ' not been compared.
            txtControlsToggleChat.BackColor = Color.White
        End If

        ' These three bindings are checked only after ToggleChat has been cleared. A red on any of
        ' them exits with the same message as the first block, before any key comparison runs.
        If txtControlsToggleInspect.BackColor = Color.Red Then
            ' These three guards belong to the same If chain as the unassigned check and all the
            ' key comparisons. Every comparison is therefore an ElseIf branch, and it can run only
            ' after all three of these guards have passed.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsToggleBuildBreak.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsDebug.BackColor = Color.Red Then
            ' Debug is the last red check. Once it passes, none of the bindings guarded in this
            ' handler carries a Color.Red mark.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsToggleChat.Text = "---Unassigned---" Then
            ' This is a second path that shows btnSaveChanges. No other binding's color is changed
            ' on it, and ToggleChat stays white, because its red was cleared before the three
            ' later guards ran.
            btnSaveChanges.Visible = True
        ElseIf txtControlsToggleChat.Text = txtControlsForward.Text Then
            ' This placeholder text marks an empty binding. Two unassigned bindings compare equal
            ' but are not treated as a clash. In that case this branch does nothing: colors stay
            ' as they were, and btnSaveChanges is not made visible, because the Else below is
            ' skipped. The string has to match the placeholder exactly.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Both sides of the clash turn red. While Forward stays red, the guard at the top
                ' of this handler exits on every later change to ToggleChat, showing the message.
                txtControlsToggleChat.BackColor = Color.Red
                ' Only the first binding whose text equals ToggleChat's becomes its partner. If
                ' ToggleChat's key is shared with Forward and also with a later binding such as
                ' Store, Forward turns red here and Store is set white a few lines down.
                txtControlsForward.BackColor = Color.Red
                ' Every other binding is set white so that only the clashing pair carries the red
                ' mark. btnSaveChanges is not touched in any clash branch.
                txtControlsStrafeRight.BackColor = Color.White
                ' By now every guarded binding has passed its red check, so none of these
                ' assignments removes a Color.Red mark. Each one sets its binding to Color.White,
                ' whatever non-red color it had. In this branch 23 bindings are set white, which
                ' together with the red pair covers all 25 bindings the handler handles.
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsBackward.Text Then
            ' Reached only if ToggleChat differs from Forward. Backward and ToggleChat become the
            ' red pair, and Forward is set white.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Example: ToggleChat "S", Forward "W", Backward "S". The Forward comparison fails
                ' and this one matches, so ToggleChat and Backward turn red and the other 23
                ' bindings turn white.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsStrafeLeft.Text Then
            ' Reached only if ToggleChat matched neither Forward nor Backward. StrafeLeft is the
            ' partner here.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Example: ToggleChat "A", Forward "W", Backward "S", StrafeLeft "A". The third
                ' comparison matches, so StrafeLeft becomes the partner even if a later binding
                ' such as Hotkey also reads "A".
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsStrafeRight.Text Then
            ' StrafeRight is compared only after Forward, Backward and StrafeLeft have failed to
            ' match.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' The white list here starts with PanLeft rather than StrafeRight. Each assignment
                ' sets a different control, so the order of these lines has no effect on the final
                ' colors.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsPanLeft.Text Then
            ' PanLeft becomes the red partner. Every binding listed in the guards is set white.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' In this branch the two red bindings plus 23 white ones again account for all 25
                ' bindings. StrafeLeft and StrafeRight, compared earlier, are among the white
                ' ones.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsPanRight.Text Then
            ' PanRight is the partner here. PanLeft, compared one step earlier, is set white.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Example: ToggleChat "Q", PanLeft "E", PanRight "Q". PanLeft fails and PanRight
                ' matches, so ToggleChat and PanRight turn red and PanLeft is set white.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsTiltUp.Text Then
            ' TiltUp is compared after the four movement keys and both pan keys.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' From here on the branches differ only in which binding is painted red and which
                ' is left out of the white list. The red-and-white pattern is the same as in the
                ' movement and pan branches.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsTiltDown.Text Then
            ' TiltDown becomes the red partner. TiltUp is set white.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' TiltDown is reached only when none of the six earlier bindings, nor TiltUp,
                ' shares ToggleChat's key.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsCamUp.Text Then
            ' CamUp is the partner. CamDown, compared next, is set white in this branch.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Like every clash branch, this one leaves btnSaveChanges as it was. A button made
                ' visible by an earlier unique key therefore stays visible while this red pair is
                ' showing.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsCamDown.Text Then
            ' CamDown is the partner. CamUp is set white.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Example: ToggleChat "PageDown", CamUp "PageUp", CamDown "PageDown". CamUp fails
                ' and CamDown matches, so CamDown and ToggleChat are the red pair.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsCamZoomIn.Text Then
            ' CamZoomIn is the partner. The extra scroll wheel check sits at the end of this
            ' branch only.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' After this branch, CamZoomIn is red whatever its text is. The CamZoomIn guard
                ' near the top of the handler then stops later ToggleChat changes.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'The cam defaults to Scroll Wheel, which can't be a duplicate of anything else,
                'so don't let the player change it.
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                    ' The outer If requires ToggleChat.Text to equal CamZoomIn.Text, so this test
                    ' is true only when ToggleChat also reads "Mouse Scroll Wheel". The text has
                    ' to match the string exactly under the same string comparison rules as the
                    ' other tests.
                    txtControlsCamZoomIn.BackColor = Color.Red
                End If
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsCamZoomOut.Text Then
            ' CamZoomOut is the partner here. This branch has no "Mouse Scroll Wheel" test; its
            ' colors depend only on the text match with ToggleChat.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsHotkey.Text Then
            ' Hotkey is compared right after CamZoomIn in this order, so a key shared with both
            ' CamZoomIn and Hotkey flags CamZoomIn only.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' A key shared with Hotkey and with any binding compared earlier, such as
                ' CamZoomOut, makes that earlier binding the red partner. Hotkey is then set white
                ' and does not turn red.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsActionMenu.Text Then
            ' ActionMenu becomes the red partner. Hotkey is set white.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Reached only when none of the 13 earlier bindings, Forward through Hotkey,
                ' shares ToggleChat's key.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsInventory.Text Then
            ' Inventory is the partner here.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Example: ToggleChat "I", Forward "W", Backward "S", Inventory "I". All 14
                ' earlier comparisons fail and this one matches, so ToggleChat and Inventory turn
                ' red and the rest, Hotkey and ActionMenu among them, turn white.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsWorkOrder.Text Then
            ' WorkOrder is the partner. Inventory and Skills are both set white.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' WorkOrder is the sixteenth binding compared. Its branch follows the same
                ' two-red, 23-white pattern.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsSkills.Text Then
            ' Example: ToggleChat set to the same key as Skills. Forward through WorkOrder fail to
            ' match, this branch turns ToggleChat and Skills red, and the rest turn white. The
            ' next change to ToggleChat then stops at the Skills guard above and shows the
            ' message.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Skills is reached only when none of the 16 bindings compared before it shares
                ' ToggleChat's key.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsStats.Text Then
            ' Stats is the partner here.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Stats is the partner here. Skills, compared one step earlier, is among the
                ' bindings set white.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsFinances.Text Then
            ' Finances becomes the red partner.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' If Finances and Store both share ToggleChat's key, this earlier comparison wins.
                ' Finances turns red and Store is set white.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsStore.Text Then
            ' Store is the last of the bindings guarded in the first block to be compared.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Store is the last of the 21 bindings from the first guard block to be compared.
                ' The four comparisons after it cover ToggleInspect, ToggleBuildBreak, Diagnostics
                ' and Debug.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsToggleInspect.Text Then
            ' ToggleInspect was already found not red by the check after ToggleChat was cleared,
            ' so at this point only its text decides the branch.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' After this branch ToggleInspect is red. On the next ToggleChat change the first
                ' guard block passes, ToggleChat is set white, and the ToggleInspect guard then
                ' exits with the message.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsToggleBuildBreak.Text Then
            ' ToggleBuildBreak is the partner. As with ToggleInspect, its red state was ruled out
            ' before the chain.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' After this branch, later ToggleChat changes follow the same path as after a
                ' ToggleInspect clash. They pass the first block, whiten ToggleChat, and stop at
                ' the ToggleBuildBreak guard.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsDiagnostics.Text Then
            ' Diagnostics is the partner. Its red state was ruled out by the first guard in the
            ' handler.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Once Diagnostics is red, it is the very first guard tested, so the next
                ' ToggleChat change stops there before any other binding's color is read.
                txtControlsToggleChat.BackColor = Color.Red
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
                txtControlsSkills.BackColor = Color.White
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsToggleChat.Text = txtControlsDebug.Text Then
            ' Debug is the last comparison, so it is flagged only when no earlier binding shares
            ' ToggleChat's key.
            If txtControlsToggleChat.Text <> "---Unassigned---" Then
                ' Example: ToggleChat "F12", Debug "F12", no other binding "F12". All 23 earlier
                ' comparisons fail, this one matches, and ToggleChat and Debug become the red
                ' pair.
                txtControlsToggleChat.BackColor = Color.Red
                txtControlsDebug.BackColor = Color.Red
                ' In this branch the white list starts with the pan keys. The same bindings end up
                ' white as in the other branches.
                txtControlsPanRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
                ' Together with PanRight and PanLeft above, this list ends up setting the same 23
                ' bindings white as the other clash branches: every binding except ToggleChat and
                ' Debug.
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
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
            End If
        Else
            ' Reached only when ToggleChat's text matches none of the bindings compared above.
            ' ToggleChat was already set white before the chain, so it is not in this list.
            txtControlsForward.BackColor = Color.White
            ' Example: ToggleChat "F5", no other binding "F5". Every comparison fails and control
            ' lands here. All 24 other bindings are set white, and with ToggleChat already white
            ' there is no red left on any binding.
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
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            ' Debug is the last of the 24 bindings reset here. Only after all of them are white
            ' does the next line make btnSaveChanges visible.
            txtControlsDebug.BackColor = Color.White
            ' This is the only place in the handler that shows btnSaveChanges, and the handler
            ' never hides it. After a clash, the button keeps whatever visibility it already had.
            btnSaveChanges.Visible = True
        End If

    End Sub

End Class
