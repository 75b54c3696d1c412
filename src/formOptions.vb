' Drives the game's general options screen. On load it reads the first line of each of fourteen
' text files under .\settings. If the stored language is German, Japanese, French or Spanish, it
' translates the form's captions. It then turns each stored string into a combo box index, radio
' button choice or track bar value. Any edit raises a change event that shows the save button, and
' SaveOptionsGeneral writes the controls' current text back to the same files, one file per
' setting, pausing between writes. The navigation buttons show another form and dispose this one,
' so the next visit runs Load again and re-reads every file.
Imports System.IO

Public Class formOptions

    ''' <summary>
    ''' Holds the first line of OptionsLanguage.txt. It is set and read only in the Load handler,
    ''' where it picks which set of captions to apply.
    ''' </summary>
    Dim strLanguage As String

    ''' <summary>
    ''' Win32 Sleep blocks the calling thread for the given number of milliseconds.
    ''' SaveOptionsGeneral calls it on the UI thread, so the form neither repaints nor responds
    ''' during those pauses.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Shows the login form, then disposes this one. Forms here are reached through their default
    ''' instances, so referring to formOptions again creates a new instance whose Load re-reads the
    ''' settings files.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()
        Me.Dispose()
    End Sub

    Private Sub formOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'get form options
        Dim readTextFile() As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")
        ' ReadAllLines resolves .\settings against the process's current directory and throws if
        ' the file is missing. Indexing element 0 throws if the file is empty, and any lines after
        ' the first are ignored.
        strLanguage = readTextFile(0)

        ' The four language branches are separate Ifs, but at most one can match because they all
        ' compare the same string. Any other value, such as English, leaves every caption
        ' unchanged. Every branch assigns the same thirty-five captions, so a control that gets a
        ' translated caption needs a line in all four branches.
        If strLanguage = "German" Then
            btnOptionsGeneral.Text = "Allgemeines"
            btnOptionsVideo.Text = "Video"
            btnOptionsAudio.Text = "Audio"
            ' Button1 is the movement-style category button, and its click handler opens
            ' formOptionsMovement.
            Button1.Text = "Bewegungsstil"
            btnOptionsControls.Text = "Kontrollen"
            btnOptionsNetwork.Text = "Netzwerk"
            btnBack.Text = "Zurück"

            Label2.Text = "Schwierigkeit"
            Label3.Text = "Bewegungsgeschwindigkeit"
            Label4.Text = "Klicken Sie auf Entfernung"
            Label5.Text = "Himmel aktiviert"
            Label6.Text = "Zeige Bäume"
            Label7.Text = "Tag / Nacht-Zyklus"
            Label8.Text = "Zeit"
            Label9.Text = "Sprache"
            Label10.Text = "Währung"
            Label11.Text = "Alter"

            Label20.Text = "Aktionsgeschwindigkeit"
            btnOptionsGeneralRestoreDefaults.Text = "Standard wiederherstellen / speichern"
            radioSkyEnabledYes.Text = "Ja"
            radioSkyEnabledNo.Text = "Nein"
            lblSkyColor.Text = "Himmel Farbe"
            lblWeather.Text = "Wetter"
            lblSun.Text = "Sonne"
            btnSaveGeneralOptions.Text = "Änderungen speichern"
            btnMoreOptions.Text = "Mehr Optionen"

            Label12.Text = "Schwierigkeitsgrad"
            Label13.Text = "Dies wird alle Bewegungsgeschwindigkeiten innerhalb des Spiels verändern"
            Label14.Text = "Zeige die Bäume im Spiel"
            Label15.Text = "Zyklus durch die Nacht und Tag Zeit"
            Label16.Text = "Uhrstil für 12/24 Stunden"
            Label17.Text = "Im Spiel verwendete Sprache"
            Label18.Text = "Währung im Spiel verwendet"
            Label19.Text = "Alter nur für Trainings- und Präsentationszwecke"
            Label1.Text = "Bestimmt die Geschwindigkeit von In-Game-Aktionen"
        End If

        If strLanguage = "Japanese" Then
            btnOptionsGeneral.Text = "一般"
            btnOptionsVideo.Text = "ビデオ"
            btnOptionsAudio.Text = "オーディオ"
            Button1.Text = "ムーブメントスタイル"
            btnOptionsControls.Text = "コントロール"
            btnOptionsNetwork.Text = "ネットワーク"
            btnBack.Text = "バック"

            Label2.Text = "困難"
            Label3.Text = "移動速度"
            Label4.Text = "クリック距離"
            Label5.Text = "スカイを有効にする"
            Label6.Text = "ツリーを表示する"
            Label7.Text = "昼/夜のサイクル"
            Label8.Text = "時間"
            Label9.Text = "言語"
            Label10.Text = "通貨"
            Label11.Text = "年齢"

            Label20.Text = "アクションスピード"
            btnOptionsGeneralRestoreDefaults.Text = "デフォルトの復元/保存"
            radioSkyEnabledYes.Text = "はい"
            radioSkyEnabledNo.Text = "いいえ"
            lblSkyColor.Text = "スカイカラー"
            lblWeather.Text = "天気"
            lblSun.Text = "太陽"
            btnSaveGeneralOptions.Text = "変更内容を保存"
            btnMoreOptions.Text = "より多くのオプション"

            Label12.Text = "ゲームの難しさ"
            Label13.Text = "これにより、ゲーム内のすべての移動速度が変更されます"
            Label14.Text = "ゲームに木を表示する"
            Label15.Text = "夜と昼の時間を巡るサイクル"
            Label16.Text = "12/24時間の時計スタイル"
            Label17.Text = "ゲームで使用される言語"
            Label18.Text = "ゲームで使用される通貨"
            Label19.Text = "トレーニングとプレゼンテーション目的のためだけの年齢"
            Label1.Text = "ゲーム内のアクションの速度を決定する"
        End If

        If strLanguage = "French" Then
            btnOptionsGeneral.Text = "Général"
            btnOptionsVideo.Text = "Vidéo"
            btnOptionsAudio.Text = "l'audio"
            Button1.Text = "Style de mouvement"
            btnOptionsControls.Text = "Contrôles"
            btnOptionsNetwork.Text = "Réseau"
            btnBack.Text = "Arrière"

            Label2.Text = "Difficulté"
            Label3.Text = "Vitesse de mouvement"
            Label4.Text = "Cliquez Distance"
            Label5.Text = "Ciel activé"
            Label6.Text = "Afficher les arbres"
            Label7.Text = "Cycle jour / nuit"
            Label8.Text = "Temps"
            Label9.Text = "La langue"
            Label10.Text = "Devise"
            Label11.Text = "Âge"

            Label20.Text = "Vitesse d'action"
            btnOptionsGeneralRestoreDefaults.Text = "Restaurer / Enregistrer les valeurs par défaut"
            radioSkyEnabledYes.Text = "Oui"
            radioSkyEnabledNo.Text = "Non"
            lblSkyColor.Text = "Couleur du ciel"
            lblWeather.Text = "Météo"
            lblSun.Text = "Soleil"
            btnSaveGeneralOptions.Text = "Sauvegarder les modifications"
            btnMoreOptions.Text = "Plus d'options"

            Label12.Text = "Difficulté de jeu"
            Label13.Text = "Cela va modifier toutes les vitesses de mouvement dans le jeu"
            Label14.Text = "Afficher les arbres dans le jeu"
            Label15.Text = "Cycle à travers la nuit et le jour"
            Label16.Text = "Style d'horloge pour 12/24 heures"
            Label17.Text = "Langue utilisée dans le jeu"
            Label18.Text = "Currency used in game"
            Label19.Text = "Âge à des fins de formation et de présentation seulement"
            Label1.Text = "Détermine la vitesse des actions en jeu"
        End If

        If strLanguage = "Spanish" Then
            btnOptionsGeneral.Text = "General"
            btnOptionsVideo.Text = "Vídeo"
            btnOptionsAudio.Text = "Audio"
            Button1.Text = "Estilo de movimiento"
            btnOptionsControls.Text = "Controles"
            btnOptionsNetwork.Text = "Red"
            btnBack.Text = "Espalda"

            Label2.Text = "Dificultad"
            Label3.Text = "Velocidad de movimiento"
            Label4.Text = "Haga clic en Distancia"
            Label5.Text = "Sky habilitado"
            Label6.Text = "Mostrar árboles"
            Label7.Text = "Ciclo diurno / nocturno"
            Label8.Text = "Hora"
            Label9.Text = "Idioma"
            Label10.Text = "Moneda"
            Label11.Text = "Años"

            Label20.Text = "Velocidad de acción"
            btnOptionsGeneralRestoreDefaults.Text = "Restaurar / guardar valores predeterminados"
            radioSkyEnabledYes.Text = "Sí"
            radioSkyEnabledNo.Text = "No"
            lblSkyColor.Text = "Color del cielo"
            lblWeather.Text = "Clima"
            lblSun.Text = "Sol"
            btnSaveGeneralOptions.Text = "Guardar cambios"
            btnMoreOptions.Text = "Mas opciones"

            Label12.Text = "Dificultad del juego"
            Label13.Text = "Esto modificará todas las velocidades de movimiento dentro del juego"
            Label14.Text = "Mostrar los árboles en el juego"
            Label15.Text = "Ciclo a través de la noche y el día"
            Label16.Text = "Reloj de estilo por 12/24 hora"
            Label17.Text = "Idioma utilizado en el juego"
            Label18.Text = "Moneda utilizada en el juego"
            Label19.Text = "Edad para entrenamiento y presentación solamente"
            Label1.Text = "Determina la velocidad de las acciones en el juego"
        End If

        ' Sets a baseline selection for each control before the stored values are read. Each
        ' stored value below replaces its baseline only when it equals one of the compared
        ' strings, so an unknown or blank line keeps the baseline. For example, a difficulty line
        ' of Normal leaves index 1 selected.
        txtOptionsGeneralDifficulty.SelectedIndex = 1
        txtOptionsGeneralMSM.SelectedIndex = 4
        txtOptionsGeneralClickDist.Value = 10
        radioSkyEnabledNo.Checked = True
        txtSkyColorValue.SelectedIndex = 0
        txtWeatherValue.SelectedIndex = 0
        txtSunValue.SelectedIndex = 0
        txtOptionsGeneralShowTrees.SelectedIndex = 0
        txtOptionsGeneralDayNightCycle.SelectedIndex = 0
        txtOptionsGeneralTimeValue.SelectedIndex = 0
        txtOptionsGeneralLanguageValue.SelectedIndex = 0
        txtOptionsGeneralCurrencyValue.SelectedIndex = 0
        txtOptionsGeneralCurrencyValue.SelectedIndex = 0
        txtOptionsGeneralAgeValue.SelectedIndex = 1
        txtOptionsGeneralActionTime.SelectedIndex = 0
        ' Setting SelectedIndex and Checked above fires the change handlers, which show the save
        ' button. This line hides it again, and the stored values applied below fire those
        ' handlers once more, which is why it is hidden a second time at the end.
        btnSaveGeneralOptions.Visible = False

        ' Difficulty names map to indices 0 to 4 in the order Easy, Medium, Hard, Expert, Insane.
        ' Because SaveOptionsGeneral stores the selected item's text, the combo items must be in
        ' this order and spelled this way for a saved difficulty to reload correctly.
        Dim readTextFile3 As String() = System.IO.File.ReadAllLines(".\settings\OptionsDifficulty.txt")
        Dim saveDifficulty As String = readTextFile3(0)
        If saveDifficulty = "Easy" Then
            txtOptionsGeneralDifficulty.SelectedIndex = 0
        End If
        If saveDifficulty = "Medium" Then
            txtOptionsGeneralDifficulty.SelectedIndex = 1
        End If
        If saveDifficulty = "Hard" Then
            txtOptionsGeneralDifficulty.SelectedIndex = 2
        End If
        If saveDifficulty = "Expert" Then
            txtOptionsGeneralDifficulty.SelectedIndex = 3
        End If
        If saveDifficulty = "Insane" Then
            txtOptionsGeneralDifficulty.SelectedIndex = 4
        End If

        ' Each modifier from 1x to 20x maps to index n minus 1, so 5x selects index 4, the same as
        ' the baseline. A string outside 1x to 20x, such as 21x, matches nothing and keeps the
        ' baseline.
        Dim readTextFile4 As String() = System.IO.File.ReadAllLines(".\settings\OptionsMovementSpeedMod.txt")
        Dim saveMSM As String = readTextFile4(0)
        If saveMSM = "1x" Then
            txtOptionsGeneralMSM.SelectedIndex = 0
        End If
        If saveMSM = "2x" Then
            txtOptionsGeneralMSM.SelectedIndex = 1
        End If
        If saveMSM = "3x" Then
            txtOptionsGeneralMSM.SelectedIndex = 2
        End If
        If saveMSM = "4x" Then
            txtOptionsGeneralMSM.SelectedIndex = 3
        End If
        If saveMSM = "5x" Then
            txtOptionsGeneralMSM.SelectedIndex = 4
        End If
        If saveMSM = "6x" Then
            txtOptionsGeneralMSM.SelectedIndex = 5
        End If
        If saveMSM = "7x" Then
            txtOptionsGeneralMSM.SelectedIndex = 6
        End If
        If saveMSM = "8x" Then
            txtOptionsGeneralMSM.SelectedIndex = 7
        End If
        If saveMSM = "9x" Then
            txtOptionsGeneralMSM.SelectedIndex = 8
        End If
        If saveMSM = "10x" Then
            txtOptionsGeneralMSM.SelectedIndex = 9
        End If
        If saveMSM = "11x" Then
            txtOptionsGeneralMSM.SelectedIndex = 10
        End If
        If saveMSM = "12x" Then
            txtOptionsGeneralMSM.SelectedIndex = 11
        End If
        If saveMSM = "13x" Then
            txtOptionsGeneralMSM.SelectedIndex = 12
        End If
        If saveMSM = "14x" Then
            txtOptionsGeneralMSM.SelectedIndex = 13
        End If
        If saveMSM = "15x" Then
            txtOptionsGeneralMSM.SelectedIndex = 14
        End If
        If saveMSM = "16x" Then
            txtOptionsGeneralMSM.SelectedIndex = 15
        End If
        If saveMSM = "17x" Then
            txtOptionsGeneralMSM.SelectedIndex = 16
        End If
        If saveMSM = "18x" Then
            txtOptionsGeneralMSM.SelectedIndex = 17
        End If
        If saveMSM = "19x" Then
            txtOptionsGeneralMSM.SelectedIndex = 18
        End If
        If saveMSM = "20x" Then
            txtOptionsGeneralMSM.SelectedIndex = 19
        End If

        Dim readTextFile5() As String = System.IO.File.ReadAllLines(".\settings\OptionsClickDistance.txt")
        ' Integer.Parse throws on non-numeric text. Assigning a number outside the track bar's
        ' Minimum and Maximum throws ArgumentOutOfRangeException.
        txtOptionsGeneralClickDist.Value = Integer.Parse(readTextFile5(0))

        ' Uses the same formula as the Scroll handler. Integer times Double gives a Double that is
        ' rounded back to Integer on assignment, and dividing by 1000 rounds a second time. With a
        ' value of 1222 this gives 4009.19, then 4009, then 4.009, then 4, so the label reads
        ' 1.222 meters (4 feet). The stored value is therefore treated as thousandths of a meter,
        ' and the feet figure is always a whole number, while the meter figure uses the current
        ' culture's decimal separator.
        Dim clickDist As Integer = (txtOptionsGeneralClickDist.Value) * 3.28084
        clickDist = clickDist / 1000
        Dim clickDistStr As String
        clickDistStr = clickDist.ToString
        lblMaxClickDistanceValue.Text = (txtOptionsGeneralClickDist.Value) / 1000 & " meters" & " (" & clickDistStr & " feet)"

        ' Only an exact Yes or No changes the radio buttons. Checking one fires its CheckedChanged
        ' handler, which shows or hides the sky color, weather and sun controls.
        Dim readTextFile6 As String() = System.IO.File.ReadAllLines(".\settings\OptionsEnableSky.txt")
        Dim saveSkyEnabled As String = readTextFile6(0)
        If saveSkyEnabled = "Yes" Then
            radioSkyEnabledYes.Checked = True
        End If
        If saveSkyEnabled = "No" Then
            radioSkyEnabledNo.Checked = True
        End If

        ' Color names map to indices 0 to 9, with Auto first and Black last. Each name compared
        ' here must equal the item text that SaveOptionsGeneral writes, or the saved color falls
        ' back to the baseline Auto.
        Dim readTextFile7 As String() = System.IO.File.ReadAllLines(".\settings\OptionsSkyColor.txt")
        Dim saveSkyColor As String = readTextFile7(0)
        If saveSkyColor = "Auto" Then
            txtSkyColorValue.SelectedIndex = 0
        End If
        If saveSkyColor = "Red" Then
            txtSkyColorValue.SelectedIndex = 1
        End If
        If saveSkyColor = "Orange" Then
            txtSkyColorValue.SelectedIndex = 2
        End If
        If saveSkyColor = "Yellow" Then
            txtSkyColorValue.SelectedIndex = 3
        End If
        If saveSkyColor = "Green" Then
            txtSkyColorValue.SelectedIndex = 4
        End If
        If saveSkyColor = "Blue" Then
            txtSkyColorValue.SelectedIndex = 5
        End If
        If saveSkyColor = "Indigo" Then
            txtSkyColorValue.SelectedIndex = 6
        End If
        If saveSkyColor = "Violet" Then
            txtSkyColorValue.SelectedIndex = 7
        End If
        If saveSkyColor = "White" Then
            txtSkyColorValue.SelectedIndex = 8
        End If
        If saveSkyColor = "Black" Then
            txtSkyColorValue.SelectedIndex = 9
        End If

        ' Weather names map to indices 0 to 6, from Auto through Thunderstorm. Partly Cloudy,
        ' Light Rain and Heavy Rain include their spaces and must match exactly.
        Dim readTextFile8 As String() = System.IO.File.ReadAllLines(".\settings\OptionsWeather.txt")
        Dim saveWeather As String = readTextFile8(0)
        If saveWeather = "Auto" Then
            txtWeatherValue.SelectedIndex = 0
        End If
        If saveWeather = "Sunny" Then
            txtWeatherValue.SelectedIndex = 1
        End If
        If saveWeather = "Partly Cloudy" Then
            txtWeatherValue.SelectedIndex = 2
        End If
        If saveWeather = "Overcast" Then
            txtWeatherValue.SelectedIndex = 3
        End If
        If saveWeather = "Light Rain" Then
            txtWeatherValue.SelectedIndex = 4
        End If
        If saveWeather = "Heavy Rain" Then
            txtWeatherValue.SelectedIndex = 5
        End If
        If saveWeather = "Thunderstorm" Then
            txtWeatherValue.SelectedIndex = 6
        End If

        ' The sun setting puts No at index 0 and Yes at index 1, the opposite order from the trees
        ' and day/night settings below.
        Dim readTextFile9 As String() = System.IO.File.ReadAllLines(".\settings\OptionsSun.txt")
        Dim saveSun As String = readTextFile9(0)
        If saveSun = "No" Then
            txtSunValue.SelectedIndex = 0
        End If
        If saveSun = "Yes" Then
            txtSunValue.SelectedIndex = 1
        End If

        ' Here Yes is index 0, so the baseline of 0 means trees are shown.
        Dim readTextFile10 As String() = System.IO.File.ReadAllLines(".\settings\OptionsShowTrees.txt")
        Dim saveShowTrees As String = readTextFile10(0)
        If saveShowTrees = "Yes" Then
            txtOptionsGeneralShowTrees.SelectedIndex = 0
        End If
        If saveShowTrees = "No" Then
            txtOptionsGeneralShowTrees.SelectedIndex = 1
        End If

        Dim readTextFile11 As String() = System.IO.File.ReadAllLines(".\settings\OptionsDayNightCycle.txt")
        Dim saveDayNightCycle As String = readTextFile11(0)
        If saveDayNightCycle = "Yes" Then
            txtOptionsGeneralDayNightCycle.SelectedIndex = 0
        End If
        If saveDayNightCycle = "No" Then
            txtOptionsGeneralDayNightCycle.SelectedIndex = 1
        End If

        ' The time format must be stored exactly as 12 Hour or 24 Hour; 12 Hour is index 0 and the
        ' baseline.
        Dim readTextFile12 As String() = System.IO.File.ReadAllLines(".\settings\OptionsTime.txt")
        Dim saveTime As String = readTextFile12(0)
        If saveTime = "12 Hour" Then
            txtOptionsGeneralTimeValue.SelectedIndex = 0
        End If
        If saveTime = "24 Hour" Then
            txtOptionsGeneralTimeValue.SelectedIndex = 1
        End If

        ' Reads OptionsLanguage.txt a second time, now to select the language combo item, with
        ' English at index 0. The captions above were translated from the same first line.
        Dim readTextFile13 As String() = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
        Dim saveLanguage As String = readTextFile13(0)
        If saveLanguage = "English" Then
            txtOptionsGeneralLanguageValue.SelectedIndex = 0
        End If
        If saveLanguage = "French" Then
            txtOptionsGeneralLanguageValue.SelectedIndex = 1
        End If
        If saveLanguage = "German" Then
            txtOptionsGeneralLanguageValue.SelectedIndex = 2
        End If
        If saveLanguage = "Japanese" Then
            txtOptionsGeneralLanguageValue.SelectedIndex = 3
        End If
        If saveLanguage = "Spanish" Then
            txtOptionsGeneralLanguageValue.SelectedIndex = 4
        End If

        ' Currency names map to indices 0 to 4, with US Dollar first as the baseline.
        Dim readTextFile14 As String() = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        Dim saveCurrency As String = readTextFile14(0)
        If saveCurrency = "US Dollar" Then
            txtOptionsGeneralCurrencyValue.SelectedIndex = 0
        End If
        If saveCurrency = "Euro" Then
            txtOptionsGeneralCurrencyValue.SelectedIndex = 1
        End If
        If saveCurrency = "Canadian Dollar" Then
            txtOptionsGeneralCurrencyValue.SelectedIndex = 2
        End If
        If saveCurrency = "British Pound" Then
            txtOptionsGeneralCurrencyValue.SelectedIndex = 3
        End If
        If saveCurrency = "Japanese Yen" Then
            txtOptionsGeneralCurrencyValue.SelectedIndex = 4
        End If

        ' The age ranges map to indices 0 to 2, and the baseline index 1 is the 19 to 45 years
        ' band.
        Dim readTextFile15 As String() = System.IO.File.ReadAllLines(".\settings\OptionsAge.txt")
        Dim saveAge As String = readTextFile15(0)
        If saveAge = "0 to 18 years" Then
            txtOptionsGeneralAgeValue.SelectedIndex = 0
        End If
        If saveAge = "19 to 45 years" Then
            txtOptionsGeneralAgeValue.SelectedIndex = 1
        End If
        If saveAge = "46 and up" Then
            txtOptionsGeneralAgeValue.SelectedIndex = 2
        End If

        ' Quick is index 0 and Real-Time index 1, and the hyphen must be present for Real-Time to
        ' match.
        Dim readTextFile16 As String() = System.IO.File.ReadAllLines(".\settings\OptionsActionTime.txt")
        Dim saveActionTime As String = readTextFile16(0)
        If saveActionTime = "Quick" Then
            txtOptionsGeneralActionTime.SelectedIndex = 0
        End If
        If saveActionTime = "Real-Time" Then
            txtOptionsGeneralActionTime.SelectedIndex = 1
        End If

        ' Hides the save button again, because the selections just applied fired the handlers that
        ' show it. Without this line the form would open with the save button visible even though
        ' nothing has been edited.
        btnSaveGeneralOptions.Visible = False

        ' Shown on every load, after all settings have been applied, and blocks until the user
        ' dismisses it.
        MessageBox.Show("Notice:  Saving of Settings have been known to raise Ransomware alerts on certain anti Malware programs (i.e. Malwarebytes) due to the fact multiple files are updated at the same time under /settings.", "Computer Repair Simulator - Notice", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Fires only when the user moves the track bar, not when code sets Value. It recomputes the
    ''' label with the same rounding as Load: 3000 gives 9842.52, then 9843, then 9.843, then 10,
    ''' shown as 3 meters (10 feet).
    ''' </summary>
    Private Sub txtOptionsGeneralClickDist_Scroll(sender As Object, e As EventArgs) Handles txtOptionsGeneralClickDist.Scroll
        Dim clickDist As Integer = (txtOptionsGeneralClickDist.Value) * 3.28084
        clickDist = clickDist / 1000
        Dim clickDistStr As String
        clickDistStr = clickDist.ToString
        lblMaxClickDistanceValue.Text = (txtOptionsGeneralClickDist.Value) / 1000 & " meters" & " (" & clickDistStr & " feet)"

        btnSaveGeneralOptions.Visible = True
    End Sub

    ''' <summary>
    ''' Neither sky radio handler reads Checked, so both run on every switch, since the button
    ''' losing the check also raises CheckedChanged. The final visibility relies on the newly
    ''' checked button's event being raised after the event of the button losing its check.
    ''' </summary>
    Private Sub radioSkyEnabledNo_CheckedChanged(sender As Object, e As EventArgs) Handles radioSkyEnabledNo.CheckedChanged
        lblSkyColor.Visible = False
        txtSkyColorValue.Visible = False
        txtWeatherValue.Visible = False
        lblWeather.Visible = False
        txtSunValue.Visible = False
        lblSun.Visible = False
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub radioSkyEnabledYes_CheckedChanged(sender As Object, e As EventArgs) Handles radioSkyEnabledYes.CheckedChanged
        lblSkyColor.Visible = True
        txtSkyColorValue.Visible = True
        txtWeatherValue.Visible = True
        lblWeather.Visible = True
        txtSunValue.Visible = True
        lblSun.Visible = True
        btnSaveGeneralOptions.Visible = True
    End Sub

    ''' <summary>
    ''' This handler and the other SelectedIndexChanged handlers below only show the save button.
    ''' They also fire when code sets SelectedIndex, which is why Load and the restore-defaults
    ''' button hide the button afterwards.
    ''' </summary>
    Private Sub txtOptionsGeneralDifficulty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralDifficulty.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtOptionsGeneralMSM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralMSM.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtSkyColorValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtSkyColorValue.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtWeatherValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtWeatherValue.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtSunValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtSunValue.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtOptionsGeneralShowTrees_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralShowTrees.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtOptionsGeneralDayNightCycle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralDayNightCycle.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtOptionsGeneralTimeValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralTimeValue.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtOptionsGeneralLanguageValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralLanguageValue.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtOptionsGeneralCurrencyValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralCurrencyValue.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub txtOptionsGeneralAgeValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralAgeValue.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    ''' <summary>
    ''' Back is disabled for the length of the save and re-enabled at the end of SaveOptionsGeneral,
    ''' so the user cannot leave mid-write. The save button is hidden only after all the files have
    ''' been written.
    ''' </summary>
    Private Sub btnSaveGeneralOptions_Click(sender As Object, e As EventArgs) Handles btnSaveGeneralOptions.Click
        btnBack.Enabled = False
        SaveOptionsGeneral()
        btnSaveGeneralOptions.Visible = False
    End Sub

    ''' <summary>
    ''' Resets every control to the default set, hides the save button and saves at once, so the
    ''' defaults overwrite all fourteen files without a separate save click. The click distance
    ''' default here is 1222, while Load's baseline is 10 until the stored value replaces it.
    ''' </summary>
    Private Sub btnOptionsGeneralRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneralRestoreDefaults.Click
        txtOptionsGeneralDifficulty.SelectedIndex = 1
        txtOptionsGeneralMSM.SelectedIndex = 4
        ' Setting Value in code does not raise Scroll, so the handler is called here to refresh
        ' the distance label.
        txtOptionsGeneralClickDist.Value = 1222
        txtOptionsGeneralClickDist_Scroll(txtOptionsGeneralClickDist, EventArgs.Empty)
        radioSkyEnabledNo.Checked = True
        txtSkyColorValue.SelectedIndex = 0
        txtWeatherValue.SelectedIndex = 0
        txtSunValue.SelectedIndex = 0
        txtOptionsGeneralShowTrees.SelectedIndex = 0
        txtOptionsGeneralDayNightCycle.SelectedIndex = 0
        txtOptionsGeneralTimeValue.SelectedIndex = 0
        txtOptionsGeneralLanguageValue.SelectedIndex = 0
        txtOptionsGeneralCurrencyValue.SelectedIndex = 0
        txtOptionsGeneralCurrencyValue.SelectedIndex = 0
        txtOptionsGeneralAgeValue.SelectedIndex = 1
        txtOptionsGeneralActionTime.SelectedIndex = 0
        ' Hidden before saving because the index and check changes above fired the handlers that
        ' show it.
        btnSaveGeneralOptions.Visible = False
        SaveOptionsGeneral()
    End Sub

    ''' <summary>
    ''' Reads every control's current state first, then overwrites each settings file with a single
    ''' line. What it writes is the displayed item text, which Load later compares against fixed
    ''' English strings. Each combo box's item text must therefore match those strings for a setting
    ''' to survive a reload. The method is Public, so code outside this form can also trigger a
    ''' save.
    ''' </summary>
    Public Sub SaveOptionsGeneral()
        Dim optionsDifficulty As String = txtOptionsGeneralDifficulty.Text
        Dim optionsMSM As String = txtOptionsGeneralMSM.Text
        Dim optionsClickDist As Integer = txtOptionsGeneralClickDist.Value
        ' Stays Nothing if neither radio button is checked. WriteLine then writes an empty line,
        ' which Load matches against neither Yes nor No, leaving the baseline No selected on the
        ' next load.
        Dim optionsSkyEnabled As String
        If radioSkyEnabledYes.Checked = True Then
            optionsSkyEnabled = "Yes"
        End If
        If radioSkyEnabledNo.Checked = True Then
            optionsSkyEnabled = "No"
        End If
        Dim optionsSkyColorValue As String = txtSkyColorValue.Text
        Dim optionsWeatherValue As String = txtWeatherValue.Text
        Dim optionsSunOption As String = txtSunValue.Text
        Dim optionsShowTreesOption As String = txtOptionsGeneralShowTrees.Text
        Dim optionsDayNightCycleOption As String = txtOptionsGeneralDayNightCycle.Text
        Dim optionsTimeOption As String = txtOptionsGeneralTimeValue.Text
        Dim optionsLanguageOption As String = txtOptionsGeneralLanguageValue.Text
        Dim optionsCurrencyOption As String = txtOptionsGeneralCurrencyValue.Text
        Dim optionsAgeOption As String = txtOptionsGeneralAgeValue.Text
        Dim optionsActionTime As String = txtOptionsGeneralActionTime.Text

        'save form options
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsDifficulty.txt")
            ' Each StreamWriter here overwrites its file, because append is off, and creates the
            ' file if it does not exist. Using closes and flushes each file before the next pause,
            ' so one file is complete before the next is opened.
            writer.WriteLine(optionsDifficulty)
        End Using
        ' This 250 ms pause is followed by twelve 400 ms pauses, about 5 seconds in all with the
        ' UI thread blocked. The pauses space out the fourteen writes, which the notice shown at
        ' load links to security alerts when many files under settings are updated together.
        Sleep(250)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsMovementSpeedMod.txt")
            writer.WriteLine(optionsMSM)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsClickDistance.txt")
            ' Writes the raw track bar integer, for example 1222, which Load reads back with
            ' Integer.Parse.
            writer.WriteLine(optionsClickDist)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsEnableSky.txt")
            writer.WriteLine(optionsSkyEnabled)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsSkyColor.txt")
            writer.WriteLine(optionsSkyColorValue)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsWeather.txt")
            writer.WriteLine(optionsWeatherValue)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsSun.txt")
            writer.WriteLine(optionsSunOption)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsShowTrees.txt")
            writer.WriteLine(optionsShowTreesOption)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsDayNightCycle.txt")
            writer.WriteLine(optionsDayNightCycleOption)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsTime.txt")
            writer.WriteLine(optionsTimeOption)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsLanguage.txt")
            ' The new language is saved here, but the captions change only on the next Load, since
            ' translation runs nowhere else.
            writer.WriteLine(optionsLanguageOption)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsCurrency.txt")
            writer.WriteLine(optionsCurrencyOption)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsAge.txt")
            writer.WriteLine(optionsAgeOption)
        End Using
        Sleep(400)
        Using writer As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsActionTime.txt")
            writer.WriteLine(optionsActionTime)
        End Using
        btnBack.Enabled = True
    End Sub

    ''' <summary>
    ''' Each category button works the same way: show the target form, then dispose this one. Edits
    ''' not yet saved are lost, because nothing is written on the way out.
    ''' </summary>
    Private Sub btnOptionsVideo_Click(sender As Object, e As EventArgs) Handles btnOptionsVideo.Click
        formOptionsVideo.Show()
        Me.Dispose()
    End Sub

    Private Sub lblMaxClickDistanceValue_Click(sender As Object, e As EventArgs) Handles lblMaxClickDistanceValue.Click

    End Sub

    Private Sub btnOptionsAudio_Click(sender As Object, e As EventArgs) Handles btnOptionsAudio.Click
        formOptionsAudio.Show()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the movement options form, following the same show-then-dispose pattern as the other
    ''' category buttons.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        formOptionsMovement.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsControls_Click(sender As Object, e As EventArgs) Handles btnOptionsControls.Click
        formOptionsControls.Show()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Like the other selectors, changing the action time only shows the save button, and Load's
    ''' final hide covers it too.
    ''' </summary>
    Private Sub txtOptionsGeneralActionTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsGeneralActionTime.SelectedIndexChanged
        btnSaveGeneralOptions.Visible = True
    End Sub

    Private Sub btnOptionsNetwork_Click(sender As Object, e As EventArgs) Handles btnOptionsNetwork.Click
        formOptionsNetwork.Show()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Opens formOptions1 and disposes this form. As with the category buttons, edits not yet saved
    ''' here are lost.
    ''' </summary>
    Private Sub btnMoreOptions_Click(sender As Object, e As EventArgs) Handles btnMoreOptions.Click
        formOptions1.Show()
        Me.Dispose()
    End Sub

    Private Sub pnlOptionsGeneral_Paint(sender As Object, e As PaintEventArgs) Handles pnlOptionsGeneral.Paint

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
