' Checks a newly chosen key for the work-order action against the other action key boxes on the
' controls options form. Each box's background color holds the shared conflict state: red marks a
' box in a clashing pair, and white marks a clear box. The handler first reads these colors and
' will not evaluate the new choice while any other box is already red. When nothing blocks it, the
' handler compares the work-order text with the other twenty-four boxes in a fixed order. It then
' paints the first clashing pair red and whitens the rest, or, when nothing clashes or the action
' is left unassigned, it reveals the save button.
Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the work-order selection changes and returns nothing; its whole result is the
    ''' box colors, any message shown and the save button's Visible flag. Control passes through
    ''' four stages in this order: a gate over sixteen boxes, a reset of the work-order box's own
    ''' red, a second gate over the remaining eight boxes, and then the comparison chain. The first
    ''' gate stops with every color untouched. The second gate can stop only after the work-order
    ''' box has already been whitened.
    ''' </summary>
    Private Sub txtControlsWorkOrder_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsWorkOrder.SelectedIndexChanged
        'Check for duplicate keybinds
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' Shows the warning and then falls through to End Sub. No color changes and the save
            ' button keeps whatever visibility it had. The new work-order text stays selected even
            ' though it was never compared with the other boxes.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsForward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
            ' Each gate test compares BackColor with Color.Red exactly, so a box showing any other
            ' color counts as clear here.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsCamUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsCamZoomOut.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsInventory.BackColor = Color.Red Then
            ' Inventory closes the first gate. The remaining eight boxes, from skills through
            ' debug, are tested only after the reset below, with the same message if one of them
            ' is red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        Else
            ' Reached only when none of the sixteen boxes above is red. Clearing the work-order
            ' box's own red lets the comparison chain start from a neutral state. If the new text
            ' still clashes, a branch below paints the box red again; if it does not, the box
            ' stays white. This reset happens before the second gate, so even when that gate then
            ' stops on a red box, the work-order box has already turned white.
            If txtControlsWorkOrder.BackColor = Color.Red Then
                ' Only red is reset; a work-order box showing any other color keeps it.
                txtControlsWorkOrder.BackColor = Color.White
            End If

            ' Second gate over the other eight boxes, with the same single-message behavior as the
            ' first gate. Together the two gates cover all twenty-four other key boxes, so the
            ' comparison chain below runs only when none of them is red. A new key box added to
            ' the form has to join one of these gates, the comparison chain and every whitening
            ' list. Otherwise its red state and its key are ignored by this handler.
            If txtControlsSkills.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsStats.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsFinances.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsStore.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleChat.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleInspect.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleBuildBreak.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsDebug.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")


                'No duplicate key assignments found if it gets here
            ElseIf txtControlsWorkOrder.Text = "---Unassigned---" Then
                ' An unassigned work-order action cannot clash, so the save button is shown
                ' without any comparison and without touching other colors. This test has to come
                ' before the comparisons. If the work-order and forward boxes both read
                ' ---Unassigned---, the forward comparison would otherwise match and paint both
                ' red. Because the gates found no other box red and the reset cleared the
                ' work-order box, no box shows red after this branch.
                btnSaveChanges.Visible = True
            ElseIf txtControlsWorkOrder.Text = txtControlsForward.Text Then
                ' First comparison in the chain. Branches are tested top to bottom and the first
                ' equal text wins. If the work-order key matches both the forward and backward
                ' boxes, only forward is painted red here, and this call does not mark the
                ' backward clash. Texts are compared as whole strings, so a clash means the two
                ' boxes show exactly the same entry.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    ' Painting both members of the pair red is what the gates at the top read on
                    ' the next selection change. While either of these boxes stays red, a later
                    ' change of the work-order choice stops at the gates with the duplicate
                    ' message.
                    txtControlsWorkOrder.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.Red
                    ' The other twenty-three boxes are set to white in this branch, so afterwards
                    ' only the work-order and forward boxes carry red. No clash branch touches the
                    ' save button; it keeps whatever visibility it had before.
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
            ElseIf txtControlsWorkOrder.Text = txtControlsBackward.Text Then
                ' Reached only if the work-order text differs from the forward box. Example: work
                ' order and backward both show S while forward shows W. The forward test fails,
                ' this one matches, and the work-order and backward boxes turn red while forward
                ' and the other twenty-two turn white.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsStrafeLeft.Text Then
                ' Every clash branch has the same shape: first the work-order box and the matched
                ' box go red, then the remaining boxes are whitened. Red-then-white is harmless
                ' because the matched box never appears in its own branch's white list. Any
                ' reordered or copied branch must keep that exclusion, or the partner would end up
                ' white.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsStrafeRight.Text Then
                ' Fourth in the order. Suppose strafe-left and strafe-right both equal the
                ' work-order key. The strafe-left branch above wins and this one is skipped, and
                ' that branch whitens strafe-right, so strafe-right stays white in this call even
                ' though it clashes.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsPanLeft.Text Then
                ' The pan, tilt and camera branches that follow have the same shape. Only the
                ' partner box and its absence from the white list change. Each white list names
                ' the other boxes in its own order, which has no effect because each BackColor
                ' assignment targets a separate control.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsPanRight.Text Then
                ' Example: work order Q, pan-left E, pan-right Q. The pan-left test fails on E,
                ' this test matches, and pan-right turns red with the work-order box while
                ' pan-left is whitened along with the rest.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsTiltUp.Text Then
                ' Matching uses the displayed Text of each box rather than any selected position.
                ' Whatever string a box shows is what decides a clash.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsTiltDown.Text Then
                ' No flag or list records the clash. The two red backgrounds set here are the
                ' whole of the state that the gates test on the next selection change.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsCamUp.Text Then
                ' Example: camera-up and work order both show R, while forward through tilt-down
                ' each show something else. Eight comparisons fail before this one matches, and
                ' the result is the same two-red pattern as in the other clash branches.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsCamDown.Text Then
                ' Camera-up, tested just above, is whitened here. A work-order key shared only
                ' with camera-down therefore leaves camera-up white and marks camera-down alone as
                ' the partner.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsCamZoomIn.Text Then
                ' Zoom-in branch. Example: both the work-order and zoom-in boxes read Mouse Scroll
                ' Wheel. Every earlier test fails, this one matches, and both boxes turn red while
                ' the other twenty-three are whitened.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsSkills.BackColor = Color.White
                    txtControlsStats.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                    'make an exception for the mousewheel for scroll (this is a one way bind)
                    If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then txtControlsCamZoomIn.BackColor = Color.Red

                End If
            ElseIf txtControlsWorkOrder.Text = txtControlsCamZoomOut.Text Then
                ' Zoom-out has no scroll-wheel line like zoom-in's. A work-order key equal to
                ' zoom-out's text is painted as a clash here whatever that text is.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsHotkey.Text Then
                ' From here the chain moves past the movement and camera boxes to the interface
                ' actions. Branch order decides which partner is marked when several boxes share
                ' the work-order key. Inserting a box in the middle of the chain changes which
                ' clash this handler shows.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsActionMenu.Text Then
                ' Example: action menu F and work order F, with every earlier box different.
                ' Thirteen comparisons fail before this one matches. The action-menu and
                ' work-order boxes go red, and the hotkey box tested just above is among those
                ' whitened.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsInventory.Text Then
                ' Inventory is the last box in the first gate. In this chain it is simply the next
                ' branch, since both gates have already confirmed that no box is red.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsWorkOrder.Text = txtControlsSkills.Text Then
                ' The skills, stats, finances, store, toggle and debug boxes belong to the second
                ' gate at the top. That split only affects when their red is noticed, after the
                ' work-order reset instead of before it. The comparison and coloring here treat
                ' them exactly like the first-group boxes.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsStats.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsWorkOrder.Text = txtControlsStats.Text Then
                ' Example: stats and work order both show C, skills shows K. The skills test
                ' fails, this one matches, and stats turns red with the work-order box, while
                ' skills is whitened as one of the other twenty-three.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsSkills.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsWorkOrder.Text = txtControlsFinances.Text Then
                ' This branch leaves the save button alone, as every clash branch does. The button
                ' can only be shown by the two non-clashing outcomes: the unassigned branch or the
                ' final Else.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsSkills.BackColor = Color.White
                    txtControlsStats.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsWorkOrder.Text = txtControlsStore.Text Then
                ' Reached only when the work-order text differs from all eighteen boxes tested
                ' before it, from forward through finances.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsSkills.BackColor = Color.White
                    txtControlsStats.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsWorkOrder.Text = txtControlsToggleChat.Text Then
                ' Toggle branches follow. Each toggle box is compared by its text exactly like the
                ' others, so its toggle role plays no part in the clash test.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsSkills.BackColor = Color.White
                    txtControlsStats.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsWorkOrder.Text = txtControlsToggleInspect.Text Then
                ' Example: toggle-chat T, toggle-inspect I, work order I. The toggle-chat test
                ' fails, this branch matches, toggle-inspect and work order go red, and
                ' toggle-chat is whitened.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsSkills.BackColor = Color.White
                    txtControlsStats.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsWorkOrder.Text = txtControlsToggleBuildBreak.Text Then
                ' Build-break is the last toggle box. If it shares the work-order key together
                ' with diagnostics or debug, this branch wins because it is tested first, and
                ' those two are whitened here.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsSkills.BackColor = Color.White
                    txtControlsStats.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsWorkOrder.Text = txtControlsDiagnostics.Text Then
                ' Diagnostics is tested near the end of this chain even though it heads the first
                ' gate. The gate order and the comparison order are independent, so reordering one
                ' leaves the other unchanged.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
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
                    txtControlsSkills.BackColor = Color.White
                    txtControlsStats.BackColor = Color.White
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsWorkOrder.Text = txtControlsDebug.Text Then
                ' Last comparison. Reaching the Else below means the work-order text differs from
                ' each of the twenty-four other boxes.
                If txtControlsWorkOrder.Text <> "---Unassigned---" Then
                    txtControlsWorkOrder.BackColor = Color.Red
                    txtControlsDebug.BackColor = Color.Red
                    ' The white list here starts with the pan boxes but covers the same other
                    ' boxes as the rest of the branches, leaving only debug and the work-order box
                    ' red.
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
                ' No clash found, so every other box is set white and saving is offered. Example:
                ' the work order shows G and no other box shows G. All twenty-four comparisons
                ' fail, the twenty-four boxes listed here are whitened, and the button appears.
                ' The work-order box is not in this list; the reset step already whitened it if it
                ' had been red.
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
                txtControlsSkills.BackColor = Color.White
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                ' Set last, after the whitening is done. This and the unassigned branch are the
                ' only places in the handler that make the button visible, and the handler never
                ' hides it.
                btnSaveChanges.Visible = True

            End If
        End If
    End Sub


End Class
