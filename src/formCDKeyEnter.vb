Imports System.IO

''' <summary>
''' Stores the CD-KEY the user types. The key is not judged here: formLogin's check reads
''' .\accounts\CD-KEY.txt the next time the main window loads.
''' </summary>
Public Class formCDKeyEnter

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Using sw As StreamWriter = New StreamWriter(".\accounts\CD-KEY.txt")
            'We are writing to a text 
            sw.WriteLine(txtCDKey.Text)
        End Using
        Dispose()
    End Sub

    Dim strLanguage As String
    Private Sub formCDKeyEnter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strFileSizeText As String() = IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
        strLanguage = strFileSizeText(0)
        If strLanguage = "German" Then
            Label7.Text = "CD-Keys verwalten"
            Label8.Text = "Bitte geben Sie unten Ihren CD-KEY ein und drücken Sie die Speichern-Taste."
            btnSave.Text = "Speichern"
        End If
        If strLanguage = "Japanese" Then
            Label7.Text = "CD-KEYの管理"
            Label8.Text = "以下にCD-KEYを入力して、保存ボタンを押してください。"
            btnSave.Text = "保存"
        End If
        If strLanguage = "French" Then
            Label7.Text = "Gérer les clés CD"
            Label8.Text = "Veuillez entrer votre clé CD ci-dessous et appuyez sur le bouton Enregistrer."
            btnSave.Text = "Enregistrer"
        End If
        If strLanguage = "Spanish" Then
            Label7.Text = "Administrar claves del CD"
            Label8.Text = "Ingrese su clave del CD a continuación y presione el botón Guardar."
            btnSave.Text = "Guardar"
        End If
    End Sub
End Class
