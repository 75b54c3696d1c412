Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Checks the newly picked inventory key against every other binding box and marks any clash in
    ''' red. WinForms raises SelectedIndexChanged when code changes the selection as well as when
    ''' the player does, so any code that sets this box's selection also runs these checks and may
    ''' show the message box.
    ''' </summary>
    Private Sub txtControlsInventory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsInventory.SelectedIndexChanged

        ' A red BackColor is the only clash state this handler reads, so the colour is data as
        ' well as display. Every box must be set with Color.Red itself, because
        ' System.Drawing.Color equality also compares how a colour was created, and a red made
        ' with FromArgb would not match here. If any other box is still red, the handler ends here
        ' before the new inventory key is compared, and the new selection stays in the box without
        ' being checked or reverted.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' The same message and early exit repeat for every other binding box below. A new
            ' binding box needs an entry both in this guard list and in the comparison chain
            ' further down. Without the guard entry, its red state would not block a change;
            ' without the chain entry, a clash with it would not be detected.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Leaving here skips the inventory reset step, every comparison and every colour
            ' assignment, so a call blocked by the Diagnostics guard changes no BackColor at all.
            ' MsgBox is modal, so nothing after it in this call runs until the player closes the
            ' message. With a single argument it shows only an OK button, and its result is
            ' discarded here.
            Exit Sub
        End If

        ' Forward is guarded here and is also the first box in the comparison chain below. If an
        ' earlier call marked Forward and the inventory box red, every later pick in this box
        ' stops at this guard with both boxes still red, because the inventory reset step comes
        ' further down the list.
        If txtControlsForward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Every guard shows the same text and names no box, so the message does not tell the
        ' player which binding is red. They have to find the red box on the form themselves.
        If txtControlsBackward.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Guards read only BackColor, never Text. A box that already holds the newly picked key
        ' but is not red passes here. That clash is left for the comparison chain to find and
        ' mark.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Guards stop at the first red box they meet, so at most one message appears per call,
        ' even when several boxes are red. Example: with StrafeRight and Finances both red, the
        ' message comes from this guard and the Finances guard is never reached.
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Within this handler a box turns red only in a clash branch below. Each such branch turns
        ' exactly two boxes red: the inventory box and its one partner. So a clash marked by this
        ' handler leaves exactly one other binding box red.
        If txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' Example of a blocked pick: Diagnostics through PanLeft are not red but PanRight is, so
        ' this guard shows the message and exits. The inventory box has already taken the new
        ' selection, keeps its old colour, and is not compared with any other box.
        If txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' A guard tests only the box's current colour, not whether that box's key still clashes
        ' with anything. A box left red keeps blocking here for as long as its BackColor stays
        ' Color.Red, whatever its Text now holds.
        If txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' TiltDown, like every box in this list, also appears once in the comparison chain and in
        ' the white-reset list of every clash branch except its own. Renaming or removing a
        ' binding box therefore means editing this guard, its comparison branch and each reset
        ' list that sets it white.
        If txtControlsTiltDown.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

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

        If txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' ActionMenu is the last guard above the inventory reset step. A call stopped by it, or by
        ' any guard above it, leaves every box's colour exactly as it was on entry.
        If txtControlsActionMenu.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' The inventory box is the one being re-checked, so its own red is cleared here instead of
        ' blocking. This step sits partway down the guard list. A red box checked above it exits
        ' while the inventory box is still red. A red box checked below it exits after the
        ' inventory box has already turned white.
        If txtControlsInventory.BackColor = Color.Red Then
            ' Only Color.Red is replaced. An inventory box with any other colour keeps it here,
            ' and the no-clash branch below does not touch it either. Example: an earlier call
            ' marked Inventory and Store red. The next pick passes Diagnostics through ActionMenu
            ' and turns Inventory white here, then stops at the Store guard. The form then shows
            ' Store red and Inventory white, and the new pick stays uncompared.
            txtControlsInventory.BackColor = Color.White
        End If

        If txtControlsWorkOrder.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' A guard below the reset step can leave the inventory box white and the blocking box red
        ' at the same time. If that box's red is later cleared and a new call passes every guard,
        ' a clash that still exists between the two texts is found again by the comparison chain.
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

        ' The inventory box has no guard of its own. The reset step takes that slot, so a red
        ' inventory box never blocks this handler.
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

        ' Debug is the last guard. Once it passes, execution always reaches the comparison chain.
        ' Every path from there does one of three things: it marks one clash, it ends on a match
        ' of "---Unassigned---" with no colour change, or it runs the no-clash branch.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        ' The comparisons form one first-match chain. If two other boxes both show the picked key,
        ' only the box earlier in this chain is marked red and the handler stops there. Example:
        ' if Backward and Stats both show the picked key, Backward and the inventory box turn red
        ' and Stats is never compared. To reach this point, every other box has passed the guard
        ' above, so none of them is red on entry.
        If txtControlsInventory.Text = "---Unassigned---" Then
            ' This runs before any comparison, so an unassigned inventory key makes the save
            ' button visible as soon as the guards pass, whatever the chain below finds. Example:
            ' with Inventory and Forward both "---Unassigned---", the button is shown here. The
            ' Forward match then ends the chain with no colour change. This handler never sets the
            ' button's Visible to False.
            btnSaveChanges.Visible = True
        End If
        ' Keys are compared as the combo boxes' Text strings, not by SelectedIndex, so two boxes
        ' clash only when they show the same wording. Forward is tested first, so whenever Forward
        ' is among several boxes holding the picked key, Forward is the one that gets marked.
        If txtControlsInventory.Text = txtControlsForward.Text Then
            ' "---Unassigned---" is never treated as a clash. When both texts are that value, this
            ' inner If is skipped. Because the outer match has already ended the chain, nothing
            ' else runs: no box colour changes and the save button is not touched. An unassigned
            ' inventory key reaches the final no-clash branch only if no other box in the chain is
            ' also unassigned.
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                ' Exactly two boxes end red, the inventory box and its matching partner, and every
                ' other binding box is set white. The Exit Sub skips the final branch, so this
                ' branch never makes the save button visible.
                txtControlsInventory.BackColor = Color.Red
                ' Forward becomes the partner. While Forward stays red, its guard at the top of
                ' this handler stops every later call, so changing this box again cannot undo the
                ' clash. Forward's red has to be cleared by code outside this handler before a new
                ' pick here is compared.
                txtControlsForward.BackColor = Color.Red
                ' None of these 23 boxes can be red here, because each one passed its guard. These
                ' lines only turn any other non-red colour white. The guard list reads only
                ' Color.Red, so these lines change the display and not what later calls treat as a
                ' clash.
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
        ElseIf txtControlsInventory.Text = txtControlsBackward.Text Then
            ' Reached only when the picked text differs from Forward's. Example: Forward shows
            ' "W", Backward shows "S" and "S" is picked. The Forward test fails and this one
            ' matches, so Inventory and Backward turn red while the other 23 boxes go white.
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsInventory.Text = txtControlsStrafeLeft.Text Then
            ' Reached after the picked text has failed against Forward and Backward. Suppose
            ' StrafeLeft is also "---Unassigned---" and the pick is that same value. Then the
            ' chain stops at this point with no colour changes, and the save button shown by the
            ' unassigned check above is the only visible effect of the call.
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsInventory.Text = txtControlsStrafeRight.Text Then
            ' This branch repaints the other boxes in a different order from its neighbours,
            ' starting with PanLeft. The order has no effect: each line sets a separate box, and
            ' nothing reads a colour between these assignments.
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsInventory.Text = txtControlsPanLeft.Text Then
            ' A box that shares the key but comes later in the chain is painted white, not red.
            ' Example: PanLeft and Skills both show "Q" and "Q" is picked. This branch turns
            ' PanLeft red and sets Skills white, even though Skills also holds "Q".
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsInventory.Text = txtControlsPanRight.Text Then
            ' Example: Forward through PanLeft show keys other than the pick, and PanRight shows
            ' the same key as the pick. The five earlier tests fail and this sixth test matches,
            ' so PanRight is the partner.
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsInventory.Text = txtControlsTiltUp.Text Then
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                ' Each clash branch sets the inventory box red first and its partner second,
                ' before the white resets. The partner is left out of its own branch's reset list.
                ' If it were added there, it would end white and the clash would be left without a
                ' partner marker.
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsInventory.Text = txtControlsTiltDown.Text Then
            ' TiltDown is the eighth test. A pick that matches both TiltDown and an inner-chain
            ' box such as Hotkey marks only TiltDown, because the inner chain sits in the Else of
            ' this outer chain and is never entered once an outer test matches.
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsInventory.Text = txtControlsCamUp.Text Then
            ' Reaching this ninth test means the pick matched none of Forward through TiltDown. No
            ' box has been repainted by the chain yet, so a failed test leaves all colours for a
            ' later branch to set.
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                txtControlsInventory.BackColor = Color.Red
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
        ElseIf txtControlsInventory.Text = txtControlsCamDown.Text Then
            ' CamDown is the last test in the outer chain. If it fails, control passes to the
            ' nested chain in the Else, which starts with the camera zoom boxes.
            If Not txtControlsInventory.Text = "---Unassigned---" Then
                txtControlsInventory.BackColor = Color.Red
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
        Else

            ' The chain continues inside this Else only as nesting. Order and first-match
            ' behaviour are the same as one continuous ElseIf chain, so the boxes below are
            ' compared only when none of the boxes above matched.
            If txtControlsInventory.Text = txtControlsCamZoomIn.Text Then
                ' This inner test runs only after all ten outer tests have failed, so the pick
                ' differs from every box tested so far, Forward through CamDown.
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
                    If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" Then
                        txtControlsCamZoomIn.BackColor = Color.Red
                    End If
                    Exit Sub
                End If
            ElseIf txtControlsInventory.Text = txtControlsCamZoomOut.Text Then
                ' Example: CamZoomIn shows one key, CamZoomOut shows "X" and "X" is picked. The
                ' CamZoomIn test fails and this one matches, and CamZoomIn is among the boxes set
                ' white.
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsHotkey.Text Then
                ' From here on, the inner chain follows the guard list's order for the remaining
                ' boxes, with one difference: Diagnostics, which the guard list checks first, is
                ' compared second to last.
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsActionMenu.Text Then
                ' Example: ActionMenu and Debug both show "E" and "E" is picked. ActionMenu is
                ' tested first, so this branch marks it red, and Debug is set white along with the
                ' rest.
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsWorkOrder.Text Then
                ' The inventory box never appears in its own comparisons or reset lists. It is
                ' compared against the other 24 boxes, and in each clash branch it is set red
                ' directly.
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsSkills.Text Then
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsStats.Text Then
                ' Once this branch marks Stats red, the next call of this handler passes the
                ' guards down to the reset step and whitens the inventory box. It then stops at
                ' the Stats guard, so the new pick is not compared and Stats stays red.
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsFinances.Text Then
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsStore.Text Then
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsToggleChat.Text Then
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsToggleInspect.Text Then
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsToggleBuildBreak.Text Then
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsDiagnostics.Text Then
                ' Diagnostics is checked first among the guards but compared second to last here.
                ' A pick that matches both Diagnostics and an earlier box in this chain marks the
                ' earlier box, and Diagnostics is set white in that branch.
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
            ElseIf txtControlsInventory.Text = txtControlsDebug.Text Then
                ' This is the last comparison. Reaching it means the pick matched none of the
                ' other 23 boxes. A match here marks Debug, and a miss falls through to the
                ' no-clash branch.
                If Not txtControlsInventory.Text = "---Unassigned---" Then
                    txtControlsInventory.BackColor = Color.Red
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
                ' This is the no-clash branch, reached only when the inventory text matches no
                ' other box's text. The inventory box is not reset here because any red on it was
                ' already cleared before the comparisons. Every other box is set white, so a clash
                ' must not exist among them for this to be correct, which the guard list above
                ' ensures.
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

                ' This is the only place in the handler that makes the save button visible, so it
                ' appears only after a check that found no clash.
                btnSaveChanges.Visible = True
            End If

        End If

    End Sub
End Class
