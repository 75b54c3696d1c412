' Shows twelve video settings as controls, reads each from a one-line text file under .\settings
' and writes them back when saving. Load reads the language into strLanguage, relabels the
' controls for German, Japanese, French or Spanish, and then starts Timer1. On its first tick,
' Timer1 fills the controls with defaults, replaces each default with the stored value and hides
' the save button. Any change a user makes to a selection or to the threshold slider shows the
' save button again. Saving, or restoring defaults, calls SaveOptionsVideo, which writes each
' control's displayed text to its file. The navigation buttons open another form and dispose this
' one.
Imports System.IO
Imports System.IO.Compression
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.CompilerServices
Public Class formOptionsVideo1

    ''' <summary>
    ''' Holds the first line of OptionsLanguage.txt, set once in Load. Timer1_Tick and
    ''' txtOptionsAlphaRef_Scroll read it again to choose the Label16 wording. Any value other than
    ''' the four language names keeps the designer text on the labels and the English Label16
    ''' wording.
    ''' </summary>
    Private strLanguage As String


    ''' <summary>
    ''' Only relabels controls and starts the timer; it reads none of the video settings. If the
    ''' language file is missing or empty, the exception ends Load before Timer1 is enabled, so no
    ''' settings are shown.
    ''' </summary>
    Private Sub formOptionsVideo1_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Dim languageList() As String = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
        strLanguage = languageList(0)


        ' The four language blocks are separate If statements that compare the whole line exactly.
        ' Each block assigns the same set of buttons and labels, so at most one block runs. A
        ' value such as "german" or "German " matches none of them.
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
            btnMoreVideoOptions.Text = "Mehr Optionen"
            Label2.Text = "AutoMaterial"
            Label5.Text = "Alphasortierung"
            Label20.Text = "Alpha Ref"
            Label6.Text = "Alphatyp"
            Label4.Text = "MipMapping"
            Label9.Text = "Anisotropie Lvl"
            Label11.Text = "Alpha-Tiefe"
            Label13.Text = "AntiAlias"
            Label15.Text = "Begrenzungsbox"
            Label18.Text = "Texturgröße"
            Label21.Text = "V-Synchronisierung"
            Label24.Text = "Shader"
            Label1.Text = "Wenn diese Option aktiviert ist, teilen Modelle Texturen im Speicher, anderenfalls ist jeder ein Unikat"
            Label7.Text = "Bestimmen Sie, wie transparente Objekte gerendert werden"
            ' This threshold text is only a placeholder, because the first timer tick replaces
            ' Label16 with the stored value in front of it.
            Label16.Text = "0/255 - Die Transparenzschwelle für Overlay-Texturen"
            Label22.Text = "Wenn aktiviert, ist das obere linke Pixel Alpha, ansonsten RGB 0: 0: 0"
            Label3.Text = "Dient zum Weichzeichnen von fernen Oberflächen und reduziert Aliasing"
            Label8.Text = "Grad der Anisotropie, verbessert Texturen in einem Winkel"
            Label10.Text = "Alpha-Farbtiefe"
            Label12.Text = "Verwischt Ränder von Polygonen, wenn aktiviert, hilft mit Spielgeschmeidigkeit"
            Label14.Text = "Zeigt zu Debugging-Zwecken Begrenzungsrahmen um alle Modelle an"
            Label17.Text = "Die maximale Texturgröße, kleiner = bessere Bildrate"
            Label19.Text = "Erhöht die Bildrate im Vollbildmodus, kann jedoch bei Aktivierung zu Bildstörungen führen"
            Label23.Text = "Bestimmt die Shader-Verwendung, ändert die Bildrate"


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
            btnMoreVideoOptions.Text = "より多くのオプション"
            Label2.Text = "オートマテリアル"
            Label5.Text = "アルファソート"
            Label20.Text = "アルファ"
            Label6.Text = "アルファタイプ"
            Label4.Text = "ミップマップ"
            Label9.Text = "異方性Lvl"
            Label11.Text = "アルファの深さ"
            Label13.Text = "アンチアリア"
            Label15.Text = "バウンディングボックス"
            Label18.Text = "テクスチャサイズ"
            Label21.Text = "Vシンク"
            Label24.Text = "シェイダー"
            Label1.Text = "有効にすると、モデルはメモリ内のテクスチャを共有します。そうでなければ、それぞれ固有のテクスチャです"
            Label7.Text = "透明なオブジェクトのレンダリング方法を決定する"
            Label16.Text = "0/255  - オーバーレイテクスチャの透明度のしきい値"
            Label22.Text = "有効にすると、左上のピクセルはアルファ、それ以外の場合はRGB 0：0：0はアルファです"
            Label3.Text = "遠景のぼかし、エイリアシングの低減に使用"
            Label8.Text = "異方性のレベル、ある角度でテクスチャを高める"
            Label10.Text = "アルファ色の深さ"
            Label12.Text = "有効にするとポリゴンの端をぼかし、ゲームの滑らかさに役立ちます"
            Label14.Text = "デバッグの目的で、すべてのモデルの周りにバウンディングボックスが表示されます"
            Label17.Text = "最大テクスチャサイズ、より小さい=より良いフレームレート"
            Label19.Text = "全画面でフレームレートを上げますが、有効にすると裂ける可能性があります"
            Label23.Text = "シェーダの使用量を決定し、フレームレートを変更します"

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
            btnMoreVideoOptions.Text = "Plus d'options"
            Label2.Text = "AutoMaterial"
            Label5.Text = "Alpha Sort"
            Label20.Text = "Alpha Ref"
            Label6.Text = "Type Alpha"
            Label4.Text = "MipMapping"
            Label9.Text = "Anisotropie Lvl"
            Label11.Text = "Profondeur alpha"
            Label13.Text = "AntiAlias"
            Label15.Text = "Bounding Box"
            Label18.Text = "Taille de la texture"
            Label21.Text = "V-Sync"
            Label24.Text = "Shaders"
            Label1.Text = "Lorsqu'il est activé, les modèles partagent des textures en mémoire, sinon chacun est unique"
            Label7.Text = "Déterminer comment les objets transparents sont rendus"
            Label16.Text = "0/255 - Le seuil de transparence pour les textures superposées"
            Label22.Text = "Lorsqu'il est activé, le pixel en haut à gauche est alpha, sinon RGB 0: 0: 0 est"
            Label3.Text = "Utilisé pour flouter les surfaces éloignées, réduire l'alias"
            Label8.Text = "Niveau d'anisotropie, améliore les textures à un angle"
            Label10.Text = "Profondeur de couleur alpha"
            Label12.Text = "Brouille les bords des polygones lorsqu'il est activé, aide à la fluidité du jeu"
            Label14.Text = "À des fins de débogage, affiche des boîtes englobantes autour de tous les modèles"
            Label17.Text = "La taille maximale de la texture, plus petite = meilleure fréquence d'images"
            Label19.Text = "Augmente la fréquence d'images en plein écran, mais pourrait provoquer une déchirure si elle est activée"
            Label23.Text = "Détermine l'utilisation du shader, va changer le taux de trame"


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
            btnMoreVideoOptions.Text = "Mas opciones"
            Label2.Text = "AutoMaterial"
            Label5.Text = "Alpha Sort"
            Label20.Text = "Alpha Ref"
            Label6.Text = "Tipo Alpha"
            Label4.Text = "MipMapping"
            Label9.Text = "Anisotropy Lvl"
            Label11.Text = "Profundidad alfa"
            Label13.Text = "AntiAlias"
            Label15.Text = "Cuadro delimitador"
            Label18.Text = "Tamaño de la textura"
            Label21.Text = "V-Sync"
            Label24.Text = "Shaders"
            Label1.Text = "Cuando está habilitado, los modelos comparten texturas en la memoria, de lo contrario, cada uno es único"
            Label7.Text = "Determine cómo se renderizan los objetos transparentes"
            Label16.Text = "0/255 - El umbral de transparencia para las texturas superpuestas"
            Label22.Text = "Cuando está habilitado, el píxel superior izquierdo es alfa, de lo contrario RGB 0: 0: 0 es"
            Label3.Text = "Se usa para difuminar superficies lejanas, reduciendo el aliasing"
            Label8.Text = "Nivel de anisotropía, mejora las texturas en un ángulo"
            Label10.Text = "Profundidad de color alfa"
            Label12.Text = "Borra los bordes de los polígonos cuando está habilitado, ayuda con la suavidad del juego"
            Label14.Text = "Para fines de depuración, muestra cuadros delimitadores alrededor de todos los modelos"
            Label17.Text = "El tamaño máximo de textura, más pequeño = mejor velocidad de fotogramas"
            Label19.Text = "Aumenta la velocidad de cuadros en pantalla completa, pero podría causar rasgaduras si está habilitada"
            Label23.Text = "Determina el uso del Sombreador, cambiará la velocidad de cuadros"

        End If


        ' Settings are loaded on the first tick instead of here, so they are applied after Load
        ' has returned. The delay is whatever interval the designer gave Timer1.
        Timer1.Enabled = True

    End Sub


    ''' <summary>
    ''' Each navigation handler shows the target form and then disposes this one. Unsaved selections
    ''' are therefore lost, and the next use of formOptionsVideo1 builds a new instance that reloads
    ''' everything from the files.
    ''' </summary>
    Private Sub btnOptionsGeneral_Click(sender As Object, e As EventArgs) Handles btnOptionsGeneral.Click

        formOptions.Show()
        Me.Dispose()


    End Sub

    Private Sub btnOptionsVideo_Click(sender As Object, e As EventArgs) Handles btnOptionsVideo.Click

        formOptionsVideo.Show()
        Me.Dispose()

    End Sub


    ''' <summary>
    ''' Leaves the options pages entirely and returns to formLogin, with the same disposal as the
    ''' other navigation buttons.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click

        formLogin.Show()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' The SelectedIndexChanged handlers below also fire when code changes SelectedIndex, as the
    ''' timer and the restore handler do. That is why both of those hide the save button again
    ''' afterwards.
    ''' </summary>
    Private Sub txtOptionsVideoAutoMaterial_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsVideoAutoMaterial.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer only delays the load: it stops itself at the start of its first tick.
        Timer1.Enabled = False

        ' Defaults are set before any file is read. A stored line that matches no case leaves the
        ' default in place: for example, an OptionsAlphaSort.txt containing "Sorted" keeps index
        ' 2. The indexes assume the designer's item order, and an index past the item count
        ' throws.
        txtOptionsVideoAutoMaterial.SelectedIndex = 0
        txtOptionsAlphaSort.SelectedIndex = 2
        txtOptionsAlphaRef.Value = 255
        txtOptionsAlphaType.SelectedIndex = 0
        txtOptionsMipMapping.SelectedIndex = 3
        txtOptionsAnisotropy.SelectedIndex = 2
        txtOptionsAlphaDepth.SelectedIndex = 3
        txtOptionsAntiAlias.SelectedIndex = 2
        txtOptionsBoundingBox.SelectedIndex = 0
        txtOptionsTextureSize.SelectedIndex = 8
        txtOptionsVsync.SelectedIndex = 0
        txtOptionsShaders.SelectedIndex = 2


        ' Only the first line of each file is read. A missing file or folder throws. An empty file
        ' gives an empty array, so index 0 throws. In either case the later settings are not
        ' loaded.
        Dim AutoMaterialList() As String = System.IO.File.ReadAllLines(".\settings\OptionsAutoMaterial.txt")
        Dim AutoMaterial As String = AutoMaterialList(0)

        ' The compared strings must equal the item texts exactly, because SaveOptionsVideo writes
        ' each combo box's Text. Whatever is saved reads back to the same index, provided it was
        ' one of the listed items.
        If AutoMaterial = "Enabled" Then txtOptionsVideoAutoMaterial.SelectedIndex = 0
        If AutoMaterial = "Disabled" Then txtOptionsVideoAutoMaterial.SelectedIndex = 1


        Dim AlphaSortList() As String = System.IO.File.ReadAllLines(".\settings\OptionsAlphaSort.txt")
        Dim AlphaSort As String = AlphaSortList(0)

        ' The five sort modes map to indexes 0 to 4 in the order listed. Of two matching If lines
        ' only the last would win, but each string here appears once.
        If AlphaSort = "No Sorting" Then txtOptionsAlphaSort.SelectedIndex = 0
        If AlphaSort = "Sort Back to Front" Then txtOptionsAlphaSort.SelectedIndex = 1
        If AlphaSort = "Sort by XY" Then txtOptionsAlphaSort.SelectedIndex = 2
        If AlphaSort = "Intransparent Front to Back" Then txtOptionsAlphaSort.SelectedIndex = 3
        If AlphaSort = "Intransparent XY" Then txtOptionsAlphaSort.SelectedIndex = 4

        Dim AlphaRefList() As String = System.IO.File.ReadAllLines(".\settings\OptionsAlphaRef.txt")
        ' Integer.Parse throws on text that is not a whole number, such as "abc" or an empty line.
        ' A number outside the control's Minimum to Maximum range makes the Value assignment
        ' throw, and either case stops the rest of the loading.
        txtOptionsAlphaRef.Value = Integer.Parse(AlphaRefList(0))

        ' Setting Value in code does not raise the Scroll event, so the Label16 text from
        ' txtOptionsAlphaRef_Scroll is rebuilt here. The two copies must be kept matching.
        Dim AlphaRef As Integer = txtOptionsAlphaRef.Value
        Dim AlphaRefString As String = AlphaRef.ToString

        ' The English text is assigned first and then overwritten for the four known languages.
        ' For example, a stored 128 with German selected gives "128/255 - Die Transparenzschwelle
        ' für Overlay-Texturen", and French or Spanish gives only "128/255".
        Label16.Text = AlphaRefString & "/255 - transparency threshold for overlay textures"

        If strLanguage = "German" Then Label16.Text = AlphaRefString & "/255 - Die Transparenzschwelle für Overlay-Texturen"
        If strLanguage = "Japanese" Then Label16.Text = AlphaRefString & "/255 - オーバーレイテクスチャの透明度のしきい値"
        If strLanguage = "French" Then Label16.Text = AlphaRefString & "/255"
        If strLanguage = "Spanish" Then Label16.Text = AlphaRefString & "/255"

        Dim AlphaTypeList() As String = System.IO.File.ReadAllLines(".\settings\OptionsAlphaType.txt")
        Dim AlphaType As String = AlphaTypeList(0)

        ' AlphaType is stored as the words Enabled or Disabled, mapped to indexes 0 and 1.
        If AlphaType = "Enabled" Then txtOptionsAlphaType.SelectedIndex = 0
        If AlphaType = "Disabled" Then txtOptionsAlphaType.SelectedIndex = 1

        Dim MipMapTypeList() As String = System.IO.File.ReadAllLines(".\settings\OptionsMipMapping.txt")
        Dim MipMapType As String = MipMapTypeList(0)

        ' The four mip-mapping modes map to indexes 0 to 3 in the listed order; the default at 231
        ' is index 3.
        If MipMapType = "Deactivated" Then txtOptionsMipMapping.SelectedIndex = 0
        If MipMapType = "Point MipMapping" Then txtOptionsMipMapping.SelectedIndex = 1
        If MipMapType = "Linear MipMapping" Then txtOptionsMipMapping.SelectedIndex = 2
        If MipMapType = "Anisotropic MipMapping" Then txtOptionsMipMapping.SelectedIndex = 3


        Dim AnisotropyList() As String = System.IO.File.ReadAllLines(".\settings\OptionsAnisotropy.txt")
        Dim Anisotropy As String = AnisotropyList(0)

        ' The stored digit equals its index, so "4" selects item 4. Any digit outside 0 to 5 keeps
        ' the default index 2.
        If Anisotropy = "0" Then txtOptionsAnisotropy.SelectedIndex = 0
        If Anisotropy = "1" Then txtOptionsAnisotropy.SelectedIndex = 1
        If Anisotropy = "2" Then txtOptionsAnisotropy.SelectedIndex = 2
        If Anisotropy = "3" Then txtOptionsAnisotropy.SelectedIndex = 3
        If Anisotropy = "4" Then txtOptionsAnisotropy.SelectedIndex = 4
        If Anisotropy = "5" Then txtOptionsAnisotropy.SelectedIndex = 5

        Dim AlphaDepthList() As String = System.IO.File.ReadAllLines(".\settings\OptionsAlphaDepth.txt")
        Dim AlphaDepth As String = AlphaDepthList(0)

        ' Depths 4, 16, 24 and 32 map to indexes 0 to 3, so the default index 3 at 233 corresponds
        ' to "32".
        If AlphaDepth = "4" Then txtOptionsAlphaDepth.SelectedIndex = 0
        If AlphaDepth = "16" Then txtOptionsAlphaDepth.SelectedIndex = 1
        If AlphaDepth = "24" Then txtOptionsAlphaDepth.SelectedIndex = 2
        If AlphaDepth = "32" Then txtOptionsAlphaDepth.SelectedIndex = 3

        Dim AntiAliasList() As String = System.IO.File.ReadAllLines(".\settings\OptionsAntiAlias.txt")
        Dim AntiAlias As String = AntiAliasList(0)

        ' Off, Low, Medium and High map to 0 to 3, and the comparison is exact, so "medium" does
        ' not match.
        If AntiAlias = "Off" Then txtOptionsAntiAlias.SelectedIndex = 0
        If AntiAlias = "Low" Then txtOptionsAntiAlias.SelectedIndex = 1
        If AntiAlias = "Medium" Then txtOptionsAntiAlias.SelectedIndex = 2
        If AntiAlias = "High" Then txtOptionsAntiAlias.SelectedIndex = 3

        Dim BoundingBoxList() As String = System.IO.File.ReadAllLines(".\settings\OptionsBoundingBox.txt")
        Dim BoundingBox As String = BoundingBoxList(0)

        ' The bounding-box mode strings must include the parenthesised mode text exactly as the
        ' item shows it.
        If BoundingBox = "Off" Then txtOptionsBoundingBox.SelectedIndex = 0
        If BoundingBox = "On (mode 1)" Then txtOptionsBoundingBox.SelectedIndex = 1
        If BoundingBox = "On (mode 2)" Then txtOptionsBoundingBox.SelectedIndex = 2
        If BoundingBox = "On (mode 1 and 2)" Then txtOptionsBoundingBox.SelectedIndex = 3

        Dim TextureSizeList() As String = System.IO.File.ReadAllLines(".\settings\OptionsTextureSize.txt")
        Dim TextureSize As String = TextureSizeList(0)

        ' The ten sizes are powers of two from 8 to 4096, so the index is log2(size) minus 3. For
        ' example, "2048" is 2^11 and gives 11 − 3 = 8, the same as the default at 236.
        If TextureSize = "8" Then txtOptionsTextureSize.SelectedIndex = 0
        If TextureSize = "16" Then txtOptionsTextureSize.SelectedIndex = 1
        If TextureSize = "32" Then txtOptionsTextureSize.SelectedIndex = 2
        If TextureSize = "64" Then txtOptionsTextureSize.SelectedIndex = 3
        If TextureSize = "128" Then txtOptionsTextureSize.SelectedIndex = 4
        If TextureSize = "256" Then txtOptionsTextureSize.SelectedIndex = 5
        If TextureSize = "512" Then txtOptionsTextureSize.SelectedIndex = 6
        If TextureSize = "1024" Then txtOptionsTextureSize.SelectedIndex = 7
        If TextureSize = "2048" Then txtOptionsTextureSize.SelectedIndex = 8
        If TextureSize = "4096" Then txtOptionsTextureSize.SelectedIndex = 9

        Dim VsyncList() As String = System.IO.File.ReadAllLines(".\settings\OptionsVsync.txt")
        Dim Vsync As String = VsyncList(0)

        ' Only "Off" and "On" are recognised; every other stored line keeps index 0.
        If Vsync = "Off" Then txtOptionsVsync.SelectedIndex = 0
        If Vsync = "On" Then txtOptionsVsync.SelectedIndex = 1

        Dim ShadersList() As String = System.IO.File.ReadAllLines(".\settings\OptionsShaders.txt")
        Dim Shaders As String = ShadersList(0)

        ' "Enabled w/ Reflections" selects index 2, which is also the default at 238.
        If Shaders = "Disabled" Then txtOptionsShaders.SelectedIndex = 0
        If Shaders = "Enabled" Then txtOptionsShaders.SelectedIndex = 1
        If Shaders = "Enabled w/ Reflections" Then txtOptionsShaders.SelectedIndex = 2

        ' The SelectedIndex assignments above raised the change handlers that showed this button.
        ' Hiding it last makes the form open showing no unsaved changes.
        btnSaveVideoOptions.Visible = False




    End Sub

    ''' <summary>
    ''' Hides the button only after SaveOptionsVideo returns. If a write throws, the button stays
    ''' visible.
    ''' </summary>
    Private Sub btnSaveVideoOptions_Click(sender As Object, e As EventArgs) Handles btnSaveVideoOptions.Click

        Call SaveOptionsVideo()
        btnSaveVideoOptions.Visible = False


    End Sub

    ''' <summary>
    ''' Declares the Windows Sleep function, which blocks the calling thread for the given number of
    ''' milliseconds. Since this is called from UI handlers, the form does not respond during each
    ''' pause.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)


    ''' <summary>
    ''' Copies all twelve control values first and then writes one file per setting, in a fixed
    ''' order. Each StreamWriter built from a path creates the file or truncates it, so only the new
    ''' value and a line break remain. With a 30 ms pause after every file, one save blocks for at
    ''' least 12 × 30 = 360 ms. If a write throws, such as when .\settings does not exist, the files
    ''' before it have already been replaced and the ones after it keep their old content.
    ''' </summary>
    Public Sub SaveOptionsVideo()

        Dim AutoMaterial_SettingString As String = ""
        Dim AlphaSort_SettingString As String = ""
        ' Held as an Integer so the file gets plain decimal digits, for example "255", which
        ' Timer1_Tick later reads back with Integer.Parse.
        Dim AlphaRefValue_SettingString As Integer = 0
        Dim AlphaTransparencyMode_SettingString As String = ""
        Dim MipMapping_SettingString As String = ""
        Dim Anisotropy_SettingString As String = ""
        Dim AlphaDepth_SettingString As String = ""
        Dim AntiAlias_SettingString As String = ""
        Dim BoundingBox_SettingString As String = ""
        Dim TextureSize_SettingString As String = ""
        Dim Vsync_SettingString As String = ""
        Dim Shaders_SettingString As String = ""

        ' Text is what the combo box displays. For a selected item it is the item's text, so the
        ' Timer1_Tick comparisons match it on the next load.
        AutoMaterial_SettingString = txtOptionsVideoAutoMaterial.Text
        AlphaSort_SettingString = txtOptionsAlphaSort.Text
        AlphaRefValue_SettingString = txtOptionsAlphaRef.Value
        AlphaTransparencyMode_SettingString = txtOptionsAlphaType.Text
        MipMapping_SettingString = txtOptionsMipMapping.Text
        Anisotropy_SettingString = txtOptionsAnisotropy.Text
        AlphaDepth_SettingString = txtOptionsAlphaDepth.Text
        AntiAlias_SettingString = txtOptionsAntiAlias.Text
        BoundingBox_SettingString = txtOptionsBoundingBox.Text
        TextureSize_SettingString = txtOptionsTextureSize.Text
        Vsync_SettingString = txtOptionsVsync.Text
        Shaders_SettingString = txtOptionsShaders.Text

        'Auto_Material
        Dim AutoMaterial_outputtext As String = AutoMaterial_SettingString
        ' Using closes the writer at End Using, which flushes the line to disk before the next
        ' file is opened.
        Using writerAutoMaterial As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsAutoMaterial.txt")
            writerAutoMaterial.WriteLine(AutoMaterial_outputtext)
        End Using
        ' Called through the full type path because Sleep is a shared member declared above; it
        ' pauses the UI thread for 30 ms.
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'Alpha_SortType(SortType)
        Dim AlphaSort_outputtext As String = AlphaSort_SettingString
        Using writerAlphaSort As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsAlphaSort.txt")
            writerAlphaSort.WriteLine(AlphaSort_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)


        'Alpha_RefValue(RefValue)
        Dim AlphaRefValue_outputtext As Integer = AlphaRefValue_SettingString
        Using writerAlphaRefValue As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsAlphaRef.txt")
            writerAlphaRefValue.WriteLine(AlphaRefValue_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'Alpha_TransparencyMode(TransMode)
        Dim AlphaTransparencyMode_outputtext As String = AlphaTransparencyMode_SettingString
        Using writerAlphaTransparencyMode As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsAlphaType.txt")
            writerAlphaTransparencyMode.WriteLine(AlphaTransparencyMode_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'MipMapType(MipMap)
        Dim MipMapping_outputtext As String = MipMapping_SettingString
        Using writerMipMapping As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsMipMapping.txt")
            writerMipMapping.WriteLine(MipMapping_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'Anisotropy( 0 / 1 / 2/ 3/ 4/ 5)
        Dim Anisotropy_outputtext As String = Anisotropy_SettingString
        Using writerAnisotropy As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsAnisotropy.txt")
            writerAnisotropy.WriteLine(Anisotropy_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'AlphaDepth(Depth)
        Dim AlphaDepth_outputtext As String = AlphaDepth_SettingString
        Using writerAlphaDepth As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsAlphaDepth.txt")
            writerAlphaDepth.WriteLine(AlphaDepth_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'AntiAlias (Off / Low / Medium / High)
        Dim AntiAlias_outputtext As String = AntiAlias_SettingString
        Using writerAntiAlias As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsAntiAlias.txt")
            writerAntiAlias.WriteLine(AntiAlias_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'BoundingBox
        Dim BoundingBox_outputtext As String = BoundingBox_SettingString
        Using writerBoundingBox As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsBoundingBox.txt")
            writerBoundingBox.WriteLine(BoundingBox_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'TextureSize( 8/16/32/64/128/256/512/1024/2048/4096)
        Dim TextureSize_outputtext As String = TextureSize_SettingString
        ' Saves the displayed size, for example "1024", which reads back to index 7 through the
        ' table at 325.
        Using writerTextureSize As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsTextureSize.txt")
            writerTextureSize.WriteLine(TextureSize_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        'Vsync (Off / On)
        Dim Vsync_outputtext As String = Vsync_SettingString
        Using writerVsync As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsVsync.txt")
            writerVsync.WriteLine(Vsync_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

        Dim Shaders_outputtext As String = Shaders_SettingString
        ' This is the last file of the twelve; the final pause still runs even though no further
        ' write follows.
        Using writerShaders As System.IO.StreamWriter = New System.IO.StreamWriter(".\settings\OptionsShaders.txt")
            writerShaders.WriteLine(Shaders_outputtext)
        End Using
        Call Start_Computer_Repair_Simulator.formOptionsVideo1.Sleep(30)

    End Sub

    ''' <summary>
    ''' Puts back the same defaults that Timer1_Tick uses and saves them at once, so pressing this
    ''' also overwrites all twelve files.
    ''' </summary>
    Private Sub btnOptionsVideoRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsVideoRestoreDefaults.Click

        txtOptionsVideoAutoMaterial.SelectedIndex = 0
        txtOptionsAlphaSort.SelectedIndex = 2
        txtOptionsAlphaRef.Value = 255
        txtOptionsAlphaRef_Scroll(txtOptionsAlphaRef, EventArgs.Empty)
        txtOptionsAlphaType.SelectedIndex = 0
        txtOptionsMipMapping.SelectedIndex = 3
        txtOptionsAnisotropy.SelectedIndex = 2
        txtOptionsAlphaDepth.SelectedIndex = 3
        txtOptionsAntiAlias.SelectedIndex = 2
        txtOptionsBoundingBox.SelectedIndex = 0
        txtOptionsTextureSize.SelectedIndex = 8
        txtOptionsVsync.SelectedIndex = 0
        txtOptionsShaders.SelectedIndex = 2

        SaveOptionsVideo()
        btnSaveVideoOptions.Visible = False

    End Sub

    ''' <summary>
    ''' Like the other selection handlers, this only marks the page as changed; nothing is written
    ''' until the save button or restore defaults is used.
    ''' </summary>
    Private Sub txtOptionsAlphaSort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsAlphaSort.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

    End Sub

    Private Sub txtOptionsAlphaRef_Scroll(sender As Object, e As EventArgs) Handles txtOptionsAlphaRef.Scroll

        Dim AlphaRef As Integer = txtOptionsAlphaRef.Value
        Dim AlphaRefString As String = AlphaRef.ToString

        Label16.Text = AlphaRefString & "/255 - transparency threshold for overlay textures"

        If strLanguage = "German" Then Label16.Text = AlphaRefString & "/255 - Die Transparenzschwelle für Overlay-Texturen"
        If strLanguage = "Japanese" Then Label16.Text = AlphaRefString & "/255 - オーバーレイテクスチャの透明度のしきい値"
        If strLanguage = "French" Then Label16.Text = AlphaRefString & "/255"
        If strLanguage = "Spanish" Then Label16.Text = AlphaRefString & "/255"

        ' Marks the threshold as changed even when the scroll leaves the value unchanged, because
        ' Scroll can fire without a change in Value.
        btnSaveVideoOptions.Visible = True

    End Sub

    Private Sub txtOptionsAlphaType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsAlphaType.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

    End Sub


    Private Sub txtOptionsMipMapping_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsMipMapping.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

    End Sub

    Private Sub txtOptionsAnisotropy_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsAnisotropy.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True


    End Sub

    Private Sub txtOptionsAlphaDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsAlphaDepth.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

    End Sub

    Private Sub txtOptionsAntiAlias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsAntiAlias.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

    End Sub

    Private Sub txtOptionsBoundingBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsBoundingBox.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

    End Sub

    ''' <summary>
    ''' Shows the save button; TextureSize is written as the item text, so any new sizes must also
    ''' be added to the table at 325.
    ''' </summary>
    Private Sub txtOptionsTextureSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsTextureSize.SelectedIndexChanged


        btnSaveVideoOptions.Visible = True


    End Sub

    Private Sub txtOptionsVsync_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsVsync.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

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


    Private Sub txtOptionsShaders_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtOptionsShaders.SelectedIndexChanged

        btnSaveVideoOptions.Visible = True

    End Sub

    Private Sub btnOptionsNetwork_Click(sender As Object, e As EventArgs) Handles btnOptionsNetwork.Click

        formOptionsNetwork.Show()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the second page of video options and disposes this one, so selections that were not
    ''' saved here are discarded before that form appears.
    ''' </summary>
    Private Sub btnMoreVideoOptions_Click(sender As Object, e As EventArgs) Handles btnMoreVideoOptions.Click
        formOptionsVideo2.Show()
        Me.Dispose()
    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click

    End Sub

    Private Sub pnlOptionsGeneral_Paint(sender As Object, e As PaintEventArgs) Handles pnlOptionsGeneral.Paint

    End Sub
End Class
