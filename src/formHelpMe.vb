' Help form that points the player to support resources and localizes its own text. On load it
' reads the chosen language from the first line of a settings file. For German, Japanese, French
' or Spanish it replaces the captions of Label1 through Label6 and the close button, and any other
' value keeps the designer captions. Four labels each hand a document, web page or mail link to
' the shell, and the close button disposes the form.
Imports System.IO

Friend Class formHelpMe
    ''' <summary>
    ''' Language name read from the settings file during Load, and read only there.
    ''' </summary>
    Dim strLanguage As String
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Dispose closes the window and frees its handles, so this instance cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click
        ' Process.Start opens the link with the program the system associates with it, and the
        ' bare Catch discards any failure so the click simply does nothing.
        Try
            System.Diagnostics.Process.Start("http://www.gamesupport.example/log/QIG.pdf")
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Label2 carries the step 2 caption in every language block, while Label3 carries step 1.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        Try
            System.Diagnostics.Process.Start("http://helpsite.example/troubleshooting")
        Catch

        End Try
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        Try
            System.Diagnostics.Process.Start("http://gamesupport.example/log/Manual.pdf")
        Catch

        End Try
    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        Try
            ' A mailto link opens the default mail client, and if launching fails the error is
            ' discarded like the other links.
            System.Diagnostics.Process.Start("mailto:help@gamesupport.example")
        Catch

        End Try
    End Sub

    Private Sub formHelpMe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The path is relative to the working directory, so the file must exist there with at
        ' least one line, otherwise ReadAllLines or the index below throws and the form fails to
        ' load.
        Dim lines() As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")
        Me.strLanguage = lines(0)
        ' Each language is a separate If with an exact string match, so at most one block applies,
        ' and a value such as "German " with a trailing space matches none and leaves the default
        ' captions.
        If strLanguage = "German" Then
            Label1.Text = "Wenn Sie auf dieser Seite sind, liegt das daran, dass Sie Probleme mit dem Computer Repair Simulator-Spiel haben."
            Label3.Text = "Schritt 1: Schnellinstallationsanleitung"
            Label2.Text = "Schritt 2: Anleitung zur Fehlerbehebung"
            Label4.Text = "Schritt 3: Benutzerhandbuch"
            Label5.Text = "Schritt 4: E-Mail-Support"
            Label6.Text = "Wir konnten jedes Support-Problem in Bezug auf die Installation der Software lösen. Es gibt noch einige offene Fehler, die bald behoben werden. S Wenn Sie immer noch Probleme haben, senden Sie mir bitte eine E-Mail, damit ich Sie zum Arbeiten bringen kann. E-Mail help@gamesupport.example."
            btnClose.Text = "Schließen"
        End If
        If strLanguage = "Japanese" Then
            Label1.Text = "このページにいるのは、コンピュータ修復シミュレータのゲームに問題があるためです。"
            Label3.Text = "ステップ1：クイックインストールガイド"
            Label2.Text = "ステップ2：トラブルシューティングガイド"
            Label4.Text = "ステップ3：ユーザーマニュアル"
            Label5.Text = "ステップ4：メールサポート"
            Label6.Text = "私たちはソフトウェアのインストールに関してすべてのサポートの問題を処理することができました。すぐに対処される未解決のバグがまだ残っています。問題が解決しない場合は、私に電子メールを送ってください。電子メールhelp@gamesupport.example。"
            btnClose.Text = "閉じる"
        End If
        If strLanguage = "French" Then
            Label1.Text = "Si vous êtes sur cette page, c'est parce que vous rencontrez des problèmes avec le jeu Computer Repair Simulator."
            Label3.Text = "Étape 1: Guide d'installation rapide"
            Label2.Text = "Étape 2: Guide de dépannage"
            Label4.Text = "Étape 3: Manuel de l'utilisateur"
            Label5.Text = "Étape 4: Support par e-mail"
            Label6.Text = "Nous avons réussi à résoudre tous les problèmes de support liés à l'installation du logiciel. Il y a encore quelques bugs en suspens qui seront bientôt résolus, s Si vous avez encore des problèmes, s'il vous plaît écrivez-moi pour que je puisse vous aider à travailler. Email help@gamesupport.example."
            btnClose.Text = "Fermer"
        End If
        If strLanguage = "Spanish" Then
            Label1.Text = "Si está en esta página, es porque tiene problemas con el juego Simulador de reparación de computadoras."
            Label3.Text = "Paso 1: Guía de instalación rápida"
            Label2.Text = "Paso 2: Guía de solución de problemas"
            Label4.Text = "Paso 3: Manual de usuario"
            Label5.Text = "Paso 4: asistencia por correo electrónico"
            Label6.Text = "Hemos podido resolver todos los problemas de soporte relacionados con la instalación del software. Todavía hay algunos errores pendientes que se abordarán pronto. S Si todavía tiene problemas, envíeme un correo electrónico para que pueda hacerlo funcionar. Correo electrónico help@gamesupport.example."
            btnClose.Text = "Cerca"
        End If

    End Sub
End Class
