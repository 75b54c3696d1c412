Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Runs whenever the camera-down selection changes and checks the new choice against the other
    ''' 24 action bindings. A red back colour is the only clash state this handler reads or writes.
    ''' The handler makes btnSaveChanges visible but never hides it. The event fires after the new
    ''' item is already selected, so every early exit leaves the new text in the box. The handler
    ''' only decides the colours and whether saving is offered.
    ''' </summary>
    Private Sub txtControlsCamDown_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsCamDown.SelectedIndexChanged
        ' Guard: while any other binding is red, the new choice is not compared at all. The checks
        ' stop at the first red control found, so one message appears per change however many
        ' controls are red. Diagnostics is tested first here but compared second-last below. The
        ' guard's order only decides which test ends it, not the outcome.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' MsgBox is modal, so the player has to dismiss it before the form takes input again.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Returning here does not restore the previous selection. The new text stays shown but
            ' is neither compared nor marked.
            Exit Sub
        ElseIf txtControlsForward.BackColor = Color.Red Then
            ' Every guard branch shows this same literal, so rewording the warning means editing
            ' each copy. MsgBox is called with only a prompt, which gives an OK-only box. Its
            ' return value is dropped because the player has nothing to choose.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' Every run that finds Forward red ends here. So while Forward stays red, this handler
            ' changes no colour at all. The whitening lists further down are the only places here
            ' that could turn Forward white, and they are never reached.
            Exit Sub
        ElseIf txtControlsBackward.BackColor = Color.Red Then
            ' The test compares against the named colour Color.Red. System.Drawing colour equality
            ' also compares the known-colour identity, so a control painted with
            ' Color.FromArgb(255, 0, 0) would not count as red here even though it looks the same.
            ' Any code that marks a clash has to keep using Color.Red for these guards to see it.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
            ' Worked case: the StrafeLeft branch below has just painted CamDown and StrafeLeft red
            ' and whitened the rest. On the next camera-down change, the Diagnostics, Forward and
            ' Backward tests above find white controls. The handler therefore stops exactly here
            ' with the warning.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
            ' Worked case: CamDown and StrafeRight were marked as a pair, and the player now picks
            ' a different key for camera-down. The guard reaches this test, finds StrafeRight
            ' still red and exits. The new choice is displayed but unchecked, and CamDown also
            ' stays red because its own reset comes later in this chain.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanLeft.BackColor = Color.Red Then
            ' Every partner that a clash branch below can paint red has its own test somewhere
            ' among these 24 guards. So a pair marked by this handler is always caught on the next
            ' run, unless its colour has been changed in between. CamDown is the only control
            ' whose red is reset here instead of blocking the run.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsTiltDown.BackColor = Color.Red Then
            ' The warning appears on every camera-down change while any marking stands. Picking
            ' several keys in a row therefore produces one modal box per selection, and none of
            ' those picks is compared.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamUp.BackColor = Color.Red Then
            ' CamUp is the last control tested before CamDown's own reset. If any of these first
            ' ten bindings is red, the ElseIf chain ends before reaching CamDown's test. CamDown
            ' then keeps whatever colour it had, red included, when the handler exits.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamDown.BackColor = Color.Red Then
            ' Reached only when none of the ten controls above is red. Clearing CamDown's own red
            ' here lets a fresh choice be rechecked instead of being blocked by its own earlier
            ' marking. This runs before the zoom and menu checks below. If one of those is still
            ' red, the handler exits with CamDown already white while its partner stays red.
            txtControlsCamDown.BackColor = Color.White
        End If
        ' The same guard continues for the remaining 14 bindings, split into separate If blocks.
        ' Each still exits on the first red one, so no comparison runs unless all 24 other
        ' bindings are non-red.
        If txtControlsCamZoomIn.BackColor = Color.Red Then
            ' Worked case: CamDown and CamZoomIn were marked as a pair. On the next change none of
            ' the first ten controls is red, so the first chain reaches CamDown's test and whitens
            ' it. This test then finds CamZoomIn red and exits, leaving CamZoomIn as the only red
            ' binding.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            Exit Sub
        ElseIf txtControlsCamZoomOut.BackColor = Color.Red Then
            ' Zoom-out is tested only when zoom-in is not red, since both share this one If block.
            ' A red zoom-out left by the CamZoomOut branch below is found here after CamDown has
            ' already been whitened by the first chain.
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
        ' These blocks read only BackColor, never Text. Two bindings that share a key but were
        ' never painted red therefore do not stop the run. Only markings left by an earlier run,
        ' or set elsewhere to Color.Red, do.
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
        ' Worked case: the ToggleChat branch painted CamDown and ToggleChat red. On the next run
        ' the first chain finds its ten controls white and whitens CamDown at its own test. The
        ' zoom block and the eight single blocks before this one then pass, and this test exits.
        ' CamDown ends white and ToggleChat still red.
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
        ' Debug is the final guard. After the Debug branch below has painted its pair, all 23
        ' tests before this one find non-red controls, and the first chain resets CamDown on the
        ' way. The run then ends here with the warning.
        If txtControlsDebug.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ' This is the last point where the handler can leave without comparing anything.
            ' Beyond it the comparison chain always runs, even when CamDown is unassigned.
            Exit Sub
        End If
        ' Past the guards, no control is red, CamDown included. CamDown's text is now compared
        ' with each other binding in turn. Because this is one ElseIf chain, only the first match
        ' is acted on. For example, if CamDown equals both Forward and Store, only Forward is
        ' marked. Pairs not involving CamDown are not compared here, so a clash between two other
        ' actions is not detected by this handler.
        If txtControlsCamDown.Text = "---Unassigned---" Then
            ' The button is shown here before any comparison. Trace: CamDown and Backward both
            ' read "---Unassigned---" and Forward reads another key. This line makes the button
            ' visible, the Forward test fails, the Backward branch matches, its empty If does
            ' nothing and the chain ends. So once past the guard, an unassigned camera-down choice
            ' leaves the button visible whether or not another action is unassigned as well.
            btnSaveChanges.Visible = True
        End If
        ' Texts are compared with VB's = operator, so whether letter case counts follows the
        ' project's Option Compare setting. The chain stops at the first equal text. Example:
        ' CamDown "S", Forward "W", Backward "S", StrafeLeft "S". This test fails, the Backward
        ' test matches, and StrafeLeft is never compared on this run.
        If txtControlsCamDown.Text = txtControlsForward.Text Then
            ' "---Unassigned---" may be shared by any number of actions and is not treated as a
            ' clash. The empty branch still ends the ElseIf chain, so no later binding is compared
            ' and the Else below does not run. Colours stay as they are and btnSaveChanges is not
            ' shown for this change. The Else runs only when no other binding carries the same
            ' text, whether CamDown is unassigned or not.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                ' Both sides of the clash are marked so the player can see which two bindings
                ' collide. From then on the guard at the top makes every camera-down change exit
                ' early until the partner is no longer red.
                txtControlsCamDown.BackColor = Color.Red
                ' Forward is painted by the same run that paints CamDown. On the next camera-down
                ' change, the guard's Forward test, second in the first chain, ends the handler
                ' before CamDown's own reset is reached, so both stay red.
                txtControlsForward.BackColor = Color.Red
                ' Every other binding is set white so only the clashing pair stands out. The list
                ' is the 24 other controls minus the partner. Each branch below repeats it with
                ' its own partner left out. Adding an action therefore means adding it to every
                ' branch, to the guard and to the Else.
                txtControlsStrafeRight.BackColor = Color.White
                ' The guard let this run through only with no control red. Each assignment in this
                ' list therefore turns a non-red colour into White. It never clears an earlier
                ' clash marking; it only normalises controls that may still carry another colour,
                ' such as a designer default that is not the named White.
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                ' With these 23 assignments and the two red ones above, all 25 bindings leave this
                ' branch with a fixed colour. Exactly two are red and 23 are white, whatever
                ' colours they carried before the run.
                txtControlsDebug.BackColor = Color.White
                ' Leaving here skips the Else, so btnSaveChanges is not made visible while this
                ' clash stands.
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsBackward.Text Then
            ' The unassigned skip is decided only after this ElseIf was already chosen. Example:
            ' CamDown and Backward both "---Unassigned---", Forward "W". This branch is taken,
            ' nothing is painted, and no binding later in the chain is examined.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
                ' Backward is the binding left out of this branch's whitening list, and Forward
                ' takes its place there. Each branch's list names the same 23 controls apart from
                ' its own partner.
                txtControlsBackward.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsStrafeLeft.Text Then
            ' A match here implies CamDown's text differed from both Forward and Backward, since
            ' those tests came first and failed. Example: CamDown "A", Forward "W", Backward "S",
            ' StrafeLeft "A". This branch paints CamDown and StrafeLeft red and the other 23
            ' white.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                ' CamDown turns red again here even if the guard's reset whitened it earlier in
                ' this same run. That reset only lets the new text be compared; a fresh clash
                ' always ends with CamDown marked.
                txtControlsCamDown.BackColor = Color.Red
                txtControlsStrafeLeft.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsStrafeRight.Text Then
            ' Fourth test in the chain. If CamDown equals StrafeRight and also StrafeLeft, the
            ' StrafeLeft branch above wins. StrafeRight is then painted white in that branch's
            ' list rather than red.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
                txtControlsStrafeRight.BackColor = Color.Red
                ' The order of these lines differs between branches and has no effect. Only the
                ' final colour of each control counts.
                txtControlsPanLeft.BackColor = Color.White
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsPanLeft.Text Then
            ' Worked case for the unassigned skip at this depth: CamDown "---Unassigned---",
            ' Forward through StrafeRight on other keys, PanLeft "---Unassigned---". The four
            ' earlier tests fail, this one matches, and the empty If leaves every colour exactly
            ' as it was.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
                ' PanLeft becomes red only for an assigned key that none of Forward, Backward,
                ' StrafeLeft or StrafeRight holds. This pair is then the only clash the run
                ' reports.
                txtControlsPanLeft.BackColor = Color.Red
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
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsPanRight.Text Then
            ' Only the displayed Text of the two controls takes part; no index or key code is
            ' compared. Two items that show the same text count as the same key. Items whose text
            ' differs in any way the string comparison notices do not match.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
                txtControlsPanRight.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsTiltUp.Text Then
            ' Example: CamDown "R", TiltUp "R", Hotkey "R", nothing earlier on "R". TiltUp is
            ' reached first, so this branch paints CamDown and TiltUp red. Hotkey is painted white
            ' by the list below even though it carries the same key.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
                txtControlsTiltUp.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsTiltDown.Text Then
            ' With CamDown unassigned, reaching this branch means TiltDown is the first binding in
            ' the chain that is also unassigned. An earlier unassigned binding would have ended
            ' the chain sooner.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
                ' On the next camera-down change the guard finds this red TiltDown at the ninth
                ' test of the first chain. CamDown's reset comes after CamUp in that chain, so it
                ' is skipped and CamDown stays red too.
                txtControlsTiltDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsCamUp.Text Then
            ' CamUp is the last binding compared before the two zoom bindings. A match here
            ' whitens both zoom controls in the list below, including a zoom binding that shares
            ' the same key.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
                ' CamUp and CamDown painted as a pair are both in the first guard chain, with
                ' CamUp tested first. On the next run the CamUp test exits, and CamDown's reset
                ' just after it is never reached.
                txtControlsCamUp.BackColor = Color.Red
                txtControlsPanLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsPanRight.BackColor = Color.White
                txtControlsTiltUp.BackColor = Color.White
                txtControlsTiltDown.BackColor = Color.White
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsCamZoomIn.Text Then
            ' Zoom-in is compared before zoom-out, so if CamDown matches both, only zoom-in is
            ' marked.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                ' Zoom-in is the tenth comparison, right after CamUp, so a match here means
                ' CamDown's key differs from all nine movement and camera bindings above. Example:
                ' CamDown, CamZoomIn and CamZoomOut all read "Mouse Scroll Wheel". This branch
                ' paints CamDown and CamZoomIn red, and CamZoomOut is whitened in the list below.
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsCamZoomOut.Text Then
            ' Unlike the other branches, this one has no unconditional Exit Sub after the
            ' whitening. Falling out of the chain reaches the end of the handler, since nothing
            ' follows the chain, so the result is the same.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                ' Example: CamDown "Q", CamZoomIn "E", CamZoomOut "Q", nothing earlier on "Q". The
                ' zoom-in test fails and this one matches. CamDown and CamZoomOut turn red while
                ' the 23 others are painted white below.
                txtControlsCamDown.BackColor = Color.Red
                txtControlsCamZoomOut.BackColor = Color.Red
                ' This list leaves out only CamZoomOut. CamZoomIn is set white here and may be
                ' turned red again just below.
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
                ' CamDown's key, so it stays white when CamDown matches zoom-out on a different key.
                If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsCamDown.Text Then
                    txtControlsCamZoomIn.BackColor = Color.Red
                    Exit Sub
                End If
            End If
        ElseIf txtControlsCamDown.Text = txtControlsHotkey.Text Then
            ' First of the non-camera bindings in the chain. Example: CamDown "H", every movement,
            ' camera and zoom binding on other keys, Hotkey "H", Store "H". This branch paints
            ' CamDown and Hotkey red, and Store is whitened below although it shares the key.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                ' As in every clash branch, CamDown is set red before the partner. Both
                ' assignments happen within this one synchronous handler, before control returns
                ' to the form's message loop, so no repaint can show one without the other.
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsActionMenu.Text Then
            ' Reached only after twelve failed tests, Forward through Hotkey. A match here means
            ' CamDown's text is shared with ActionMenu but with none of the movement, camera, zoom
            ' or hotkey bindings.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
        ElseIf txtControlsCamDown.Text = txtControlsInventory.Text Then
            ' Inventory's guard test is a separate If block after the first chain. An Inventory
            ' red painted here is caught on the next run only after CamDown has already been reset
            ' to white there.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
        ElseIf txtControlsCamDown.Text = txtControlsWorkOrder.Text Then
            ' Worked case where the skip leaves no marking: CamDown and WorkOrder both
            ' "---Unassigned---", the fourteen earlier bindings on other keys. The run ends here
            ' with no colour change. The button was already made visible before the chain started.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsSkills.Text Then
            ' Skills, Stats and Finances are compared in that order. CamDown equal to Stats and
            ' Finances but not to Skills ends at the Stats branch. Finances is then painted white
            ' in that branch's list.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsStats.Text Then
            ' Seventeenth comparison. Sixteen tests have failed by the time this one runs, so
            ' every binding from Forward through Skills holds a text different from CamDown's.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsFinances.Text Then
            ' Eighteenth comparison. The pair painted here stops every later camera-down change at
            ' the guard until Finances is no longer red. Its guard test sits in its own If block
            ' after CamDown's reset, so CamDown is whitened on each of those runs.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
        ElseIf txtControlsCamDown.Text = txtControlsStore.Text Then
            ' Nineteenth comparison. If CamDown and Store share an assigned key and no earlier
            ' binding does, CamDown and Store turn red. The remaining 23 controls are set white,
            ' including any that held some other non-red colour.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsToggleChat.Text Then
            ' Example: CamDown "C", ToggleChat "C", ToggleInspect "C", nothing earlier on "C".
            ' This branch matches first and paints CamDown and ToggleChat red. ToggleInspect is
            ' painted white below even though it shares the key.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsToggleInspect.Text Then
            ' Twenty-first comparison, after ToggleChat. A match means CamDown's key is shared
            ' with ToggleInspect but with none of the twenty bindings before it in the chain.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsToggleBuildBreak.Text Then
            ' A ToggleBuildBreak partner is found by the next run's guard only near its end. First
            ' CamDown is reset, and the zoom tests and Hotkey through ToggleInspect, all whitened
            ' by this branch, must come up non-red.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsDiagnostics.Text Then
            ' A Diagnostics partner painted here is caught first of all on the next run, because
            ' Diagnostics heads the first guard chain. That run shows the warning without reaching
            ' CamDown's reset, so both stay red.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        ElseIf txtControlsCamDown.Text = txtControlsDebug.Text Then
            ' Debug is compared last, so it is marked only when CamDown matches no earlier
            ' binding.
            If txtControlsCamDown.Text = "---Unassigned---" Then
            Else
                txtControlsCamDown.BackColor = Color.Red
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
                Exit Sub
            End If
        Else
            ' Reached when no other binding shares CamDown's text, including the case where
            ' CamDown is "---Unassigned---" and no other action is. All 24 others are set white.
            ' CamDown itself is left alone because the guard already ensured it is not red.
            txtControlsForward.BackColor = Color.White
            ' The guard only proved these controls are not Color.Red. Any other colour they carry
            ' is replaced by White in this list, so after it every binding except CamDown is
            ' exactly Color.White.
            txtControlsBackward.BackColor = Color.White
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
            ' Debug is the last binding set white. At this point CamDown is whatever non-red
            ' colour the guard left it, white if the guard reset it from red, and every other
            ' binding is white.
            txtControlsDebug.BackColor = Color.White
            ' This is the only place saving is offered. CamDown has been compared with every other
            ' binding, and the guard ensured no other control is marked red, so no clash is marked
            ' anywhere. This handler never sets the button back to hidden. Once shown, it stays
            ' visible through later clashes found here.
            btnSaveChanges.Visible = True
        End If
    End Sub
End Class
