' Lets the user pick six movement and camera preferences from drop-down lists and keeps each
' choice as the first line of its own text file under .\settings. Load translates the captions
' from the language named in OptionsLanguage.txt and starts Timer1. The timer's first tick stops
' the timer, resets the lists to defaults and then selects whatever each settings file names.
' Changing any list shows the save button, and SaveOptions writes every list's text back to its
' file and hides the button again. The navigation buttons show another options form or the login
' form and dispose this one.
Imports System.IO
Public Class formOptionsMovement
    ''' <summary>
    ''' Holds only the first line of OptionsLanguage.txt; it is set in Load and compared there
    ''' against four language names.
    ''' </summary>
    Dim strLanguage As String
    ''' <summary>
    ''' Each navigation handler shows the target form's default instance before disposing this one,
    ''' so list changes that were not saved are dropped without being written.
    ''' </summary>
    Private Sub btnOptionsVideo_Click(sender As Object, e As EventArgs) Handles btnOptionsVideo.Click
        formOptionsVideo.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsAudio_Click(sender As Object, e As EventArgs) Handles btnOptionsAudio.Click
        formOptionsAudio.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsGeneral_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneral.Click
        formOptions.Show()
        Me.Dispose()
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()
        Me.Dispose()
    End Sub

    Private Sub formOptionsMovement_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Set language of Options page
        Dim strLines As String() = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt") ' Read LANGUAGE file.
        strLanguage = strLines(0)   'strLanguage through Line#1 of OptionsLanguage.txt

        ' The four language blocks are independent Ifs with exact string compares; any other value
        ' leaves the captions set in the designer untouched.
        If strLanguage = "German" Then
            btnOptionsGeneral.Text = "Allgemeines"
            btnOptionsVideo.Text = "Video"
            btnOptionsAudio.Text = "Audio"
            Button1.Text = "Bewegungsstil"
            btnOptionsControls.Text = "Kontrollen"
            btnOptionsNetwork.Text = "Netzwerk"
            btnBack.Text = "Zurück"
            btnOptionsGeneralRestoreDefaults.Text = "Standard wiederherstellen / speichern"
            btnSaveChanges.Text = "Änderungen speichern"

            Label2.Text = "Möchten Sie die Bewegung mit den Tasten freischalten oder möchten Sie eine gesperrte Voreinstellungs Ansicht verwenden?"
            Label1.Text = "Wie möchten Sie die Kameraansicht drehen und kippen?"
            Label3.Text = "Sind Sie ein First-Person-Shooter-Spieler?"
            Label4.Text = "Sind Sie ein AutoCAD-Benutzer?"
            Label5.Text = "Soll die Kamera mit einem Klick auf die Objekte gesperrt werden?"
            Label6.Text = "Wenn Sie Spiele spielen, wie bewegen Sie normalerweise den Spieler?"

        End If
        If strLanguage = "Japanese" Then
            btnOptionsGeneral.Text = "一般"
            btnOptionsVideo.Text = "ビデオ"
            btnOptionsAudio.Text = "オーディオ"
            Button1.Text = "ムーブメントスタイル"
            btnOptionsControls.Text = "コントロール"
            btnOptionsNetwork.Text = "ネットワーク"
            btnBack.Text = "バック"
            btnOptionsGeneralRestoreDefaults.Text = "デフォルトの復元/保存"
            btnSaveChanges.Text = "変更内容を保存"

            Label2.Text = "キーを使用して移動を自由にするか、ロックされたプリセットビューを使用しますか?"
            Label1.Text = "カメラビューの回転と傾きをどのようにしますか?"
            Label3.Text = "あなたは一人称シューティングゲームの選手ですか?"
            Label4.Text = "あなたは、AutoCad のユーザーですか?"
            Label5.Text = "あなたはそれらをクリックして、オブジェクトにロックするカメラをしたいですか?"
            Label6.Text = "ゲームをプレイする場合、どのように通常はプレーヤーを移動しますか?"

        End If
        If strLanguage = "French" Then
            btnOptionsGeneral.Text = "Général"
            btnOptionsVideo.Text = "Vidéo"
            btnOptionsAudio.Text = "l'audio"
            Button1.Text = "Style de mouvement"
            btnOptionsControls.Text = "Contrôles"
            btnOptionsNetwork.Text = "Réseau"
            btnBack.Text = "Arrière"
            btnOptionsGeneralRestoreDefaults.Text = "Restaurer / Enregistrer les valeurs par défaut"
            btnSaveChanges.Text = "Sauvegarder les modifications"

            Label2.Text = "Souhaitez-vous libérer déplacer en utilisant des touches, ou si vous souhaitez utiliser une vue verrouillée vers le bas?"
            Label1.Text = "Comment voulez-vous tourner et incliner la vue de la caméra?"
            Label3.Text = "Êtes-vous un joueur de tir à la première personne?"
            Label4.Text = "Êtes-vous un utilisateur d'AutoCAD?"
            Label5.Text = "Voulez-vous que la caméra se verrouille sur les objets en cliquant dessus?"
            Label6.Text = "Lorsque vous jouez à des jeux, comment déplacez-vous généralement le lecteur?"

        End If
        If strLanguage = "Spanish" Then
            btnOptionsGeneral.Text = "General"
            btnOptionsVideo.Text = "Vídeo"
            btnOptionsAudio.Text = "Audio"
            Button1.Text = "Estilo de movimiento"
            btnOptionsControls.Text = "Controles"
            btnOptionsNetwork.Text = "Red"
            btnBack.Text = "Espalda"
            btnOptionsGeneralRestoreDefaults.Text = "Restaurar / guardar valores predeterminados"
            btnSaveChanges.Text = "Guardar cambios"

            Label2.Text = "¿desea mover libremente con las teclas o desea utilizar una vista preestablecida bloqueada?"
            Label1.Text = "¿Cómo le gustaría girar e inclinar la vista de la cámara?"
            Label3.Text = "¿eres un jugador de shooter en primera persona?"
            Label4.Text = "¿es usuario de AutoCAD?"
            Label5.Text = "¿desea que la cámara se bloquee en los objetos haciendo clic en ellos?"
            Label6.Text = "Cuando juegas a juegos, ¿cómo sueles mover el reproductor?"

        End If

        ' The settings are loaded in the timer's tick rather than here, so none of the six files
        ' is read until that first tick fires.
        Timer1.Enabled = True

    End Sub
    ''' <summary>
    ''' Runs once, about 250 ms after Load turns the timer on, and turns itself off at the start.
    ''' Every value is reset to a default first, so a missing match in a settings file leaves that
    ''' default in place.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer only delays the load: it stops itself at the start of its first tick.
        Timer1.Enabled = False
        'Default Settings
        txtOptionsMovementType1.SelectedIndex = 0
        txtOptionsMovementType2.SelectedIndex = 0
        txtOptionsMovementType3.SelectedIndex = 0
        txtOptionsMovementType4.SelectedIndex = 0
        txtOptionsMovementType5.SelectedIndex = 0
        ' List 6 defaults to index 2, so an unrecognised value in OptionsMovementType6.txt leaves
        ' index 2 selected.
        txtOptionsMovementType6.SelectedIndex = 2
        'Read any / all existing settings
        Dim strLines1 As String() = System.IO.File.ReadAllLines(".\settings\OptionsMovementType1.txt")
        Dim OptionsMovementType1 As String = strLines1(0)
        ' Matches are exact, so a stored value such as "Free-Form (Keys)" with an extra space
        ' keeps the default index.
        If OptionsMovementType1 = "Free-Form(Keys)" Then
            txtOptionsMovementType1.SelectedIndex = 0
        End If
        If OptionsMovementType1 = "Locked Down Preset (targets)" Then
            txtOptionsMovementType1.SelectedIndex = 1
        End If


        Dim strLines2 As String() = System.IO.File.ReadAllLines(".\settings\OptionsMovementType2.txt")
        Dim OptionsMovementType2 As String = strLines2(0)
        ' Lists 2 and 6 both use WASD Keys at index 1 and WASD + Arrow Keys at index 2, but their
        ' index 0 wording differs: Mouse Click + Move here and Mouse Clicks for list 6.
        If OptionsMovementType2 = "Mouse Click + Move" Then
            txtOptionsMovementType2.SelectedIndex = 0
        End If
        If OptionsMovementType2 = "WASD Keys" Then
            txtOptionsMovementType2.SelectedIndex = 1
        End If
        If OptionsMovementType2 = "WASD + Arrow Keys" Then
            txtOptionsMovementType2.SelectedIndex = 2
        End If
        If OptionsMovementType2 = "Custom (hotkeys)" Then
            txtOptionsMovementType2.SelectedIndex = 3
        End If


        Dim strLines3 As String() = System.IO.File.ReadAllLines(".\settings\OptionsMovementType3.txt")
        Dim OptionsMovementType3 As String = strLines3(0)
        ' Lists 3 to 5 map Yes to index 0 and No to index 1.
        If OptionsMovementType3 = "Yes" Then
            txtOptionsMovementType3.SelectedIndex = 0
        End If
        If OptionsMovementType3 = "No" Then
            txtOptionsMovementType3.SelectedIndex = 1
        End If

        Dim strLines4 As String() = System.IO.File.ReadAllLines(".\settings\OptionsMovementType4.txt")
        Dim OptionsMovementType4 As String = strLines4(0)
        If OptionsMovementType4 = "Yes" Then
            txtOptionsMovementType4.SelectedIndex = 0
        End If
        If OptionsMovementType4 = "No" Then
            txtOptionsMovementType4.SelectedIndex = 1
        End If

        Dim strLines5 As String() = System.IO.File.ReadAllLines(".\settings\OptionsMovementType5.txt")
        Dim OptionsMovementType5 As String = strLines5(0)
        If OptionsMovementType5 = "Yes" Then
            txtOptionsMovementType5.SelectedIndex = 0
        End If
        If OptionsMovementType5 = "No" Then
            txtOptionsMovementType5.SelectedIndex = 1
        End If

        Dim strLines6 As String() = System.IO.File.ReadAllLines(".\settings\OptionsMovementType6.txt")
        Dim OptionsMovementType6 As String = strLines6(0)
        If OptionsMovementType6 = "Mouse Clicks" Then
            txtOptionsMovementType6.SelectedIndex = 0
        End If
        If OptionsMovementType6 = "WASD Keys" Then
            txtOptionsMovementType6.SelectedIndex = 1
        End If
        If OptionsMovementType6 = "WASD + Arrow Keys" Then
            txtOptionsMovementType6.SelectedIndex = 2
        End If
        If OptionsMovementType6 = "Custom (hotkeys)" Then
            txtOptionsMovementType6.SelectedIndex = 3
        End If

        ' Setting SelectedIndex above can raise each list's SelectedIndexChanged handler, which
        ' shows the save button, so the button is hidden again once loading ends.
        btnSaveChanges.Visible = False
    End Sub
    ''' <summary>
    ''' Writes the current selections through SaveOptions; the button is shown again by the next
    ''' list change.
    ''' </summary>
    Private Sub btnSaveChanges_Click(sender As Object, e As EventArgs) Handles btnSaveChanges.Click
        SaveOptions()
        btnSaveChanges.Visible = False
    End Sub
    ''' <summary>
    ''' Public so other code can persist the lists; the restore-defaults button calls it right after
    ''' setting its indices.
    ''' </summary>
    Public Sub SaveOptions()
        'Collect new Options
        Dim OptionsMovementType1 As String = (txtOptionsMovementType1.Text)
        Dim OptionsMovementType2 As String = (txtOptionsMovementType2.Text)
        Dim OptionsMovementType3 As String = (txtOptionsMovementType3.Text)
        Dim OptionsMovementType4 As String = (txtOptionsMovementType4.Text)
        Dim OptionsMovementType5 As String = (txtOptionsMovementType5.Text)
        Dim OptionsMovementType6 As String = (txtOptionsMovementType6.Text)

        'Add Options to OptionsMovementType1.txt
        Using outputFile As New StreamWriter(".\settings\OptionsMovementType1.txt")
            outputFile.WriteLine(OptionsMovementType1) 'writes answer
        End Using
        'Add Options to OptionsMovementType2.txt
        Using outputFile As New StreamWriter(".\settings\OptionsMovementType2.txt")
            outputFile.WriteLine(OptionsMovementType2) 'writes answer
        End Using
        'Add Options to OptionsMovementType3.txt
        Using outputFile As New StreamWriter(".\settings\OptionsMovementType3.txt")
            outputFile.WriteLine(OptionsMovementType3) 'writes answer
        End Using
        'Add Options to OptionsMovementType4.txt
        Using outputFile As New StreamWriter(".\settings\OptionsMovementType4.txt")
            outputFile.WriteLine(OptionsMovementType4) 'writes answer
        End Using
        'Add Options to OptionsMovementType5.txt
        Using outputFile As New StreamWriter(".\settings\OptionsMovementType5.txt")
            outputFile.WriteLine(OptionsMovementType5) 'writes answer
        End Using
        'Add Options to OptionsMovementType6.txt
        Using outputFile As New StreamWriter(".\settings\OptionsMovementType6.txt")
            outputFile.WriteLine(OptionsMovementType6) 'writes answer
        End Using

        btnSaveChanges.Visible = False
    End Sub

    ''' <summary>
    ''' Any change, including those made by code during loading or restore, shows the save button to
    ''' signal that changes have not been saved.
    ''' </summary>
    Private Sub txtOptionsMovementType1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsMovementType1.SelectedIndexChanged
        btnSaveChanges.Visible = True
    End Sub

    Private Sub txtOptionsMovementType2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsMovementType2.SelectedIndexChanged
        btnSaveChanges.Visible = True
    End Sub
    Private Sub txtOptionsMovementType3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsMovementType3.SelectedIndexChanged
        btnSaveChanges.Visible = True
    End Sub
    Private Sub txtOptionsMovementType4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsMovementType4.SelectedIndexChanged
        btnSaveChanges.Visible = True
    End Sub
    Private Sub txtOptionsMovementType5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsMovementType5.SelectedIndexChanged
        btnSaveChanges.Visible = True
    End Sub
    Private Sub txtOptionsMovementType6_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsMovementType6.SelectedIndexChanged
        btnSaveChanges.Visible = True
    End Sub

    ''' <summary>
    ''' Lists 4 and 5 become index 1 here, while Timer1_Tick starts them at 0 before reading the
    ''' files. The new indices are written to disk immediately, and SaveOptions hides the save
    ''' button that the index changes may have shown.
    ''' </summary>
    Private Sub btnOptionsGeneralRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneralRestoreDefaults.Click
        txtOptionsMovementType1.SelectedIndex = 0 'free form
        txtOptionsMovementType2.SelectedIndex = 0 'Clicks
        txtOptionsMovementType3.SelectedIndex = 0 'fps = yes
        txtOptionsMovementType4.SelectedIndex = 1 'autocad = no
        txtOptionsMovementType5.SelectedIndex = 1 'object lockdown = no
        txtOptionsMovementType6.SelectedIndex = 2 'wasd+arrows
        SaveOptions()
    End Sub

    Private Sub btnOptionsControls_Click(sender As Object, e As EventArgs) Handles btnOptionsControls.Click
        formOptionsControls.Show()
        Me.Dispose()
    End Sub

    Private Sub btnOptionsNetwork_Click(sender As Object, e As EventArgs) Handles btnOptionsNetwork.Click
        formOptionsNetwork.Show()
        Me.Dispose()
    End Sub

    Private Sub pnlOptionsGeneral_Paint(sender As Object, e As PaintEventArgs) Handles pnlOptionsGeneral.Paint

    End Sub
End Class
