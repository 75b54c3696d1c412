Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Runs when the zoom-in selection changes. It stops with a message while any other field is
    ''' red. Otherwise it compares the zoom-in text against the other bindings in a fixed order. The
    ''' first match paints that pair red. With no match, every field turns white and the save button
    ''' is shown.
    ''' </summary>
    Private Sub txtControlsCamZoomIn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsCamZoomIn.SelectedIndexChanged
        ' The first group is checked before anything changes. While any of these fields is red,
        ' the handler only shows the message: no color changes and no comparison runs. The order
        ' of the checks does not matter, since every branch shows the same text and stops.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' MsgBox is modal, so the handler waits here until the message is closed and then
            ' ends, because nothing follows the outer If block. The new zoom-in selection stays in
            ' the control, but it is never compared and no color changes. Neither guard group
            ' tests the zoom-in field's own color, so a red zoom-in field on its own never blocks
            ' the handler.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsForward.BackColor = Color.Red Then
            ' Worked case: an earlier run painted zoom-in and Forward red because both held "Q".
            ' If zoom-in is now changed to "E", this branch fires. Both fields stay red and "E" is
            ' never compared. This handler cannot clear a pair whose partner is in this first
            ' group; Forward has to stop being red before a zoom-in change gets past this point.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsBackward.BackColor = Color.Red Then
            ' Backward and the other fields in this first group follow the Forward case. A clash
            ' between zoom-in and any of them leaves a red partner here. Every later zoom-in
            ' change then stops at that partner's branch, with no color touched, until the partner
            ' is no longer red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsPanLeft.BackColor = Color.Red Then
            ' Only the color is read, never the text. A red PanRight blocks a zoom-in change even
            ' if PanRight's current text no longer matches anything.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsCamUp.BackColor = Color.Red Then
            ' Red on CamUp blocks this handler whatever set it. So a clash that zoom-in had no
            ' part in still stops a zoom-in change, and the new zoom-in text is not checked
            ' against anything.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsCamDown.BackColor = Color.Red Then
            ' CamDown closes the first group of 11 fields: Diagnostics, then the ten movement and
            ' camera fields. Reaching the Else below means none of these 11 is red. Because only
            ' red is tested, a field holding any other color passes.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        Else
            ' The zoom-in field is cleared here, before the second group is checked. So when one
            ' of the messages below appears, this field has already turned white while the other
            ' red field stays red.
            If txtControlsCamZoomIn.BackColor = Color.Red Then
                ' Only red is replaced here. A zoom-in field with some other color keeps it, and
                ' nothing later on the no-match path sets zoom-in to white. Worked case: zoom-in
                ' and Skills are both red from an earlier "Q" clash. Zoom-in is changed to "E",
                ' passes the first group, turns white here, and then stops at the Skills guard, so
                ' only Skills is left red.
                txtControlsCamZoomIn.BackColor = Color.White
            End If

            ' The second group works like the first: any red field here stops the handler after
            ' the message. The only difference is that the zoom-in field has already been turned
            ' white above.
            If txtControlsCamZoomOut.BackColor = Color.Red Then
                ' The second group holds the 13 fields that the first group did not test, apart
                ' from zoom-in itself. Zoom-in was cleared one step earlier, so a stop anywhere in
                ' this group leaves it white even though its new text was never compared.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsHotkey.BackColor = Color.Red Then
                ' Worked case: zoom-in and Hotkey both hold "H" and are red from an earlier run. A
                ' zoom-in change passes the first group, clears zoom-in, and stops here. Hotkey
                ' stays red by itself until something turns it back from red.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsActionMenu.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsInventory.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsWorkOrder.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsSkills.BackColor = Color.Red Then
                ' As with Hotkey, a red Skills ends the handler after zoom-in has already turned
                ' white. A user who answers the message by changing zoom-in again then sees the
                ' same message, because Skills is still red.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsStats.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsFinances.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsStore.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleChat.BackColor = Color.Red Then
                ' ToggleChat, ToggleInspect and ToggleBuildBreak come before Debug in this group.
                ' Which guard fires has no effect on the outcome, since each shows the same text
                ' and changes no color.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleInspect.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleBuildBreak.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsDebug.BackColor = Color.Red Then
                ' Debug closes the second group. Between them the two groups test all 24 fields
                ' other than zoom-in, and zoom-in was cleared above. So no field is red when the
                ' chain below starts, and any clash branch paints its pair onto a form with no
                ' other red field.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Else
                ' Only one clash is marked per change, because this is an ElseIf chain and the
                ' first match ends it. The order is Forward, Backward, StrafeLeft, StrafeRight,
                ' PanLeft, PanRight, TiltUp, TiltDown, CamUp, CamDown, Hotkey, ActionMenu,
                ' Inventory, WorkOrder, Skills, Stats, Finances, Store, ToggleChat, ToggleInspect,
                ' ToggleBuildBreak, Diagnostics, Debug. For example, if zoom-in is "Q" and both
                ' Skills and Debug are "Q", only Skills is painted red and Debug is never
                ' compared. The match is on the displayed text, so two entries count as the same
                ' key only when their text is identical.
                If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    ' The button is shown whenever the new zoom-in text is the placeholder, before
                    ' any comparison runs. It therefore stays visible afterwards whichever branch
                    ' of the chain follows. This handler only ever sets the button to visible and
                    ' never hides it.
                    btnSaveChanges.Visible = True
                End If
                ' From here on only Text is read, and colors no longer decide the path. Inside
                ' each branch the placeholder test looks only at the zoom-in text. Since the
                ' branch was entered on equal text, that test also covers the partner.
                If txtControlsCamZoomIn.Text = txtControlsForward.Text Then
                    ' Two fields that are both "---Unassigned---" are not treated as a clash. A
                    ' match on that text still ends the ElseIf chain, though. Nothing is
                    ' recolored, later fields are not compared, and the save button is not shown
                    ' in that case. The same rule holds in every branch below.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' Both halves of the clash are painted red. That red is what the guard
                        ' checks at the top of this handler, and the matching handlers for the
                        ' other fields, look for before allowing another change.
                        txtControlsCamZoomIn.BackColor = Color.Red
                        ' Forward is in the first guard group. After this pair is painted, the
                        ' next zoom-in change stops at the Forward guard without touching either
                        ' color. Worked case: both fields hold "W" and are painted. Zoom-in is
                        ' then set to "E" and stays red showing "E", while Forward stays red
                        ' showing "W".
                        txtControlsForward.BackColor = Color.Red

                        ' Every field other than the clashing pair is set to white, so exactly two
                        ' fields are red when this branch ends. The zoom-in field is not in this
                        ' list because it was just set to red. Each later branch follows the same
                        ' pattern with its own partner left out of the white list.
                        txtControlsStrafeRight.BackColor = Color.White
                        ' Every field was non-red when the chain started, so these assignments
                        ' remove no other red. They give every field outside the pair the same
                        ' white, whatever non-red color each one held before.
                        txtControlsStrafeLeft.BackColor = Color.White
                        txtControlsBackward.BackColor = Color.White
                        txtControlsPanLeft.BackColor = Color.White
                        txtControlsPanRight.BackColor = Color.White
                        txtControlsTiltUp.BackColor = Color.White
                        txtControlsTiltDown.BackColor = Color.White
                        txtControlsCamUp.BackColor = Color.White
                        txtControlsCamDown.BackColor = Color.White
                        ' Zoom-out is cleared in this list like every other field. So after any
                        ' clash, zoom-out is white no matter what color it had.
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
                        ' Diagnostics is the first field the guards test but comes late in the
                        ' comparison order. The white list does not follow that order, and each
                        ' branch clears it in the same way.
                        txtControlsDiagnostics.BackColor = Color.White
                        txtControlsDebug.BackColor = Color.White
                    End If

                ElseIf txtControlsCamZoomIn.Text = txtControlsBackward.Text Then
                    ' Reached only when Forward differs from zoom-in. For example, zoom-in "Q",
                    ' Forward "W" and Backward "Q" paints zoom-in and Backward red.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' This branch is reached only after the Forward comparison failed.
                        ' Backward is also in the first guard group, so this pair blocks later
                        ' zoom-in changes in the same way a Forward pair does.
                        txtControlsCamZoomIn.BackColor = Color.Red
                        txtControlsBackward.BackColor = Color.Red

                        ' Compared with the branch above, this list has Forward in place of
                        ' Backward. Backward is left out, so it keeps the red it was just given.
                        txtControlsStrafeRight.BackColor = Color.White
                        txtControlsStrafeLeft.BackColor = Color.White
                        txtControlsForward.BackColor = Color.White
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
                    End If

                ElseIf txtControlsCamZoomIn.Text = txtControlsStrafeLeft.Text Then
                    ' StrafeLeft is third in the order. Worked case: zoom-in "A", Forward "W",
                    ' Backward "S", StrafeLeft "A". The first two comparisons fail, this one
                    ' matches, and the inner test passes because "A" is not the placeholder.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' After these two assignments zoom-in is red. Neither guard group tests
                        ' zoom-in on the next change, but the StrafeLeft guard stops the handler
                        ' first, so zoom-in keeps this red as well.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsStrafeRight.Text Then
                    ' StrafeRight is compared only after Forward, Backward and StrafeLeft have all
                    ' failed to match.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' Worked case: zoom-in "D" matches StrafeRight while Store also holds "D".
                        ' The chain ends here, so Store is never compared and ends up white from
                        ' the list below, even though it shares the same text.
                        txtControlsCamZoomIn.BackColor = Color.Red
                        txtControlsStrafeRight.BackColor = Color.Red

                        ' This list starts with PanLeft instead of StrafeRight. The order of the
                        ' white assignments has no effect, because each sets a different field and
                        ' none of them is read again during this event.
                        txtControlsPanLeft.BackColor = Color.White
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
                        txtControlsDiagnostics.BackColor = Color.White
                        txtControlsDebug.BackColor = Color.White
                    End If

                ElseIf txtControlsCamZoomIn.Text = txtControlsPanLeft.Text Then
                    ' PanLeft is fifth. Worked case: zoom-in "Z" where both PanLeft and PanRight
                    ' hold "Z". Only PanLeft is painted, and PanRight is set white by the list
                    ' below.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' PanLeft is in the first guard group, so once it is red the next zoom-in
                        ' change ends at the PanLeft guard and both halves stay red.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsPanRight.Text Then
                    ' PanRight is compared only when zoom-in differs from Forward, Backward, both
                    ' strafe fields and PanLeft.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' A PanRight pair blocks the next zoom-in change in the first guard group,
                        ' just as the pairs above do, so zoom-in keeps this red.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsTiltUp.Text Then
                    ' TiltUp is seventh. Worked case: zoom-in "T" with TiltUp "T" and TiltDown
                    ' "T". TiltUp wins, and TiltDown is set white even though it also matches.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' TiltUp is a first-group field, so this pair also freezes zoom-in's
                        ' colors on later zoom-in changes until TiltUp is no longer red.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsTiltDown.Text Then
                    ' TiltDown is reached only after TiltUp failed to match, so a TiltDown pair
                    ' always means zoom-in differs from TiltUp.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsCamUp.Text Then
                    ' CamUp is ninth. Its pair blocks zoom-in changes at the CamUp guard in the
                    ' first group.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsCamDown.Text Then
                    ' CamDown is the last of the ten first-group fields that come in a row at the
                    ' start of the chain. From Hotkey onward every partner except Diagnostics is
                    ' in the second guard group.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' A CamDown pair stops the next zoom-in change at the first group's last
                        ' guard, before zoom-in is cleared, so zoom-in stays red.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsHotkey.Text Then
                    ' Hotkey follows CamDown directly in the comparison order. The zoom-out field
                    ' has no branch of its own in this chain, but it is still set to white in each
                    ' branch's list and in the final Else.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' This partner is in the second guard group, unlike the ten above it. On
                        ' the next zoom-in change the zoom-in half of the pair turns white before
                        ' the handler stops at the Hotkey guard.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsActionMenu.Text Then
                    ' ActionMenu is compared only when zoom-in differs from every field before it,
                    ' Hotkey included.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' An ActionMenu pair behaves like a Hotkey pair. A later zoom-in change
                        ' clears zoom-in first, then stops at the ActionMenu guard and leaves
                        ' ActionMenu red alone.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsInventory.Text Then
                    ' Inventory comes after ActionMenu. Worked case: zoom-in "I" with Inventory
                    ' "I" and Stats "I". Inventory is painted, and Stats is set white without
                    ' being compared.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' Inventory is a second-group field, so this pair is split on the next
                        ' zoom-in change: zoom-in turns white and Inventory stays red.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsWorkOrder.Text Then
                    ' WorkOrder is the fourth second-group field in the chain, and its pair is
                    ' split in the same way as Inventory's.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsSkills.Text Then
                    ' Skills follows WorkOrder. A Skills pair is the case traced where zoom-in
                    ' turns white before the guard stops the handler.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsStats.Text Then
                    ' Stats is reached only when zoom-in differs from every field from Forward
                    ' through Skills.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsFinances.Text Then
                    ' Finances comes after Stats. Its pair is split on the next zoom-in change
                    ' like the other second-group pairs.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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
                ElseIf txtControlsCamZoomIn.Text = txtControlsStore.Text Then
                    ' Store is compared right after Finances. Its branch follows the same
                    ' placeholder test and pair painting as the others.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsToggleChat.Text Then
                    ' ToggleChat starts the three toggle fields, which are compared in the same
                    ' order the second guard group tests them.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsToggleInspect.Text Then
                    ' ToggleInspect is reached only when ToggleChat and every field before it
                    ' differ from zoom-in.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsToggleBuildBreak.Text Then
                    ' ToggleBuildBreak is the last toggle. After it, only Diagnostics and Debug
                    ' remain to be compared.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsDiagnostics.Text Then
                    ' Diagnostics is tested first by the guards but compared here, near the end of
                    ' the chain. Worked case: zoom-in "X" with both Hotkey and Diagnostics holding
                    ' "X". Hotkey matches first, so Diagnostics is never reached and is set white.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' Once Diagnostics is red, the very first guard test on the next zoom-in
                        ' change fires, so both halves of this pair stay red through every later
                        ' zoom-in change.
                        txtControlsCamZoomIn.BackColor = Color.Red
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

                ElseIf txtControlsCamZoomIn.Text = txtControlsDebug.Text Then
                    ' Debug is the last field compared. If it does not match either, control falls
                    ' to the Else branch below, which treats the zoom-in key as unique.
                    If txtControlsCamZoomIn.Text = "---Unassigned---" Then
                    Else
                        ' Debug is the last second-group guard. On the next zoom-in change,
                        ' zoom-in turns white and the handler then stops at the Debug guard,
                        ' leaving only Debug red.
                        txtControlsCamZoomIn.BackColor = Color.Red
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
                    ' Reached only when the zoom-in text matched none of the fields compared
                    ' above. Every other field is set to white here. The zoom-in field is left out
                    ' because it was already cleared before the second group of guards.
                    txtControlsForward.BackColor = Color.White
                    ' Together with Forward just above, these assignments cover all 24 fields
                    ' other than zoom-in. Worked case: zoom-in "Q" while every other field holds a
                    ' different text. All 24 end white and the save button is shown.
                    txtControlsBackward.BackColor = Color.White
                    txtControlsStrafeLeft.BackColor = Color.White
                    txtControlsStrafeRight.BackColor = Color.White
                    txtControlsPanLeft.BackColor = Color.White
                    txtControlsPanRight.BackColor = Color.White
                    txtControlsTiltUp.BackColor = Color.White
                    txtControlsTiltDown.BackColor = Color.White
                    txtControlsCamUp.BackColor = Color.White
                    txtControlsCamDown.BackColor = Color.White
                    ' Zoom-out is set white here like the rest, so the no-match path also ends
                    ' with no red field anywhere on the form.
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
                    ' Diagnostics is set white near the end of this list, even though the guards
                    ' test it first. The order of these assignments does not matter.
                    txtControlsDiagnostics.BackColor = Color.White
                    ' When zoom-in is the placeholder and no other field holds it, the chain ends
                    ' up here as well. The button was already made visible by the placeholder
                    ' check before the chain, so setting it again changes nothing.
                    txtControlsDebug.BackColor = Color.White
                    ' The save button is made visible only in this branch, after a change that
                    ' matched nothing. The clash branches and the unassigned-match branches leave
                    ' its visibility as it was.
                    btnSaveChanges.Visible = True
                End If
            End If
        End If
    End Sub
End Class
