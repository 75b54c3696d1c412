Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the statistics key selection changes. It first refuses to re-check while any
    ''' other action's box is red. It then compares the new key with every other action's key in a
    ''' fixed order, marks the first clash it finds, and shows the save button only when there is no
    ''' clash at all. Example: Stats and Forward both "F1" turns those two boxes red and all others
    ''' white. Stats "F5" with no other box on "F5" leaves every box white and shows the save
    ''' button.
    ''' </summary>
    Private Sub txtControlsStats_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles txtControlsStats.SelectedIndexChanged
        ' A red background is the only record of a clash that this handler reads or writes. The
        ' colour must be set with Color.Red itself. System.Drawing.Color equality also compares
        ' the known-colour identity, so a red built from ARGB values would not match here. The
        ' chain is ElseIf, so only the first red box found is acted on.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' The new selection stays in the box but is not compared. It is checked only on a
            ' later change, once no other box is red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsForward.BackColor = Color.Red Then
            ' After this handler marks Stats and Forward red, a later change to Stats stops here
            ' on Forward's red. Stats' own reset at the end of this chain is never reached, so
            ' that pair is not cleared by choosing a new Stats key. Example: Stats and Forward are
            ' both "F1" and both red. Choosing "F5" for Stats shows the message, keeps "F5" in the
            ' box and leaves both boxes red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsBackward.BackColor = Color.Red Then
            ' Every guard branch shows the same text and names no box, so the red colour is the
            ' user's only pointer to which pair clashes. MsgBox is modal: the handler waits here
            ' until the message is closed, then returns with no colour or button change.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
            ' When several boxes are red, the one that stops the call is simply the first in this
            ' list. Diagnostics comes first, then the boxes in comparison order from Forward
            ' onward. The message text is the same for all of them, so the order changes nothing
            ' the user sees.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
            ' The guard reads only colours, never Text. A box that holds a duplicate key but was
            ' never painted red does not stop this handler. That clash is found later by the
            ' comparison chain instead. Example: Stats "F1" with Forward "F1", and Forward white
            ' on entry, passes the guard and is caught at the first comparison.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsPanLeft.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsPanRight.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsTiltUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsTiltDown.BackColor = Color.Red Then
            ' The guard only reports and returns. It never clears a red box other than Stats
            ' itself, so a box found red here stays red after the call.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsCamUp.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsCamDown.BackColor = Color.Red Then
            ' CamDown has a separate If in the comparison chain below, but here it is an ordinary
            ' ElseIf, so a red CamDown ends the call exactly like its neighbours.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsCamZoomIn.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsCamZoomOut.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsHotkey.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsActionMenu.BackColor = Color.Red Then
            ' Each guard branch keeps MsgBox and Exit Sub on one line, joined by the colon
            ' statement separator. If a branch is rewritten over several lines, the Exit Sub must
            ' stay inside that branch. Otherwise control continues into the second guard chain and
            ' the comparisons with a red box still on the form.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsInventory.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsWorkOrder.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsSkills.BackColor = Color.Red Then
            ' Skills is the last box in this first chain. If it is not red, only Stats' own colour
            ' is left to test before the second chain begins.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsStats.BackColor = Color.Red Then
            ' Runs only when Stats is red and no box tested above it is red. In the shown code
            ' Stats is painted red only together with a partner. So this line runs when that
            ' partner is Finances, Store, ToggleChat, ToggleInspect, ToggleBuildBreak or Debug, or
            ' when the partner has since turned white. A clash found below paints Stats red again.
            ' A clean result leaves it white.
            txtControlsStats.BackColor = Color.White
        End If
        ' This second chain runs after the reset above. If one of Finances through Debug is red,
        ' the handler returns with the Stats box already turned white. Together the two chains
        ' cover all 24 other action boxes.
        If txtControlsFinances.BackColor = Color.Red Then
            ' This is a separate If, not part of the chain above, so it runs on every call that
            ' got past the first guard, whether or not Stats was reset. Example: with Stats white
            ' and Store red, the first chain falls through and this chain stops at Store.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsStore.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsToggleChat.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsToggleInspect.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsToggleBuildBreak.BackColor = Color.Red Then
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        ElseIf txtControlsDebug.BackColor = Color.Red Then
            ' Once Debug is passed, no box other than Stats is Color.Red. Stats itself is not red
            ' either: a red Stats was set white above, or the call already returned on an earlier
            ' red box.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.") : Exit Sub
        End If
        ' Past the guard no other box is red, so each branch below leaves at most two red boxes:
        ' Stats and the first action that shares its key. The comparison order is Forward,
        ' Backward, StrafeLeft, StrafeRight, PanLeft, PanRight, TiltUp, TiltDown, CamUp, CamDown,
        ' CamZoomIn, CamZoomOut, Hotkey, ActionMenu, Inventory, WorkOrder, Skills, Finances,
        ' Store, ToggleChat, ToggleInspect, ToggleBuildBreak, Diagnostics, Debug. If Stats matches
        ' two actions, only the earlier one in that order is marked. The later one is found only
        ' after the first pair is resolved.
        If txtControlsStats.Text = "---Unassigned---" Then
            ' Shows the save button as soon as Stats is unassigned, before any comparison. Nothing
            ' later in the handler hides the button. So an unassigned Stats that passes the guard
            ' always leaves the button visible, even when another box is also unassigned and a "Do
            ' nothing" branch is taken. Example: Stats and Forward both "---Unassigned---" shows
            ' the button here and then changes no colour.
            btnSaveChanges.Visible = True
        End If
        ' The test compares the displayed Text strings, so two boxes clash whenever they show
        ' identical text. Each ElseIf is tried only after every earlier test failed. The
        ' unassigned marker must match "---Unassigned---" exactly to be treated as unassigned.
        ' Example: Stats "F2", Forward "W", Backward "F2" fails here and takes the Backward
        ' branch.
        If txtControlsStats.Text = txtControlsForward.Text Then
            ' Two actions left at "---Unassigned---" have equal text but do not count as a clash,
            ' so nothing is coloured. The match still ends the chain. Later comparisons are
            ' skipped and this call does not show the save button.
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                ' The pair is marked red and every other action box is set white. Each clash
                ' branch repeats this full list with its own partner left out. A new action box
                ' has to be added to both guard chains, to every reset list, to the final Else and
                ' as its own comparison branch. Without all of these it is never flagged, cleared
                ' or counted by this handler.
                txtControlsStats.BackColor = Color.Red
                txtControlsForward.BackColor = Color.Red
                ' Each reset assignment sets Color.White outright. A box that entered with any
                ' other non-red colour, such as a designer default, therefore also ends white.
                ' Leaving a name out of a list would leave that box with whatever colour it had on
                ' entry.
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStats.Text = txtControlsBackward.Text Then
            ' Reached only when Stats differs from Forward, so Forward is among the boxes reset
            ' white. Example: Stats "S", Forward "W", Backward "S" leaves Stats and Backward red
            ' and every other box white. The save button is not touched, because the early
            ' unassigned check did not run for "S".
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStats.Text = txtControlsStrafeLeft.Text Then
            ' StrafeLeft is tested before StrafeRight, so a Stats key shared by both strafe boxes
            ' marks only StrafeLeft. Example: Stats, StrafeLeft and StrafeRight all "A" gives red
            ' Stats and StrafeLeft. StrafeRight is set white by this list even though it holds the
            ' same key.
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStats.Text = txtControlsStrafeRight.Text Then
            ' Reached when Stats matches none of Forward, Backward or StrafeLeft. Example: Stats
            ' "D", StrafeRight "D", PanLeft "D". This branch wins over PanLeft, which the reset
            ' list below sets white.
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                ' This reset list starts with PanLeft instead of StrafeRight. It covers the same
                ' 23 boxes, so the order of the assignments has no effect.
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStats.Text = txtControlsPanLeft.Text Then
            ' An unassigned Stats that equals an unassigned PanLeft ends the chain here with no
            ' colour change. Any later box that is also unassigned is never compared on this call.
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStats.Text = txtControlsPanRight.Text Then
            ' Reached when Stats differs from Forward through PanLeft but equals PanRight.
            ' Example: Stats "E", PanLeft "Q", PanRight "E" leaves Stats and PanRight red and
            ' PanLeft white.
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStats.Text = txtControlsTiltUp.Text Then
            ' Example: Stats "R", TiltUp "R", TiltDown "F" leaves Stats and TiltUp red. TiltDown,
            ' though it holds a different key, is still set white, like every box outside the
            ' pair.
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStats.Text = txtControlsTiltDown.Text Then
            ' TiltDown is reached only after TiltUp failed, so a key shared by Stats and both tilt
            ' boxes marks TiltUp, never TiltDown.
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        ElseIf txtControlsStats.Text = txtControlsCamUp.Text Then
            ' CamUp is the last test of this ElseIf chain. If it fails, control moves to the Else
            ' below, where the remaining comparisons run in two further If blocks.
            If txtControlsStats.Text = "---Unassigned---" Then
                'Do nothing.
            Else
                txtControlsStats.BackColor = Color.Red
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                txtControlsDebug.BackColor = Color.White
            End If
        Else
            ' CamDown is tested in its own If inside the Else rather than as another ElseIf. It
            ' therefore needs its own exits to keep control from falling into the CamZoomIn chain
            ' below.
            If txtControlsStats.Text = txtControlsCamDown.Text Then
                ' For an unassigned Stats matching an unassigned CamDown, the unassigned check
                ' above the comparisons has already made the save button visible. The return below
                ' leaves it shown.
                If txtControlsStats.Text = "---Unassigned---" Then
                    ' This return keeps an unassigned Stats matching an unassigned CamDown from
                    ' continuing into the CamZoomIn chain. That chain could otherwise reach its
                    ' final Else and show the save button. The handler ends here with no colour
                    ' change, matching what the other unassigned branches leave behind.
                    Exit Sub
                Else
                    ' Reached when Stats matches none of Forward through CamUp but equals CamDown.
                    ' Example: Stats "C", CamDown "C", CamZoomIn "C". CamDown wins, and the return
                    ' after the reset list keeps CamZoomIn from being tested, so CamZoomIn stays
                    ' white.
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                    ' Returning here keeps the CamDown clash red. Falling through would run the
                    ' CamZoomIn chain, and if Stats matched nothing there its final Else would set
                    ' CamDown white and show the save button.
                    Exit Sub
                End If
            End If
            ' From here the comparisons resume as one ElseIf chain, so at most one of the
            ' remaining branches runs before the method ends.
            If txtControlsStats.Text = txtControlsCamZoomIn.Text Then
                ' Control reaches here only when Stats also differs from CamDown, because both
                ' CamDown paths return. Example: Stats "Z", CamDown "X", CamZoomIn "Z" leaves
                ' Stats and CamZoomIn red.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                End If
            ElseIf txtControlsStats.Text = txtControlsCamZoomOut.Text Then
                ' Example: Stats "X", CamZoomIn "Y", CamZoomOut "X". The CamZoomIn test fails,
                ' this branch paints Stats and CamZoomOut red, and CamZoomIn is set white.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsHotkey.Text Then
                ' Reached after the eleven earlier comparisons, Forward through CamZoomOut, all
                ' fail. A Hotkey match marks Hotkey only if none of those boxes shares the key.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsActionMenu.Text Then
                ' Example: Stats "M", Hotkey "H", ActionMenu "M", Inventory "M". This branch marks
                ' ActionMenu, and Inventory is set white despite holding the same key. That second
                ' clash is found only on a later change once this pair is resolved.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsInventory.Text Then
                ' An unassigned Stats equal to an unassigned Inventory ends the chain here.
                ' Nothing is coloured, and the button stays as the early unassigned check left it.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsWorkOrder.Text Then
                ' Reached when Stats differs from every box from Forward through Inventory. The
                ' red pair this branch leaves blocks the next Stats change at the guard, on
                ' WorkOrder's red.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsSkills.Text Then
                ' Skills comes last in the first guard chain but is the seventeenth comparison
                ' here, after WorkOrder. A key shared by Stats, WorkOrder and Skills marks only
                ' WorkOrder.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsFinances.Text Then
                ' Finances belongs to the second guard chain, which runs after Stats is reset, but
                ' the comparison order treats it like any other box. When this branch leaves Stats
                ' and Finances red, the next Stats change resets Stats white before stopping on
                ' Finances.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsStore.Text Then
                ' Example: Stats "B", Finances "N", Store "B" leaves Stats and Store red. On the
                ' next Stats change the first guard chain resets Stats, and the second stops on
                ' Store's red.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsToggleChat.Text Then
                ' ToggleChat is compared after Store. Example: Stats, Store and ToggleChat all "T"
                ' marks Store and sets ToggleChat white.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsToggleInspect.Text Then
                ' Reached only when Stats matches none of the twenty earlier boxes, Forward
                ' through ToggleChat.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsToggleBuildBreak.Text Then
                ' A ToggleBuildBreak match leaves a pair whose partner is in the second guard
                ' chain. As with Finances, the next Stats change sets Stats white before the
                ' message appears.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsDiagnostics.Text Then
                ' Diagnostics is the first box the guard checks but is compared almost last here.
                ' A Stats key shared with both Forward and Diagnostics marks only the Forward
                ' pair.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    ' This list covers every box except Stats and Diagnostics. Forward, the first
                    ' comparison, is reset like the rest.
                    txtControlsStats.BackColor = Color.Red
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsStats.Text = txtControlsDebug.Text Then
                ' Debug is the last comparison. If Stats differs from it too, control goes to the
                ' final Else, which clears every other box and shows the save button.
                If txtControlsStats.Text = "---Unassigned---" Then
                    'Do nothing.
                Else
                    ' Debug is the last box in the second guard chain, so a red pair left here is
                    ' found again by that chain after Stats has been reset.
                    txtControlsStats.BackColor = Color.Red
                    txtControlsDebug.BackColor = Color.Red
                    ' This reset list starts with PanRight. It still covers all 23 boxes other
                    ' than Stats and Debug.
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
                    txtControlsFinances.BackColor = Color.White
                    txtControlsStore.BackColor = Color.White
                    txtControlsToggleChat.BackColor = Color.White
                    txtControlsToggleInspect.BackColor = Color.White
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                End If
            Else
                ' Reached only when the new key matches no other action's key. An unassigned Stats
                ' lands here only if no other box is also unassigned. Stats itself is not set
                ' here: reaching this point means it was either white on entry or reset near the
                ' top.
                txtControlsForward.BackColor = Color.White
                ' Example: every other box holds an assigned key and Stats is set to
                ' "---Unassigned---". No test matches, so control lands here. The button was
                ' already made visible by the early unassigned check, and this branch shows it
                ' again.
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
                txtControlsFinances.BackColor = Color.White
                txtControlsStore.BackColor = Color.White
                txtControlsToggleChat.BackColor = Color.White
                txtControlsToggleInspect.BackColor = Color.White
                txtControlsToggleBuildBreak.BackColor = Color.White
                txtControlsDiagnostics.BackColor = Color.White
                ' After this list all 24 other boxes are white, and Stats, which is not red at
                ' this point, keeps its colour.
                txtControlsDebug.BackColor = Color.White
                ' This is the only statement in the handler that touches the save button, and it
                ' only ever sets it visible. None of the clash branches here hide it.
                btnSaveChanges.Visible = True
            End If
        End If
    End Sub
End Class
