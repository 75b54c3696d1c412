' Shows a localized consent form and hands off to the login form once every consent box is ticked.
' Load reads a language name from the settings file and overwrites the control text for German,
' Japanese, French or Spanish. A timer then polls the four checkboxes. When all four are ticked,
' it writes the stored agreement sentence to a signature file and opens formLogin. Each language
' button saves its name, rebuilds the controls and reruns Load so the new text applies.
Imports System.IO
Public Class formAgreement
    ''' <summary>
    ''' Sentence written to EULA_signature.txt. Only the chkIagree handler assigns it, so it stays
    ''' Nothing until that box changes state.
    ''' </summary>
    Dim varID As String
    Dim strLanguage As String
    Dim strSetLanguage As String

    ''' <summary>
    ''' Fires on unchecking too, so the sentence is stored either way; the timer decides whether
    ''' consent is complete.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles chkIagree.CheckedChanged
        varID = "I Agree to these terms, and also confirm that I am consenting to share my IP address, Email Address, and CDKEY to Northwind Interactive Inc. only for the purpose of this project, and it will not be shared or sold to any third party"
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' End stops the whole application immediately, not just this form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End
    End Sub

    Private Sub formAgreement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Relative to the working directory; only the first line counts. An empty file makes
            ' lines(0) throw, and the Catch turns that into English, as with a missing file.
            Dim lines = System.IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
            strLanguage = lines(0)

        Catch ex As Exception
            strLanguage = "English"
        End Try


        ' Exact match needed; a value matching none of the four names, such as English, keeps the
        ' designer's text.
        If strLanguage = "German" Then
            Label1.Text = "Wenn Sie dieses Kästchen ankreuzen, stimmen Sie diesen Bedingungen zu"
            chkIagree.Text = "Ich erkenne, verstehe und stimme diesen Bedingungen zu."
            Label2.Text = "Dürfen wir auch folgendes verarbeiten / speichern?"
            chkIP.Text = "Ich erlaube Ihnen, meine IP-Adresse zu speichern"
            chkEmail.Text = "Ich erlaube Ihnen, meine E-Mail-Adresse zu speichern"
            chkCDKEY.Text = "Ich erlaube dir, meinen CDKEY aufzunehmen"
            Button1.Text = "Ich stimme nicht zu, hol mich raus!"

        End If

        If strLanguage = "Japanese" Then
            Label1.Text = "このチェックボックスをオンにすると、これらの条件に同意し理解することになります"
            chkIagree.Text = "私はこれらの条件を理解し、理解し、同意します。"
            Label2.Text = "次のものを処理/保管してもいいですか？"
            chkIP.Text = "自分のIPアドレスを記録できるようにしています"
            chkEmail.Text = "あなたのメールアドレスを記録できるようにしています"
            chkCDKEY.Text = "私はあなたが私のCDKEYを記録することを許可しています"
            Button1.Text = "私は同意しない、私を出せ！"

        End If

        If strLanguage = "French" Then
            Label1.Text = "En cochant cette case, vous acceptez et comprenez ces termes"
            chkIagree.Text = "Je reconnais, comprends et accepte ces termes."
            Label2.Text = "Pouvons-nous également traiter / stocker les éléments suivants?"
            chkIP.Text = "Je vous permets d'enregistrer mon adresse IP"
            chkEmail.Text = "Je vous permets d'enregistrer mon adresse e-mail"
            chkCDKEY.Text = "Je vous permets d'enregistrer mon CDKEY"
            Button1.Text = "Je suis en désaccord, sors-moi!"

        End If

        If strLanguage = "Spanish" Then
            Label1.Text = "Al marcar esta casilla, acepta y entiende estos términos"
            chkIagree.Text = "Reconozco, entiendo y acepto estos términos."
            Label2.Text = "¿Podemos también procesar / almacenar lo siguiente?"
            chkIP.Text = "Te estoy permitiendo grabar mi dirección IP"
            chkEmail.Text = "Te estoy permitiendo registrar mi dirección de correo electrónico"
            chkCDKEY.Text = "Te estoy permitiendo grabar mi CDKEY"
            Button1.Text = "¡No estoy de acuerdo, sácame!"

        End If

        ' Started only after the text is set; after a language change this enables the newly
        ' created Timer1.
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Polled every tick, so all four boxes must be ticked at the same moment for the form to
        ' advance.
        If chkIagree.Checked = True And chkIP.Checked = True And chkEmail.Checked = True And chkCDKEY.Checked = True Then
            Using writer As StreamWriter = New StreamWriter(".\EULA_signature.txt")

                writer.WriteLine(varID)
            End Using
            formLogin.Show()
            Me.Dispose()
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub DisposeOldControls()
        ' Upper bound Count - 1 gives exactly Count slots, e.g. 12 controls give indices 0 to 11.
        ' The copy is taken before Controls.Clear empties the collection.
        Dim oldControls(Me.Controls.Count - 1) As Control
        Me.Controls.CopyTo(oldControls, 0)
        ' Disposed now so the old timer stops polling discarded checkboxes once
        ' InitializeComponent creates a new one.
        Timer1.Dispose()
        ' Deferred until the current event finishes, because the clicked language button is among
        ' these controls.
        Me.BeginInvoke(New Action(Sub()
                                      For Each oldControl As Control In oldControls
                                          oldControl.Dispose()
                                      Next
                                  End Sub))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnEnglish.Click
        strSetLanguage = "English"
        ' Creates or overwrites the file with just this name; the settings folder must already
        ' exist.
        Using writer As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            writer.WriteLine(strSetLanguage)
        End Using

        ' Order matters: capture old controls, clear, rebuild from the designer, then rerun Load,
        ' which reads back the file just written.
        DisposeOldControls()
        Me.Controls.Clear()
        Call InitializeComponent()
        formAgreement_Load(e, e)


    End Sub

    Private Sub btnGerman_Click(sender As Object, e As EventArgs) Handles btnGerman.Click
        strSetLanguage = "German"
        Using writer As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            writer.WriteLine(strSetLanguage)
        End Using

        DisposeOldControls()
        Me.Controls.Clear()
        Call InitializeComponent()
        formAgreement_Load(e, e)

    End Sub

    Private Sub btnJapanese_Click(sender As Object, e As EventArgs) Handles btnJapanese.Click
        strSetLanguage = "Japanese"
        Using writer As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            writer.WriteLine(strSetLanguage)
        End Using

        DisposeOldControls()
        Me.Controls.Clear()
        Call InitializeComponent()
        formAgreement_Load(e, e)

    End Sub

    Private Sub btnFrench_Click(sender As Object, e As EventArgs) Handles btnFrench.Click
        strSetLanguage = "French"
        Using writer As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            writer.WriteLine(strSetLanguage)
        End Using

        DisposeOldControls()
        Me.Controls.Clear()
        Call InitializeComponent()
        formAgreement_Load(e, e)

    End Sub

    Private Sub btnSpanish_Click(sender As Object, e As EventArgs) Handles btnSpanish.Click
        strSetLanguage = "Spanish"
        Using writer As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            writer.WriteLine(strSetLanguage)
        End Using

        DisposeOldControls()
        Me.Controls.Clear()
        Call InitializeComponent()
        formAgreement_Load(e, e)

    End Sub

End Class
