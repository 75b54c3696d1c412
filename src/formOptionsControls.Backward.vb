Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs when a different key is picked for moving backward. A red BackColor is the only record
    ''' of an unresolved duplicate. While any box is red, this handler does not re-check; it only
    ''' shows a message. When no box is red, Backward's text is compared with every other action in
    ''' a fixed order, and only the first match is flagged.
    ''' </summary>
    Private Sub txtControlsBackward_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsBackward.SelectedIndexChanged

        'Check for duplicate key assignments first

        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' The message does not name the clashing box, so the red highlight is the only sign of
            ' which one it is. Diagnostics and Forward are tested before Backward's own red is
            ' cleared, so leaving through either of these first two checks keeps Backward's colour
            ' as it was.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Colours are compared with =, which for System.Drawing.Color checks whether the
            ' colour was made from a known colour as well as its ARGB value. Only a BackColor
            ' assigned from Color.Red therefore counts as red here; a red built with
            ' Color.FromArgb would not stop the handler. Code that marks a clash has to use
            ' Color.Red, as every red assignment in this method does.
            Exit Sub
        End If

        ' A Forward-Backward clash flagged on an earlier pass is caught here, before Backward is
        ' whitened, so both boxes stay red.
        If txtControlsForward.BackColor = Color.Red Then
            ' MsgBox is modal, so nothing else in this handler runs until the user dismisses it,
            ' and the handler then leaves without changing any colour. The key just chosen for
            ' Backward stays selected but is not compared with the others on this pass. Nothing
            ' here reverts it, so it is only checked on a later call that gets past all the red
            ' tests.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Trace: an earlier pass set Backward and Forward red, and the user now picks a key
            ' that no other action uses. This exit is still taken, so both boxes stay red and the
            ' new key goes unchecked. While Forward is red, every call of this method ends at this
            ' check or the one before it, before any colour is set, so no call of this method can
            ' clear Forward.
            Exit Sub
        End If

        'If not, then proceed with this Key Assignment Textbox
        If txtControlsBackward.BackColor = Color.Red Then
            ' Clearing Backward lets the comparison below run only when Backward is the sole red
            ' box. If its partner is still red, one of the checks below exits, and Backward has
            ' already been turned white.
            txtControlsBackward.BackColor = Color.White
        End If
        ' From here on Backward is already white, so an exit leaves only the other box of the pair
        ' red.
        If txtControlsStrafeLeft.BackColor = Color.Red Then
            ' A red StrafeLeft need not involve Backward. This method sets red only on Backward
            ' and at most two other boxes, so a pair such as StrafeLeft with PanLeft is never
            ' marked by it, yet such a pair blocks this handler just the same. The message is the
            ' same whichever box is red, so the user cannot tell a clash with Backward from one
            ' elsewhere.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Trace: an earlier pass flagged Backward with StrafeLeft. On this call Backward is
            ' turned white a few lines up and this exit is then taken, so StrafeLeft alone shows
            ' red. A further change to Backward finds Backward white and comes straight back here,
            ' so Backward stays white for as long as StrafeLeft is red.
            Exit Sub
        End If
        ' The checks from StrafeLeft to Debug can be put in any order without changing the result.
        ' Each one ends the call with the same message and no colour change, and only the first
        ' red box found decides where the call stops. The split around Backward's own reset has to
        ' stay as it is, with Diagnostics and Forward before it and every other box after it.
        If txtControlsStrafeRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' Each test in this run reads only BackColor and never Text. Two boxes that share a key
        ' but are still white therefore do not stop the handler here. Such a clash is found only
        ' by the comparisons further down, and only if it involves Backward.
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
        ' Between Backward's reset and any exit in this run, no colour is written. A stop here
        ' therefore has two visible effects: the message, and Backward turning white if it had
        ' been red.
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
        ' Trace of the three-way zoom case: a pass left Backward, CamZoomIn and CamZoomOut red,
        ' and Backward is then changed again. Diagnostics and Forward are not red, Backward is
        ' turned white, the checks from StrafeLeft to CamDown pass, and this test exits. The
        ' screen then shows both zoom boxes red and Backward white, whatever key Backward now
        ' holds.
        If txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
        ' An earlier pass that left Backward and CamZoomOut red, with CamZoomIn white, makes a new
        ' pass stop here, again after Backward has been whitened. CamZoomIn is tested first, so
        ' the three-way zoom case never reaches this line.
        If txtControlsCamZoomOut.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If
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
        ' Passing a check only means that the box's BackColor is not Color.Red. A box left in some
        ' other colour is not treated as a clash, and whichever branch runs below turns it white.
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
        ' Debug is the last box tested. Together with the checks above, all 25 boxes have now been
        ' tested, so past this block no box is red and any red below is set in this call.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        End If

        'Duplicate Hotkey check

        If txtControlsBackward.Text = "---Unassigned---" Then
            ' Every match branch below guards its recolouring with a test for this same literal,
            ' so the placeholder text is written out in many places. Renaming it means changing
            ' every copy. Otherwise an unassigned Backward would be flagged as a clash with
            ' whichever other action is also unassigned.
            btnSaveChanges.Visible = True
        End If
        ' Each comparison uses VB's = on the boxes' Text, so the result follows the Option Compare
        ' setting in effect. Under the default binary setting, two texts that differ only in
        ' letter case count as different keys and raise no clash. Only Backward is compared
        ' against the others here; pairs that do not involve Backward are never examined by this
        ' method.
        If txtControlsBackward.Text = txtControlsForward.Text Then
            ' A match on "---Unassigned---" is not a clash, and this branch does nothing. Because
            ' ElseIf stops at the first match, no later action is compared and no box is recoloured;
            ' the save button was shown just above. An unassigned Backward therefore ends the
            ' handler at the first action in this order that is also unassigned. Only if no other
            ' action is unassigned does it reach the final Else and show the save button.
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                ' The pair is marked red and every other box is set white, whatever its colour.
                ' Since no box can be red at this point, these resets only matter for colours
                ' other than red and white. Each branch lists every box except its pair, so a new
                ' action box has to be added to every such list, to the red checks above and to
                ' this chain.
                txtControlsBackward.BackColor = Color.Red
                ' Trace: Backward and Forward hold the same assigned key. No box is red, so the
                ' checks above pass. The Forward test matches first and the placeholder test
                ' fails, so this pair turns red, the other 23 boxes turn white, and the chain
                ' ends. If nothing else changes the colours, the next call stops at the Forward
                ' red check before Backward is whitened, so this pair stays fully red.
                txtControlsForward.BackColor = Color.Red
                ' Counted out, this branch writes 25 BackColor values, two red and 23 white. Every
                ' clash branch below writes the same 25, so a list that comes to more or fewer has
                ' lost or doubled a box.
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If

        ElseIf txtControlsBackward.Text = txtControlsStrafeLeft.Text Then
            ' Reached only when Backward differs from Forward, so Forward takes precedence. With
            ' Backward, Forward and StrafeLeft all on the same key, only Backward and Forward are
            ' flagged, and StrafeLeft stays white.
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                ' Trace: Forward holds a different key while Backward and StrafeLeft share one.
                ' The Forward test fails and this test matches, so Backward and StrafeLeft turn
                ' red and Forward is whitened on the next line. Forward cannot be red at this
                ' point, because a red Forward would have ended the call earlier.
                txtControlsBackward.BackColor = Color.Red
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If

        ElseIf txtControlsBackward.Text = txtControlsStrafeRight.Text Then
            ' Reaching this test with Backward unassigned means Forward and StrafeLeft both hold
            ' other texts while StrafeRight also holds the placeholder. The empty branch ends the
            ' chain, so nothing is recoloured and the boxes from PanLeft on are not compared.
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                ' Trace with three boxes on one key: Backward, StrafeRight and PanLeft share it,
                ' while Forward and StrafeLeft differ. StrafeRight is tested first, so it and
                ' Backward turn red and PanLeft is whitened below. Once StrafeRight has another
                ' key and no box is red, a later Backward change reaches the PanLeft test and
                ' flags that pair.
                txtControlsBackward.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If

        ElseIf txtControlsBackward.Text = txtControlsPanLeft.Text Then
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                ' Trace: Backward and PanLeft share a key and the three actions tested before
                ' PanLeft differ. This pair turns red, and StrafeRight, which the previous branch
                ' would have coloured red, is in this branch's white list. With each partner in
                ' turn, the only change between branches is which box moves from the white list
                ' into the red pair.
                txtControlsBackward.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If

        ElseIf txtControlsBackward.Text = txtControlsPanRight.Text Then
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                ' With Backward, PanRight and TiltUp on one key, only PanRight is flagged, because
                ' this ElseIf is reached before the TiltUp test. TiltUp is whitened below, and its
                ' clash stays unmarked until PanRight holds another key.
                txtControlsBackward.BackColor = Color.Red
                txtControlsPanRight.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If

        ElseIf txtControlsBackward.Text = txtControlsTiltUp.Text Then
            ' A Backward that reaches this test has already differed from five actions, Forward
            ' through PanRight. If it is unassigned here, those five hold real keys and TiltUp
            ' holds the placeholder, and the empty inner branch leaves every colour as it was.
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                txtControlsBackward.BackColor = Color.Red
                txtControlsTiltUp.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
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

        ElseIf txtControlsBackward.Text = txtControlsTiltDown.Text Then
            ' If Backward matches both tilt boxes, the TiltUp test above is taken, so this test is
            ' reached only when TiltUp holds a different text.
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                txtControlsBackward.BackColor = Color.Red
                txtControlsTiltDown.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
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
                txtControlsDebug.BackColor = Color.White
            End If

        ElseIf txtControlsBackward.Text = txtControlsCamUp.Text Then
            ' Reaching this test means Backward's text differed from seven actions, Forward
            ' through TiltDown. A match here flags CamUp even if CamDown or a later box holds the
            ' same key.
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                txtControlsBackward.BackColor = Color.Red
                txtControlsCamUp.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If

        ElseIf txtControlsBackward.Text = txtControlsCamDown.Text Then
            ' CamDown is the last test of the outer chain. The remaining actions are compared in
            ' the Else below, where the zoom tests are split from the rest of the chain.
            If txtControlsBackward.Text = "---Unassigned---" Then
            Else
                ' When Backward equals CamDown and also either zoom box, the zoom boxes are
                ' whitened here and never compared. The zoom tests sit in the Else of this chain,
                ' and that Else is skipped once this branch is taken.
                txtControlsBackward.BackColor = Color.Red
                txtControlsCamDown.BackColor = Color.Red
                txtControlsForward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If

        Else
            ' This test is a separate If rather than another ElseIf. That way a Backward matching
            ' CamZoomIn can still fall through to the CamZoomOut test that opens the next chain;
            ' the two exits below decide whether it does.
            If txtControlsBackward.Text = txtControlsCamZoomIn.Text Then
                ' This Exit Sub keeps an unassigned Backward out of the chain below. That chain
                ' would otherwise compare the placeholder against CamZoomOut and the remaining
                ' actions and, if none of them is unassigned, end at the final Else.
                If txtControlsBackward.Text = "---Unassigned---" Then
                    ' An unassigned match with CamZoomIn ends the handler with the same outcome as
                    ' the empty unassigned branches elsewhere: nothing is recoloured and the save
                    ' button is untouched.
                    Exit Sub
                Else
                    ' Trace: Backward and CamZoomIn share a key that CamZoomOut does not hold. All
                    ' nine tests of the outer chain failed, so this block marks Backward and
                    ' CamZoomIn red, whitens the rest, and leaves at the test further down.
                    ' CamZoomOut is whitened here, so if it also matches, the next block sets it
                    ' red again.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsCamZoomIn.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsStrafeLeft.BackColor = Color.White
                    txtControlsStrafeRight.BackColor = Color.White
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
                    ' When CamZoomOut holds a different value, leaving here keeps the chain below
                    ' from running. Otherwise that chain could reach its final Else, which whitens
                    ' every box and shows the save button over this clash.
                    If txtControlsBackward.Text <> txtControlsCamZoomOut.Text Then
                        Exit Sub
                    End If
                End If
            End If

            ' Reached either with no CamZoomIn match, or with Backward matching both zoom boxes.
            ' In the second case this branch re-marks the pair as Backward and CamZoomOut, and its
            ' list below sets CamZoomIn back to white.
            If txtControlsBackward.Text = txtControlsCamZoomOut.Text Then
                ' Reaching this test with Backward unassigned means CamZoomOut holds the
                ' placeholder too while CamZoomIn does not, because an unassigned CamZoomIn match
                ' exits above. The branch is then empty, the ElseIf tests from Hotkey on are
                ' skipped, and nothing is recoloured.
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' When Backward matches CamZoomOut but not CamZoomIn, the CamZoomIn block was
                    ' skipped, and this branch alone sets the colours. Backward and CamZoomOut
                    ' turn red, and CamZoomIn is whitened below along with the rest.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsCamZoomOut.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
                    txtControlsStrafeLeft.BackColor = Color.White
                    txtControlsStrafeRight.BackColor = Color.White
                    txtControlsPanLeft.BackColor = Color.White
                    txtControlsPanRight.BackColor = Color.White
                    txtControlsTiltUp.BackColor = Color.White
                    txtControlsTiltDown.BackColor = Color.White
                    txtControlsCamUp.BackColor = Color.White
                    txtControlsCamDown.BackColor = Color.White
                    ' When all three share a key, this undoes the red that the CamZoomIn block set
                    ' on CamZoomIn; only the check below puts it back.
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
                    ' Worked case: Backward, CamZoomIn and CamZoomOut all on "Mouse Scroll Wheel"
                    ' end with all three red. If all three share any other value, only Backward
                    ' and CamZoomOut stay red and CamZoomIn ends white. The test looks only at
                    ' CamZoomIn's text and requires it to equal Backward's, so CamZoomIn stays
                    ' white when Backward matches CamZoomOut on a different key.
                    If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsBackward.Text Then
                        txtControlsCamZoomIn.BackColor = Color.Red
                        Exit Sub   'dont let it blank the txtboxes
                    End If
                End If

            ElseIf txtControlsBackward.Text = txtControlsHotkey.Text Then
                ' Each remaining branch is reached only when Backward differed from every action
                ' tested before it, both zoom boxes included. So only the first match in this
                ' order is flagged, and any later duplicate stays white.
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' The CamZoomIn block cannot have coloured anything on a pass that reaches
                    ' this branch. A CamZoomIn match either exits above or also matches
                    ' CamZoomOut, which takes the If before this ElseIf. So the zoom whites below
                    ' override nothing set earlier in this call.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsHotkey.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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

            ElseIf txtControlsBackward.Text = txtControlsActionMenu.Text Then
                ' An unassigned Backward reaches this empty branch only when the twelve actions
                ' tested before ActionMenu, Forward through Hotkey, hold other texts and
                ' ActionMenu holds the placeholder.
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' Trace: Backward and ActionMenu share an assigned key that no earlier action
                    ' holds. Both turn red, the other 23 boxes turn white, and the save button
                    ' keeps whatever visibility it had. On the next Backward change, Backward is
                    ' whitened and the call stops at the ActionMenu red check.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsActionMenu.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsBackward.Text = txtControlsInventory.Text Then
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' In every branch the white list follows the comparison order from Forward to
                    ' Debug, with Backward and the partner left out. Checking a list against that
                    ' order is a quick way to find a box that was dropped.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsInventory.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                End If

            ElseIf txtControlsBackward.Text = txtControlsWorkOrder.Text Then
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsWorkOrder.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                End If

            ElseIf txtControlsBackward.Text = txtControlsSkills.Text Then
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' Stats comes after Skills in this order. With Backward, Skills and Stats on
                    ' one key, only Skills is flagged; Stats is whitened a little further down and
                    ' is compared only after Skills holds a different key.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsSkills.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsBackward.Text = txtControlsStats.Text Then
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsStats.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsBackward.Text = txtControlsFinances.Text Then
                ' An unassigned Backward ends up in this empty branch only when the seventeen
                ' actions before Finances hold other texts and Finances holds the placeholder.
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsFinances.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsBackward.Text = txtControlsStore.Text Then
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsStore.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsBackward.Text = txtControlsToggleChat.Text Then
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' With Backward, ToggleChat and Diagnostics on one key, ToggleChat is flagged
                    ' and Diagnostics is whitened, even though Diagnostics is the first box in the
                    ' red checks.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsToggleChat.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsBackward.Text = txtControlsToggleInspect.Text Then
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsToggleInspect.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsBackward.Text = txtControlsToggleBuildBreak.Text Then
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' After this flag, a later Backward change whitens Backward and then stops at
                    ' the ToggleBuildBreak red check, the second to last in that run.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsToggleBuildBreak.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                End If

            ElseIf txtControlsBackward.Text = txtControlsDiagnostics.Text Then
                ' Diagnostics is the first box in the red checks but near the end of this order. A
                ' Diagnostics clash is therefore flagged only when Backward matches no action
                ' tested before it.
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' Trace: Backward and Diagnostics share a key that no earlier action holds,
                    ' and both turn red. The pairs from StrafeLeft to Debug lose Backward's red on
                    ' the next Backward change, but this pair stays fully red. The Diagnostics red
                    ' check is the very first test, and it exits before Backward is whitened; a
                    ' Forward pair behaves the same way.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsDiagnostics.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If

            ElseIf txtControlsBackward.Text = txtControlsDebug.Text Then
                ' Debug is the last candidate, so a Debug clash is flagged only when every other
                ' action holds a different key.
                If txtControlsBackward.Text = "---Unassigned---" Then
                Else
                    ' After this flag, a later Backward change passes Diagnostics and Forward and
                    ' whitens Backward. It then runs through the whole list of red checks down to
                    ' Debug before exiting, which leaves Debug red alone.
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsDebug.BackColor = Color.Red
                    txtControlsForward.BackColor = Color.White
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                End If

            Else
                ' Reached only when Backward's text differs from all 24 other boxes. Every box,
                ' Backward included, is set white.
                txtControlsForward.BackColor = Color.White
                ' Backward is set white here too. It is already white at this point unless it held
                ' some other colour, because any red on it was cleared at the reset before the
                ' comparisons.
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                ' After this line all 25 boxes are white, so the next call passes every red check
                ' and compares Backward afresh.
                txtControlsDebug.BackColor = Color.White

                ' This is the only place the handler touches the save button, and it only ever
                ' sets it to visible. None of the clash or unassigned paths change it, so a button
                ' shown on an earlier pass stays visible after a later clash is flagged.
                btnSaveChanges.Visible = True
            End If
        End If

    End Sub

End Class
