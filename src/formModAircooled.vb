' Provides a form for defining a new air-cooling part. After load it translates its labels from a
' language setting and fills in defaults and the next free ID. On save it copies the chosen model
' and icon into meshes\interactive under a numbered name, writes each field to its own storage
' file and advances the index. The Load handler sets the language and the "no model" marker text,
' then Timer1 reads the currency and index. The save handler then hands off to Timer2, which swaps
' a DLL and starts a helper program. index_aircool.txt acts as the shared counter: it holds the
' last used number and is read by Timer1 and twice by the save handler.
Imports System.IO

Public Class formModAircooled
    ''' <summary>
    ''' Holds the folder of the model picked in btnLoadMDL; the save handler copies from the
    ''' dialog's full file name instead.
    ''' </summary>
    Public sourcePath As String = Nothing
    Private strLanguage As String
    ''' <summary>
    ''' Captures the localized "no model loaded" caption so the save handler can tell whether a
    ''' model was chosen by comparing label text.
    ''' </summary>
    Private strNoModelLoaded As String
    ''' <summary>
    ''' Icon decoded from an in-memory copy of the PNG bytes, so the image does not keep the source
    ''' file open.
    ''' </summary>
    Private picProfileFile As Image
    Private strSelectedCurrency As String

    ''' <summary>
    ''' Win32 Sleep blocks the calling thread, here the UI thread, for the given milliseconds.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Starts Timer1 first, so the defaults and file reads run on its first tick after the form is
    ''' up. The first line of OptionsLanguage.txt must exactly match a language name. Any other
    ''' value, including English, leaves the designer captions and icon unchanged.
    ''' </summary>
    Private Sub formModAircooled_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        Dim linesLn() As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")
        strLanguage = linesLn(0)

        If strLanguage = "German" Then
            Label2.Text = "Luftkühlung"
            Label3.Text = "Ventilator-Größe"
            Label5.Text = "Luftstrom"
            Label9.Text = "Led"
            Label11.Text = "Geräuschpegel"
            Label15.Text = "Farbe"
            Label21.Text = "Stromanschluss"
            Label19.Text = "CPU-Kompatibilität"
            Label6.Text = "Art der Luftkühlung"
            Label1.Text = "Größe des Ventilators"
            Label4.Text = "Wie viele kubische Füße pro Minute"
            Label8.Text = "Unterstützte LEDs"
            Label10.Text = "Die Menge der Lärmemissionen abgegeben"
            Label12.Text = "Drehzahl des Lüfters in Rotationen pro Minute"
            Label14.Text = "Farbe der Ventilator-Montage"
            Label20.Text = "Netzanschluss Schnittstelle"
            Label18.Text = "Wenn für CPUs, was ist es kompatibel mit"
            Label23.Text = "Spieleigenschaften"
            lblProfileName.Text = "Allgemeine Eigenschaften"
            Label7.Text = "Art"
            Label26.Text = "Hersteller"
            Label27.Text = "Teilenummer"
            Label24.Text = "Preis"
            Label28.Text = "Niveau"
            btnLoadMDL.Text = "Modell aus Datei laden"
            lblFileName.Text = "Kein Modell geladen!"
            Label44.Text = "Hinweis: externe Modelle/Texturen müssen möglicherweise manuell auf (game_folder/meshes/interactive/) kopiert werden, insbesondere, wenn das Modell nicht angezeigt wird."
            btnSaveMDL.Text = "Speichern / Vorschau"
            Label22.Text = "Tatsächliche Größe im Spiel"
            btnOpenIcon.Text = "öffen"
            picIcon.BackgroundImage = My.Resources.item_icon_DE
        End If
        If strLanguage = "Japanese" Then
            Label2.Text = "空冷"
            Label3.Text = "ファンサイズ"
            Label5.Text = "気流"
            Label9.Text = "Led"
            Label11.Text = "騒音レベル"
            Label15.Text = "色"
            Label21.Text = "電源コネクタ"
            Label19.Text = "プロセッサ の互換性"
            Label6.Text = "空冷の種類"
            Label1.Text = "ファンのサイズ"
            Label4.Text = "どのように多くの立方フィート/分"
            Label8.Text = "サポートされる led"
            Label10.Text = "オフに与えられたノイズの排出量"
            Label12.Text = "ファンの回転速度 (1 分あたりのローテーション)"
            Label14.Text = "ファンアセンブリの色"
            Label20.Text = "電源接続インタフェース"
            Label18.Text = "プロセッサ の場合、それは何と互換性がありますか"
            Label25.Text = "ウェブサイト"
            Label23.Text = "ゲームのプロパティ"
            lblProfileName.Text = "共通プロパティ"
            Label7.Text = "型"
            Label26.Text = "メーカー"
            Label27.Text = "部品番号"
            Label24.Text = "価格"
            Label28.Text = "レベル"
            btnLoadMDL.Text = "ファイルからモデルをロード"
            lblFileName.Text = "モデルがロードされない!"
            Label44.Text = "注: モデルが表示されない場合は特に、外部モデル/テクスチャを (game_folder/meshes/interactive/) に手動でコピーする必要がある場合があります。"
            btnSaveMDL.Text = "保存/プレビュー"
            Label22.Text = "ゲーム内の実際のサイジング"
            btnOpenIcon.Text = "開 いて"
            picIcon.BackgroundImage = My.Resources.item_icon_Japanese
        End If
        If strLanguage = "French" Then
            Label2.Text = "Refroidissement par air"
            Label3.Text = "Taille du ventilateur"
            Label5.Text = "Flux d'air"
            Label9.Text = "Led"
            Label11.Text = "Niveau de bruit"
            Label15.Text = "Couleur"
            Label21.Text = "Connecteur d'alimentation"
            Label19.Text = "Compatibilité CPU"
            Label6.Text = "Type de refroidissement de l'air"
            Label1.Text = "Taille du ventilateur"
            Label4.Text = "Combien de pieds cubes par minute"
            Label8.Text = "LEDs prises en charge"
            Label10.Text = "La quantité d'émissions sonores émises"
            Label12.Text = "Vitesse de rotation du ventilateur en rotations par minute"
            Label14.Text = "Couleur de l'assemblage du ventilateur"
            Label20.Text = "Interface de connexion d'alimentation"
            Label18.Text = "Si pour les CPU, ce qui est compatible avec"
            Label23.Text = "Propriétés du jeu"
            lblProfileName.Text = "Propriétés communes"
            Label7.Text = "Type"
            Label26.Text = "Fabricant"
            Label27.Text = "Numéro de pièce"
            Label24.Text = "Prix"
            Label28.Text = "Niveau"
            btnLoadMDL.Text = "Charger le modèle à partir du fichier"
            lblFileName.Text = "Aucun modèle chargé!"
            Label44.Text = "Remarque: les modèles/textures externes peuvent devoir être copiés manuellement (game_folder/meshes/interactive/), surtout si le modèle n'apparaît pas"
            btnSaveMDL.Text = "Enregistrer / aperçu"
            Label22.Text = "Taille réelle dans le jeu"
            btnOpenIcon.Text = "Ouvrir"
            picIcon.BackgroundImage = My.Resources.item_icon_FR
        End If
        If strLanguage = "Spanish" Then
            Label2.Text = "Refrigeración por aire"
            Label3.Text = "Tamaño del ventilador"
            Label5.Text = "Flujo de aire"
            Label9.Text = "Led"
            Label11.Text = "Nivel de ruido"
            Label15.Text = "Color"
            Label21.Text = "Conector de alimentación"
            Label19.Text = "Compatibilidad de CPU"
            Label6.Text = "Tipo de refrigeración por aire"
            Label1.Text = "Tamaño del ventilador"
            Label4.Text = "Cuantos pies cúbicos por minuto"
            Label8.Text = "LEDs soportados"
            Label10.Text = "La cantidad de emisiones de ruido emitidas"
            Label12.Text = "Velocidad de rotación del ventilador en rotaciones por minuto"
            Label14.Text = "Color del conjunto del ventilador"
            Label20.Text = "Interfaz de conexión de alimentación"
            Label18.Text = "Si para CPUs, ¿qué es compatible con"
            lblProfileName.Text = "Propiedades comunes"
            Label7.Text = "Tipo"
            Label23.Text = "Propiedades del juego"
            Label26.Text = "Fabricante"
            Label27.Text = "Número de pieza"
            Label24.Text = "Precio"
            Label28.Text = "Nivel"
            btnLoadMDL.Text = "Cargar modelo desde el archivo"
            lblFileName.Text = "¡ ningún modelo cargado!"
            Label44.Text = "Nota: es posible que sea necesario copiar manualmente los modelos/texturas externos (game_folder/meshes/Interactive/), especialmente si el modelo no aparece"
            btnSaveMDL.Text = "Guardar / Vista previa"
            Label22.Text = "Tamaño real dentro del juego"
            btnOpenIcon.Text = "Abrirlo"
            picIcon.BackgroundImage = My.Resources.item_icon_Spanish
        End If
        ' Must stay after the translation blocks: the marker has to equal the caption actually
        ' shown, or the save check would never match and an unloaded model would pass.
        strNoModelLoaded = lblFileName.Text
    End Sub

    ''' <summary>
    ''' Disabling the timer first makes this a one-shot initialisation.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        'Defaults
        txtData1.SelectedIndex = 0
        txtData2.SelectedIndex = 0
        txtData3.SelectedIndex = 0
        txtData4.SelectedIndex = 0
        txtData5.SelectedIndex = 0
        txtData6.SelectedIndex = 0
        txtData7.SelectedIndex = 0
        txtData8.SelectedIndex = 0
        txtData9.SelectedIndex = 0
        txtData12.Text = "https://www.hardware-workshop.example"

        ' The first line must exactly match one of the five names. Any other value leaves the
        ' price label at its designer text, and the slider handler will not update it either.
        Dim linesCur() As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = linesCur(0)

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$1"
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€1"
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD 1"
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£1"
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥1"
        End If


        'Get the next ID from the index file
        Dim lines() As String = File.ReadAllLines(".\meshes\interactive\index_aircool.txt")
        Dim strID As String = lines(0)
        Dim intID As Integer = strID
        intID = intID + 1
        strID = intID.ToString()
        lblID.Text = "ID = " + strID
        'Default part number from the ID
        txtPartNumber.Text = "FAN-00" + strID
    End Sub

    ''' <summary>
    ''' Rebuilds the price text from the slider value with the symbol of the saved currency. With an
    ''' unrecognised currency the label does not change.
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim percent As Integer = txtPrice.Value
        Dim strPercent As String = percent.ToString()

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" + strPercent
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" + strPercent
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " + strPercent
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" + strPercent
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" + strPercent
        End If

    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hides the button so it cannot be clicked twice during a save. Every early exit shows it
        ' again; on success it stays hidden until Timer2 finishes.
        btnSaveMDL.Visible = False

        Dim strName As String = "error.mdl"
        Dim strIcon As String
        Dim currentIndex As Integer
        Dim strGroupNumber As String = "9"

        ' The label still shows the marker text only when no model was picked through btnLoadMDL.
        If lblFileName.Text = strNoModelLoaded Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        ' Reads the same last-used number as Timer1 and adds one. For example, a stored 7 gives
        ' aircool8.mdl and aircool8.png. The value is not checked against the ID shown on screen;
        ' it is read again here.
        Dim lines() As String = File.ReadAllLines(".\meshes\interactive\index_aircool.txt")
        Dim strLineValue As String = lines(0)
        currentIndex = Integer.Parse(strLineValue)
        currentIndex = currentIndex + 1
        strName = "aircool" + currentIndex.ToString() + ".mdl"
        strIcon = "aircool" + currentIndex.ToString() + ".png"

        Try
            ' Copy does not overwrite, so an existing aircool file makes it throw. Any failure
            ' here stops the save before the data files are written.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & strName)
        Catch ex As Exception
            MsgBox("Can't copy the model file: " + ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        Try
            ' Any failure to write the icon is swallowed, so the save goes on without a PNG. One
            ' example is when no picture has been loaded and Image is Nothing.
            picIcon.Image.Save(".\meshes\interactive\" & strIcon, Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try

        ' Stores the number just used, so the next read by Timer1 or this handler yields the
        ' following ID. This happens only after the model copy has succeeded, so a failed copy
        ' does not consume a number.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\index_aircool.txt")
            sw.WriteLine(currentIndex)
        End Using

        ' Write data to storage files
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            sw.WriteLine(txtManufacturer.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            sw.WriteLine(txtPartNumber.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            sw.WriteLine(txtData12.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' The slider values are written as plain integers, not as the currency-formatted label
            ' text.
            sw.WriteLine(txtPrice.Value)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            sw.WriteLine(txtLevel.Value)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            sw.WriteLine(txtData1.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            sw.WriteLine(txtData2.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            sw.WriteLine(txtData3.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage9.txt")
            sw.WriteLine(txtData4.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage10.txt")
            sw.WriteLine(txtData5.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage11.txt")
            sw.WriteLine(txtData6.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage12.txt")
            sw.WriteLine(txtData7.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage13.txt")
            sw.WriteLine(txtData8.Text)
        End Using

        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\dataStorage14.txt")
            sw.WriteLine(txtData9.Text)
        End Using

        ' Writes a fixed group value of 9 on every save, whatever the form contents.
        Using sw As StreamWriter = New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            sw.WriteLine(strGroupNumber)
        End Using

        'increase the index
        Dim lines3() As String = File.ReadAllLines(".\meshes\interactive\index_aircool.txt")
        Dim strID As String = lines3(0)
        Dim intID As Integer = strID
        intID = intID + 1
        strID = intID.ToString()
        lblID.Text = "ID = " + strID
        txtPartNumber.Text = "FAN-00" + strID

        'Timer to run add hardware module so new hardware becomes available
        Timer2.Enabled = True
    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        'select the model file
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"

        ' Cancelling leaves the label and sourcePath as they were, so an earlier choice still
        ' counts for the save check.
        If OpenFileDialog2.ShowDialog = DialogResult.OK Then
            'take the folder path
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click
        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Try
                ' Loading from a MemoryStream over the file's bytes keeps the image independent of
                ' the file. An unreadable or non-image file ends here with a message.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The size limit is checked only after decoding, so the decoded image is disposed on
            ' rejection. Exactly 800,000 bytes is accepted.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
                Exit Sub
            End If
            ' Kept so the previous icon can be disposed once it is no longer displayed.
            Dim oldIcon As Image = picIcon.Image

            ' Loads the file a second time from a FileStream. That image is shown only briefly: it
            ' is replaced by picProfileFile two lines later and then disposed.
            Dim s As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
            picIcon.Image = Image.FromStream(s)
            s.Close()
            Dim streamIcon As Image = picIcon.Image
            picIcon.Image = picProfileFile
            streamIcon.Dispose()
            ' Disposing the old image only after the PictureBox points to the new one avoids
            ' drawing a disposed image.
            If oldIcon IsNot Nothing Then oldIcon.Dispose()
            ' Choosing an icon also shows the save button again, even while a save is still
            ' waiting on Timer2.
            btnSaveMDL.Visible = True
        End If
    End Sub

    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim percent As Integer = txtLevel.Value
        Dim strPercent As String = percent.ToString()

        ' The level label shows only the raw slider value; the save handler reads txtLevel.Value
        ' directly.
        lblLevelValue.Text = "Level " + strPercent
    End Sub

    ''' <summary>
    ''' One-shot as well: disabling first keeps a slow tick, with its blocking sleeps and dialogs,
    ''' from running again.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        Try
            ' A failed delete is ignored, for example when the DLL is missing. If the DLL is still
            ' there, however, the copy below fails.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        ' Pauses the UI thread for half a second between the delete and the copy.
        Sleep(500)
        Try
            ' This CopyFile overload does not overwrite, so it throws when acknex.dll still
            ' exists. The message then reports it and the helper is not started.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " + ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        Try
            ' A launch failure only shows a message. Either way the button is shown again below,
            ' which ends the save cycle begun by the click.
            Process.Start(My.Application.Info.DirectoryPath + ".\mini_addhardware.exe")
        Catch ex As Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True
    End Sub
End Class
