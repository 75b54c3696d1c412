''' <summary>
''' Second General options page, reached from General's "More Options". No settings file is left
''' for it, so it holds only the navigation of the options pages.
''' </summary>
Public Class formOptions1
    ''' <summary>
    ''' Set once in Load from the first line of the language settings file, and read only by the
    ''' language checks that follow it there.
    ''' </summary>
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

    Private Sub btnOptionsNetwork_Click(sender As Object, e As EventArgs) Handles btnOptionsNetwork.Click
        formOptionsNetwork.Show()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Back leaves the options pages for the login screen instead of returning to the General page.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only button captions change here, and nothing is saved from this page.
    ''' </summary>
    Private Sub formOptions1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim readLanguage() As String
        ' A missing file makes ReadAllLines throw, and an empty one makes index 0 throw, so Load
        ' stops before any caption is set.
        readLanguage = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
        strLanguage = readLanguage(0)

        ' Matching is exact and case-sensitive, and any other value keeps the designer texts. The
        ' four checks are separate Ifs, but at most one can match.
        If strLanguage = "German" Then
            btnOptionsGeneral.Text = "Allgemeines"
            btnOptionsVideo.Text = "Video"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Bewegungsstil"
            btnOptionsControls.Text = "Kontrollen"
            btnOptionsNetwork.Text = "Netzwerk"
            btnBack.Text = "Zurück"
        End If

        ' Each language block sets the same seven captions, so a new button needs a line in all
        ' four blocks.
        If strLanguage = "Japanese" Then
            btnOptionsGeneral.Text = "一般"
            btnOptionsVideo.Text = "ビデオ"
            btnOptionsAudio.Text = "オーディオ"
            btnOptionsMovementStyle.Text = "ムーブメントスタイル"
            btnOptionsControls.Text = "コントロール"
            btnOptionsNetwork.Text = "ネットワーク"
            btnBack.Text = "バック"
        End If

        If strLanguage = "French" Then
            btnOptionsGeneral.Text = "Général"
            btnOptionsVideo.Text = "Vidéo"
            btnOptionsAudio.Text = "l'audio"
            btnOptionsMovementStyle.Text = "Style de mouvement"
            btnOptionsControls.Text = "Contrôles"
            btnOptionsNetwork.Text = "Réseau"
            btnBack.Text = "Arrière"
        End If

        If strLanguage = "Spanish" Then
            ' Every caption is still assigned here, including "General", which is spelled the same
            ' in Spanish.
            btnOptionsGeneral.Text = "General"
            btnOptionsVideo.Text = "Vídeo"
            btnOptionsAudio.Text = "Audio"
            btnOptionsMovementStyle.Text = "Estilo de movimiento"
            btnOptionsControls.Text = "Controles"
            btnOptionsNetwork.Text = "Red"
            btnBack.Text = "Espalda"
        End If
    End Sub
End Class
