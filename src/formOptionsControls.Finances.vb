' Checks a newly chosen key for the finances action against every other key-binding control on the
' controls options form, using each control's BackColor as the shared duplicate marker. When the
' selection changes, the handler first stops with a message while any other binding control is
' red. It then compares the finances text with the other bindings in a fixed order. The first
' control holding the same text, unless that text is "---Unassigned---", is painted red together
' with the finances control, the rest are painted white, and the handler exits. When nothing
' matches, the other controls are whitened and the save button is shown.
Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Raised by WinForms on each change of the finances selection, including changes made from
    ''' code, so the whole check runs again every time. Nothing is returned: the outcome lives only
    ''' in the BackColor of the 25 binding controls and in btnSaveChanges.Visible. The order of the
    ''' three stages matters: the red guards, then the unassigned check, then the ElseIf comparison
    ''' chain.
    ''' </summary>
    Private Sub txtControlsFinances_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsFinances.SelectedIndexChanged
        'Detect whether or not an existing key was used
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' MsgBox shows a modal box, so the handler pauses until the user dismisses it. Exit
            ' Sub then leaves every color and the save button exactly as they were, including the
            ' red marks that caused the stop.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The remaining guards repeat the same test and message for each other binding. Only the
        ' control name changes, so a new binding needs its own guard added here to take part in
        ' the check.
        If txtControlsForward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Guards are ordered by control, not by severity. For example, with both pan-left and
        ' tilt-up red, this pan-left check fires first and the tilt-up check is never reached.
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
        ' Camera bindings are guarded here just like movement ones. A red zoom-in control,
        ' including one marked red because it holds the mouse scroll wheel, also stops this
        ' handler before any comparison takes place.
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
        ' Hotkey and the menu-style bindings below follow the same rule. Any one of them left red
        ' from an earlier duplicate blocks the finances change until it is resolved.
        If txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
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
        ' Stats is the last control checked before the finances control's own entry. Every control
        ' tested up to here exits while the finances color is still untouched.
        If txtControlsStats.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' The finances control's own red mark is not a reason to stop, because this is the control
        ' being changed. A new selection is the user's attempt to resolve its duplicate, so the
        ' old red is cleared and the comparisons below decide its color again.
        If txtControlsFinances.BackColor = Color.Red Then
            ' Because this reset comes before the store, chat, inspect, build-break and debug
            ' guards, a red control in that later group still exits, but only after the finances
            ' control has already turned white. Example: finances and store both red from one
            ' clash; the user picks a new finances key; finances becomes white here, then the
            ' store guard shows the message and exits, so store stays red on its own.
            txtControlsFinances.BackColor = Color.White
        End If
        ' Store is guarded after the finances reset. When it is red, the handler exits with the
        ' finances control white instead of red.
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
        ' Debug is the last guard. Passing it means none of the 24 other controls was red when the
        ' comparisons start, so the whitening below only ever changes non-red colors.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        'If there are already Both keys pressed, then don't allow the others to be changed
        If txtControlsFinances.Text = "---Unassigned---" Then
            ' "---Unassigned---" is the sentinel for an empty binding. Clearing the finances key
            ' counts as a change, so saving is offered at once, whatever the comparison chain
            ' below does next. Nothing in this handler hides the button again.
            btnSaveChanges.Visible = True
        End If
        ' The ElseIf chain stops at the first control whose text equals the finances text, so only
        ' one partner is ever flagged. Example: finances, forward and store all read "F"; only
        ' forward and finances turn red, and store keeps its current color. The comparison is
        ' ordinary string equality on the displayed text, so two controls showing identical text
        ' count as the same key.
        If txtControlsFinances.Text = txtControlsForward.Text Then
            ' Two unassigned bindings are not duplicates. If finances and forward both read
            ' "---Unassigned---", this test fails, no Exit Sub runs, and because the outer test
            ' already matched, the later ElseIf branches and the final Else are skipped too. The
            ' handler then ends with no color changes, and only the save button from the earlier
            ' step has changed.
            If txtControlsFinances.Text <> "---Unassigned---" Then
                ' Both sides of the clash are painted red. From now on, every handler that runs
                ' these guards sees forward as red and refuses further changes until the clash is
                ' cleared.
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsForward.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
                ' The other 23 controls are whitened so that only the clashing pair stands out.
                ' Forward is left out of this list because it has just been set red above.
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                ' Leaving here skips the final Else, so the save button is not made visible for a
                ' duplicate. If it was already visible from an earlier change, it stays visible.
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsBackward.Text Then
            ' The same sentinel rule applies in every branch. An unassigned pair falls out of the
            ' chain with no recoloring and no further comparisons.
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsBackward.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
                ' The whitening list skips backward, because it is the red partner, and covers the
                ' remaining controls, forward included.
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsStrafeLeft.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsStrafeLeft.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsStrafeRight.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsStrafeRight.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
                ' The order of these white assignments is different from the other branches, but
                ' it has no effect, since only the final colors are visible after Exit Sub.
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsPanLeft.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsPanLeft.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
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
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsPanRight.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsPanRight.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
                ' Pan left appears in this list, so a pan-left red mark left from an earlier clash
                ' is also cleared to white when the new duplicate is with pan right.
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsTiltUp.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsTiltUp.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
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
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsTiltDown.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsTiltDown.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsCamUp.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsCamUp.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsCamDown.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsCamDown.BackColor = Color.Red   'Ensure they know they used a dupe key - for the second time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsCamZoomIn.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                ' Zoom in is set red here, before the whitening, and no line in this branch sets
                ' it back to white, so it keeps this color when the branch exits.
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                'Here, don't allow the ability to use the mousewheel as HotKeys
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                    txtControlsCamZoomIn.BackColor = Color.Red
                End If
                ' Exit applies whether or not the scroll-wheel test matched, so the save button is
                ' not shown from this branch.
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsCamZoomOut.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                ' Zoom in is whitened a few lines below, so a red zoom-in mark, including one from
                ' the scroll-wheel rule, is cleared when the clash found is with zoom out.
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsHotkey.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsActionMenu.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsInventory.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsWorkOrder.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsSkills.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsStats.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsStore.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsToggleChat.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsToggleInspect.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsToggleBuildBreak.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsDiagnostics.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsFinances.Text = txtControlsDebug.Text Then
            If txtControlsFinances.Text <> "---Unassigned---" Then
                txtControlsFinances.BackColor = Color.Red   'Ensure they know they used a dupe key - for the first time
                txtControlsDebug.BackColor = Color.Red
                ' This list starts with the pan controls instead of strafe right, but the set of
                ' whitened controls is what counts, not the order.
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
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                ' Like every duplicate branch, this exit skips the Else below, so neither the save
                ' button nor any control outside the pair and the whitened list is touched.
                Exit Sub
            End If
        Else
            ' No other control shares the finances text, so the binding is unique. All 24 other
            ' controls are whitened to clear any leftover marks; the finances control itself is
            ' not set here and keeps the white it was given or left with above.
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
            txtControlsStore.BackColor = Color.White
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsToggleBuildBreak.BackColor = Color.White
            ' Debug is the last of the 24 controls reset. Finances is absent from this list
            ' because the earlier reset already handles its own red.
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White
            ' Only this branch and the unassigned check show the save button. A clash never
            ' reveals it, so a save is offered only once the finances key is unique or cleared.
            btnSaveChanges.Visible = True   'Because we made changes
        End If
    End Sub
End Class
