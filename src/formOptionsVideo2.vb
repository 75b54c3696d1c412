''' <summary>
''' Runs one options page: it localizes its captions from a language file, then loads three display
''' settings from text files into a slider and two combo boxes, and writes them back on save. Load
''' reads the language and starts Timer1. The first tick fills the controls from the .\settings
''' files and hides the save button. Any change to the three controls shows that button again, and
''' SaveOptionsVideo or the restore-defaults handler rewrite all three files. The side buttons open
''' other option forms and dispose this one.
''' </summary>
Public Class formOptionsVideo2
    ''' <summary>
    ''' Language name from the first line of OptionsLanguage.txt, set in Load; the tick and scroll
    ''' handlers compare it again to pick the Label16 wording, so it must be set before either runs.
    ''' </summary>
    Dim strLanguage As String

    ''' <summary>
    ''' Win32 Sleep, which blocks the calling thread for the given number of milliseconds;
    ''' SaveOptionsVideo calls it with 30 between its first and second file writes.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Each navigation handler shows another form's VB default instance and then disposes this
    ''' form, so returning to this page builds a new instance and runs Load again.
    ''' </summary>
    Private Sub btnOptionsGeneral_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneral.Click
        formOptions.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsVideo_Click(sender As Object, e As EventArgs) Handles btnOptionsVideo.Click
        formOptionsVideo.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsAudio_Click(sender As Object, e As EventArgs) Handles btnOptionsAudio.Click
        formOptionsAudio.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsMovementStyle_Click(sender As Object, e As EventArgs) Handles btnOptionsMovementStyle.Click
        formOptionsMovement.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsControls_Click(sender As Object, e As EventArgs) Handles btnOptionsControls.Click
        formOptionsControls.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsNetwork_Click(sender As Object, e As EventArgs) Handles btnOptionsNetwork.Click
        formOptionsNetwork.Show()
        Me.Dispose()
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()
        Me.Dispose()
    End Sub

    Private Sub formOptionsVideo2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim readLanguage() As String
        ' The path is relative to the process's working directory and only the first line is used;
        ' an empty file gives an empty array, so reading index 0 throws.
        readLanguage = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
        strLanguage = readLanguage(0)

        ' Only these four exact names change the captions; any other value, including one in a
        ' different letter case, keeps the designer text.
        If strLanguage = "German" Then
            btnOptionsGeneral.Text = "Allgemeines"
            btnOptionsVideo.Text = "Video"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Bewegungsstil"
            btnOptionsControls.Text = "Kontrollen"
            btnOptionsNetwork.Text = "Netzwerk"
            btnBack.Text = "Zurück"
            btnOptionsVideoRestoreDefaults.Text = "Standard wiederherstellen / speichern"
            btnSaveVideoOptions.Text = "Änderungen speichern"

            ' This Label16 text with a fixed 50% is replaced on the first timer tick by one built
            ' from the stored value.
            Label20.Text = "Render Entfernung"
            Label5.Text = "Seitenverhältnis"
            Label16.Text = "Abstand zum Rendern von Modellen (50% des FOV)"
            Label7.Text = "Das Video-Seitenverhältnis Ihres Monitors (Breite / Höhe)"
        End If

        If strLanguage = "Japanese" Then
            btnOptionsGeneral.Text = "一般"
            btnOptionsVideo.Text = "ビデオ"
            btnOptionsAudio.Text = "オーディオ"
            btnOptionsMovementStyle.Text = "ムーブメントスタイル"
            btnOptionsControls.Text = "コントロール"
            btnOptionsNetwork.Text = "ネットワーク"
            btnBack.Text = "バック"
            btnOptionsVideoRestoreDefaults.Text = "デフォルトの復元/保存"
            btnSaveVideoOptions.Text = "変更内容を保存"

            Label20.Text = "レンダリング距離"
            Label5.Text = "アスペクト比"
            Label16.Text = "モデルをレンダリングする距離（FOVの50％）"
            Label7.Text = "モニターのビデオアスペクト比（幅/高さ）"
        End If

        If strLanguage = "French" Then
            btnOptionsGeneral.Text = "Général"
            btnOptionsVideo.Text = "Vidéo"
            btnOptionsAudio.Text = "l'audio"
            btnOptionsMovementStyle.Text = "Style de mouvement"
            btnOptionsControls.Text = "Contrôles"
            btnOptionsNetwork.Text = "Réseau"
            btnBack.Text = "Arrière"
            btnOptionsVideoRestoreDefaults.Text = "Restaurer / Enregistrer les valeurs par défaut"
            btnSaveVideoOptions.Text = "Sauvegarder les modifications"

            Label20.Text = "Distance de rendu"
            Label5.Text = "Ratio d'aspect"
            Label16.Text = "Distance pour rendre les modèles (50% de FOV)"
            Label7.Text = "Le format d'image de votre moniteur (largeur / hauteur)"
        End If

        If strLanguage = "Spanish" Then
            btnOptionsGeneral.Text = "General"
            btnOptionsVideo.Text = "Vídeo"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Estilo de movimiento"
            btnOptionsControls.Text = "Controles"
            btnOptionsNetwork.Text = "Red"
            btnBack.Text = "Espalda"
            btnOptionsVideoRestoreDefaults.Text = "Restaurar / guardar valores predeterminados"
            btnSaveVideoOptions.Text = "Guardar cambios"

            Label20.Text = "Distancia de renderizado"
            Label5.Text = "Relación de aspecto"
            Label16.Text = "Distancia para representar modelos (50% de FOV)"
            Label7.Text = "La relación de aspecto del video de su monitor (ancho / alto)"
        End If

        ' Control values are filled in on the first tick rather than here, and the tick disables
        ' the timer, so it runs once per form instance.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        ' Defaults come first, so a file value that none of the checks below match keeps them; for
        ' example, a stored aspect of "1.5" leaves index 0.
        txtOptionsRenderDistance.Value = 50
        txtOptionsAspectRatio.SelectedIndex = 0
        txtOptionsOnScreenGui.SelectedIndex = 0

        Dim readText() As String = System.IO.File.ReadAllLines(".\settings\OptionsRenderDistance.txt")
        ' Integer.Parse throws on a non-numeric line, and a number outside the control's Minimum
        ' to Maximum range makes the Value setter throw.
        txtOptionsRenderDistance.Value = Integer.Parse(readText(0))
        ' Built here, not in the Scroll handler, so the label shows the loaded percentage: a
        ' stored 75 gives "(75% of FOV)". The language checks below overwrite it when one of them
        ' matches.
        Label16.Text = "Distance to render models (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"

        If strLanguage = "German" Then
            Label16.Text = "Abstand zum Rendern von Modellen (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"
        End If

        If strLanguage = "Japanese" Then
            Label16.Text = "モデルをレンダリングする距離 (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"
        End If

        If strLanguage = "French" Then
            Label16.Text = "Distance pour rendre les modèles (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"
        End If

        If strLanguage = "Spanish" Then
            Label16.Text = "Distancia para representar modelos (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"
        End If

        Dim resolution As String
        resolution = System.IO.File.ReadAllLines(".\settings\OptionsResolutionAspect.txt")(0)

        ' Stored codes map to list positions: "0" to 0, "1.333" to 1, "1.6" to 2 and "1.777" to 3.
        ' SaveOptionsVideo writes the same codes from the item text, so both mappings must stay in
        ' step with the combo's item order.
        If resolution = "0" Then
            Me.txtOptionsAspectRatio.SelectedIndex = 0
        End If

        If resolution = "1.333" Then
            Me.txtOptionsAspectRatio.SelectedIndex = 1
        End If

        If resolution = "1.6" Then
            Me.txtOptionsAspectRatio.SelectedIndex = 2
        End If

        If resolution = "1.777" Then
            Me.txtOptionsAspectRatio.SelectedIndex = 3
        End If

        Dim panelOverlay As String
        panelOverlay = System.IO.File.ReadAllLines(".\settings\MovementPanelOverlay.txt")(0)

        ' SaveOptionsVideo writes "0" for the item text "Off" and "1" for "On", and these codes
        ' select indexes 0 and 1.
        If panelOverlay = "0" Then
            txtOptionsOnScreenGui.SelectedIndex = 0
        End If

        If panelOverlay = "1" Then
            txtOptionsOnScreenGui.SelectedIndex = 1
        End If

        ' Setting SelectedIndex above can raise SelectedIndexChanged, whose handlers show the save
        ' button; hiding it last means a freshly loaded page starts with nothing to save.
        btnSaveVideoOptions.Visible = False
    End Sub

    Private Sub btnSaveVideoOptions_Click(sender As Object, e As EventArgs) Handles btnSaveVideoOptions.Click
        Call SaveOptionsVideo()
        ' Stays hidden until the next change to the slider or either combo shows it again.
        btnSaveVideoOptions.Visible = False
    End Sub

    ''' <summary>
    ''' Reads the three controls and overwrites each file with one line. The combos are matched by
    ''' their displayed Text, so renaming or translating an item also requires changing the strings
    ''' here.
    ''' </summary>
    Public Sub SaveOptionsVideo()
        Dim strRenderDistance, strResolutionAspect, strOptionsOnScreenGui As String

        strRenderDistance = CStr(txtOptionsRenderDistance.Value)
        strResolutionAspect = txtOptionsAspectRatio.Text
        strOptionsOnScreenGui = txtOptionsOnScreenGui.Text

        ' A StreamWriter opened with only a path truncates any existing file, and Using closes it
        ' before the next file is opened.
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsRenderDistance.txt")
            writer.WriteLine(strRenderDistance)
        End Using
        Sleep(30)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsResolutionAspect.txt")

            ' For example, the item "16:10 (1.6)" writes "1.6", which the timer tick maps back to
            ' index 2. Text that matches none of the four leaves the file empty.
            If strResolutionAspect = "Default" Then
                writer.WriteLine("0")
            End If
            If strResolutionAspect = "4:3 (1.333)" Then
                writer.WriteLine("1.333")
            End If
            If strResolutionAspect = "16:10 (1.6)" Then
                writer.WriteLine("1.6")
            End If
            If strResolutionAspect = "16:9 (1.777)" Then
                writer.WriteLine("1.777")
            End If
        End Using

        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\MovementPanelOverlay.txt")
            ' Same scheme: "Off" writes "0", "On" writes "1", and any other text writes nothing.
            If strOptionsOnScreenGui = "Off" Then
                writer.WriteLine("0")
            End If
            If strOptionsOnScreenGui = "On" Then
                writer.WriteLine("1")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The defaults are written to disk at once, and the save button is hidden again.
    ''' </summary>
    Private Sub btnOptionsVideoRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsVideoRestoreDefaults.Click
        'Call video page3 defaults
        txtOptionsRenderDistance.Value = 50
        ' Calling the scroll handler directly rebuilds Label16 for the value 50 in the current
        ' language. It also shows the save button, which the last line hides.
        txtOptionsRenderDistance_Scroll(txtOptionsRenderDistance, EventArgs.Empty)
        txtOptionsAspectRatio.SelectedIndex = 0
        txtOptionsOnScreenGui.SelectedIndex = 0
        Call SaveOptionsVideo()
        btnSaveVideoOptions.Visible = False
    End Sub

    ''' <summary>
    ''' Runs on each slider move and from the restore-defaults handler, rebuilding Label16 from the
    ''' current value. It uses the same language checks as the timer tick, so wording changes made
    ''' here must be repeated there.
    ''' </summary>
    Private Sub txtOptionsRenderDistance_Scroll(sender As Object, e As EventArgs) Handles txtOptionsRenderDistance.Scroll
        btnSaveVideoOptions.Visible = True
        Label16.Text = "Distance to render models (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"

        If strLanguage = "German" Then
            Label16.Text = "Abstand zum Rendern von Modellen (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"
        End If

        If strLanguage = "Japanese" Then
            Label16.Text = "モデルをレンダリングする距離 (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"
        End If

        If strLanguage = "French" Then
            Label16.Text = "Distance pour rendre les modèles (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"
        End If

        If strLanguage = "Spanish" Then
            Label16.Text = "Distancia para representar modelos (" & CStr(txtOptionsRenderDistance.Value) & "% of FOV)"
        End If
    End Sub

    ''' <summary>
    ''' Any new selection, whether by the user or by code, shows the save button to mark the
    ''' settings as unsaved.
    ''' </summary>
    Private Sub txtOptionsAspectRatio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsAspectRatio.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True
    End Sub

    Private Sub pnlOptionsGeneral_Paint(sender As Object, e As PaintEventArgs) Handles pnlOptionsGeneral.Paint

    End Sub

    ''' <summary>
    ''' Same rule as the aspect-ratio combo: any selection change shows the save button.
    ''' </summary>
    Private Sub txtOptionsOnScreenGui_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsOnScreenGui.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True
    End Sub
End Class
