Imports System.IO
''' <summary>
''' Audio options screen. Five sliders map to five one-line files under .\settings. The master
''' slider runs from -1 to 100 and the others from 0 to 100, and every file value must fit its
''' slider's range.
''' </summary>
Public Class formOptionsAudio

    ''' <summary>
    ''' Win32 Sleep from kernel32, which blocks the calling thread for the given number of
    ''' milliseconds. SaveOptionsVideo is its only caller here and runs on the UI thread, so the
    ''' window neither repaints nor responds during each pause.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Set once in Load. Every label update compares it by exact text.
    ''' </summary>
    Private strLanguage As String

    ''' <summary>
    ''' The next screen is shown before this form is disposed. After Dispose, the controls of this
    ''' instance must not be used.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Back leads to formLogin rather than to another options page. The next form is shown
        ' through its default instance before this one is disposed. A later visit to this screen
        ' through the default instance therefore gets a fresh form, and its Load reads every
        ' settings file again.
        formLogin.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsGeneral_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneral.Click
        ' This is the same hand-off as Back: show the general options form, then dispose this one.
        ' Slider moves not yet saved are dropped, because nothing on this path writes the settings
        ' files.
        formOptions.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsVideo_Click(sender As Object, e As EventArgs) Handles btnOptionsVideo.Click
        ' Same Show-then-Dispose order as the other navigation buttons. Any slider change made
        ' since the last save or restore is lost here.
        formOptionsVideo.Show()
        Me.Dispose()
    End Sub

    Private Sub formOptionsAudio_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only the first line of the language file is used, and the path is relative to the
        ' working directory. Any value other than German, Japanese, French or Spanish leaves the
        ' designer's English text. An empty file throws at lines(0).
        Dim lines() As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")
        ' strLanguage keeps this exact first line for the life of the form. Timer1_Tick, each
        ' Scroll handler and Restore compare against it. A value such as "German " with a trailing
        ' space matches none of the four names, so every label keeps its English text.
        strLanguage = lines(0)
        ' These slider texts show the default values and are overwritten by the timer tick.
        If strLanguage = "German" Then
            ' At most one of the four blocks can match, since strLanguage equals at most one name.
            ' Each block sets the same controls, so adding a language takes a block here plus a
            ' branch in every label update further down.
            btnOptionsGeneral.Text = "Allgemeines"
            btnOptionsVideo.Text = "Video"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Bewegungsstil"
            btnOptionsControls.Text = "Kontrollen"
            btnOptionsNetwork.Text = "Netzwerk"
            btnBack.Text = "Zurück"

            ' The Restore and Save buttons keep their designer names on this audio page. Only
            ' their Text is localised; the names are what wires the Click handlers below.
            btnOptionsVideoRestoreDefaults.Text = "Standard wiederherstellen / speichern"
            btnSaveVideoOptions.Text = "Änderungen speichern"
            ' Judging by the texts assigned, Label1 heads master volume, Label7 music, Label4
            ' sound effects, Label8 CD and Label3 click volume. The designer numbers do not follow
            ' the slider order.
            Label1.Text = "Volumen des Meisters"
            Label7.Text = "Musiklautstärke"
            Label4.Text = "SndFX Volumen"
            Label8.Text = "CD-Volumen"
            Label3.Text = "Klicken Sie auf Lautstärke"

            ' The -1 and 50 in these texts repeat the defaults set in Timer1_Tick and in Restore.
            ' If a settings read in the tick throws before a label is rebuilt, that label keeps
            ' the text set here, so these numbers must change whenever a default does.
            lblMV.Text = "-1% (unberührt), steuert die Mixer-Audiokarte"
            lblMusicV.Text = "50%, Volumen für Musikmedien"
            lblSndV.Text = "50%, Lautstärke für SoundFX-Medien"
            lblCDV.Text = "50%, Volumen für CD-ROM-Medien"
            lblButtonVolume.Text = "50%, Lautstärke für Tasten und Klicks"
        End If

        If strLanguage = "Japanese" Then
            ' The Japanese block sets the same controls in the same order as German. Only one of
            ' these blocks runs for a given strLanguage.
            btnOptionsGeneral.Text = "一般"
            btnOptionsVideo.Text = "ビデオ"
            btnOptionsAudio.Text = "オーディオ"
            btnOptionsMovementStyle.Text = "ムーブメントスタイル"
            btnOptionsControls.Text = "コントロール"
            btnOptionsNetwork.Text = "ネットワーク"
            btnBack.Text = "バック"

            btnOptionsVideoRestoreDefaults.Text = "デフォルトの復元/保存"
            btnSaveVideoOptions.Text = "変更内容を保存"
            Label1.Text = "マスターボリューム"
            Label7.Text = "ミュージックボリューム"
            Label4.Text = "SndFX音量"
            Label8.Text = "CDボリューム"
            Label3.Text = "クリック音量"

            ' This master text starts with -1 to match the default slider position. Timer1_Tick
            ' later replaces it with the text built by its own -1 branch.
            lblMV.Text = "-1％（手を触れない）、ミキサーのオーディオカードを制御"
            lblMusicV.Text = "50％、音楽メディアの音量"
            lblSndV.Text = "50％、soundFXメディアの音量"
            lblCDV.Text = "50％、CD-ROMメディアの容量"
            lblButtonVolume.Text = "50％、ボタンとクリックの音量"
        End If

        If strLanguage = "French" Then
            ' The French block follows the German order of assignments. Comparing the blocks line
            ' by line shows whether a control was left without a translation.
            btnOptionsGeneral.Text = "Général"
            btnOptionsVideo.Text = "Vidéo"
            btnOptionsAudio.Text = "l'audio"
            btnOptionsMovementStyle.Text = "Style de mouvement"
            btnOptionsControls.Text = "Contrôles"
            btnOptionsNetwork.Text = "Réseau"
            btnBack.Text = "Arrière"

            btnOptionsVideoRestoreDefaults.Text = "Restaurer / Enregistrer les valeurs par défaut"
            btnSaveVideoOptions.Text = "Sauvegarder les modifications"
            Label1.Text = "Volume principal"
            Label7.Text = "Volume de la musique"
            Label4.Text = "SndFX Volume"
            Label8.Text = "Volume du CD"
            Label3.Text = "Cliquez sur Volume"

            lblMV.Text = "-1% (intacte), contrôle la carte audio du mélangeur"
            lblMusicV.Text = "50%, volume pour les médias musicaux"
            lblSndV.Text = "50%, volume pour les médias soundFX"
            lblCDV.Text = "50%, volume pour les CD-ROM"
            lblButtonVolume.Text = "50%, volume pour les boutons et les clics"
        End If

        If strLanguage = "Spanish" Then
            ' The Spanish block is the last of the four. With an unlisted language, none of the
            ' blocks runs and the designer texts stay.
            btnOptionsGeneral.Text = "General"
            btnOptionsVideo.Text = "Vídeo"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Estilo de movimiento"
            btnOptionsControls.Text = "Controles"
            btnOptionsNetwork.Text = "Red"
            btnBack.Text = "Espalda"

            btnOptionsVideoRestoreDefaults.Text = "Restaurar / guardar valores predeterminados"
            btnSaveVideoOptions.Text = "Guardar cambios"
            Label1.Text = "Volumen principal"
            Label7.Text = "Volumen de la música"
            Label4.Text = "Volumen SndFX"
            Label8.Text = "Volumen CD"
            Label3.Text = "Haz click"

            lblMV.Text = "-1% (intacto), controla la tarjeta de audio del mezclador"
            lblMusicV.Text = "50%, volumen para medios musicales"
            lblSndV.Text = "50%, volumen para medios de sonidoFX"
            lblCDV.Text = "50%, volumen para medios de CD-ROM"
            lblButtonVolume.Text = "50%, volumen para botones y clics"
        End If

        ' Slider values are not read in Load. The first Timer1 tick reads them 250 ms later and
        ' replaces the 50% label texts set above.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer only delays the load: it stops itself at the start of its first tick.
        Timer1.Enabled = False

        ' Sliders are set to the designer defaults first. If a read below throws, the sliders not
        ' yet reached keep these values.
        txtOptionsMasterVolume.Value = -1
        ' The -1 above and these four 50s are the same values that Restore writes. A slider whose
        ' file fails to load therefore matches what Restore would give it.
        txtOptionsMusicVolume.Value = 50
        txtOptionsSoundVolume.Value = 50
        txtOptionsCDVolume.Value = 50
        txtOptionsButtonVolume.Value = 50

        ' ReadAllLines reads the whole file, but only element 0 is used, so extra lines are
        ' ignored. A missing file throws FileNotFoundException here and nothing in this method
        ' catches it. The sliders after this point then keep their defaults, and the line that
        ' hides Save is not reached.
        Dim lines() As String = File.ReadAllLines(".\settings\OptionsMasterVolume.txt")
        ' TrackBar.Value throws ArgumentOutOfRangeException outside Minimum..Maximum, so this file
        ' must hold an integer from -1 to 100 on its first line. An empty file fails at lines(0),
        ' and non-numeric text fails at Int32.Parse.
        txtOptionsMasterVolume.Value = Int32.Parse(lines(0))
        ' The label is built from the slider's Value rather than from the parsed number. The two
        ' are equal here, because an out-of-range number has already thrown in the Value setter.
        Dim intOptionsMasterVolume As Integer = txtOptionsMasterVolume.Value
        Dim strOptionsMasterVolume As String = intOptionsMasterVolume.ToString
        ' Setting Value in code does not raise Scroll, so the label is rebuilt here with the same
        ' text the Scroll handler uses. -1 gets the "untouched" wording; for example, 30 shows
        ' "30%, controls mixer audio card".
        If intOptionsMasterVolume = -1 Then
            ' English is written first and each language line overwrites it, so an unrecognised
            ' name keeps the English. For -1 the English label reads "-1% (untouched), controls
            ' mixer audio card".
            lblMV.Text = strOptionsMasterVolume & "% (untouched), controls mixer audio card"
            If strLanguage = "German" Then lblMV.Text = strOptionsMasterVolume & "% (unberührt), Steuert die Mixer-Audiokarte"
            If strLanguage = "Japanese" Then lblMV.Text = strOptionsMasterVolume & "% (手つかず), ミキサーオーディオカードを制御する"
            If strLanguage = "French" Then lblMV.Text = strOptionsMasterVolume & "% (intacte), contrôle la carte audio du mixeur"
            If strLanguage = "Spanish" Then lblMV.Text = strOptionsMasterVolume & "% (intacto), controla la tarjeta de audio del mezclador"
        Else
            ' Every master value from 0 to 100 lands here, including 0. A stored 0 therefore shows
            ' the plain "0%, controls mixer audio card" and not the untouched wording.
            lblMV.Text = strOptionsMasterVolume & "%, controls mixer audio card"
            If strLanguage = "German" Then lblMV.Text = strOptionsMasterVolume & "% Steuert die Mixer-Audiokarte"
            If strLanguage = "Japanese" Then lblMV.Text = strOptionsMasterVolume & "% ミキサーオーディオカードを制御する"
            If strLanguage = "French" Then lblMV.Text = strOptionsMasterVolume & "% contrôle la carte audio du mixeur"
            If strLanguage = "Spanish" Then lblMV.Text = strOptionsMasterVolume & "% controla la tarjeta de audio del mezclador"
        End If

        ' Each file gets its own array (line, linen, lineb, linec), and the reads run one after
        ' another. The order of these blocks decides which sliders keep their defaults when an
        ' earlier file fails.
        Dim line() As String = File.ReadAllLines(".\settings\OptionsMusicVolume.txt")
        ' Music, sound, CD and click sliders have a Minimum of 0, so a stored -1 or anything above
        ' 100 throws here.
        txtOptionsMusicVolume.Value = Int32.Parse(line(0))
        Dim intOptionsMusicVolume As Integer = txtOptionsMusicVolume.Value
        Dim strOptionsMusicVolume As String = intOptionsMusicVolume.ToString
        ' This text must stay identical to the one in txtOptionsMusicVolume_Scroll and in Restore,
        ' so that a loaded value and a dragged value look the same.
        lblMusicV.Text = strOptionsMusicVolume & "%, volume for music media"
        If strLanguage = "German" Then lblMusicV.Text = strOptionsMusicVolume & "%, Band für Musikmedien"
        If strLanguage = "Japanese" Then lblMusicV.Text = strOptionsMusicVolume & "%, 音楽メディアのボリューム"
        If strLanguage = "French" Then lblMusicV.Text = strOptionsMusicVolume & "%, volume pour les médias musicaux"
        If strLanguage = "Spanish" Then lblMusicV.Text = strOptionsMusicVolume & "%, volumen para los medios musicalesa"

        Dim linen() As String = File.ReadAllLines(".\settings\OptionsSoundVolume.txt")
        ' Int32.Parse accepts surrounding white space and a leading sign, so a line " 42" loads as
        ' 42 and "+0" as 0. A number outside 0..100 passes Parse and then throws in the Value
        ' setter.
        txtOptionsSoundVolume.Value = Int32.Parse(linen(0))
        Dim intOptionsSndVolume As Integer = txtOptionsSoundVolume.Value
        Dim strOptionsSoundVolume As String = intOptionsSndVolume.ToString
        lblSndV.Text = strOptionsSoundVolume & "%, volume for soundFX media"
        If strLanguage = "German" Then lblSndV.Text = strOptionsSoundVolume & "%, Lautstärke für SoundFX-Medien"
        If strLanguage = "Japanese" Then lblSndV.Text = strOptionsSoundVolume & "%, soundFXメディアの音量"
        If strLanguage = "French" Then lblSndV.Text = strOptionsSoundVolume & "%, volume pour les médias soundFX"
        If strLanguage = "Spanish" Then lblSndV.Text = strOptionsSoundVolume & "%, volumen para medios soundFX"

        ' The CD volume follows the same steps: read, parse, range check through Value, then the
        ' label in the chosen language.
        Dim lineb() As String = File.ReadAllLines(".\settings\OptionsCDVolume.txt")
        txtOptionsCDVolume.Value = Int32.Parse(lineb(0))
        Dim intOptionsCDVolume As Integer = txtOptionsCDVolume.Value
        Dim strOptionsCDVolume As String = intOptionsCDVolume.ToString
        lblCDV.Text = strOptionsCDVolume & "%, volume for CD-ROM media"
        If strLanguage = "German" Then lblCDV.Text = strOptionsCDVolume & "%, Volume für CD-ROM-Medien"
        If strLanguage = "Japanese" Then lblCDV.Text = strOptionsCDVolume & "%, CD-ROMメディアのボリューム"
        If strLanguage = "French" Then lblCDV.Text = strOptionsCDVolume & "%, volume pour les CD-ROM"
        If strLanguage = "Spanish" Then lblCDV.Text = strOptionsCDVolume & "%, volumen para medios CD-ROM"

        ' The slider is named txtOptionsButtonVolume, but its file is OptionsClickVolume.txt.
        ' SaveOptionsVideo writes the same file name, so a rename must change both places.
        Dim linec() As String = File.ReadAllLines(".\settings\OptionsClickVolume.txt")
        txtOptionsButtonVolume.Value = Int32.Parse(linec(0))
        Dim intOptionsButtonVolume As Integer = txtOptionsButtonVolume.Value
        Dim strOptionsButtonVolume As String = intOptionsButtonVolume.ToString
        ' For example, a stored 0 shows "0%, volume for buttons and clicks", and a stored 100
        ' shows "100%, volume for buttons and clicks".
        lblButtonVolume.Text = strOptionsButtonVolume & "%, volume for buttons and clicks"
        If strLanguage = "German" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, Lautstärke für Schaltflächen und Klicks"
        If strLanguage = "Japanese" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, ボタンとクリックの音量"
        If strLanguage = "French" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, volume pour les boutons et les clics"
        If strLanguage = "Spanish" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, volumen para botones y clics"


        ' Loading saved values counts as no change, so Save stays hidden until the player drags a
        ' slider.
        btnSaveVideoOptions.Visible = False
    End Sub

    Private Sub txtOptionsCDVolume_Scroll(sender As Object, e As EventArgs) Handles txtOptionsCDVolume.Scroll
        ' The TrackBar raises Scroll when the player moves the thumb with the mouse or keyboard,
        ' not when Value is set in code. This handler, and so the showing of Save, only follows
        ' the player's own changes.
        Dim intOptionsCDVolume As Integer = txtOptionsCDVolume.Value
        Dim strOptionsCDVolume As String = intOptionsCDVolume.ToString
        lblCDV.Text = strOptionsCDVolume & "%, volume for CD-ROM media"
        If strLanguage = "German" Then lblCDV.Text = strOptionsCDVolume & "%, Volume für CD-ROM-Medien"
        If strLanguage = "Japanese" Then lblCDV.Text = strOptionsCDVolume & "%, CD-ROMメディアのボリューム"
        If strLanguage = "French" Then lblCDV.Text = strOptionsCDVolume & "%, volume pour les CD-ROM"
        If strLanguage = "Spanish" Then lblCDV.Text = strOptionsCDVolume & "%, volumen para medios CD-ROM"
        ' A visible Save button means there are unsaved slider changes. SaveOptionsVideo hides it
        ' again.
        btnSaveVideoOptions.Visible = True
    End Sub

    ''' <summary>
    ''' This handler follows the CD handler: the label in the chosen language, then Save shown. Its
    ''' texts match the ones in the tick and in Restore.
    ''' </summary>
    Private Sub txtOptionsSoundVolume_Scroll(sender As Object, e As EventArgs) Handles txtOptionsSoundVolume.Scroll
        Dim intOptionsSoundVolume As Integer = txtOptionsSoundVolume.Value
        Dim strOptionsSoundVolume As String = intOptionsSoundVolume.ToString
        lblSndV.Text = strOptionsSoundVolume & "%, volume for soundFX media"
        If strLanguage = "German" Then lblSndV.Text = strOptionsSoundVolume & "%, Lautstärke für SoundFX-Medien"
        If strLanguage = "Japanese" Then lblSndV.Text = strOptionsSoundVolume & "%, soundFXメディアの音量"
        If strLanguage = "French" Then lblSndV.Text = strOptionsSoundVolume & "%, volume pour les médias soundFX"
        If strLanguage = "Spanish" Then lblSndV.Text = strOptionsSoundVolume & "%, volumen para medios soundFX"
        btnSaveVideoOptions.Visible = True
    End Sub

    ''' <summary>
    ''' The music label texts here must match the tick and Restore word for word, or a dragged value
    ''' would read differently from a loaded one.
    ''' </summary>
    Private Sub txtOptionsMusicVolume_Scroll(sender As Object, e As EventArgs) Handles txtOptionsMusicVolume.Scroll
        Dim intOptionsMusicVolume As Integer = txtOptionsMusicVolume.Value
        Dim strOptionsMusicVolume As String = intOptionsMusicVolume.ToString
        lblMusicV.Text = strOptionsMusicVolume & "%, volume for music media"
        If strLanguage = "German" Then lblMusicV.Text = strOptionsMusicVolume & "%, Band für Musikmedien"
        If strLanguage = "Japanese" Then lblMusicV.Text = strOptionsMusicVolume & "%, 音楽メディアのボリューム"
        If strLanguage = "French" Then lblMusicV.Text = strOptionsMusicVolume & "%, volume pour les médias musicaux"
        If strLanguage = "Spanish" Then lblMusicV.Text = strOptionsMusicVolume & "%, volumen para los medios musicalesa"
        btnSaveVideoOptions.Visible = True
    End Sub

    ''' <summary>
    ''' Same label rule as the timer tick: -1 shows the "untouched" wording, and any other value
    ''' shows the plain percentage.
    ''' </summary>
    Private Sub txtOptionsMasterVolume_Scroll(sender As Object, e As EventArgs) Handles txtOptionsMasterVolume.Scroll
        ' Dragging to the far left gives -1 and switches the label to the untouched wording. One
        ' step right gives 0 and the English "0%, controls mixer audio card".
        Dim intOptionsMasterVolume As Integer = txtOptionsMasterVolume.Value
        Dim strOptionsMasterVolume As String = intOptionsMasterVolume.ToString
        If intOptionsMasterVolume = -1 Then
            lblMV.Text = strOptionsMasterVolume & "% (untouched), controls mixer audio card"
            If strLanguage = "German" Then lblMV.Text = strOptionsMasterVolume & "% (unberührt), Steuert die Mixer-Audiokarte"
            If strLanguage = "Japanese" Then lblMV.Text = strOptionsMasterVolume & "% (手つかず), ミキサーオーディオカードを制御する"
            If strLanguage = "French" Then lblMV.Text = strOptionsMasterVolume & "% (intacte), contrôle la carte audio du mixeur"
            If strLanguage = "Spanish" Then lblMV.Text = strOptionsMasterVolume & "% (intacto), controla la tarjeta de audio del mezclador"
        Else
            lblMV.Text = strOptionsMasterVolume & "%, controls mixer audio card"
            If strLanguage = "German" Then lblMV.Text = strOptionsMasterVolume & "% Steuert die Mixer-Audiokarte"
            If strLanguage = "Japanese" Then lblMV.Text = strOptionsMasterVolume & "% ミキサーオーディオカードを制御する"
            If strLanguage = "French" Then lblMV.Text = strOptionsMasterVolume & "% contrôle la carte audio du mixeur"
            If strLanguage = "Spanish" Then lblMV.Text = strOptionsMasterVolume & "% controla la tarjeta de audio del mezclador"
        End If
        btnSaveVideoOptions.Visible = True
    End Sub

    Private Sub btnOptionsVideoRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsVideoRestoreDefaults.Click
        ' Values set in code raise no Scroll event. Each label is therefore rewritten below, and
        ' the Save button is not shown by this.
        txtOptionsMasterVolume.Value = -1
        ' These are the same defaults the tick sets before reading the files, so Restore and a
        ' failed load leave the same slider positions.
        txtOptionsMusicVolume.Value = 50
        txtOptionsSoundVolume.Value = 50
        txtOptionsCDVolume.Value = 50
        txtOptionsButtonVolume.Value = 50

        ' Value was just set to -1, so the first branch is the one taken here. The master label
        ' ends up with the untouched wording in the chosen language.
        Dim intOptionsMasterVolume As Integer = txtOptionsMasterVolume.Value
        Dim strOptionsMasterVolume As String = intOptionsMasterVolume.ToString
        If intOptionsMasterVolume = -1 Then
            lblMV.Text = strOptionsMasterVolume & "% (untouched), controls mixer audio card"
            If strLanguage = "German" Then lblMV.Text = strOptionsMasterVolume & "% (unberührt), Steuert die Mixer-Audiokarte"
            If strLanguage = "Japanese" Then lblMV.Text = strOptionsMasterVolume & "% (手つかず), ミキサーオーディオカードを制御する"
            If strLanguage = "French" Then lblMV.Text = strOptionsMasterVolume & "% (intacte), contrôle la carte audio du mixeur"
            If strLanguage = "Spanish" Then lblMV.Text = strOptionsMasterVolume & "% (intacto), controla la tarjeta de audio del mezclador"
        Else
            lblMV.Text = strOptionsMasterVolume & "%, controls mixer audio card"
            If strLanguage = "German" Then lblMV.Text = strOptionsMasterVolume & "% Steuert die Mixer-Audiokarte"
            If strLanguage = "Japanese" Then lblMV.Text = strOptionsMasterVolume & "% ミキサーオーディオカードを制御する"
            If strLanguage = "French" Then lblMV.Text = strOptionsMasterVolume & "% contrôle la carte audio du mixeur"
            If strLanguage = "Spanish" Then lblMV.Text = strOptionsMasterVolume & "% controla la tarjeta de audio del mezclador"
        End If

        ' The remaining four labels are rebuilt the same way from the sliders just set to 50. In
        ' English the music label reads "50%, volume for music media".
        Dim intOptionsMusicVolume As Integer = txtOptionsMusicVolume.Value
        Dim strOptionsMusicVolume As String = intOptionsMusicVolume.ToString
        lblMusicV.Text = strOptionsMusicVolume & "%, volume for music media"
        If strLanguage = "German" Then lblMusicV.Text = strOptionsMusicVolume & "%, Band für Musikmedien"
        If strLanguage = "Japanese" Then lblMusicV.Text = strOptionsMusicVolume & "%, 音楽メディアのボリューム"
        If strLanguage = "French" Then lblMusicV.Text = strOptionsMusicVolume & "%, volume pour les médias musicaux"
        If strLanguage = "Spanish" Then lblMusicV.Text = strOptionsMusicVolume & "%, volumen para los medios musicalesa"

        Dim intOptionsSoundVolume As Integer = txtOptionsSoundVolume.Value
        Dim strOptionsSoundVolume As String = intOptionsSoundVolume.ToString
        lblSndV.Text = strOptionsSoundVolume & "%, volume for soundFX media"
        If strLanguage = "German" Then lblSndV.Text = strOptionsSoundVolume & "%, Lautstärke für SoundFX-Medien"
        If strLanguage = "Japanese" Then lblSndV.Text = strOptionsSoundVolume & "%, soundFXメディアの音量"
        If strLanguage = "French" Then lblSndV.Text = strOptionsSoundVolume & "%, volume pour les médias soundFX"
        If strLanguage = "Spanish" Then lblSndV.Text = strOptionsSoundVolume & "%, volumen para medios soundFX"

        Dim intOptionsCDVolume As Integer = txtOptionsCDVolume.Value
        Dim strOptionsCDVolume As String = intOptionsCDVolume.ToString
        lblCDV.Text = strOptionsCDVolume & "%, volume for CD-ROM media"
        If strLanguage = "German" Then lblCDV.Text = strOptionsCDVolume & "%, Volume für CD-ROM-Medien"
        If strLanguage = "Japanese" Then lblCDV.Text = strOptionsCDVolume & "%, CD-ROMメディアのボリューム"
        If strLanguage = "French" Then lblCDV.Text = strOptionsCDVolume & "%, volume pour les CD-ROM"
        If strLanguage = "Spanish" Then lblCDV.Text = strOptionsCDVolume & "%, volumen para medios CD-ROM"

        Dim intOptionsButtonVolume As Integer = txtOptionsButtonVolume.Value
        Dim strOptionsButtonVolume As String = intOptionsButtonVolume.ToString
        ' After this last label, every control on the page shows the defaults before they are
        ' written to disk.
        lblButtonVolume.Text = strOptionsButtonVolume & "%, volume for buttons and clicks"
        If strLanguage = "German" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, Lautstärke für Schaltflächen und Klicks"
        If strLanguage = "Japanese" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, ボタンとクリックの音量"
        If strLanguage = "French" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, volume pour les boutons et les clics"
        If strLanguage = "Spanish" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, volumen para botones y clics"

        ' Restore also writes the defaults to the settings files at once, without waiting for the
        ' Save button.
        SaveOptionsVideo()

    End Sub

    ''' <summary>
    ''' Save writes all five sliders, not only the ones moved since the last save.
    ''' </summary>
    Private Sub btnSaveVideoOptions_Click(sender As Object, e As EventArgs) Handles btnSaveVideoOptions.Click

        SaveOptionsVideo()

    End Sub

    ''' <summary>
    ''' Writes the current slider values to the same five files Timer1_Tick reads, in the same
    ''' order. Both the Save button and Restore call it.
    ''' </summary>
    Sub SaveOptionsVideo()
        ' These variables hold Integers. WriteLine(Integer) writes the decimal digits and a line
        ' break, for example "-1", which Int32.Parse in Timer1_Tick reads back as -1. The values
        ' come straight from the sliders, so they are already within the ranges the loader
        ' requires.
        Dim strOptionsMasterVolume As Integer = txtOptionsMasterVolume.Value
        Dim strOptionsMusicVolume As Integer = txtOptionsMusicVolume.Value
        Dim strOptionsSoundVolume As Integer = txtOptionsSoundVolume.Value
        Dim strOptionsCDVolume As Integer = txtOptionsCDVolume.Value
        Dim strOptionsClickVolume As Integer = txtOptionsButtonVolume.Value
        ' A StreamWriter opened on a path alone replaces any existing content, so each file holds
        ' only the new value. It throws if the settings folder does not exist.
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsMasterVolume.txt")
            ' Leaving the Using block disposes the writer, which flushes and closes the file
            ' before the next one is opened. If a later write throws, the earlier files already
            ' hold new values, the later ones keep old ones, and Save stays visible.
            writer.WriteLine(strOptionsMasterVolume)
        End Using
        ' Sleep blocks the UI thread. The four pauses add about 120 ms to every save.
        Sleep(30)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsMusicVolume.txt")
            writer.WriteLine(strOptionsMusicVolume)
        End Using
        Sleep(30)
        ' The sound effects value goes to OptionsSoundVolume.txt, the file the tick loads into
        ' txtOptionsSoundVolume.
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsSoundVolume.txt")
            writer.WriteLine(strOptionsSoundVolume)
        End Using
        Sleep(30)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsCDVolume.txt")
            writer.WriteLine(strOptionsCDVolume)
        End Using
        Sleep(30)
        ' The click slider value is written to OptionsClickVolume.txt, matching the file name the
        ' tick reads for txtOptionsButtonVolume.
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsClickVolume.txt")
            writer.WriteLine(strOptionsClickVolume)
        End Using
        ' Hiding Save marks the current slider values as stored.
        btnSaveVideoOptions.Visible = False
        ' Back is enabled again after every save that completes.
        btnBack.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern as the other Scroll handlers: refresh the label in the chosen language, then
    ''' show Save.
    ''' </summary>
    Private Sub txtOptionsButtonVolume_Scroll(sender As Object, e As EventArgs) Handles txtOptionsButtonVolume.Scroll
        ' Same steps as the other Scroll handlers, for the click slider and its label.
        Dim intOptionsButtonVolume As Integer = txtOptionsButtonVolume.Value
        Dim strOptionsButtonVolume As String = intOptionsButtonVolume.ToString
        lblButtonVolume.Text = strOptionsButtonVolume & "%, volume for buttons and clicks"
        If strLanguage = "German" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, Lautstärke für Schaltflächen und Klicks"
        If strLanguage = "Japanese" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, ボタンとクリックの音量"
        If strLanguage = "French" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, volume pour les boutons et les clics"
        If strLanguage = "Spanish" Then lblButtonVolume.Text = strOptionsButtonVolume & "%, volumen para botones y clics"
        btnSaveVideoOptions.Visible = True
    End Sub

    Private Sub btnOptionsMovementStyle_Click(sender As Object, e As EventArgs) Handles btnOptionsMovementStyle.Click
        ' The movement style page opens with the same Show-then-Dispose order; unsaved slider
        ' changes are lost.
        formOptionsMovement.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsControls_Click(sender As Object, e As EventArgs) Handles btnOptionsControls.Click
        ' The controls page hand-off disposes this form after showing the next one.
        formOptionsControls.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsNetwork_Click(sender As Object, e As EventArgs) Handles btnOptionsNetwork.Click
        ' The network page hand-off works the same way. Any controls of this instance must not be
        ' touched after Dispose.
        formOptionsNetwork.Show()
        Me.Dispose()
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub pnlOptionsGeneral_Paint(sender As Object, e As PaintEventArgs) Handles pnlOptionsGeneral.Paint

    End Sub

End Class
