Imports System.IO
''' <summary>
''' Network options page. Its one setting is the server address in line 1 of
''' .\settings\NetworkIPAddress.txt, loaded on the first timer tick after Load and written on Save.
''' </summary>
Public Class formOptionsNetwork
    Dim strLanguage As String

    ''' <summary>
    ''' Each page button shows the target form's default instance and then disposes this one.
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

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()
        Me.Dispose()
    End Sub

    Private Sub formOptionsNetwork_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim readLanguage() As String
        ' The path is relative to the working directory. Only the first line is used, and an empty
        ' file throws on index 0.
        readLanguage = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
        strLanguage = readLanguage(0)

        If strLanguage = "German" Then
            btnOptionsGeneral.Text = "Allgemeines"
            btnOptionsVideo.Text = "Video"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Bewegungsstil"
            btnOptionsControls.Text = "Kontrollen"
            btnOptionsNetwork.Text = "Netzwerk"
            btnBack.Text = "Zurück"
            btnSaveChanges.Text = "Änderungen speichern"

            Label1.Text = "Server-IP-Adresse"
        End If

        If strLanguage = "Japanese" Then
            btnOptionsGeneral.Text = "一般"
            btnOptionsVideo.Text = "ビデオ"
            btnOptionsAudio.Text = "オーディオ"
            btnOptionsMovementStyle.Text = "ムーブメントスタイル"
            btnOptionsControls.Text = "コントロール"
            btnOptionsNetwork.Text = "ネットワーク"
            btnBack.Text = "バック"
            btnSaveChanges.Text = "変更内容を保存"

            Label1.Text = "サーバーのIPアドレス"
        End If

        If strLanguage = "French" Then
            btnOptionsGeneral.Text = "Général"
            btnOptionsVideo.Text = "Vidéo"
            btnOptionsAudio.Text = "l'audio"
            btnOptionsMovementStyle.Text = "Style de mouvement"
            btnOptionsControls.Text = "Contrôles"
            btnOptionsNetwork.Text = "Réseau"
            btnBack.Text = "Arrière"
            btnSaveChanges.Text = "Sauvegarder les modifications"

            Label1.Text = "Adresse IP du serveur"
        End If

        If strLanguage = "Spanish" Then
            btnOptionsGeneral.Text = "General"
            btnOptionsVideo.Text = "Vídeo"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Estilo de movimiento"
            btnOptionsControls.Text = "Controles"
            btnOptionsNetwork.Text = "Red"
            btnBack.Text = "Espalda"
            btnSaveChanges.Text = "Guardar cambios"

            Label1.Text = "Dirección IP del servidor"
        End If

        ' The saved address is filled in 250 ms later, in Timer1_Tick.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so the setting is loaded only once.
        Timer1.Enabled = False

        Dim strAddress() As String = System.IO.File.ReadAllLines(".\settings\NetworkIPAddress.txt")
        txtNetworkIPAddress.Text = strAddress(0)

        ' Setting Text above raised TextChanged, which made the button visible. It is hidden again
        ' so a fresh load shows no pending changes.
        btnSaveChanges.Visible = False
    End Sub

    Private Sub btnSaveChanges_Click(sender As Object, e As EventArgs) Handles btnSaveChanges.Click
        SaveOptions()
    End Sub

    ''' <summary>
    ''' Writes the address as typed as the first and only line of its file, replacing what was
    ''' there.
    ''' </summary>
    Public Sub SaveOptions()
        Dim strAddress As String = txtNetworkIPAddress.Text

        Using outputFile As StreamWriter = New StreamWriter(".\settings\NetworkIPAddress.txt")
            outputFile.WriteLine(strAddress)
        End Using

        btnSaveChanges.Visible = False
    End Sub

    ''' <summary>
    ''' Any change to the address shows the save button.
    ''' </summary>
    Private Sub txtNetworkIPAddress_TextChanged(sender As Object, e As EventArgs) Handles txtNetworkIPAddress.TextChanged
        btnSaveChanges.Visible = True
    End Sub
End Class
