Partial Public Class formOptionsControls
    Inherits Form

    ''' <summary>
    ''' Runs after Forward's key changes, including when code changes the selection. The new key is
    ''' already selected when this runs, and a warning does not undo it. There are three outcomes:
    ''' the handler stops with a warning while any other clash is marked, it marks Forward and the
    ''' first action sharing its key red, or it clears every mark and shows the save button.
    ''' </summary>
    Private Sub txtControlsForward_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtControlsForward.SelectedIndexChanged
        ' A red BackColor is the only record of a clash on this form. The checks use Color
        ' equality, which compares the color's name as well as its value. A mark must be set with
        ' Color.Red itself; Color.FromArgb(255, 255, 0, 0) would not test as red here. Diagnostics
        ' is tested before Forward's own mark is reset, so a red Diagnostics leaves Forward's
        ' color as it was.
        If txtControlsDiagnostics.BackColor = Color.Red Then
            ' Only these five exact language names produce a message. For any other value of
            ' strLanguage no box appears. The outer If still ends the handler after this block, so
            ' no comparison or recoloring happens either way.
            If strLanguage = "English" Then
                ' MsgBox is modal, so the handler waits here until the warning is dismissed. Exit
                ' Sub then ends it without comparing keys.
                MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                Exit Sub
            End If
            ' Each language is tested by its own If rather than an ElseIf. Every block ends in
            ' Exit Sub, so at most one message can appear on a call. The order of the five tests
            ' does not change which message that is, because a single value of strLanguage can
            ' equal only one of the five literals.
            If strLanguage = "German" Then
                ' Only a prompt is passed. MsgBox therefore shows a single OK button and puts the
                ' application's title in the caption bar. The returned MsgBoxResult is discarded,
                ' because there is nothing for the user to choose beyond closing the box.
                MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                ' Leaving here also leaves Forward's BackColor untouched. Forward is reset only in
                ' the Else branch of the Diagnostics test, and this path never enters that branch,
                ' so whatever color Forward had before the event is what it keeps.
                Exit Sub
            End If
            ' strLanguage is compared with =, and for strings that operator follows the Option
            ' Compare setting in effect. Under the default Binary setting the match is
            ' case-sensitive, so a value such as "japanese" in lower case matches none of these
            ' tests and produces no message.
            If strLanguage = "Japanese" Then
                ' By default MsgBox is application-modal. The user cannot work with this form, or
                ' pick another key, until the box is dismissed. This handler therefore cannot be
                ' raised again by the user while a warning is open.
                MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                Exit Sub
            End If
            ' Adding a sixth language means adding a block like this one in 24 places: the
            ' Diagnostics test here and each of the 23 red-mark branches below. A language left
            ' out of any of those places shows no message there and still skips the key
            ' comparison.
            If strLanguage = "French" Then
                ' Showing the warning changes no color on the form. The red Diagnostics box that
                ' caused it stays red, and every other box keeps its current color.
                MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                Exit Sub
            End If
            ' strLanguage is not declared in this handler and is only read here, never written.
            ' Its value at the moment the event fires decides which, if any, of these prompts
            ' appears.
            If strLanguage = "Spanish" Then
                ' None of the five prompts names the box that is red. The user has to find the
                ' marked colors on the form to see which assignment is in conflict.
                MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                Exit Sub
            End If
        Else
            ' Forward is not among the boxes tested in the chain below, so its own red mark never
            ' blocks this handler. It is reset here and set red again only if the new key still
            ' matches another action.
            If txtControlsForward.BackColor = Color.Red Then
                ' The reset happens before any other box is tested, so it takes effect even on
                ' calls that then stop at one of the warnings below. A Forward color other than
                ' Color.Red, such as the default window color a box starts with, is left alone
                ' here.
                txtControlsForward.BackColor = Color.White
            End If
            ' A red mark on any other action stops the handler with the same warning. Diagnostics
            ' is left out of this chain because the outer If already tested it. An action needs
            ' both a test here and a comparison below, or its clashes with Forward would neither
            ' block nor be marked.
            If txtControlsBackward.BackColor = Color.Red Then
                ' With a language outside the five, none of these If blocks exits. The ElseIf that
                ' matched still skips the final Else, so the key comparison is skipped silently.
                If strLanguage = "English" Then
                    ' The red tests run from Backward down to Debug in the same order as the key
                    ' comparisons further down. The one difference is Diagnostics: it is absent
                    ' from this chain but appears in the comparisons between ToggleBuildBreak and
                    ' Debug.
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    ' Each Exit Sub in these branches leaves before the comparison Else is
                    ' reached. That skips the key comparison and both lines that can show the save
                    ' button.
                    Exit Sub
                End If
                ' The German block is reached only after the English test has failed. Because each
                ' of the five blocks exits, together they behave like a Select Case on strLanguage
                ' with no Case Else.
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsStrafeLeft.BackColor = Color.Red Then
                ' Being an ElseIf, this test runs only when Backward is not red. If Backward and
                ' StrafeLeft are both red, the Backward branch answers and this test is never
                ' evaluated, though the user sees the same text.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsStrafeRight.BackColor = Color.Red Then
                ' Every test in this chain reads only BackColor, and no box's Text is examined
                ' before the comparison chain. A box that is still red blocks this handler whether
                ' or not its key still clashes with anything, until its color is changed.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsPanLeft.BackColor = Color.Red Then
                ' The five language blocks inside every branch are identical copies. Changing a
                ' message means editing all 24 copies, the Diagnostics one included. Otherwise
                ' users see different wording depending on which box happens to be red.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsPanRight.BackColor = Color.Red Then
                ' A mark counts only when the color equals Color.Red exactly. A box painted some
                ' other shade, such as Color.Salmon, passes this test and lets the handler
                ' continue toward the comparisons.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsTiltUp.BackColor = Color.Red Then
                ' Reaching this test means Backward through PanRight are all not red. The
                ' remaining branches, down to Debug, follow exactly the same pattern.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsTiltDown.BackColor = Color.Red Then
                ' Disabled or hidden boxes are tested the same way, since only BackColor is read.
                ' Visible and Enabled play no part in whether a box blocks this handler.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsCamUp.BackColor = Color.Red Then
                ' When CamUp is red, the handler warns and returns without comparing Forward's new
                ' key with any other action. A clash created by this very change therefore goes
                ' unmarked on this call.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsCamDown.BackColor = Color.Red Then
                ' CamDown is the last box before the zoom pair. Here the zoom boxes are tested as
                ' ordinary ElseIf steps, unlike the comparison chain below, where CamZoomIn gets a
                ' lone If of its own.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsCamZoomIn.BackColor = Color.Red Then
                ' CamZoomIn is blocked by its red mark like any other box. The "Mouse Scroll
                ' Wheel" handling further down plays no part in this test.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsCamZoomOut.BackColor = Color.Red Then
                ' Text is not compared anywhere in this chain. Two boxes holding the same key but
                ' both white do not stop the handler. They are found only when one of them equals
                ' Forward's key in the comparisons below.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsHotkey.BackColor = Color.Red Then
                ' No action is exempt from this chain except Diagnostics, which is tested earlier,
                ' and Forward, which is reset above. Every other box blocks on red in the same
                ' way.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsActionMenu.BackColor = Color.Red Then
                ' Example: ActionMenu and Skills are red, and Backward through Hotkey are not.
                ' This branch matches, the prompt appears, and the Skills test is never reached.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsInventory.BackColor = Color.Red Then
                ' No flag or counter records that a warning was shown. Each selection change
                ' reruns these tests from the top, so the same prompt appears on every change to
                ' Forward for as long as a mark stays red.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsWorkOrder.BackColor = Color.Red Then
                ' WorkOrder's test sits between Inventory and Skills, matching its place in the
                ' comparisons below. Keeping the two orders aligned lets the two chains be checked
                ' against each other line by line.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsSkills.BackColor = Color.Red Then
                ' With strLanguage outside the five names and Skills red, this branch is entered
                ' and none of its blocks fires. The handler then ends with no message, and Forward
                ' is white from the reset above.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsStats.BackColor = Color.Red Then
                ' A red mark on Stats can come from this handler's own Stats comparison on an
                ' earlier call. Every comparison branch below paints its partner Color.Red, and
                ' these tests read exactly that value.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsFinances.BackColor = Color.Red Then
                ' The prompts are written inline in every branch with no shared constant. A text
                ' search for any one prompt finds each of its copies.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsStore.BackColor = Color.Red Then
                ' Example: Forward is set to "W" while Store is red from an earlier clash. This
                ' test stops the call, so "W" is compared with nothing, even if Backward also
                ' reads "W".
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsToggleChat.BackColor = Color.Red Then
                ' Neither sender nor e is used. The handler always reads txtControlsForward
                ' directly, so hooking this method to another control's event would still check
                ' Forward's key.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsToggleInspect.BackColor = Color.Red Then
                ' Each test reads a live control property. The outcome reflects the form as it
                ' stands when the event fires, including any mark set earlier by other code.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsToggleBuildBreak.BackColor = Color.Red Then
                ' ToggleBuildBreak is the second-to-last red test. After it only Debug remains,
                ' because Diagnostics was handled by the outer If.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            ElseIf txtControlsDebug.BackColor = Color.Red Then
                ' Debug is the last red test. When Debug is not red either, the Else below runs
                ' the key comparisons.
                If strLanguage = "English" Then
                    MsgBox("Duplicate Key Assignments Detected!  Correct them first.")
                    Exit Sub
                End If
                If strLanguage = "German" Then
                    MsgBox("Doppelte Schlüsselzuweisungen erkannt! Korrigiere sie zuerst.")
                    Exit Sub
                End If
                If strLanguage = "Japanese" Then
                    MsgBox("重複した鍵の割り当てが検出されました！最初に修正してください。")
                    Exit Sub
                End If
                If strLanguage = "French" Then
                    MsgBox("Des affectations de clés en double détectées! Corrigez-les d'abord.")
                    Exit Sub
                End If
                If strLanguage = "Spanish" Then
                    MsgBox("¡Se detectaron asignaciones duplicadas de claves! Corrígelos primero.")
                    Exit Sub
                End If
            Else
                ' This point is reached only when no box is red. Diagnostics was tested first,
                ' Forward's mark was reset, and a red mark on any other action exits earlier.
                ' Forward's key is compared with the others in this fixed order and only the first
                ' match is marked. If Backward and Store both share Forward's key, only Backward
                ' turns red on this call.
                If txtControlsForward.Text = "---Unassigned---" Then
                    ' The button is shown here, before any comparison takes place. When Forward
                    ' reads "---Unassigned---", the button is therefore already visible even on
                    ' the paths that later exit because another action is also unassigned.
                    btnSaveChanges.Visible = True
                End If
                ' Example: Forward is "W", Backward is "S" and StrafeLeft is "W". This test fails,
                ' the next ElseIf matches, and Forward and StrafeLeft are the two boxes that turn
                ' red.
                If txtControlsForward.Text = txtControlsBackward.Text Then
                    ' "---Unassigned---" stands for no key, and two actions with that text do not
                    ' count as a clash. Exiting here leaves every color unchanged and skips the
                    ' save-button line at the end, so this call does not show the button.
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    ' Both sides of the clash are marked, and every other action is whitened, so
                    ' at most two boxes are red when a branch like this ends.
                    txtControlsForward.BackColor = Color.Red
                    ' Setting BackColor raises BackColorChanged, not SelectedIndexChanged.
                    ' Painting marks here never re-enters this handler.
                    txtControlsBackward.BackColor = Color.Red
                    ' The whitening list names every action except the two being marked, and it is
                    ' written out in full in each branch. Any action added to the form must be
                    ' added to all 25 lists, the 24 branches plus the final Else, or that action
                    ' keeps whatever color it had.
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
                    ' Diagnostics is whitened like the others even though it is tested separately.
                    ' Reaching this chain means Diagnostics was not red, so this write only turns
                    ' a non-red color into White.
                    txtControlsDiagnostics.BackColor = Color.White
                    txtControlsDebug.BackColor = Color.White
                ElseIf txtControlsForward.Text = txtControlsStrafeLeft.Text Then
                    ' In every branch the unassigned test comes before any color write. Two
                    ' unassigned actions therefore leave each box as it was, apart from Forward,
                    ' which may already have been whitened by the reset near the top.
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    txtControlsForward.BackColor = Color.Red
                    txtControlsStrafeLeft.BackColor = Color.Red
                    txtControlsBackward.BackColor = Color.White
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
                ElseIf txtControlsForward.Text = txtControlsStrafeRight.Text Then
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    txtControlsForward.BackColor = Color.Red
                    txtControlsStrafeRight.BackColor = Color.Red
                    txtControlsBackward.BackColor = Color.White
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
                ElseIf txtControlsForward.Text = txtControlsPanLeft.Text Then
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    txtControlsForward.BackColor = Color.Red
                    txtControlsPanLeft.BackColor = Color.Red
                    txtControlsBackward.BackColor = Color.White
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
                ElseIf txtControlsForward.Text = txtControlsPanRight.Text Then
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    txtControlsForward.BackColor = Color.Red
                    txtControlsPanRight.BackColor = Color.Red
                    txtControlsBackward.BackColor = Color.White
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
                ElseIf txtControlsForward.Text = txtControlsTiltUp.Text Then
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    txtControlsForward.BackColor = Color.Red
                    txtControlsTiltUp.BackColor = Color.Red
                    txtControlsBackward.BackColor = Color.White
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
                ElseIf txtControlsForward.Text = txtControlsTiltDown.Text Then
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    txtControlsForward.BackColor = Color.Red
                    txtControlsTiltDown.BackColor = Color.Red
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
                    txtControlsDebug.BackColor = Color.White
                ElseIf txtControlsForward.Text = txtControlsCamUp.Text Then
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    txtControlsForward.BackColor = Color.Red
                    txtControlsCamUp.BackColor = Color.Red
                    txtControlsBackward.BackColor = Color.White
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
                ElseIf txtControlsForward.Text = txtControlsCamDown.Text Then
                    If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                    txtControlsForward.BackColor = Color.Red
                    txtControlsCamDown.BackColor = Color.Red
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
                    txtControlsDebug.BackColor = Color.White
                Else
                    ' Example: Forward and CamZoomIn both read "Mouse Scroll Wheel", and no
                    ' earlier action matches. This If marks the pair, and the Exit Sub below
                    ' returns before CamZoomOut is compared.
                    If txtControlsForward.Text = txtControlsCamZoomIn.Text Then
                        ' When both boxes read "---Unassigned---", this exit also skips the
                        ' CamZoomOut chain, so no later action is compared on this call.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsCamZoomIn.BackColor = Color.Red
                        txtControlsBackward.BackColor = Color.White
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
                        ' This Exit Sub is needed because the CamZoomOut test below is a separate
                        ' If, not an ElseIf. Without it that chain would still run. When Forward
                        ' matched nothing there, its final Else would whiten the pair just marked
                        ' and show the save button.
                        Exit Sub
                    End If
                    ' This starts a fresh If/ElseIf chain. A match here or below ends the handler
                    ' through the closing End If statements rather than an Exit Sub.
                    If txtControlsForward.Text = txtControlsCamZoomOut.Text Then
                        ' Reaching this line means CamZoomIn did not match, because a CamZoomIn
                        ' match always exits, through either the unassigned test or the Exit Sub
                        ' above. The same unassigned rule applies here.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        ' After the whitening, control passes the zoom-in test and the closing End
                        ' If statements. The handler then returns without touching the save
                        ' button.
                        txtControlsForward.BackColor = Color.Red
                        txtControlsCamZoomOut.BackColor = Color.Red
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
                        ' Forward's key, so it stays white when Forward matches zoom-out on a different key.
                        If txtControlsCamZoomIn.Text = "Mouse Scroll Wheel" AndAlso txtControlsCamZoomIn.Text = txtControlsForward.Text Then
                            txtControlsCamZoomIn.BackColor = Color.Red
                            Exit Sub
                        End If
                    ElseIf txtControlsForward.Text = txtControlsHotkey.Text Then
                        ' Hotkey is compared only after both zoom boxes. When Hotkey and CamZoomIn
                        ' share Forward's key, CamZoomIn is the one marked, and Hotkey is never
                        ' tested.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsHotkey.BackColor = Color.Red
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
                    ElseIf txtControlsForward.Text = txtControlsActionMenu.Text Then
                        ' Example: Forward, ActionMenu and Inventory all read "Tab". The
                        ' ActionMenu branch matches first, and Inventory is painted White with the
                        ' rest.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsActionMenu.BackColor = Color.Red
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
                    ElseIf txtControlsForward.Text = txtControlsInventory.Text Then
                        ' As in every branch, the unassigned test is needed because two unassigned
                        ' boxes have equal Text. Without it, Forward and Inventory would both turn
                        ' red for holding no key at all.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsInventory.BackColor = Color.Red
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
                    ElseIf txtControlsForward.Text = txtControlsWorkOrder.Text Then
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        ' The list below names 23 boxes. Forward and WorkOrder, just painted red,
                        ' are left out so the whitening cannot undo their marks.
                        txtControlsForward.BackColor = Color.Red
                        txtControlsWorkOrder.BackColor = Color.Red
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
                    ElseIf txtControlsForward.Text = txtControlsSkills.Text Then
                        ' Example: Forward "K" matches Skills "K" and also Debug "K". Skills is
                        ' marked here, and Debug, which comes later in this chain, is whitened
                        ' without being compared.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsSkills.BackColor = Color.Red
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
                        txtControlsStats.BackColor = Color.White
                        txtControlsFinances.BackColor = Color.White
                        txtControlsStore.BackColor = Color.White
                        txtControlsToggleChat.BackColor = Color.White
                        txtControlsToggleInspect.BackColor = Color.White
                        txtControlsToggleBuildBreak.BackColor = Color.White
                        txtControlsDiagnostics.BackColor = Color.White
                        txtControlsDebug.BackColor = Color.White
                    ElseIf txtControlsForward.Text = txtControlsStats.Text Then
                        ' Forward keeps the key the user picked even when this branch marks it.
                        ' The handler changes only colors, never any Text or SelectedIndex.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsStats.BackColor = Color.Red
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
                        txtControlsDebug.BackColor = Color.White
                    ElseIf txtControlsForward.Text = txtControlsFinances.Text Then
                        ' A clash with Finances leaves the save button as it was. The button is
                        ' shown only by the unassigned test near the top of this chain or by the
                        ' final Else.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsFinances.BackColor = Color.Red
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
                        txtControlsDiagnostics.BackColor = Color.White
                        txtControlsDebug.BackColor = Color.White
                    ElseIf txtControlsForward.Text = txtControlsStore.Text Then
                        ' Example: Forward is "B", Store is "B", and every action from Backward
                        ' through Finances holds some other key. This branch marks Forward and
                        ' Store.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsStore.BackColor = Color.Red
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
                        txtControlsToggleChat.BackColor = Color.White
                        txtControlsToggleInspect.BackColor = Color.White
                        txtControlsToggleBuildBreak.BackColor = Color.White
                        txtControlsDiagnostics.BackColor = Color.White
                        txtControlsDebug.BackColor = Color.White
                    ElseIf txtControlsForward.Text = txtControlsToggleChat.Text Then
                        ' The equality here compares display text only. Two different entries that
                        ' show the same text count as a clash.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsToggleChat.BackColor = Color.Red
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
                        txtControlsToggleInspect.BackColor = Color.White
                        txtControlsToggleBuildBreak.BackColor = Color.White
                        txtControlsDiagnostics.BackColor = Color.White
                        txtControlsDebug.BackColor = Color.White
                    ElseIf txtControlsForward.Text = txtControlsToggleInspect.Text Then
                        ' Empty text compares like any other value, because only
                        ' "---Unassigned---" is exempt. If Forward and ToggleInspect are both
                        ' empty, and no earlier action is, this branch marks them as a clash.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsToggleInspect.BackColor = Color.Red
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
                        txtControlsToggleBuildBreak.BackColor = Color.White
                        txtControlsDiagnostics.BackColor = Color.White
                        txtControlsDebug.BackColor = Color.White
                    ElseIf txtControlsForward.Text = txtControlsToggleBuildBreak.Text Then
                        ' This branch is reached only after 21 comparisons have failed, Backward
                        ' through ToggleInspect.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsToggleBuildBreak.BackColor = Color.Red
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
                    ElseIf txtControlsForward.Text = txtControlsDiagnostics.Text Then
                        ' This branch is how this handler can make Diagnostics red. On the next
                        ' call the outer Diagnostics test is then the first thing checked, and it
                        ' returns with the warning before Forward's own mark is reset.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsDiagnostics.BackColor = Color.Red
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
                        txtControlsDebug.BackColor = Color.White
                    ElseIf txtControlsForward.Text = txtControlsDebug.Text Then
                        ' Debug is the last of the 24 comparisons. When it fails too, the Else
                        ' below clears every mark.
                        If txtControlsForward.Text = "---Unassigned---" Then Exit Sub
                        txtControlsForward.BackColor = Color.Red
                        txtControlsDebug.BackColor = Color.Red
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
                    Else
                        ' Forward's key matches none of the 24 other actions, so every mark is
                        ' cleared, including a stale red on Forward itself.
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
                        txtControlsToggleBuildBreak.BackColor = Color.White
                        txtControlsDiagnostics.BackColor = Color.White
                        ' Once this line runs, each of the 25 boxes holds Color.White, so none of
                        ' the red tests above will block the next call.
                        txtControlsDebug.BackColor = Color.White

                        ' This handler only ever sets Visible to True; it never sets it to False.
                        ' It is reached only when Forward shares its key with no other action.
                        btnSaveChanges.Visible = True
                    End If
                End If
            End If
        End If
    End Sub

End Class
