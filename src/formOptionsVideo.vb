Imports System.IO

''' <summary>
''' Page one of the video options. Each setting lives in its own text file. Timer1_Tick reads them
''' and SaveOptionsVideo writes them, so those two must stay in step on file names and item texts.
''' </summary>
Public Class formOptionsVideo
    ''' <summary>
    ''' Set once in formOptionsVideo_Load from the first line of OptionsLanguage.txt and read by
    ''' every label builder. Before Load it matches none of the four languages.
    ''' </summary>
    Dim strLanguage As String   ''''''This will store the users language choice.
    ''' <summary>
    ''' Sleep suspends the calling thread. Here that is always the UI thread, so the form freezes
    ''' for each pause.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)  ''''This will create pauses in the code.

    ''' <summary>
    ''' SelectedIndexChanged is raised by code as well as by the user, so Timer1_Tick and the
    ''' restore handler also show the button and then hide it themselves.
    ''' </summary>
    Private Sub txtOptionsVideoResolution_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsVideoResolution.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub

    Private Sub txtOptionsVideoResolution_SelectedIndex(sender As Object, e As EventArgs) Handles txtOptionsVideoResolution.SelectedValueChanged
        ' Only the exact English item text "Custom" enables the boxes. Item texts are never
        ' translated in this form, so the check holds in every language. SaveOptionsVideo saves X
        ' and Y whatever preset is chosen. Until the timer selects a preset, the boxes keep their
        ' Designer enabled state.
        If txtOptionsVideoResolution.Text <> "Custom" Then  ''''''''''If the text is no custom than do not let the user change the text boxes.
            txtOptionsVideoResX.Enabled = False
            txtOptionsVideoResY.Enabled = False
        Else
            txtOptionsVideoResX.Enabled = True
            txtOptionsVideoResY.Enabled = True
        End If
    End Sub
    Private Sub txtOptionsVideoScreen_SelectedIndex(sender As Object, e As EventArgs) Handles txtOptionsVideoScreen.SelectedValueChanged
        ' Compared with the English item texts, which this form never translates. The alpha value
        ' is still saved while the slider is disabled.
        If txtOptionsVideoScreen.Text = "Full Screen" Or txtOptionsVideoScreen.Text = "No Video Output" Then    ''In Full screen mode the alpha cant work. So no alpha effect meter to change.
            txtOptionsVideoAlpha.Enabled = False
        Else
            txtOptionsVideoAlpha.Enabled = True
        End If
    End Sub
    Private Sub formOptionsVideo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The relative path resolves against the process's current directory, not the executable's
        ' folder, as do all the other settings paths in this form. A missing file throws, and an
        ' empty file makes y(0) throw IndexOutOfRangeException.
        Dim y() As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")
        strLanguage = y(0)
        ' Only the exact strings German, Japanese, French and Spanish change the text. Any other
        ' first line, including a different case, leaves the Designer's English. The percentage
        ' and particle labels set here are replaced in Timer1_Tick with the loaded numbers.
        If strLanguage = "German" Then  ''If the selected language is German than Translate the labels.
            btnOptionsGeneral.Text = "Allgemeines"
            btnOptionsVideo.Text = "Video"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Bewegungsstil"
            btnOptionsControls.Text = "Kontrollen"
            btnOptionsNetwork.Text = "Netzwerk"
            btnBack.Text = "Zurück"
            btnOptionsVideoRestoreDefaults.Text = "Standard wiederherstellen / speichern"
            btnSaveVideoOptions.Text = "Änderungen speichern"
            btnMoreVideoOptions.Text = "Mehr Optionen"
            Label2.Text = "Auflösung"
            Label5.Text = "Bildschirm"
            Label1.Text = "Gamma"
            Label7.Text = "Motor Alpha"
            Label6.Text = "Farbtiefe"
            Label14.Text = "Kamera-Sichtfeld"
            Label8.Text = "FPS max"
            Label9.Text = "Schatten"
            Label10.Text = "Schatten LOD"
            Label15.Text = "Schattenreichweite"
            Label19.Text = "Schatten Schablone"
            Label21.Text = "Max Partikel"
            Label3.Text = "Brauch"
            lblMaxGamma.Text = "100% des ursprünglichen Gamma"
            lblMaxAlpha.Text = "100% Alpha. Macht das Engine-Fenster transparent"
            Label17.Text = "Entfernt entfernte Objekte, um FPS oder Leistung zu erhöhen"
            Label12.Text = "Maximale Bilder pro Sekunde"
            Label11.Text = "Schalte Schatten ein und aus"
            Label13.Text = "Schattenmodell Referenz"
            lblShadowDistance.Text = "25% des Kamera-Sichtfelds"
            Label18.Text = "Schatten-Rendering-Methode"
            lblParticleCount.Text = "1000 Partikel"
        End If
        If strLanguage = "Japanese" Then   ''If the selected language is Japanese than Translate the labels.
            btnOptionsGeneral.Text = "一般"
            btnOptionsVideo.Text = "ビデオ"
            btnOptionsAudio.Text = "オーディオ"
            btnOptionsMovementStyle.Text = "ムーブメントスタイル"
            btnOptionsControls.Text = "コントロール"
            btnOptionsNetwork.Text = "ネットワーク"
            btnBack.Text = "バック"
            btnOptionsVideoRestoreDefaults.Text = "デフォルトの復元/保存"
            btnSaveVideoOptions.Text = "変更内容を保存"
            btnMoreVideoOptions.Text = "より多くのオプション"
            Label2.Text = "解決"
            Label5.Text = "画面"
            Label1.Text = "ガンマ"
            Label7.Text = "エンジンアルファ"
            Label6.Text = "色深度"
            Label14.Text = "カメラFOV"
            Label8.Text = "FPS Max"
            Label9.Text = "影"
            Label10.Text = "シャドーLOD"
            Label15.Text = "影の範囲"
            Label19.Text = "影のステンシル"
            Label21.Text = "最大粒子"
            Label3.Text = "カスタム"
            lblMaxGamma.Text = "元のガンマの100％"
            lblMaxAlpha.Text = "100％アルファ。エンジンウィンドウを透明にします"
            Label17.Text = "離れたオブジェクトを切り取ってFPSやパフォーマンスを向上させます"
            Label12.Text = "最大フレーム/秒"
            Label11.Text = "シャドウをオンまたはオフにする"
            Label13.Text = "シャドウモデル参照"
            lblShadowDistance.Text = "カメラFOVの25％"
            Label18.Text = "陰影レンダリング方法"
            lblParticleCount.Text = "1000個の粒子"
        End If
        If strLanguage = "French" Then   ''If the selected language is French than Translate the labels.
            btnOptionsGeneral.Text = "Général"
            btnOptionsVideo.Text = "Vidéo"
            btnOptionsAudio.Text = "l'audio"
            btnOptionsMovementStyle.Text = "Style de mouvement"
            btnOptionsControls.Text = "Contrôles"
            btnOptionsNetwork.Text = "Réseau"
            btnBack.Text = "Arrière"
            btnOptionsVideoRestoreDefaults.Text = "Restaurer / Enregistrer les valeurs par défaut"
            btnSaveVideoOptions.Text = "Sauvegarder les modifications"
            btnMoreVideoOptions.Text = "Plus d'options"
            Label2.Text = "Résolution"
            Label5.Text = "Écran"
            Label1.Text = "Gamma"
            Label7.Text = "Moteur Alpha"
            Label6.Text = "La profondeur de la couleur"
            Label14.Text = "Caméra FOV"
            Label8.Text = "FPS Max"
            Label9.Text = "Ombres"
            Label10.Text = "Ombre LOD"
            Label15.Text = "Gamme d'ombre"
            Label19.Text = "Pochoir fantôme"
            Label21.Text = "Particules max"
            Label3.Text = "Douane"
            lblMaxGamma.Text = "100% de Gamma d'origine"
            lblMaxAlpha.Text = "100% alpha. Rend la fenêtre du moteur transparente"
            Label17.Text = "Coupe les objets distants pour augmenter les FPS ou les performances"
            Label12.Text = "Nombre maximal d'images par seconde"
            Label11.Text = "Activer et désactiver les ombres"
            Label13.Text = "Référence du modèle Shadow"
            lblShadowDistance.Text = "25% de la caméra FOV"
            Label18.Text = "Méthode de rendu d'ombre"
            lblParticleCount.Text = "1000 Particules"
        End If
        If strLanguage = "Spanish" Then   ''If the selected language is Spanish than Translate the labels.
            btnOptionsGeneral.Text = "General"
            btnOptionsVideo.Text = "Vídeo"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Estilo de movimiento"
            btnOptionsControls.Text = "Controles"
            btnOptionsNetwork.Text = "Red"
            btnBack.Text = "Espalda"
            btnOptionsVideoRestoreDefaults.Text = "Restaurar / guardar valores predeterminados"
            btnSaveVideoOptions.Text = "Guardar cambios"
            btnMoreVideoOptions.Text = "Mas opciones"
            Label2.Text = "Resolución"
            Label5.Text = "Pantalla"
            Label1.Text = "Gama"
            Label7.Text = "Motor Alpha"
            Label6.Text = "Profundidad del color"
            Label14.Text = "Cámara FOV"
            Label8.Text = "FPS Max"
            Label9.Text = "Oscuridad"
            Label10.Text = "Shadow LOD"
            Label15.Text = "Rango de sombras"
            Label19.Text = "Shadow Stencil"
            Label21.Text = "Partículas máximas"
            Label3.Text = "Personalizado"
            lblMaxGamma.Text = "100% de Gamma original"
            lblMaxAlpha.Text = "100% alfa Hace que la ventana del motor sea transparente"
            Label17.Text = "Corta los objetos distantes para aumentar el FPS o el rendimiento"
            Label12.Text = "Máximo de cuadros por segundo"
            Label11.Text = "Activar y desactivar las sombras"
            Label13.Text = "Referencia de modelo de sombras"
            lblShadowDistance.Text = "25% de la cámara FOV"
            Label18.Text = "Método de renderizado de sombras"
            lblParticleCount.Text = "1000 partículas"
        End If
        ' Load returns and the form is shown before the saved values are read. With Interval at
        ' 250, the first tick comes about a quarter of a second later, so the Designer values are
        ' visible until then.
        Timer1.Enabled = True   ''''''''''''Turn on the timer so the text (resolution, full screen,...) can be set to show the users current settings.

    End Sub

    ''' <summary>
    ''' Back is turned off before saving and turned on again at the end of SaveOptionsVideo. The
    ''' Save button is hidden after the save rather than before it, because the X and Y clamp
    ''' changes the text boxes and their TextChanged handlers would show the button again.
    ''' </summary>
    Private Sub btnSaveVideoOptions_Click(sender As Object, e As EventArgs) Handles btnSaveVideoOptions.Click
        btnBack.Enabled = False
        SaveOptionsVideo()  ''''''''Save all the options changed into text files. This will apply and save the new settings made by the user.
        btnSaveVideoOptions.Visible = False
    End Sub
    ''' <summary>
    ''' Writes one file per setting under .\settings, each holding a single line. Timer1_Tick reads
    ''' back only the first line and compares it as exact, case-sensitive text, so what is written
    ''' here must stay equal to the combo box item strings. StreamWriter creates or overwrites each
    ''' file but does not create the settings folder, which must already exist.
    ''' </summary>
    Sub SaveOptionsVideo()
        ' All other settings are copied into locals before any file is written. Only X and Y are
        ' taken later, after the clamp.
        Dim strResolution As String = txtOptionsVideoResolution.Text    ''''''Next pull the settings that the user chose and put them all into Strings. This will allow you to print the in a text file.
        Dim iX As String
        Dim iY As String
        Dim strScreen As String = txtOptionsVideoScreen.Text
        Dim iGamma As Integer = txtOptionsVideoGamma.Value
        Dim iAlpha As Integer = txtOptionsVideoAlpha.Value
        Dim strColorDepth As String = txtOptionsColorDepth.Text
        Dim strCameraFOV As String = txtOptionsCameraFOV.Text
        Dim strFPS As String = txtOptionsFPS.Text
        Dim strShadows As String = txtOptionsShadows.Text
        Dim strShadowLOD As String = txtOptionsShadowLOD.Text
        Dim iShadowDistance As Integer = txtOptionsShadowRange.Value
        Dim strShadowStencil As String = txtOptionsShadowStencil.Text
        Dim iMaxParticles As Integer = txtOptionsMaxParticles.Value
        Dim strCamAspect As String = txtOptionsCamAspect.Text
        '''''''''' This is an example of how text files are created''''''''
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsResolution.txt")
            Writer.WriteLine(strResolution)   '''''''Resolution
        End Using


        ' The clamp runs after OptionsResolution.txt has already been written. An empty box is
        ' treated as below the minimum. Typing is limited to four digits, so the
        ' largest typed value is 9999, which cannot overflow Integer.
        Dim iParsed As Integer
        If Not Integer.TryParse(txtOptionsVideoResX.Text, iParsed) OrElse iParsed < 300 Then    ''''The resolution text boxes will limit the numbers to keep sizes reasonable for testing.
            txtOptionsVideoResX.Text = 300
            MessageBox.Show("Minimum X 300")
        End If
        ' For example, 4096 by 2304 is saved as 3840 by 2160, with one message box for each side
        ' that was clamped.
        If Integer.Parse(txtOptionsVideoResX.Text) > 3840 Then
            txtOptionsVideoResX.Text = 3840
            MessageBox.Show("Maximum X 3840")
        End If
        If Not Integer.TryParse(txtOptionsVideoResY.Text, iParsed) OrElse iParsed < 300 Then
            txtOptionsVideoResY.Text = 300
            MessageBox.Show("Minimum Y 300")
        End If
        If Integer.Parse(txtOptionsVideoResY.Text) > 2160 Then
            txtOptionsVideoResY.Text = 2160
            MessageBox.Show("Maximum Y 2160")
        End If
        ' X and Y are read only after clamping, so both the files and the boxes receive the
        ' corrected numbers.
        iX = txtOptionsVideoResX.Text
        iY = txtOptionsVideoResY.Text
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsResolutionX.txt")
            Writer.WriteLine(iX)   '''''''Resolution X
        End Using
        ' Sleep blocks the UI thread. Thirteen 30 ms pauses make a full save take at least 390 ms,
        ' during which the form neither repaints nor responds.
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsResolutionY.txt")
            Writer.WriteLine(iY)   '''''''Resolution Y
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsScreen.txt")
            Writer.WriteLine(strScreen)   '''''''SCREEN
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsGamma.txt")
            Writer.WriteLine(iGamma)   '''''''Gamma
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsAlpha.txt")
            Writer.WriteLine(iAlpha)   '''''''Alpha
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsColorDepth.txt")
            Writer.WriteLine(strColorDepth)   '''''''Color Dpeth
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsCameraFOV.txt")
            Writer.WriteLine(strCameraFOV)   '''''''Camera FOV
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsFPS.txt")
            Writer.WriteLine(strFPS)   '''''''FPS max
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsShadows.txt")
            Writer.WriteLine(strShadows)   '''''''Shadows
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsShadowLOD.txt")
            Writer.WriteLine(strShadowLOD)   '''''''Shadow LOD
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsShadowDistance.txt")
            Writer.WriteLine(iShadowDistance)   '''''''Shadoe distance
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsShadowStencil.txt")
            Writer.WriteLine(strShadowStencil)    '''''''Shadow Stencil
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsMaxParticles.txt")
            Writer.WriteLine(iMaxParticles)   '''''''Particles Max
        End Using
        Sleep(30)   '''''''pause
        Using Writer As IO.StreamWriter = New IO.StreamWriter(".\settings\OptionsCameraAspect.txt")
            Writer.WriteLine(strCamAspect)     '''''''Camera Aspect Ratio Fix
        End Using
        ' This line is reached only when every write succeeds; an exception above leaves Back
        ' disabled.
        btnBack.Enabled = True

    End Sub
    ''' <summary>
    ''' The target form is shown before this one is disposed. Calling it by its form name uses the
    ''' Visual Basic default instance, so the next time this page opens a new instance is made, and
    ''' Load and the timer run again and reread all the settings files.
    ''' </summary>
    Private Sub btnOptionsGeneral_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneral.Click   ''''''''This will return users to the general options page.
        formOptions.Show()
        Me.Dispose()

    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click    ''''''''''This returns you to the main menu or login page.
        formLogin.Show()
        Me.Dispose()

    End Sub
    ''' <summary>
    ''' Lets through digits, Enter (13) and Backspace (8). Every other character is dropped and
    ''' shows a message box for each key. The Y box uses the same rule, and the two must be changed
    ''' together.
    ''' </summary>
    Private Sub txtOptionsVideoResX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOptionsVideoResX.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then   ''''''''This will keep them from filling in text only numbers.
            MessageBox.Show("Please enter numbers only")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the X box.
    ''' </summary>
    Private Sub txtOptionsVideoResY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOptionsVideoResY.KeyPress
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then  ''''''''This will keep them from filling in text only numbers.
            MessageBox.Show("Please enter numbers only")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Scroll is raised only when the user moves the slider, not when code sets Value. That is why
    ''' Timer1_Tick and the restore handler build this same label themselves, and the four language
    ''' suffixes repeated in those places must be kept identical. For example, a value of 120 shows
    ''' as "120" followed by the suffix.
    ''' </summary>
    Private Sub txtOptionsVideoGamma_Scroll(sender As Object, e As EventArgs) Handles txtOptionsVideoGamma.Scroll  ''''' Change Gamma. "Darker or Brighter"
        Dim a As Integer = txtOptionsVideoGamma.Value   ''''''This will convert the integer into a string. This is needed to print it next to the slider in the label.
        Dim str As String = a.ToString
        lblMaxGamma.Text = (str) & "% of defualt gamma"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% von defualt gamma"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% デフアルガンマ"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% de defualt gamma"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% de gamma defualt"
        End If
        btnSaveVideoOptions.Visible = True

    End Sub

    Private Sub txtOptionsVideoAlpha_Scroll(sender As Object, e As EventArgs) Handles txtOptionsVideoAlpha.Scroll  ''''' Change Alpha
        Dim a As Integer = txtOptionsVideoAlpha.Value   ''''''This will convert the integer into a string. This is needed to print it next to the slider in the label.
        Dim str As String = a.ToString
        lblMaxAlpha.Text = (str) & "% alpha.  Makes engine window transparent"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str) & "% Alpha. Macht das Engine-Fenster transparent"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str) & "% アルファ。エンジンウィンドウを透明にします"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str) & "% alpha. Rend la fenêtre du moteur transparente"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str) & "% alfa. Hace que la ventana del motor sea transparente"
        End If
        btnSaveVideoOptions.Visible = True
    End Sub

    ''' <summary>
    ''' Runs once per form instance. It switches itself off first, applies the fallbacks, and then
    ''' overrides each one with the value read from its file.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick   ''''''''''This will turn off the timer so it does not run again so if the user changes the setting it will stay.
        Timer1.Enabled = False
        ' These picks are the fallback. Each file check below overrides them only on an exact
        ' match, so a saved value that matches no item keeps the choice set here. Index 3 is
        ' "1280x960", camera FOV index 8 is "5000", colour depth index 1 is "32", shadow LOD index
        ' 1 is "Best Performance" and stencil index 1 is "Z-Pass".
        txtOptionsVideoResolution.SelectedIndex = 3   ''''''This will select the default resolution settings and fill in the blanks so they do not need to be typed in.
        txtOptionsVideoScreen.SelectedIndex = 2       ''''''This options is for the default screen mode.
        txtOptionsVideoResX.Text = 1920
        txtOptionsVideoResY.Text = 1080
        txtOptionsVideoGamma.Value = 100
        txtOptionsVideoAlpha.Value = 100
        txtOptionsColorDepth.SelectedIndex = 1
        txtOptionsCameraFOV.SelectedIndex = 8
        txtOptionsFPS.SelectedIndex = 0
        txtOptionsShadows.SelectedIndex = 0
        txtOptionsShadowLOD.SelectedIndex = 1
        txtOptionsShadowRange.Value = 25
        txtOptionsShadowStencil.SelectedIndex = 1
        txtOptionsMaxParticles.Value = 1000
        txtOptionsCamAspect.SelectedIndex = 0

        ''Load the data from file to the txets areas. This will tell what settings the user selected last.
        Dim strResolution() As String = File.ReadAllLines(".\settings\OptionsResolution.txt")  ''''''Pull the text file line by line to resolution
        ' Only the first line is used, and leading or trailing spaces or a different case make
        ' every check fail.
        Dim strBit As String = strResolution(0)   ''''''Put the first line in the text into the resolution phase.
        If strBit = "640x480" Then
            ' Each index must equal the item's position in the Designer's Items list. Inserting or
            ' reordering items there shifts every mapping below.
            txtOptionsVideoResolution.SelectedIndex = 0   '''''Set the selected index. An index is like a number that starts at 0. 
            ''''This is the same as saying 1st option, 2nd option....
        End If
        If strBit = "800x600" Then
            txtOptionsVideoResolution.SelectedIndex = 1  ''''''Set the selected index
        End If
        If strBit = "1024x768" Then
            txtOptionsVideoResolution.SelectedIndex = 2  ''''''Set the selected index
        End If
        If strBit = "1280x960" Then
            txtOptionsVideoResolution.SelectedIndex = 3  ''''''Set the selected index
        End If
        If strBit = "1280x1024" Then
            txtOptionsVideoResolution.SelectedIndex = 4  ''''''Set the selected index
        End If
        If strBit = "1400x1050" Then
            txtOptionsVideoResolution.SelectedIndex = 5  ''''''Set the selected index
        End If
        If strBit = "1600x1200" Then
            txtOptionsVideoResolution.SelectedIndex = 6  ''''''Set the selected index
        End If
        If strBit = "848x480" Then
            txtOptionsVideoResolution.SelectedIndex = 7  ''''''Set the selected index
        End If
        If strBit = "960x600" Then
            txtOptionsVideoResolution.SelectedIndex = 8  ''''''Set the selected index
        End If
        If strBit = "1088x612" Then
            txtOptionsVideoResolution.SelectedIndex = 9  ''''''Set the selected index
        End If
        If strBit = "1280x720" Then
            txtOptionsVideoResolution.SelectedIndex = 10  ''''''Set the selected index
        End If
        If strBit = "1366x768" Then
            txtOptionsVideoResolution.SelectedIndex = 11  ''''''Set the selected index
        End If
        If strBit = "1600x900" Then
            txtOptionsVideoResolution.SelectedIndex = 12  ''''''Set the selected index
        End If
        If strBit = "1920x1080" Then
            txtOptionsVideoResolution.SelectedIndex = 13  ''''''Set the selected index
        End If
        If strBit = "640x400" Then
            txtOptionsVideoResolution.SelectedIndex = 14  ''''''Set the selected index
        End If
        If strBit = "960x600" Then
            txtOptionsVideoResolution.SelectedIndex = 15  ''''''Set the selected index
        End If
        If strBit = "1280x768" Then
            txtOptionsVideoResolution.SelectedIndex = 16  ''''''Set the selected index
        End If
        If strBit = "1280x800" Then
            txtOptionsVideoResolution.SelectedIndex = 17  ''''''Set the selected index
        End If
        If strBit = "1600x1024" Then
            txtOptionsVideoResolution.SelectedIndex = 18  ''''''Set the selected index
        End If
        If strBit = "1680x1050" Then
            txtOptionsVideoResolution.SelectedIndex = 19  ''''''Set the selected index
        End If
        If strBit = "1920x1200" Then
            txtOptionsVideoResolution.SelectedIndex = 20  ''''''Set the selected index
        End If
        If strBit = "Custom" Then     ''''''''If the setting in the file is Custom, give it the last option.
            txtOptionsVideoResolution.SelectedIndex = 21  ''''''Set the selected index
        End If


        Dim strCameraAspect() As String = File.ReadAllLines(".\settings\OptionsCameraAspect.txt") ''''''Pull the text file line by line to CameraAspect
        ' Only "No" and "Yes" are recognised; anything else keeps the fallback, index 0.
        Dim strCameraAspectBit As String = strCameraAspect(0)   ''''''Put the first line in the text into the camera aspect phase.
        If strCameraAspectBit = "No" Then
            txtOptionsCamAspect.SelectedIndex = 0   '''''Set the selected index. An index is like a number that starts at 0. 
            ''''This is the same as saying 1st option, 2nd option....
        End If
        If strCameraAspectBit = "Yes" Then
            txtOptionsCamAspect.SelectedIndex = 1  ''''''Set the selected index
        End If

        Dim iX() As String = File.ReadAllLines(".\settings\OptionsResolutionX.txt")  ''''''Pull the text file line by line to resolutionX
        ' These texts are taken as they are, with no range check; clamping happens only on the
        ' next save. Setting them raises TextChanged, which is one reason the Save button is
        ' hidden at the end.
        txtOptionsVideoResX.Text = iX(0)   ''''''Put the first line in the text into the resolutionX phase.
        Dim iY() As String = File.ReadAllLines(".\settings\OptionsResolutionY.txt")  ''''''Pull the text file line by line to resolutionY
        txtOptionsVideoResY.Text = iY(0)   ''''''Put the first line in the text into the resolutionY phase.

        Dim strScreen() As String = File.ReadAllLines(".\settings\OptionsScreen.txt")  ''''''Pull the text file line by line to screen
        Dim strScreenBit As String = strScreen(0)           ''''''Put the first line in the text into the screen phase.
        If strScreenBit = "No Video Output" Then
            txtOptionsVideoScreen.SelectedIndex = 0  ''''''Set the selected index
        End If
        If strScreenBit = "Window" Then
            txtOptionsVideoScreen.SelectedIndex = 1  ''''''Set the selected index
        End If
        If strScreenBit = "Full Screen" Then
            txtOptionsVideoScreen.SelectedIndex = 2  ''''''Set the selected index
        End If

        Dim iGamma() As String = File.ReadAllLines(".\settings\OptionsGamma.txt")    ''''''Pull the text file line by line to iGamma
        ' Integer.Parse throws FormatException on a line that is not a whole number, and setting
        ' Value outside the slider's 50 to 150 range throws ArgumentOutOfRangeException. Either
        ' one ends the tick here and leaves every later setting at its fallback. The timer was
        ' already switched off, so there is no retry.
        txtOptionsVideoGamma.Value = Integer.Parse(iGamma(0))  ''''''This will convert the string into an integer to make sure it is a number.

        ' The label is built after Value is set so that it shows the loaded number, not the
        ' fallback.
        Dim a As Integer = txtOptionsVideoGamma.Value   ''''''This will convert the integer into a string. This is needed to print it next to the slider in the label.
        Dim str As String = a.ToString
        lblMaxGamma.Text = (str) & "% of defualt gamma"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% von defualt gamma"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% デフアルガンマ"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% de defualt gamma"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% de gamma defualt"
        End If

        Dim iAlpha() As String = File.ReadAllLines(".\settings\OptionsAlpha.txt")    ''''''Pull the text file line by line to iAlpha
        ' The alpha slider runs from 1 to 100, so a saved 0 or 101 throws here just as the gamma
        ' value does.
        txtOptionsVideoAlpha.Value = Integer.Parse(iAlpha(0))  ''''''This will convert the string into an integer to make sure it is a number.


        Dim i As Integer = txtOptionsVideoAlpha.Value   ''''''This will convert the integer into a string. This is needed to print it next to the slider in the label.
        Dim str2 As String = i.ToString
        lblMaxAlpha.Text = (str2) & "% alpha.  Makes engine window transparent"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str2) & "% Alpha. Macht das Engine-Fenster transparent"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str2) & "% アルファ。エンジンウィンドウを透明にします"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str2) & "% alpha. Rend la fenêtre du moteur transparente"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str2) & "% alfa. Hace que la ventana del motor sea transparente"
        End If

        Dim strColorDepth() As String = File.ReadAllLines(".\settings\OptionsColorDepth.txt")  ''''''Pull the text file line by line to ColorDepth
        Dim strColorDepthBit As String = strColorDepth(0)  ''''''Put the first line in the text into the ColorDepth phase.
        If strColorDepthBit = "16" Then
            txtOptionsColorDepth.SelectedIndex = 0  ''''''Set the selected index
        End If
        If strColorDepthBit = "32" Then
            txtOptionsColorDepth.SelectedIndex = 1  ''''''Set the selected index
        End If

        Dim strCameraFOV() As String = File.ReadAllLines(".\settings\OptionsCameraFOV.txt")  ''''''Pull the text file line by line to CameraFOV
        ' The saved text must equal an item string exactly; a value not in the list keeps the
        ' fallback index 8.
        Dim strCameraFOVBit As String = strCameraFOV(0)  ''''''Put the first line in the text into the CameraFOV phase.
        If strCameraFOVBit = "100" Then
            txtOptionsCameraFOV.SelectedIndex = 0  ''''''Set the selected index
        End If
        If strCameraFOVBit = "250" Then
            txtOptionsCameraFOV.SelectedIndex = 1  ''''''Set the selected index
        End If
        If strCameraFOVBit = "500" Then
            txtOptionsCameraFOV.SelectedIndex = 2  ''''''Set the selected index
        End If
        If strCameraFOVBit = "1000" Then
            txtOptionsCameraFOV.SelectedIndex = 3  ''''''Set the selected index
        End If
        If strCameraFOVBit = "1500" Then
            txtOptionsCameraFOV.SelectedIndex = 4  ''''''Set the selected index
        End If
        If strCameraFOVBit = "2000" Then
            txtOptionsCameraFOV.SelectedIndex = 5  ''''''Set the selected index
        End If
        If strCameraFOVBit = "3000" Then
            txtOptionsCameraFOV.SelectedIndex = 6  ''''''Set the selected index
        End If
        If strCameraFOVBit = "4000" Then
            txtOptionsCameraFOV.SelectedIndex = 7  ''''''Set the selected index
        End If
        If strCameraFOVBit = "5000" Then
            txtOptionsCameraFOV.SelectedIndex = 8  ''''''Set the selected index
        End If
        If strCameraFOVBit = "6000" Then
            txtOptionsCameraFOV.SelectedIndex = 9  ''''''Set the selected index
        End If
        If strCameraFOVBit = "7000" Then
            txtOptionsCameraFOV.SelectedIndex = 10  ''''''Set the selected index
        End If
        If strCameraFOVBit = "8000" Then
            txtOptionsCameraFOV.SelectedIndex = 11  ''''''Set the selected index
        End If
        If strCameraFOVBit = "9000" Then
            txtOptionsCameraFOV.SelectedIndex = 12  ''''''Set the selected index
        End If
        If strCameraFOVBit = "10000" Then
            txtOptionsCameraFOV.SelectedIndex = 13  ''''''Set the selected index
        End If
        If strCameraFOVBit = "11000" Then
            txtOptionsCameraFOV.SelectedIndex = 14  ''''''Set the selected index
        End If
        If strCameraFOVBit = "12000" Then
            txtOptionsCameraFOV.SelectedIndex = 15  ''''''Set the selected index
        End If
        If strCameraFOVBit = "13000" Then
            txtOptionsCameraFOV.SelectedIndex = 16  ''''''Set the selected index
        End If
        If strCameraFOVBit = "14000" Then
            txtOptionsCameraFOV.SelectedIndex = 17  ''''''Set the selected index
        End If
        If strCameraFOVBit = "15000" Then
            txtOptionsCameraFOV.SelectedIndex = 18  ''''''Set the selected index
        End If
        If strCameraFOVBit = "16000" Then
            txtOptionsCameraFOV.SelectedIndex = 19  ''''''Set the selected index
        End If
        If strCameraFOVBit = "17000" Then
            txtOptionsCameraFOV.SelectedIndex = 20  ''''''Set the selected index
        End If
        If strCameraFOVBit = "18000" Then
            txtOptionsCameraFOV.SelectedIndex = 21  ''''''Set the selected index
        End If
        If strCameraFOVBit = "19000" Then
            txtOptionsCameraFOV.SelectedIndex = 22  ''''''Set the selected index
        End If
        If strCameraFOVBit = "20000" Then
            txtOptionsCameraFOV.SelectedIndex = 23  ''''''Set the selected index
        End If
        If strCameraFOVBit = "25000" Then
            txtOptionsCameraFOV.SelectedIndex = 24  ''''''Set the selected index
        End If
        If strCameraFOVBit = "50000" Then
            txtOptionsCameraFOV.SelectedIndex = 25  ''''''Set the selected index
        End If
        If strCameraFOVBit = "100000" Then
            txtOptionsCameraFOV.SelectedIndex = 26  ''''''Set the selected index
        End If

        Dim strFPS() As String = File.ReadAllLines(".\settings\OptionsFPS.txt")  ''''''Pull the text file line by line to the FPS max
        Dim strFPSBit As String = strFPS(0)  ''''''Put the first line in the text into the FPS max phase.
        If strFPSBit = "60" Then
            txtOptionsFPS.SelectedIndex = 0  ''''''Set the selected index
        End If
        If strFPSBit = "50" Then
            txtOptionsFPS.SelectedIndex = 1  ''''''Set the selected index
        End If
        If strFPSBit = "40" Then
            txtOptionsFPS.SelectedIndex = 2  ''''''Set the selected index
        End If
        If strFPSBit = "30" Then
            txtOptionsFPS.SelectedIndex = 3  ''''''Set the selected index
        End If
        If strFPSBit = "20" Then
            txtOptionsFPS.SelectedIndex = 4  ''''''Set the selected index
        End If
        If strFPSBit = "10" Then
            txtOptionsFPS.SelectedIndex = 5  ''''''Set the selected index
        End If
        If strFPSBit = "9" Then
            txtOptionsFPS.SelectedIndex = 6  ''''''Set the selected index
        End If
        If strFPSBit = "8" Then
            txtOptionsFPS.SelectedIndex = 7  ''''''Set the selected index
        End If
        If strFPSBit = "7" Then
            txtOptionsFPS.SelectedIndex = 8  ''''''Set the selected index
        End If
        If strFPSBit = "6" Then
            txtOptionsFPS.SelectedIndex = 9  ''''''Set the selected index
        End If
        If strFPSBit = "5" Then
            txtOptionsFPS.SelectedIndex = 10  ''''''Set the selected index
        End If
        If strFPSBit = "4" Then
            txtOptionsFPS.SelectedIndex = 11  ''''''Set the selected index
        End If
        If strFPSBit = "3" Then
            txtOptionsFPS.SelectedIndex = 12  ''''''Set the selected index
        End If
        If strFPSBit = "2" Then
            txtOptionsFPS.SelectedIndex = 13  ''''''Set the selected index
        End If
        If strFPSBit = "1" Then
            txtOptionsFPS.SelectedIndex = 14  ''''''Set the selected index
        End If

        Dim strShadows() As String = File.ReadAllLines(".\settings\OptionsShadows.txt")  ''''''Pull the text file line by line to the Shadows
        Dim strShadowsBit As String = strShadows(0)  ''''''Put the first line in the text into the Shadows phase.
        If strShadowsBit = "On" Then
            txtOptionsShadows.SelectedIndex = 0  ''''''Set the selected index
        End If
        If strShadowsBit = "Off" Then
            txtOptionsShadows.SelectedIndex = 1  ''''''Set the selected index
        End If

        Dim strShadowLOD() As String = File.ReadAllLines(".\settings\OptionsShadowLOD.txt")  ''''''Pull the text file line by line to the Shadows LOD
        Dim strShadowLODBit As String = strShadowLOD(0)  ''''''Put the first line in the text into the Shadows LOD phase.
        If strShadowLODBit = "Best Quality" Then
            txtOptionsShadowLOD.SelectedIndex = 0  ''''''Set the selected index
        End If
        If strShadowLODBit = "Best Performance" Then
            txtOptionsShadowLOD.SelectedIndex = 1  ''''''Set the selected index
        End If

        Dim iShadowsRange() As String = File.ReadAllLines(".\settings\OptionsShadowDistance.txt")    ''''''Pull the text file line by line to iShadowRange
        ' The shadow range slider accepts 0 to 2000. Anything outside that throws and stops the
        ' stencil and particle settings from loading.
        txtOptionsShadowRange.Value = Integer.Parse(iShadowsRange(0))  ''''''This will convert the string into an integer to make sure it is a number.

        Dim b As Integer = txtOptionsShadowRange.Value   ''''''This will convert the integer into a string. This is needed to print it next to the slider in the label.
        Dim str1 As String = b.ToString
        lblShadowDistance.Text = (str1) & "% of Camera FOV"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblShadowDistance.Text = (str1) & "% der Kamera FOV"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblShadowDistance.Text = (str1) & "% カメラFOVの"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblShadowDistance.Text = (str1) & "% de caméra FOV"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblShadowDistance.Text = (str1) & "% de la cámara FOV"
        End If

        Dim strShadowStencil() As String = File.ReadAllLines(".\settings\OptionsShadowStencil.txt")  ''''''Pull the text file line by line to the ShadowStencil
        Dim strShadowStencilBit As String = strShadowStencil(0)  ''''''Put the first line in the text into the ShadowStencil phase.
        If strShadowStencilBit = "Decal" Then
            txtOptionsShadowStencil.SelectedIndex = 0  ''''''Set the selected index
        End If
        If strShadowStencilBit = "Z-Pass" Then
            txtOptionsShadowStencil.SelectedIndex = 1  ''''''Set the selected index
        End If
        If strShadowStencilBit = "Z-Fail" Then
            txtOptionsShadowStencil.SelectedIndex = 2  ''''''Set the selected index
        End If
        If strShadowStencilBit = "Accelerated Z-Pass" Then
            txtOptionsShadowStencil.SelectedIndex = 3  ''''''Set the selected index
        End If
        If strShadowStencilBit = "Accelerated Z-Fail" Then
            txtOptionsShadowStencil.SelectedIndex = 4  ''''''Set the selected index
        End If

        Dim iMaxParticles() As String = File.ReadAllLines(".\settings\OptionsMaxParticles.txt")    ''''''Pull the text file line by line to iMaxParticles
        ' The particle slider accepts 0 to 50000, so a larger saved value throws here.
        txtOptionsMaxParticles.Value = Integer.Parse(iMaxParticles(0))  ''''''This will convert the string into an integer to make sure it is a number.

        Dim z As Integer = txtOptionsMaxParticles.Value   ''''''This will convert the integer into a string. This is needed to print it next to the slider in the label.
        Dim str3 As String = z.ToString
        lblParticleCount.Text = (str3) & " Particles"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblParticleCount.Text = (str3) & " Partikel"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblParticleCount.Text = (str3) & " パーティクル"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblParticleCount.Text = (str3) & " Particules"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblParticleCount.Text = (str3) & " Partículas"
        End If
        ' Every SelectedIndex, Value and Text assignment above raises a change event that shows
        ' the Save button. The button is therefore hidden only after all loading is done; moving
        ' this line earlier would leave it showing on a freshly opened page.
        btnSaveVideoOptions.Visible = False
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The label text here must match the text built in Timer1_Tick and the restore handler. Scroll
    ''' fires only on user moves, so this handler never runs while the page is loading.
    ''' </summary>
    Private Sub txtOptionsShadowRange_Scroll(sender As Object, e As EventArgs) Handles txtOptionsShadowRange.Scroll  ''It is the same sub as the one that loaded the form. The timer will also reset everything if it runs again. So do not run again.
        Dim b As Integer = txtOptionsShadowRange.Value
        Dim str1 As String = b.ToString
        lblShadowDistance.Text = (str1) & "% of Camera FOV"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblShadowDistance.Text = (str1) & "% der Kamera FOV"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblShadowDistance.Text = (str1) & "% カメラFOVの"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblShadowDistance.Text = (str1) & "% de caméra FOV"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblShadowDistance.Text = (str1) & "% de la cámara FOV"
        End If
        btnSaveVideoOptions.Visible = True

    End Sub

    ''' <summary>
    ''' The particle count text must stay the same here, in Timer1_Tick and in the restore handler.
    ''' Scroll never fires from code.
    ''' </summary>
    Private Sub txtOptionsMaxParticles_Scroll(sender As Object, e As EventArgs) Handles txtOptionsMaxParticles.Scroll  ''It is the same sub as the one that loaded the form. The timer will also reset everything if it runs again. So do not run again.
        Dim z As Integer = txtOptionsMaxParticles.Value
        Dim str3 As String = z.ToString
        lblParticleCount.Text = (str3) & " Particles"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblParticleCount.Text = (str3) & " Partikel"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblParticleCount.Text = (str3) & " パーティクル"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblParticleCount.Text = (str3) & " Particules"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblParticleCount.Text = (str3) & " Partículas"
        End If
        btnSaveVideoOptions.Visible = True
    End Sub

    ''' <summary>
    ''' TextChanged also fires when Timer1_Tick loads the boxes and when SaveOptionsVideo clamps
    ''' them. Both of those callers hide the button afterwards.
    ''' </summary>
    Private Sub txtOptionsVideoResX_TextChanged(sender As Object, e As EventArgs) Handles txtOptionsVideoResX.TextChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.
    End Sub

    Private Sub txtOptionsVideoResY_TextChanged(sender As Object, e As EventArgs) Handles txtOptionsVideoResY.TextChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub

    Private Sub txtOptionsVideoScreen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsVideoScreen.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub

    Private Sub txtOptionsColorDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsColorDepth.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub

    Private Sub txtOptionsCameraFOV_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsCameraFOV.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub

    Private Sub txtOptionsFPS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsFPS.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub

    Private Sub txtOptionsShadows_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsShadows.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub

    Private Sub txtOptionsShadowLOD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsShadowLOD.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub
    Private Sub txtOptionsShadowStencil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsShadowStencil.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True  ''''''''''It will make the Save button visible when the buttons and options change.

    End Sub

    ''' <summary>
    ''' Sets the page one defaults, rebuilds the four slider labels and saves at once, so no Save
    ''' click is needed. Camera aspect is not touched and is saved with its current choice. These
    ''' defaults differ from the fallbacks in Timer1_Tick: resolution "960x600" instead of
    ''' "1280x960", and camera FOV "10000" instead of "5000".
    ''' </summary>
    Private Sub btnOptionsVideoRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsVideoRestoreDefaults.Click   ''''''''This will restore and save the settings to default settings.
        txtOptionsVideoResolution.SelectedIndex = 8   '''''Set Default Resolution.  960 x 600
        txtOptionsVideoScreen.SelectedIndex = 2       '''''Set Default Screen Mode. Full Screen
        ' The custom X and Y are set apart from the preset, so the saved files hold 1920 by 1080
        ' next to a 960x600 preset.
        txtOptionsVideoResX.Text = 1920       '''''Set Default Screen Mode. ResX
        txtOptionsVideoResY.Text = 1080       '''''Set Default Screen Mode. ResY
        txtOptionsVideoGamma.Value = 100      ''''' Set Default Gamma
        txtOptionsVideoAlpha.Value = 100      ''''' Set Default Alpha
        txtOptionsColorDepth.SelectedIndex = 1        '''''Set Default Color Depth
        txtOptionsCameraFOV.SelectedIndex = 13     '''''Set Default CameraFOV
        txtOptionsFPS.SelectedIndex = 0      ''''' Set Default FPS Max
        txtOptionsShadows.SelectedIndex = 0       '''''Set Default Shadows
        txtOptionsShadowLOD.SelectedIndex = 1        '''''Set Default Shadow LOD
        txtOptionsShadowRange.Value = 25      ''''' Set Default Shadow Distance
        txtOptionsShadowStencil.SelectedIndex = 1     '''''Set Default Shadow Stencil
        txtOptionsMaxParticles.Value = 1000   ''''' Set Default Maximum Particles

        ' The button is hidden before the save. 1920 by 1080 lies inside the clamp limits, so
        ' SaveOptionsVideo changes no text box and the button stays hidden.
        btnSaveVideoOptions.Visible = False   '''''Make the save button disapear.
        ' The Value assignments above do not raise Scroll, so the labels are rebuilt here with the
        ' same texts as the Scroll handlers.
        Dim a As Integer = txtOptionsVideoGamma.Value
        Dim str As String = a.ToString
        lblMaxGamma.Text = (str) & "% of defualt gamma"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% von defualt gamma"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% デフアルガンマ"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% de defualt gamma"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblMaxGamma.Text = (str) & "% de gamma defualt"
        End If
        Dim b As Integer = txtOptionsVideoAlpha.Value
        Dim str2 As String = b.ToString
        lblMaxAlpha.Text = (str2) & "% alpha.  Makes engine window transparent"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str2) & "% Alpha. Macht das Engine-Fenster transparent"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str2) & "% アルファ。エンジンウィンドウを透明にします"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str2) & "% alpha. Rend la fenêtre du moteur transparente"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblMaxAlpha.Text = (str2) & "% alfa. Hace que la ventana del motor sea transparente"
        End If

        Dim c As Integer = txtOptionsShadowRange.Value
        Dim str3 As String = c.ToString
        lblShadowDistance.Text = (str3) & "% of Camera FOV"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblShadowDistance.Text = (str3) & "% der Kamera FOV"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblShadowDistance.Text = (str3) & "% カメラFOVの"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblShadowDistance.Text = (str3) & "% de caméra FOV"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblShadowDistance.Text = (str3) & "% de la cámara FOV"
        End If


        Dim d As Integer = txtOptionsMaxParticles.Value
        Dim str4 As String = d.ToString
        lblParticleCount.Text = (str4) & " Particles"
        If strLanguage = "German" Then  ''If the selected language is German than Translate the label by adding a single word.
            lblParticleCount.Text = (str4) & " Partikel"
        End If
        If strLanguage = "Japanese" Then  ''If the selected language is Japanese than Translate the label by adding a single word.
            lblParticleCount.Text = (str4) & " パーティクル"
        End If
        If strLanguage = "French" Then ''If the selected language is French than Translate the label by adding a single word.
            lblParticleCount.Text = (str4) & " Particules"
        End If
        If strLanguage = "Spanish" Then ''If the selected language is Spanish than Translate the label by adding a single word.
            lblParticleCount.Text = (str4) & " Partículas"
        End If

        ' Writes every file immediately, including the pauses between writes.
        SaveOptionsVideo()

    End Sub

    Private Sub btnMoreVideoOptions_Click(sender As Object, e As EventArgs) Handles btnMoreVideoOptions.Click ''''''''''This will go to the 2nd page of the video options.
        formOptionsVideo1.Show()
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

    Private Sub pnlOptionsGeneral_Paint(sender As Object, e As PaintEventArgs) Handles pnlOptionsGeneral.Paint

    End Sub

    Private Sub txtOptionsCamAspect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsCamAspect.SelectedIndexChanged
        btnSaveVideoOptions.Visible = True
    End Sub
End Class
