Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the Tilt Down selection changes. It first refuses to act while any other
    ''' binding box is red. It then compares Tilt Down's text with the 24 other boxes in a fixed
    ''' order. It either marks one clashing pair red, or clears every highlight and shows the save
    ''' button. A new binding box must be added in four places: the red-check list, the white resets
    ''' in every branch, a new ElseIf branch, and the final clearing list.
    ''' </summary>
    Private Sub txtControlsTiltDown_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsTiltDown.SelectedIndexChanged

        ' Red is the only conflict marker this handler reads, and it tests for it by equality with
        ' Color.Red. System.Drawing.Color equality also compares how the color was made, so
        ' Color.FromArgb(255, 0, 0) does not equal Color.Red. Highlights must therefore be set
        ' with Color.Red itself. Any red box other than Tilt Down ends the handler here, before
        ' the new text is compared with anything.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' This handler does not undo the selection just made. Tilt Down keeps the new text
            ' even though the comparisons below are skipped.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here skips every later step, so all colors stay as they were and
            ' btnSaveChanges keeps whatever visibility it had. Diagnostics is tested first here,
            ' though it is second to last in the match chain below. Each blocking check shows the
            ' same message and exits, so among them only their place relative to the Tilt Down
            ' reset changes the result.
            Exit Sub
        End If

        ' In this handler, Forward is set red only by the first branch of the match chain. Once
        ' that pair is red, the next Tilt Down change stops here with Tilt Down still red, because
        ' this check runs before the Tilt Down reset. This handler therefore cannot clear that
        ' pair by itself.
        If txtControlsForward.BackColor = Color.Red Then
            ' MsgBox is modal, so the handler waits here until the message is dismissed. It then
            ' exits without touching any color or the save button.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Checked before the Tilt Down reset. A Backward box left red by the second branch blocks
        ' the next Tilt Down change while Tilt Down also stays red.
        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' The message text is identical in all 24 blocking checks and never names the red box. The
        ' only way to find the clash is the highlight itself.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Strafe Right is fourth in the match chain below but fifth in this list, because
        ' Diagnostics comes first here. The two orders differ. Only this list decides whether Tilt
        ' Down's red survives an early exit.
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Example: Tilt Down and Pan Left both held "X" and were marked red. Choosing a new Tilt
        ' Down key then lands here, shows the message and returns. Tilt Down keeps its new text
        ' but stays red, and Pan Left stays red.
        If txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' The boxes from Diagnostics down to Tilt Up are the eight whose red leaves Tilt Down red
        ' on exit. Pan Right is one of them.
        If txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' This is the last check before the Tilt Down reset. Moving a check across the reset
        ' changes whether an early exit on that box leaves Tilt Down red or white.
        If txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Tilt Down's own red is cleared instead of blocking, so its highlight alone never stops a
        ' change to this box. Where this sits among the checks matters. A red box checked above
        ' exits while Tilt Down is still red. A red box checked below exits after Tilt Down has
        ' already been set white.
        If txtControlsTiltDown.BackColor = Color.Red Then
            ' Reached only when none of the eight boxes checked above is red. Setting BackColor
            ' does not raise SelectedIndexChanged, so this and every later color change run
            ' without re-entering the handler.
            txtControlsTiltDown.BackColor = Color.White
        End If

        ' From this check down, an early exit happens after Tilt Down has already been set white.
        If txtControlsCamUp.BackColor = Color.Red Then
            ' Example: Tilt Down and Cam Up both hold "C" and were marked red by the Cam Up
            ' branch. On the next Tilt Down change, Tilt Down is set white above and the handler
            ' stops here. Cam Up is left as the only red box, and every further Tilt Down change
            ' stops at this same check.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Same pattern as Cam Up. A partner checked below the reset blocks every later Tilt Down
        ' change, while Tilt Down itself is turned white first.
        If txtControlsCamDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Zoom In and Zoom Out are tested by separate checks. A red on either one alone is enough
        ' to stop the handler.
        If txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        If txtControlsCamZoomOut.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Hotkey begins the group of menu and toggle boxes. All of them are checked below the
        ' reset, so they behave like the camera boxes on an early exit.
        If txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        If txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' A red Inventory box stops the handler here even when Tilt Down's new text has nothing to
        ' do with Inventory's. No texts are compared until every box has passed these checks.
        If txtControlsInventory.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        If txtControlsWorkOrder.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' These are separate Ifs, not an ElseIf chain. Each true one exits at once, so only the
        ' first red box found in this order is acted on.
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

        ' Store sits late in both lists. If Tilt Down also matched an earlier box, Store could
        ' never have been marked, so a red Store here came from its own branch or from outside
        ' this handler.
        If txtControlsStore.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' A check added for a new binding box goes into this list. Placing it above or below the
        ' Tilt Down reset decides whether its red leaves Tilt Down red on exit.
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

        ' Debug is the last blocking check. Diagnostics is not repeated in this lower group
        ' because it was tested first. By the time control falls through, each of the 24 other
        ' boxes has been checked once.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Past the checks above, no box other than Tilt Down is red, and Tilt Down is not red
        ' either. The ElseIf chain stops at the first box whose text equals Tilt Down's, in the
        ' order Forward, Backward, Strafe, Pan, Tilt Up, Cam, then the menu toggles. With three
        ' boxes sharing a key, only Tilt Down and the earliest match are marked. For example, if
        ' Tilt Down, Forward and Store all hold "X", Tilt Down and Forward turn red and Store
        ' stays white.
        If txtControlsTiltDown.Text = "---Unassigned---" Then
            ' This step runs before the match chain, and no later step hides the button. So an
            ' unassigned Tilt Down always leaves btnSaveChanges visible. That holds even when the
            ' chain then takes a branch whose inner test skips every color change because the
            ' partner is unassigned too.
            btnSaveChanges.Visible = True
        End If
        ' VB string equality follows the file's Option Compare setting. Under Option Compare
        ' Binary, which is the default, the match is exact and case-sensitive, so "x" and "X"
        ' count as different keys and would not be marked as a clash.
        If txtControlsTiltDown.Text = txtControlsForward.Text Then
            ' Any number of boxes may hold "---Unassigned---". If Tilt Down holds it and an
            ' earlier box in the chain does too, that branch is still taken and does nothing. No
            ' colors change and btnSaveChanges keeps its current visibility. Only when no other
            ' box is unassigned does the Else clear the highlights and show the button.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                ' Marks the pair, then sets the other 23 boxes white, so each branch ends with
                ' exactly these two boxes red. These branches never hide btnSaveChanges.
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsForward.BackColor = Color.Red
                ' Given the blocking checks above, none of these 23 boxes is red here. These
                ' assignments only replace any other non-red color, such as a default window
                ' color, with Color.White. The pair stays the only red boxes.
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
        ElseIf txtControlsTiltDown.Text = txtControlsBackward.Text Then
            ' Example: Tilt Down "X", Forward "Y", Backward "X". The Forward test fails, this one
            ' matches, and Tilt Down and Backward end red while every other box ends white.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                ' Backward's blocking check runs before the Tilt Down reset. After this branch,
                ' the next Tilt Down change exits with both boxes still red.
                txtControlsBackward.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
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
        ElseIf txtControlsTiltDown.Text = txtControlsStrafeLeft.Text Then
            ' This test is also true when both boxes are "---Unassigned---". The inner check then
            ' skips all marking, and the chain looks at no later box. Any later box equal to Tilt
            ' Down would also be unassigned, so none of them would be marked anyway.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
        ElseIf txtControlsTiltDown.Text = txtControlsStrafeRight.Text Then
            ' The white list here starts with Pan Left rather than Strafe Right. It still names
            ' the 23 boxes other than Tilt Down and Strafe Right, and the order of white
            ' assignments does not affect the result.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsPanLeft.Text Then
            ' Pan Left and Pan Right have separate branches. If Tilt Down's text equals both, only
            ' Pan Left is marked, because it comes first in the chain.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.Red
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsPanRight.Text Then
            ' Example: Tilt Down, Pan Right and Tilt Up all hold "Q", and no earlier box holds
            ' "Q". This branch is taken, and Tilt Up, though equal, ends white.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsPanRight.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
        ElseIf txtControlsTiltDown.Text = txtControlsTiltUp.Text Then
            ' Tilt Up is the last partner in the chain whose blocking check sits above the Tilt
            ' Down reset. After this branch, a later Tilt Down change exits with both boxes red.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsTiltUp.BackColor = Color.Red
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
        ElseIf txtControlsTiltDown.Text = txtControlsCamUp.Text Then
            ' From Cam Up down, except for Diagnostics, the partner's blocking check sits below
            ' the Tilt Down reset. After this branch, the next Tilt Down change whitens Tilt Down
            ' and then stops at Cam Up's check.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsCamUp.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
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
        ElseIf txtControlsTiltDown.Text = txtControlsCamDown.Text Then
            ' Reached only when Tilt Down's text differs from all eight boxes earlier in the
            ' chain, Forward through Cam Up.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsCamDown.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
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
        ElseIf txtControlsTiltDown.Text = txtControlsCamZoomIn.Text Then
            ' Zoom In comes before Zoom Out in the chain. When Tilt Down's text equals both, this
            ' branch runs and Zoom Out stays white.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsCamZoomIn.BackColor = Color.Red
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
        ElseIf txtControlsTiltDown.Text = txtControlsCamZoomOut.Text Then
            ' Same clearing as the other branches, plus one extra step for Zoom In at the end.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                ' Reached only when Tilt Down's text differs from every box before Zoom Out in the
                ' chain, Zoom In included.
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsCamZoomOut.BackColor = Color.Red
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
                ' TiltDown's key, so it stays white when TiltDown matches zoom-out on a different key.
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsTiltDown.Text Then
                    txtControlsCamZoomIn.BackColor = Color.Red
                End If
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsHotkey.Text Then
            ' Hotkey is the first menu or toggle box in the chain. Its red check sits below the
            ' reset, as it does for every partner from here to Debug except Diagnostics.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsHotkey.BackColor = Color.Red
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
        ElseIf txtControlsTiltDown.Text = txtControlsActionMenu.Text Then
            ' Example: Tilt Down and Action Menu both hold "M", and no camera or movement box
            ' holds "M". This branch marks the pair, and the chain never reaches Inventory or
            ' later boxes on this call.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsActionMenu.BackColor = Color.Red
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
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsInventory.Text Then
            ' Same marking as the other branches, with Inventory as the partner. Afterwards,
            ' Inventory's blocking check stops every later Tilt Down change after Tilt Down has
            ' been turned white.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsTiltDown.Text = txtControlsWorkOrder.Text Then
            ' The unassigned guard matters here as in every branch. Without it, two unassigned
            ' boxes would be marked red and would then block all further Tilt Down changes at the
            ' blocking checks.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsWorkOrder.BackColor = Color.Red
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
        ElseIf txtControlsTiltDown.Text = txtControlsSkills.Text Then
            ' Skills, Stats and Finances are consecutive in the chain. If Tilt Down matches more
            ' than one of them, only the first one in that order is marked.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsSkills.BackColor = Color.Red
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
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsStats.Text Then
            ' Example: Tilt Down "S", Skills "T", Stats "S". The Skills test fails, this one
            ' matches, and Stats and Tilt Down end red.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsFinances.Text Then
            ' Reached only after 17 earlier comparisons have failed, Forward through Stats. A
            ' match here means Finances is the first box holding Tilt Down's text.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsFinances.BackColor = Color.Red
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
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsStore.Text Then
            ' Store's branch ends, like the others, with exactly Tilt Down and Store red. It
            ' leaves btnSaveChanges as it was, apart from the unassigned case handled before the
            ' chain.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsStore.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsToggleChat.Text Then
            ' The three toggle boxes come last in the chain except for Diagnostics and Debug. They
            ' are marked only when no movement, camera or menu box shares Tilt Down's text.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsToggleChat.BackColor = Color.Red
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
        ElseIf txtControlsTiltDown.Text = txtControlsToggleInspect.Text Then
            ' Example: Tilt Down and Toggle Inspect both hold "I", and no earlier box does. After
            ' this branch, the next Tilt Down change whitens Tilt Down and then stops at Toggle
            ' Inspect's check, which is below the reset.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsToggleInspect.BackColor = Color.Red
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsToggleBuildBreak.Text Then
            ' Toggle Build Break is the last partner whose check sits in the lower group before
            ' Debug. Its red blocks later Tilt Down changes without keeping Tilt Down red.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsDiagnostics.Text Then
            ' Diagnostics is late in the chain but tested first among the blocking checks, above
            ' the reset. After this branch, the next Tilt Down change exits with both Tilt Down
            ' and Diagnostics still red, unlike the other partners from Cam Up down.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsDiagnostics.BackColor = Color.Red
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
            End If
        ElseIf txtControlsTiltDown.Text = txtControlsDebug.Text Then
            ' Debug is last in the chain, so this branch runs only when Tilt Down's text equals
            ' Debug's and none of the other 23 boxes.
            If Not txtControlsTiltDown.Text = "---Unassigned---" Then
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsDebug.BackColor = Color.Red
                ' Clears the same 23 boxes as the other branches, and the order of these white
                ' assignments does not change the result.
                txtControlsPanRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
            End If
        Else

            ' Reached only when no other box's text equals Tilt Down's, whether or not Tilt Down
            ' is unassigned. Tilt Down is not in this list because the step near the top already
            ' turned it white if it was red.
            txtControlsForward.BackColor = Color.White
            txtControlsBackward.BackColor = Color.White
            txtControlsStrafeLeft.BackColor = Color.White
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
            ' After this list, each of the 24 other boxes is Color.White. Tilt Down itself is
            ' white if it was red at the start, or keeps its earlier color.
            txtControlsDebug.BackColor = Color.White

            ' Save is offered only from this branch, when Tilt Down's text matches no other box.
            ' Neither the red branches nor the unassigned branches that do nothing change the
            ' button's visibility. For example, if Tilt Down is "X" and no other box is "X", all
            ' 24 other boxes end white and the button is shown.
            btnSaveChanges.Visible = True

        End If

    End Sub

End Class
