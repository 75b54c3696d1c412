' Keeps the key chosen for ToggleBuildBreak from clashing with any of the 24 other binding
' controls on the form, using each control's BackColor as the only record of a clash. When the
' selection changes, the handler first refuses to go on while any other binding is still marked
' red. It then compares the new Text against the other bindings in a fixed order. The first match
' paints this control and its partner red, paints every other binding white and ends the handler.
' A value that clashes with nothing, or the '---Unassigned---' value once the red checks pass,
' makes btnSaveChanges visible, and no path here hides that button again.
Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Runs after the selection has already changed, so every early Return leaves the new choice on
    ''' screen and only skips the colour and save-button updates. The work has three phases. First,
    ''' a block of guards stops the handler while another binding is red. Next, ten separate If
    ''' blocks (Forward through CamDown) each return on a match. Last, one If/ElseIf chain
    ''' (CamZoomIn through Debug) has an Else that handles the no-clash case. Nothing follows that
    ''' chain, so the end of the chain is the end of the handler.
    ''' </summary>
    Private Sub txtControlsToggleBuildBreak_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsToggleBuildBreak.SelectedIndexChanged
        ' Diagnostics is tested first here, although it comes second to last in the comparisons
        ' below. A red control means an earlier clash has not been cleared. Going on would reach
        ' the colour resets below, which paint every other binding white and would wipe that
        ' earlier mark. So the handler shows the message and stops with no colours changed.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' MsgBox is modal, so the handler waits here until the user dismisses the message
            ' before it returns.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Returning does not undo the selection: the new Text stays in this control, unmarked,
            ' and its colour and the save button are left exactly as they were.
            Return
        End If

        ' Example: an earlier change gave this control and Forward the same key, so both were
        ' painted red. Any further change to this control now stops at this test, because Forward
        ' is still red. The Forward mark has to be cleared before this handler will act again.
        If txtControlsForward.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        ' Each guard shows the same message and returns, so their order does not change the
        ' outcome. Whichever red control is met first, the handler ends with no colour or
        ' visibility changes.
        If txtControlsBackward.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        ' The guards read only BackColor, never Text. A clash therefore counts as unresolved until
        ' something sets the colour back from red, even if the two Text values no longer match.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        If txtControlsStrafeRight.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        ' A new binding control added to the form needs three things to take part: a guard like
        ' this one, a comparison further down, and a white reset in every branch below. Without
        ' them its red mark would be ignored here and never cleared there.
        If txtControlsPanLeft.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If
        ' Color equality also compares how a colour was created, not just its ARGB value. Only a
        ' colour set from Color.Red, as this handler does, is sure to match these tests.
        If txtControlsPanRight.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If
        If txtControlsTiltUp.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If
        If txtControlsTiltDown.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If
        If txtControlsCamUp.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad
            Return
        End If
        If txtControlsCamDown.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        If txtControlsCamZoomIn.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        If txtControlsCamZoomOut.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        ' Hotkey through Debug are guarded the same way as the movement and camera bindings. The
        ' guard list and the comparison list name the same 24 other controls, but in different
        ' orders.
        If txtControlsHotkey.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        If txtControlsActionMenu.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        If txtControlsInventory.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        If txtControlsWorkOrder.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return
        End If

        If txtControlsSkills.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return

        End If

        If txtControlsStats.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return

        End If

        If txtControlsFinances.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad

            Return

        End If

        If txtControlsStore.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad
            Return

        End If

        If txtControlsToggleChat.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad
            Return

        End If


        ' ToggleInspect is the last guard before this control's own colour is handled. By this
        ' point, every control guarded above that was red has already ended the handler.
        If txtControlsToggleInspect.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad
            Return

        End If

        ' This control's own red is not treated as a blocker: a clash recorded on it is cleared to
        ' white, so the new choice starts unmarked. The reset comes before the Debug guard. When
        ' Debug is red, the handler therefore returns at that guard with this control already
        ' white and Debug still red.
        If txtControlsToggleBuildBreak.BackColor = Color.Red Then
            txtControlsToggleBuildBreak.BackColor = Color.White

        End If

        ' The Debug guard is the only one that runs after this control's colour may have been
        ' changed by the reset just above.
        If txtControlsDebug.BackColor = Color.Red Then
            'control key is being used elsewhere

            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            'settings is bad
            Return

        End If

        ' '---Unassigned---' is accepted before any comparison: the save button is shown here. The
        ' comparisons below never mark that value red, because every matching branch checks for
        ' it. Example: choosing '---Unassigned---' while Forward also shows it makes the button
        ' visible here, then ends the handler at the Forward block.
        If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
            btnSaveChanges.Visible = True
        End If
        ' This is the first of ten separate If blocks, each ending in Return. Only the first
        ' partner in this order (Forward, Backward, StrafeLeft, StrafeRight, PanLeft, PanRight,
        ' TiltUp, TiltDown, CamUp, CamDown) can be marked, so a value shared by several bindings
        ' marks just one of them. Example: if Forward and Backward both show 'W' and 'W' is
        ' chosen, only Forward turns red.
        If txtControlsToggleBuildBreak.Text = txtControlsForward.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            End If

            ' The clash is recorded by colour alone, and this red pair is what the guards at the
            ' top look for on the next change. Example: choosing 'F' while Forward shows 'F'
            ' leaves exactly these two controls red.
            txtControlsToggleBuildBreak.BackColor = Color.Red
            txtControlsForward.BackColor = Color.Red
            ' The other 23 bindings, every one except Forward, are painted white so that only the
            ' clashing pair stays red. The order of these assignments has no effect.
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
            txtControlsFinances.BackColor = Color.White
            txtControlsStore.BackColor = Color.White
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            ' btnSaveChanges is not touched on a clash path. It keeps whatever visibility an
            ' earlier change gave it, so it can still be visible while this pair is red.
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' This block is reached only when the value differs from Forward's Text. It follows the
        ' same pattern as the Forward block, with Backward as the partner and left out of the
        ' white resets.
        If txtControlsToggleBuildBreak.Text = txtControlsBackward.Text Then
            'ctrl key is being used elsewhere

            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            End If

            ' Example: choosing 'S' while Backward shows 'S' and Forward shows 'W' passes the
            ' Forward block and marks this pair.
            txtControlsToggleBuildBreak.BackColor = Color.Red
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' The blocks above return on a match, so reaching this test means the value equals neither
        ' Forward's nor Backward's Text.
        If txtControlsToggleBuildBreak.Text = txtControlsStrafeLeft.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                ' The unassigned test sits inside the match, so it only matters when both controls
                ' show '---Unassigned---'. An unassigned choice that matches no other binding
                ' flows on through every block to the final Else.
                Return
            End If


            txtControlsToggleBuildBreak.BackColor = Color.Red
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' Here the white resets begin with PanLeft instead of following the block order. Every
        ' binding other than StrafeRight and this control still ends up white.
        If txtControlsToggleBuildBreak.Text = txtControlsStrafeRight.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            End If


            txtControlsToggleBuildBreak.BackColor = Color.Red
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' The camera pan and tilt bindings come next. Each is checked in its own block with the
        ' same unassigned exception and the same Return on a clash.
        If txtControlsToggleBuildBreak.Text = txtControlsPanLeft.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            End If


            txtControlsToggleBuildBreak.BackColor = Color.Red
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' Example: with PanLeft showing 'Q' and PanRight showing 'E', choosing 'E' passes the
        ' PanLeft block and stops here, with PanRight and this control red.
        If txtControlsToggleBuildBreak.Text = txtControlsPanRight.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            End If


            txtControlsToggleBuildBreak.BackColor = Color.Red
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' TiltUp is compared only after all six movement and pan bindings. A value also held by
        ' one of those marks that one instead, and TiltUp stays white.
        If txtControlsToggleBuildBreak.Text = txtControlsTiltUp.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            End If


            txtControlsToggleBuildBreak.BackColor = Color.Red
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' Like every block in this run, a match ends the handler here. Bindings compared later,
        ' including those in the chain below, are never looked at for this change.
        If txtControlsToggleBuildBreak.Text = txtControlsTiltDown.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            End If


            txtControlsToggleBuildBreak.BackColor = Color.Red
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' CamUp is the last plain block of this kind. The CamDown block after it puts the marking
        ' inside an Else but behaves the same.
        If txtControlsToggleBuildBreak.Text = txtControlsCamUp.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            End If


            txtControlsToggleBuildBreak.BackColor = Color.Red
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
            txtControlsToggleChat.BackColor = Color.White
            txtControlsToggleInspect.BackColor = Color.White
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White

            'settings is bad

            Return

        End If

        ' CamDown is the last of the separately returning blocks. From the next comparison on, the
        ' structure switches to a single If/ElseIf chain.
        If txtControlsToggleBuildBreak.Text = txtControlsCamDown.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                Return
            Else
                ' The Return at the end of this Else still stops the handler. CamDown therefore
                ' behaves exactly like the blocks above even though its If/Else shape differs.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If

        End If

        ' From here on, the comparisons form one If/ElseIf chain. Only the first partner whose
        ' Text matches is considered, and the Else runs only when none match. Unlike the blocks
        ' above, a match on '---Unassigned---' does nothing ('pass) instead of returning. The Else
        ' is still skipped and nothing follows the chain, so the result is the same: no colours
        ' change and the handler ends.
        If txtControlsToggleBuildBreak.Text = txtControlsCamZoomIn.Text Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Example: choosing 'Mouse Scroll Wheel' while CamZoomIn shows it, and no earlier
                ' binding does, marks this pair red and whitens the other 23.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                ' Only the 'Mouse Scroll Wheel' value of CamZoomIn takes this extra step: its
                ' colour is set red a second time and the handler returns. Any other matching
                ' value reaches the end of the chain with the same pair red.
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                    txtControlsCamZoomIn.BackColor = Color.Red

                    'settings is bad

                    Return
                End If

            End If
        ElseIf txtControlsToggleBuildBreak.Text = txtControlsCamZoomOut.Text Then
            ' This branch has no Return of its own; it ends only because the chain is the
            ' handler's last statement. A statement added after the chain would therefore run
            ' after a CamZoomOut clash, after the unassigned 'pass' branches, and after a
            ' CamZoomIn clash on a value other than 'Mouse Scroll Wheel'.
            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Example: with CamZoomOut showing 'X' and no earlier binding showing 'X',
                ' choosing 'X' turns this pair red and the other 23 white.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsHotkey.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Hotkey through Debug follow the CamZoomIn shape without its extra test: mark the
                ' pair, whiten the rest, then Return.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If

        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsActionMenu.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' ActionMenu is reached only when the value matched none of the bindings compared
                ' before it, whether in the separate blocks or earlier in this chain.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsInventory.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Example: choosing 'I' while Inventory shows 'I' leaves Inventory and this
                ' control red. The next change to this control is then refused by the Inventory
                ' guard at the top.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsWorkOrder.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Because this is an ElseIf, the WorkOrder comparison never runs once an earlier
                ' branch of the chain has matched, even a 'pass' branch for the unassigned value.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If

        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsSkills.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Example: if Skills and Stats both show 'K' and 'K' is chosen, the chain stops at
                ' this Skills branch and Stats stays white.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsStats.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' The white resets here leave out only Stats and this control, so after this
                ' branch exactly two bindings are red.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsFinances.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Finances, Store, ToggleChat and ToggleInspect each repeat the pattern with their
                ' own partner left out of the white list. Keeping that list complete is what
                ' guarantees no stale red survives a new clash.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsStore.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsToggleChat.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Text is compared as displayed in each control. Two bindings count as the same
                ' key only when their Text values are equal, whatever their selected index.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsToggleInspect.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Example: with ToggleInspect showing 'T', choosing 'T' here turns ToggleInspect
                ' red. The ToggleInspect guard then blocks further changes to this control until
                ' that red is cleared.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsDiagnostics.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Diagnostics is the first control the guards test but the second to last compared
                ' here. Its position in each list only decides which red control, or which
                ' partner, is found first.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White

                'settings is bad

                Return
            End If
        ElseIf (txtControlsToggleBuildBreak.Text = txtControlsDebug.Text) Then
            'ctrl key is being used elsewhere


            If txtControlsToggleBuildBreak.Text = "---Unassigned---" Then
                'pass
            Else
                ' Debug is the last comparison in the chain. If the value differs from Debug's
                ' Text too, control passes to the Else below.
                txtControlsToggleBuildBreak.BackColor = Color.Red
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
                txtControlsSkills.BackColor = Color.White
                txtControlsStats.BackColor = Color.White
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White

                'settings is bad

                Return
            End If
        Else

            ' This Else is reached only in two cases: the new value matches none of the 24 other
            ' bindings, or it is '---Unassigned---' and the one matching block returned or passed.
            ' Wait: only when no other binding matches at all, including when the value is
            ' '---Unassigned---' and no other binding is unassigned. Every other binding is
            ' whitened here. This control's own colour is not set on this path and relies on the
            ' reset made before the Debug guard.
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
            txtControlsDiagnostics.BackColor = Color.White
            txtControlsDebug.BackColor = Color.White
            ' This line and the unassigned check near the top are the only places the handler
            ' touches btnSaveChanges, and both make it visible. Example: choosing 'G' when no
            ' other binding shows 'G' clears all marks and shows the button.
            btnSaveChanges.Visible = True


        End If

    End Sub

End Class
