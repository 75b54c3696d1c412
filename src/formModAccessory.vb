' Registers a new accessory for the game. On load, the form translates its captions from the
' language setting, then a one-shot timer shows the currency and the next free accessory ID.
' Saving copies the chosen .mdl file and the icon into meshes\interactive under numbered names,
' advances index_accessory.txt, writes each field to its own dataStorage file, and starts a second
' timer that replaces acknex.dll and launches mini_addhardware.exe. The handlers share
' strNoModelLoaded, strSelectedCurrency and picProfileFile, so Timer1 must run before the price
' slider can show a currency symbol.
Imports System.IO
Imports System.IO.Compression
Public Class formModAccessory

    ''' <summary>
    ''' Blocks the calling thread for the given number of milliseconds; Timer2_Tick uses it, so the
    ''' form does not respond during those pauses.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Dim strLanguage As String
    ''' <summary>
    ''' Holds the localized "no model loaded" caption, so btnSaveMDL can tell from lblFileName
    ''' whether a model file has been picked.
    ''' </summary>
    Dim strNoModelLoaded As String
    Private Sub formModAccessory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'READ LANGUAGE SETTING----------------------------------------------------
        Dim lines As String()
        ' Only the first line is read; an empty or missing file throws here, and any value other
        ' than the four checked below leaves the designer's captions unchanged.
        lines = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")

        strLanguage = lines(0)
        If strLanguage = "German" Then
            Label2.Text = "Zubehörs"
            lblProfileName.Text = "Allgemeine Eigenschaften"
            Label7.Text = "Art"
            Label3.Text = "Zusätzliche 1"
            Label5.Text = "Zusätzliche 2"
            Label6.Text = "Art des Zubehörs"
            Label1.Text = "Zusätzliche Informationen 1"
            Label4.Text = "Zusätzliche Informationen 2"
            Label23.Text = "Spieleigenschaften"
            Label26.Text = "Hersteller"
            Label27.Text = "Teilenummer"
            Label25.Text = "Website"
            Label24.Text = "Preis"
            Label28.Text = "Niveau"
            btnLoadMDL.Text = "Modell aus Datei laden"
            lblFileName.Text = "Kein Modell geladen!"
            Label44.Text = "Hinweis: externe Modelle/Texturen müssen möglicherweise manuell auf (game_folder/meshes/interactive/) kopiert werden, insbesondere, wenn das Modell nicht angezeigt wird."
            btnSaveMDL.Text = "Speichern / Vorschau"
            Label22.Text = "Tatsächliche Größe im Spiel"
            btnOpenIcon.Text = "öffen"
            picIcon.BackgroundImage = My.Resources.Resources.item_icon_DE
        End If

        If strLanguage = "Japanese" Then
            Label2.Text = "アクセサリー"
            lblProfileName.Text = "共通プロパティ"
            Label7.Text = "型"
            Label3.Text = "エクストラ1"
            Label5.Text = "エクストラ2"
            Label6.Text = "アクセサリの種類"
            Label1.Text = "追加情報1"
            Label4.Text = "追加情報2"
            Label23.Text = "ゲームのプロパティ"
            Label26.Text = "メーカー"
            Label27.Text = "部品番号"
            Label25.Text = "ウェブサイト"
            Label24.Text = "価格"
            Label28.Text = "レベル"
            btnLoadMDL.Text = "ファイルからモデルをロード"
            lblFileName.Text = "モデルがロードされない!"
            Label44.Text = "注: モデルが表示されない場合は特に、外部モデル/テクスチャを (game_folder/meshes/interactive/) に手動でコピーする必要がある場合があります。"
            btnSaveMDL.Text = "保存/プレビュー"
            Label22.Text = "ゲーム内の実際のサイジング"
            btnOpenIcon.Text = "開 いて"
            picIcon.BackgroundImage = My.Resources.Resources.item_icon_Japanese
        End If

        If strLanguage = "French" Then
            Label2.Text = "Accessoires"
            lblProfileName.Text = "Propriétés communes"
            Label7.Text = "Type"
            Label3.Text = "Extra 1"
            Label5.Text = "Extra 2"
            Label6.Text = "Type d'accessoire"
            Label1.Text = "Informations supplémentaires 1"
            Label4.Text = "Informations supplémentaires 2"
            Label23.Text = "Propriétés du jeu"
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
            picIcon.BackgroundImage = My.Resources.Resources.item_icon_FR
        End If

        If strLanguage = "Spanish" Then
            Label2.Text = "Accesorios"
            lblProfileName.Text = "Propiedades comunes"
            Label7.Text = "Tipo"
            Label3.Text = "Extra 1"
            Label5.Text = "Extra 2"
            Label6.Text = "Tipo de accesorio"
            Label1.Text = "Información adicional 1"
            Label4.Text = "Información adicional 2"
            Label23.Text = "Propiedades del juego"
            Label26.Text = "Fabricante"
            Label27.Text = "Número de pieza"
            Label25.Text = "Website"
            Label24.Text = "Precio"
            Label28.Text = "Nivel"
            btnLoadMDL.Text = "Cargar modelo desde el archivo"
            lblFileName.Text = "¡ ningún modelo cargado!"
            Label44.Text = "Nota: es posible que sea necesario copiar manualmente los modelos/texturas externos (game_folder/meshes/Interactive/), especialmente si el modelo no aparece"
            btnSaveMDL.Text = "Guardar / Vista previa"
            Label22.Text = "Tamaño real dentro del juego"
            btnOpenIcon.Text = "Abrirlo"
            picIcon.BackgroundImage = My.Resources.Resources.item_icon_Spanish
        End If

        ' This must come after the language blocks, because the save check compares against the
        ' translated caption; capturing it earlier would let an unselected model slip through.
        strNoModelLoaded = lblFileName.Text
        ' The rest of the setup runs on Timer1 after Load returns, and the tick handler disables
        ' the timer so this happens once.
        Timer1.Enabled = True
        Return
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        txtData1.Text = ""
        txtData2.Text = ""
        txtData3.Text = ""

        ' Default website value, saved to dataStorage3.txt unless the user edits it.
        txtData12.Text = "https://www.fixitgame.example"

        ' READ CURRENCY SETTING --------------------------------------------
        Dim lines As String()
        ' An unrecognized currency leaves lblPrice with its designer text, and txtPrice_Scroll
        ' will then never update it either.
        lines = System.IO.File.ReadAllLines(".\settings\OptionsCurrency.txt")
        strSelectedCurrency = lines(0)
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

        Dim strFile As String

        'Get the ID of next item to be added------------------------------------------
        Dim lines2 As String()
        ' The file's first line holds the last ID used, so the next ID is that plus one: a stored
        ' 7 shows "ID = 8" and part number "ACC-008".
        lines2 = System.IO.File.ReadAllLines(".\meshes\interactive\index_accessory.txt")
        strFile = lines2(0)
        Dim intID As Integer
        ' CInt throws if the line is not numeric. The "ACC-00" prefix is fixed, not padded, so ID
        ' 12 gives "ACC-0012".
        intID = CInt(strFile)
        intID = intID + 1
        strFile = intID.ToString
        lblID.Text = "ID = " & strFile
        txtPartNumber.Text = "ACC-00" & strFile

    End Sub

    ''' <summary>
    ''' Rebuilds the price caption from the slider value and the currency chosen in Timer1_Tick;
    ''' with no matching currency, no branch runs.
    ''' </summary>
    Private Sub txtPrice_Scroll(sender As Object, e As EventArgs) Handles txtPrice.Scroll
        Dim price1 As Integer
        Dim price1Str As String
        price1 = txtPrice.Value
        price1Str = price1.ToString()

        If strSelectedCurrency = "US Dollar" Then
            lblPrice.Text = "$" & price1Str
        End If
        If strSelectedCurrency = "Euro" Then
            lblPrice.Text = "€" & price1Str
        End If
        If strSelectedCurrency = "Canadian Dollar" Then
            lblPrice.Text = "CAD " & price1Str
        End If
        If strSelectedCurrency = "British Pound" Then
            lblPrice.Text = "£" & price1Str
        End If
        If strSelectedCurrency = "Japanese Yen" Then
            lblPrice.Text = "¥" & price1Str
        End If
    End Sub

    Private Sub btnSaveMDL_Click_1(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        ' Hiding the button blocks a second save while one is running; each early exit shows it
        ' again, and so does Timer2_Tick when the save succeeds.
        btnSaveMDL.Visible = False

        Dim MDLfilename As String = "error.mdl"
        Dim PNGfilename As String

        ' Written to ENGINEactiveGroup.txt near the end of the save.
        Dim strEngineActiveGroup As String = "40" 'for object engine

        ' lblFileName still shows the sentinel caption only if btnLoadMDL never completed a
        ' selection.
        If lblFileName.Text = strNoModelLoaded Then
            MsgBox("Must load a model file (.mdl)")
            btnSaveMDL.Visible = True
            Exit Sub
        End If

        'Read current Index in File---------------------------------------------------------
        Dim ID As Integer
        Dim lines As String()
        Dim strValue As String

        lines = System.IO.File.ReadAllLines(".\meshes\interactive\index_accessory.txt")
        strValue = lines(0)
        ' Uses the same last-plus-one rule as Timer1_Tick, so the file names match the ID shown: a
        ' stored 7 gives accessory8.mdl and accessory8.png.
        ID = Integer.Parse(strValue)
        ID = ID + 1

        MDLfilename = "accessory" & ID.ToString & ".mdl"
        PNGfilename = "accessory" & ID.ToString & ".png"

        'Copy MLD model file
        Try
            ' Any copy failure stops the save before the data files below are written.
            File.Copy(OpenFileDialog2.FileName, ".\meshes\interactive\" & MDLfilename)
        Catch ex As Exception
            MsgBox("Can't copy the model file: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try

        'Copy PNG icon file
        Try
            ' If no icon was chosen, picIcon.Image may be Nothing; the exception is swallowed and
            ' the save goes on without a PNG.
            picIcon.Image.Save(".\meshes\interactive\" & PNGfilename, System.Drawing.Imaging.ImageFormat.Png)
        Catch ex As Exception

        End Try

        'write index_accessory.txt
        Using outputFile As New StreamWriter(".\meshes\interactive\index_accessory.txt")
            ' The index advances only after the model copy has succeeded, so a failed copy leaves
            ' the ID free for the next attempt.
            outputFile.WriteLine(ID)
        End Using

        'Write to dataStorage1 (manufacturer) -----------------------------------------------------
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage1.txt")
            ' Each dataStorage file is overwritten with one value, so together they hold only the
            ' most recently saved accessory, and the file number identifies the field.
            outputFile.WriteLine(txtManufacturer.Text)
        End Using

        'Write to dataStorage2 (part number)-----------------------------------------------------
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage2.txt")
            outputFile.WriteLine(txtPartNumber.Text)
        End Using

        'Write to dataStorage3 (website)-----------------------------------------------------
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage3.txt")
            outputFile.WriteLine(txtData12.Text)
        End Using

        'Write to dataStorage4 (price)-----------------------------------------------------
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage4.txt")
            ' The slider's integer value is written, not the currency-formatted caption.
            outputFile.WriteLine(txtPrice.Value)
        End Using

        'Write to dataStorage5 (Level)-----------------------------------------------------
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage5.txt")
            outputFile.WriteLine(txtLevel.Value)
        End Using

        'Write to dataStorage6 (extra1)-----------------------------------------------------
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage6.txt")
            outputFile.WriteLine(txtData1.Text)
        End Using

        'Write to dataStorage7 (extra2)-----------------------------------------------------
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage7.txt")
            outputFile.WriteLine(txtData2.Text)
        End Using

        'Write to dataStorage8 (extra3)-----------------------------------------------------
        Using outputFile As New StreamWriter(".\meshes\interactive\dataStorage8.txt")
            outputFile.WriteLine(txtData3.Text)
        End Using

        'Save integer to engine file
        Using outputFile As New StreamWriter(".\meshes\interactive\ENGINEactiveGroup.txt")
            outputFile.WriteLine(strEngineActiveGroup)
        End Using

        'Get current ID number and show it!---------------------------------------------------------
        Dim strFile As String

        'Get the ID of next item to be added------------------------------------------
        Dim lines2 As String()
        ' Rereads the index just written to show the following ID: after saving ID 8, the form
        ' shows "ID = 9" and "ACC-009".
        lines2 = System.IO.File.ReadAllLines(".\meshes\interactive\index_accessory.txt")
        strFile = lines2(0)
        Dim intID As Integer
        intID = CInt(strFile)
        intID = intID + 1
        strFile = intID.ToString
        lblID.Text = "ID = " & strFile
        txtPartNumber.Text = "ACC-00" & strFile
        ' The DLL swap and launch run on Timer2 after this handler returns, and the save button
        ' stays hidden until that finishes.
        Timer2.Enabled = True

    End Sub

    Private Sub btnLoadMDL_Click_1(sender As Object, e As EventArgs) Handles btnLoadMDL.Click
        OpenFileDialog2.Filter = "MDL Files (*.mdl)|*.mdl"
        If OpenFileDialog2.ShowDialog() = DialogResult.OK Then
            ' On Cancel, the previous selection and caption are kept.
            sourcePath = Path.GetDirectoryName(OpenFileDialog2.FileName)
            ' Showing the full path also moves lblFileName off the sentinel caption that
            ' btnSaveMDL checks.
            lblFileName.Text = OpenFileDialog2.FileName
        End If
    End Sub

    ''' <summary>
    ''' Set to the folder of the model chosen in btnLoadMDL_Click_1.
    ''' </summary>
    Public sourcePath As String = Nothing
    Private Sub btnOpenIcon_Click(sender As Object, e As EventArgs) Handles btnOpenIcon.Click


        OpenFileDialog1.Filter = "PNG Files (*.png)|*.png"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' Decoding from an in-memory copy of the bytes means the image does not keep the
                ' file open; an unreadable image ends the handler before the PictureBox changes.
                picProfileFile = Image.FromStream(New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName)))
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The size limit is checked after decoding, so an oversized image that was already
            ' loaded is disposed here.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                picProfileFile.Dispose()
                Exit Sub
            End If
            ' Kept so the previous icon can be disposed once the new one is showing.
            Dim oldIcon As Image = picIcon.Image

            ' Just to make sure this is not a locked file, let's do this!
            Dim fs As New System.IO.FileStream(OpenFileDialog1.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            ' This image is only temporary: it is replaced by picProfileFile and disposed a few
            ' lines below.
            picIcon.Image = Image.FromStream(fs)
            fs.Close()
            Dim streamIcon As Image = picIcon.Image


            picIcon.Image = picProfileFile
            streamIcon.Dispose()
            ' The old icon is disposed only after picIcon stops referencing it, so the PictureBox
            ' never paints a disposed image.
            If oldIcon IsNot Nothing Then oldIcon.Dispose()
            ' Selecting an icon also makes the save button visible.
            btnSaveMDL.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Image decoded in btnOpenIcon_Click that stays assigned to picIcon.
    ''' </summary>
    Private picProfileFile As Image

    ''' <summary>
    ''' Set in Timer1_Tick and read by txtPrice_Scroll to choose the currency prefix.
    ''' </summary>
    Private strSelectedCurrency As String
    ''' <summary>
    ''' Shows the slider value as "Level n"; btnSaveMDL writes the raw value to dataStorage5.txt.
    ''' </summary>
    Private Sub txtLevel_Scroll(sender As Object, e As EventArgs) Handles txtLevel.Scroll
        Dim Level1 As Integer
        Dim Level1Str As String
        Level1 = txtLevel.Value
        Level1Str = Level1.ToString()
        lblLevelValue.Text = "Level " & Level1Str
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Try
            ' A failed delete, for example when the file is absent, is ignored; the copy below is
            ' what decides success.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        Sleep(500)
        Try
            ' CopyFile does not overwrite, so if the delete above failed and the file still
            ' exists, this throws and the save ends with the button shown again.
            My.Computer.FileSystem.CopyFile(".\sub\add_hardware\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            btnSaveMDL.Visible = True
            Exit Sub
        End Try
        Sleep(500)
        '----------------------------------------------------------------------------------------
        '----------------------- START mini_addhardware.exe -----------------------------
        '----------------------------------------------------------------------------------------
        Try
            ' A failed launch is reported but not treated as fatal; the save button is restored
            ' either way.
            Process.Start(My.Application.Info.DirectoryPath & ".\mini_addhardware.exe")
        Catch ex As System.Exception
            MsgBox("Can't find file mini_addhardware.exe")
        End Try

        btnSaveMDL.Visible = True
    End Sub
End Class
