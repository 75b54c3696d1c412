Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the Pan Left selection changes. SelectedIndexChanged is raised for selection
    ''' changes made from code as well as for player picks, so any code that sets this selection
    ''' also runs these checks. The handler first stops if any other action box is marked red.
    ''' Otherwise it compares Pan Left's text against the other 24 action boxes in a fixed order.
    ''' The first equal text marks that pair red. If no text is equal, every mark is cleared and the
    ''' save button is shown. Background colour is the only state carried between calls, so the
    ''' marks set here are what the red checks at the top read on the next call.
    ''' </summary>
    Private Sub txtControlsPanLeft_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsPanLeft.SelectedIndexChanged
        'Pan: Lt Arrow <<<check for duplicate key assignments
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' A stopped change only shows this message and waits until it is dismissed. The new
            ' selection stays in the box, no colour changes, and the save button is left as it
            ' was. Every message in this handler behaves the same way.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsForward.BackColor = Color.Red Then
            ' Diagnostics is tested first and Forward second. Among these five tests, the order
            ' only decides which one fires, because each shows the same message and changes
            ' nothing else. All five sit above the Pan Left reset, so when one of them fires, Pan
            ' Left keeps its colour. Example: after the Forward branch below marks Pan Left and
            ' Forward red, every later Pan Left change ends here with Pan Left still red. This
            ' holds whatever is selected, until Forward's background is no longer red.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsBackward.BackColor = Color.Red Then
            ' Backward's test pairs with the Backward comparison further down. This test runs
            ' before any comparison, so a Pan Left change made while Backward is red is never
            ' compared at all. Picking a key that no longer clashes still ends here, and Pan Left
            ' keeps any red mark from the earlier clash.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
            ' Only Color.Red counts as a mark. System.Drawing.Color equality also compares how a
            ' colour was made, so a red built from ARGB values, such as Color.FromArgb(255, 0, 0),
            ' is not equal to Color.Red and would not stop the change here or in any other test of
            ' this handler.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
            ' Strafe Right is the last of the five tests above the reset. The same four movement
            ' boxes are also the first four compared below. A clash found with any of them, or
            ' with Diagnostics, therefore leaves Pan Left locked red, because the next change
            ' stops in this group before the reset can clear Pan Left.
            MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
        Else
            ' Pan Left's own red mark is cleared here, before the nineteen red checks below. If a
            ' clash is found further down, Pan Left is set red again. If one of the red checks
            ' below stops the handler, Pan Left stays white while the other box stays red. Moving
            ' a red check from one side of this reset to the other changes which of these two
            ' outcomes Pan Left gets.
            If txtControlsPanLeft.BackColor = Color.Red Then
                ' Only a red background is reset. Any other colour on Pan Left stays as it is
                ' until one of the branches below sets it. Pan Left's selected text has not been
                ' read up to here, so a pick that keeps the clash and a pick that resolves it pass
                ' through the same steps until the comparisons.
                txtControlsPanLeft.BackColor = Color.White
            End If
            ' A red mark on any of the remaining nineteen boxes still stops the change, whichever
            ' code set it. The message does not say which box is red or whether Pan Left is part
            ' of the clash.
            If txtControlsPanRight.BackColor = Color.Red Then
                ' Pan Right is the first box whose red test comes after the reset. Example: an
                ' earlier change marked Pan Left and Pan Right red, and Pan Left is now changed to
                ' any key. The reset turns Pan Left white, then this test fires and the dialog
                ' appears. Pan Left ends white and Pan Right stays red, even if the new key still
                ' equals Pan Right's. Every later Pan Left change repeats this while Pan Right
                ' stays red.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsTiltUp.BackColor = Color.Red Then
                ' Tilt Up's test follows the same pattern as Pan Right's. None of the nineteen
                ' tests clears the box it finds red. Within this handler, marks are cleared only
                ' by the Pan Left reset, the comparison branches and the final sweep, and the last
                ' two are reached only when no test fires.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsTiltDown.BackColor = Color.Red Then
                ' Each test reads only the background of one box, not its text. A red mark
                ' therefore stops the change even when the two boxes that caused it now hold
                ' different keys.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsCamUp.BackColor = Color.Red Then
                ' These tests and the comparisons form one If/ElseIf chain. The first red box
                ' found ends the chain, and every later test and every comparison is skipped for
                ' that change.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsCamDown.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsCamZoomIn.BackColor = Color.Red Then
                ' Zoom In and Zoom Out have separate tests. Either one being red stops the change,
                ' whichever action it clashed with.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsCamZoomOut.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsHotkey.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsActionMenu.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsInventory.BackColor = Color.Red Then
                ' Every test in this group gives the same result when it fires: a modal message
                ' with no colour change. Reordering the nineteen tests among themselves therefore
                ' changes nothing visible. Moving one of them above or below the Pan Left reset
                ' does change the result.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsWorkOrder.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsSkills.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsStats.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsFinances.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsStore.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleChat.BackColor = Color.Red Then
                ' Toggle Chat's test, like the others after the reset, means a clash between Pan
                ' Left and Toggle Chat is shown with only Toggle Chat red after the next Pan Left
                ' change.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleInspect.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsToggleBuildBreak.BackColor = Color.Red Then
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsDebug.BackColor = Color.Red Then
                ' Debug's is the last of the nineteen tests. Diagnostics comes just before Debug
                ' in the comparisons but has its red test at the very top instead. A Diagnostics
                ' clash therefore locks Pan Left red in the same way as the four movement boxes,
                ' while a Debug clash leaves only Debug red on the next change.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
            ElseIf txtControlsPanLeft.Text = "---Unassigned---" Then
                ' When this runs, no box is red. The five tests at the top, the Pan Left reset and
                ' the nineteen tests have all passed. The button is shown without a sweep, and any
                ' non-red colours stay as they are. This test comes before every comparison, so an
                ' unassigned Pan Left is never compared, even when other boxes also read the
                ' unassigned text.
                btnSaveChanges.Visible = True
            ElseIf txtControlsPanLeft.Text = txtControlsForward.Text Then 'do not let any controls be the same
                ' Two boxes that both read "---Unassigned---" do not count as a clash, so nothing
                ' is marked. An unassigned Pan Left never reaches this branch or those below:
                ' the test just above shows the save button and ends the chain.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Both boxes of the clash are marked together. Example: Pan Left and Forward
                    ' both read the same key, so Pan Left and Forward turn red and the other 23
                    ' boxes turn white. On the next Pan Left change, the red check on Forward at
                    ' the top stops the handler before the comparisons are reached.
                    txtControlsPanLeft.BackColor = Color.Red
                    ' Only the first equal box is marked. If Pan Left's key also equals Store's,
                    ' only Forward turns red here, because the ElseIf chain ends at this branch.
                    ' The Store clash can be found only after this one is gone. Both red marks are
                    ' set before the white list, and neither box is in it, so nothing below undoes
                    ' them.
                    txtControlsForward.BackColor = Color.Red
                    ' Every box except this pair is set white, so after this branch exactly two of
                    ' the 25 boxes are red. A box left out of this list would keep any older red
                    ' mark, and that mark would stop the next change through the checks at the
                    ' top.
                    txtControlsStrafeRight.BackColor = Color.White
                    ' Reaching this branch means no box was red, so these assignments clear no
                    ' clash. Instead they turn every other box to White from whatever non-red
                    ' colour it had. Afterwards each of the 25 boxes is either red or White.
                    txtControlsStrafeLeft.BackColor = Color.White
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsBackward.Text Then 'do not let any controls be the same
                ' Example: Forward holds one key, while Backward and Pan Left hold another. The
                ' Forward comparison fails, this one succeeds, and Pan Left and Backward become
                ' the two red boxes. Backward's red test is in the top group, so every later Pan
                ' Left change stops before the reset and leaves both boxes red.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsBackward.BackColor = Color.Red
                    txtControlsStrafeRight.BackColor = Color.White
                    txtControlsStrafeLeft.BackColor = Color.White
                    ' Forward appears in this list in the place Backward holds in the Forward
                    ' branch. Each branch's list holds the same 23 boxes, leaving out only Pan
                    ' Left and that branch's own partner.
                    txtControlsForward.BackColor = Color.White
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
            ElseIf txtControlsPanLeft.Text = txtControlsStrafeLeft.Text Then 'do not let any controls be the same
                ' This branch is reached only when Pan Left differs from Forward and Backward.
                ' Strafe Left is in the top group of red tests, so this mark, like the two before
                ' it, keeps Pan Left red on later changes while Strafe Left's background stays
                ' red.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsStrafeRight.BackColor = Color.White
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsStrafeRight.Text Then 'do not let any controls be the same
                ' This is the last of the four movement pairs. From the next branch on, the
                ' partner's red test sits after the Pan Left reset, which changes what the
                ' following Pan Left change does to Pan Left's colour.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsStrafeRight.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsPanRight.Text Then 'do not let any controls be the same
                ' Example: Pan Left and Pan Right hold the same key, and none of the four movement
                ' boxes does. Both turn red here. On the next Pan Left change, the reset turns Pan
                ' Left white and Pan Right's red test stops the chain. The dialog then shows with
                ' only Pan Right still red.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsPanRight.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsTiltUp.Text Then 'do not let any controls be the same
                ' From Tilt Up through Debug, every partner except Diagnostics has its red test
                ' after the reset. A clash marked in these branches leaves only the partner red
                ' once Pan Left is next changed.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsTiltUp.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsTiltDown.Text Then 'do not let any controls be the same
                ' Example: Pan Left and Tilt Down hold the same key while Tilt Up holds another.
                ' The Tilt Up comparison fails, and this branch marks Pan Left and Tilt Down.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsTiltDown.BackColor = Color.Red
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
            ElseIf txtControlsPanLeft.Text = txtControlsCamUp.Text Then 'do not let any controls be the same
                ' Only equality with Pan Left is checked. Two other boxes that share a key, such
                ' as Cam Up and Cam Down, are not detected by this handler when Pan Left differs
                ' from both. That state reaches the final sweep, and the save button is shown.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsCamUp.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsCamDown.Text Then 'do not let any controls be the same
                ' Cam Down is compared after Cam Up. If Pan Left, Cam Up and Cam Down all hold the
                ' same key, only Cam Up is marked, in the branch above.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsCamDown.BackColor = Color.Red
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
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsCamZoomIn.Text Then 'do not let any controls be the same
                ' Zoom In is compared before Zoom Out. If Pan Left, Zoom In and Zoom Out all hold
                ' the same key, this branch marks Pan Left and Zoom In, and the Zoom Out branch is
                ' not reached for that change.
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsCamZoomIn.BackColor = Color.Red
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
            ElseIf txtControlsPanLeft.Text = txtControlsCamZoomOut.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Pan Left and Zoom Out are marked first. The white list that follows covers
                    ' the same 23 boxes as the other branches, with Zoom In among them.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsCamZoomOut.BackColor = Color.Red
                    txtControlsStrafeRight.BackColor = Color.White
                    txtControlsStrafeLeft.BackColor = Color.White
                    txtControlsForward.BackColor = Color.White
                    txtControlsBackward.BackColor = Color.White
                    txtControlsPanRight.BackColor = Color.White
                    txtControlsTiltUp.BackColor = Color.White
                    txtControlsTiltDown.BackColor = Color.White
                    txtControlsCamUp.BackColor = Color.White
                    txtControlsCamDown.BackColor = Color.White
                    ' Zoom In is set white here and may be set red again just below. The text
                    ' check on Zoom In has to stay after this line, or this reset would undo it.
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
                    ' PanLeft's key, so it stays white when PanLeft matches zoom-out on a different key.
                    If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsPanLeft.Text Then
                        txtControlsCamZoomIn.BackColor = Color.Red
                    End If
                End If
                'do not let any controls be the same
            ElseIf txtControlsPanLeft.Text = txtControlsHotkey.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Hotkey's red test is among the nineteen after the reset. After this branch,
                    ' the next Pan Left change turns Pan Left white and then stops at Hotkey's
                    ' test.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsHotkey.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsActionMenu.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Changing a background colour raises no SelectedIndexChanged event. The
                    ' marking in these branches therefore does not re-enter this handler, and the
                    ' chain runs once per selection change.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsActionMenu.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsInventory.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Text comparison follows the project's Option Compare setting. Under the
                    ' default Binary setting it is ordinal and case-sensitive, so two entries that
                    ' differ only in letter case would not count as equal and would not be marked.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsInventory.BackColor = Color.Red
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
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsWorkOrder.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Example of the first-match rule: Pan Left, Work Order and Debug share a key.
                    ' Work Order is marked here, and Debug keeps a non-red colour. Debug's clash
                    ' with Pan Left can be found only on a later change, once Work Order's mark is
                    ' gone.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsWorkOrder.BackColor = Color.Red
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
            ElseIf txtControlsPanLeft.Text = txtControlsSkills.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' The white list here differs from its neighbours only by leaving out Skills.
                    ' If a box is added to the form, it has to be added to every branch's list and
                    ' to the final sweep. Otherwise an older red mark on it would survive and stop
                    ' later changes.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsSkills.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsStats.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Adding an action box needs three edits in this handler. It needs a red test,
                    ' a comparison branch placed in the chain, and an entry in every white list
                    ' and the final sweep. A box with no red test would never stop a change, even
                    ' while marked red.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsStats.BackColor = Color.Red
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
            ElseIf txtControlsPanLeft.Text = txtControlsFinances.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Example: Pan Left and Finances share a key, and no earlier box in the chain
                    ' holds it. Pan Left and Finances turn red, and the other 23 boxes turn White.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsFinances.BackColor = Color.Red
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
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsStore.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Store is compared after Finances. A key shared by Pan Left, Finances and
                    ' Store marks only Finances and Pan Left, in the branch above.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsStore.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsToggleChat.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' The three toggle boxes are compared after every other action except
                    ' Diagnostics and Debug. A key that Pan Left shares with both a toggle box and
                    ' any box earlier in the chain marks that earlier box instead.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsToggleChat.BackColor = Color.Red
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
            ElseIf txtControlsPanLeft.Text = txtControlsToggleInspect.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Toggle Inspect is reached only when Pan Left differs from all twenty boxes
                    ' compared before it. The mark follows the same two-red, 23-White pattern.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsToggleInspect.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsToggleBuildBreak.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Toggle Build/Break's red test is one of the nineteen after the reset. The
                    ' next Pan Left change after this clash leaves Pan Left White and Toggle
                    ' Build/Break red.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsToggleBuildBreak.BackColor = Color.Red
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
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsDiagnostics.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' Diagnostics is compared near the end but tested at the very top. A clash
                    ' marked here behaves like the movement pairs: the next Pan Left change stops
                    ' before the reset, and Pan Left stays red.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsDiagnostics.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                End If
            ElseIf txtControlsPanLeft.Text = txtControlsDebug.Text Then 'do not let any controls be the same
                If txtControlsPanLeft.Text <> "---Unassigned---" Then
                    ' This is the last comparison. Debug's red test is the last of the nineteen,
                    ' so after this branch the next Pan Left change turns Pan Left White and stops
                    ' there.
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsDebug.BackColor = Color.Red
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
                    txtControlsToggleBuildBreak.BackColor = Color.White
                    txtControlsDiagnostics.BackColor = Color.White
                End If
            Else
                ' This sweep is reached only when Pan Left is assigned and equals none of the 24
                ' other boxes. It also runs when other boxes clash only with each other, since
                ' those pairs are never compared here.
                txtControlsForward.BackColor = Color.White
                txtControlsBackward.BackColor = Color.White
                txtControlsStrafeLeft.BackColor = Color.White
                txtControlsStrafeRight.BackColor = Color.White
                ' Unlike the branch lists, this sweep includes Pan Left. Pan Left was already
                ' reset if it was red, so this line only turns any other non-red colour to White.
                ' All 25 boxes end White.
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
                ' This is the only place in this handler where the save button is made visible.
                ' Nothing in this handler hides it again, so after it is shown, later changes that
                ' clash or are stopped here leave it visible.
                btnSaveChanges.Visible = True
            End If
        End If
    End Sub

End Class
