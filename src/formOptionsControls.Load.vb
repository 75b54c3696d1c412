' Localizes the controls options form and fills its key binding boxes from one-line text files in
' a settings folder relative to the working directory. Load reads the language name from the first
' line of OptionsLanguage.txt and keeps it in strLanguage. For German, Japanese, French or Spanish
' it overwrites the button and label captions, then starts Timer1. The Tick handler stops the
' timer and gives each binding box the first line of its own file. It then resets the colors and
' hides the save button. Captions are therefore always set before any binding is loaded.
Partial Public Class formOptionsControls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only captions are set here; the bindings are left to Timer1_Tick. A missing language file
    ''' raises FileNotFoundException, and an empty one raises IndexOutOfRangeException at
    ''' allData(0). Either error ends Load before Timer1 is started, so no binding is then loaded.
    ''' </summary>
    Private Sub formOptionsControls_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Determines the language being used
        Dim allData() As String = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
        ' strLanguage is not a local, so the language read here stays available to other members
        ' of the class after Load returns. Only the first line of the file counts; any further
        ' lines are ignored.
        strLanguage = allData(0)
        ' The four language tests are separate Ifs rather than ElseIf, but one value can match at
        ' most one of them. A name outside the four, for example English, matches none, and the
        ' captions set in the designer stay as they are.
        If strLanguage = "German" Then
            ' Each language block writes the same nine buttons and 25 labels. A caption added for
            ' one language therefore needs a matching line in every block to keep the languages in
            ' step.
            btnOptionsGeneral.Text = "Allgemeines"
            btnOptionsVideo.Text = "Video"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Bewegungsstil"
            btnOptionsControls.Text = "Kontrollen"
            btnOptionsNetwork.Text = "Netzwerk"
            btnBack.Text = "Zurück"
            btnOptionsVideoRestoreDefaults.Text = "Standard wiederherstellen / speichern"
            btnSaveChanges.Text = "Änderungen speichern"
            Label2.Text = "Kamera vorwärts"
            Label3.Text = "Kamera rückwärts"
            Label4.Text = "Kamerastrafe links"
            Label5.Text = "Kamera Strafe rechts"
            Label6.Text = "Kamera schwenkt nach links"
            Label7.Text = "Kamera schwenkt nach rechts"
            Label8.Text = "Kamera nach oben neigen"
            Label9.Text = "Kamera nach unten neigen"
            Label10.Text = "Kamera nach oben bewegen"
            Label11.Text = "Kamera nach unten bewegen"
            Label13.Text = "Kamerazoom"
            Label12.Text = "Kamera verkleinern"
            Label1.Text = "Interagieren"
            Label25.Text = "Aktionsmenü"
            Label24.Text = "Inventar"
            Label18.Text = "Arbeitsauftrag"
            Label23.Text = "Kompetenzen"
            Label22.Text = "Statistiken"
            Label15.Text = "Finanzen"
            Label21.Text = "Geschäft"
            Label14.Text = "Chat umschalten"
            Label17.Text = "Umschalten Inspektionsmodus"
            Label16.Text = "Schalte den Build / Break-Modus um"
            Label20.Text = "Vorteile"
            Label19.Text = "Debuggen"
        End If

        If strLanguage = "Japanese" Then
            ' The button captions here are Japanese, and the label lines that follow keep the same
            ' control order as the German block.
            btnOptionsGeneral.Text = "一般"
            btnOptionsVideo.Text = "ビデオ"
            btnOptionsAudio.Text = "オーディオ"
            btnOptionsMovementStyle.Text = "ムーブメントスタイル"
            btnOptionsControls.Text = "コントロール"
            btnOptionsNetwork.Text = "ネットワーク"
            btnBack.Text = "バック"
            btnOptionsVideoRestoreDefaults.Text = "デフォルトの復元/保存"
            btnSaveChanges.Text = "変更内容を保存"
            Label2.Text = ""
            Label3.Text = ""
            Label4.Text = ""
            Label5.Text = ""
            Label6.Text = ""
            Label7.Text = ""
            Label8.Text = ""
            Label9.Text = ""
            Label10.Text = ""
            Label11.Text = ""
            Label13.Text = ""
            Label12.Text = ""
            Label1.Text = ""
            Label25.Text = ""
            Label24.Text = ""
            Label18.Text = ""
            Label23.Text = ""
            Label22.Text = ""
            Label15.Text = ""
            Label21.Text = ""
            Label14.Text = ""
            Label17.Text = ""
            Label16.Text = ""
            Label20.Text = ""
            Label19.Text = ""
        End If

        If strLanguage = "French" Then
            ' The button captions here are French, in the same control order as the other blocks.
            btnOptionsGeneral.Text = "Général"
            btnOptionsVideo.Text = "Vidéo"
            btnOptionsAudio.Text = "l'audio"
            btnOptionsMovementStyle.Text = "Style de mouvement"
            btnOptionsControls.Text = "Contrôles"
            btnOptionsNetwork.Text = "Réseau"
            btnBack.Text = "Arrière"
            btnOptionsVideoRestoreDefaults.Text = "Restaurer / Enregistrer les valeurs par défaut"
            btnSaveChanges.Text = "Sauvegarder les modifications"
            Label2.Text = ""
            Label3.Text = ""
            Label4.Text = ""
            Label5.Text = ""
            Label6.Text = ""
            Label7.Text = ""
            Label8.Text = ""
            Label9.Text = ""
            Label10.Text = ""
            Label11.Text = ""
            Label13.Text = ""
            Label12.Text = ""
            Label1.Text = ""
            Label25.Text = ""
            Label24.Text = ""
            Label18.Text = ""
            Label23.Text = ""
            Label22.Text = ""
            Label15.Text = ""
            Label21.Text = ""
            Label14.Text = ""
            Label17.Text = ""
            Label16.Text = ""
            Label20.Text = ""
            Label19.Text = ""
        End If

        If strLanguage = "Spanish" Then
            ' The button captions here are Spanish, in the same control order as the other blocks.
            btnOptionsGeneral.Text = "General"
            btnOptionsVideo.Text = "Vídeo"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Estilo de movimiento"
            btnOptionsControls.Text = "Controles"
            btnOptionsNetwork.Text = "Red"
            btnBack.Text = "Espalda"
            btnOptionsVideoRestoreDefaults.Text = "Restaurar / guardar valores predeterminados"
            btnSaveChanges.Text = "Guardar cambios"
            Label2.Text = ""
            Label3.Text = ""
            Label4.Text = ""
            Label5.Text = ""
            Label6.Text = ""
            Label7.Text = ""
            Label8.Text = ""
            Label9.Text = ""
            Label10.Text = ""
            Label11.Text = ""
            Label13.Text = ""
            Label12.Text = ""
            Label1.Text = ""
            Label25.Text = ""
            Label24.Text = ""
            Label18.Text = ""
            Label23.Text = ""
            Label22.Text = ""
            Label15.Text = ""
            Label21.Text = ""
            Label14.Text = ""
            Label17.Text = ""
            Label16.Text = ""
            Label20.Text = ""
            Label19.Text = ""
        End If

        ' Starting the timer moves the binding reads out of Load. They run from the message loop
        ' only after Load has returned and the form can be displayed.
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Runs once, 250 ms after Load turns the timer on. Each box selects the key read from line 1
    ''' of the file SaveOptions writes for it; a key that is not in the list leaves the box empty.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so the bindings are loaded only once, even while a clash
        ' message from the handlers below is open.
        Timer1.Enabled = False

        ' Every selection runs that box's clash handler against the boxes already filled.
        txtControlsForward.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsForward.txt")(0)
        ' Order matters for the clash checks. For example, if the Forward and Backward files both
        ' hold the same key, Forward is set first. The clash is then seen only when Backward is
        ' assigned here, against the box already filled.
        txtControlsBackward.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsBackward.txt")(0)
        txtControlsStrafeLeft.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsStrafeLeft.txt")(0)
        txtControlsStrafeRight.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsStrafeRight.txt")(0)
        txtControlsPanLeft.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsPanLeft.txt")(0)
        txtControlsPanRight.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsPanRight.txt")(0)
        txtControlsTiltUp.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsTiltUp.txt")(0)
        txtControlsTiltDown.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsTiltDown.txt")(0)
        txtControlsCamUp.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsCamUp.txt")(0)
        txtControlsCamDown.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsCamDown.txt")(0)
        txtControlsCamZoomIn.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsCamZoomIn.txt")(0)
        txtControlsCamZoomOut.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsCamZoomOut.txt")(0)
        txtControlsHotkey.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsHotkey.txt")(0)
        txtControlsActionMenu.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsActionMenu.txt")(0)
        txtControlsInventory.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsInventory.txt")(0)
        txtControlsWorkOrder.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsWorkOrder.txt")(0)
        ' The file names do not all follow the box names (Skill, Shop, Chat, Diag). When renaming,
        ' keep these paths equal to the ones the settings are written to, or the read fails.
        txtControlsSkills.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsSkill.txt")(0)
        txtControlsStats.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsStats.txt")(0)
        txtControlsFinances.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsFinances.txt")(0)
        txtControlsStore.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsShop.txt")(0)
        txtControlsToggleChat.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsChat.txt")(0)
        txtControlsToggleInspect.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsToggleInspect.txt")(0)
        txtControlsToggleBuildBreak.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsToggleBuildBreak.txt")(0)
        txtControlsDiagnostics.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsDiag.txt")(0)
        ' If any read above throws, the timer is already off, so Tick is not retried. Every box
        ' after the failing one keeps no loaded selection, and the lines after the reads do not
        ' run.
        txtControlsDebug.SelectedItem = System.IO.File.ReadAllLines(".\settings\OptionsControlsDebug.txt")(0)

        ' The handlers' marks and the save button they show are cleared, so a fresh load shows no
        ' pending changes.
        DefaultColors()
        ' This must come after all 25 assignments. If it ran earlier, a handler fired by a later
        ' selection could make the save button visible again.
        btnSaveChanges.Visible = False
    End Sub


End Class
