' Shows a localized warning before the mods screen opens. On load it reads the saved language and
' replaces the label and button text. Accepting opens formModsAHW and disposes this form.
Imports System.IO

Public Class formModWarning

    ''' <summary>
    ''' Holds the first line of the language settings file; it is read only during load.
    ''' </summary>
    Dim strLanguage As String

    ''' <summary>
    ''' Although named for a video option, this handles btnAccept, so accepting is the only way this
    ''' form leads to formModsAHW.
    ''' </summary>
    Private Sub btnOptionsVideo_Click(sender As Object, e As EventArgs) Handles btnAccept.Click
        formModsAHW.Show()
        Me.Dispose()
    End Sub

    Private Sub formModWarning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Ensure Language match
        Dim LanguageArray = File.ReadAllLines(".\settings\OptionsLanguage.txt")
        strLanguage = LanguageArray(0)

        ' Comparisons are exact and case-sensitive, so any other value leaves the designer text
        ' unchanged.
        If strLanguage = "German" Then
            Me.lblHeader.Text = "Warnung"
            Me.Label1.Text = "Das Ändern des Spiels kann die gesamte Software instabil machen,"
            Me.Label3.Text = "oder völlig unbrauchbar. Durch Drücken der Schaltfläche Ich stimme zu unten"
            Me.Label2.Text = "Die englische Sprache wird nur über diesen Punkt hinaus unterstützt"
            Me.btnAccept.Text = "Ich nehme an"
        End If
        If strLanguage = "Japanese" Then
            Me.lblHeader.Text = "警告"
            Me.Label1.Text = "ゲームを修正すると、ソフトウェア全体が不安定になり、壊れてしまい、"
            Me.Label3.Text = "または完全に使用できない。下の 同意するボタンを押すと、"
            Me.Label2.Text = "英語はこの点を超えてのみサポートされています"
            Me.btnAccept.Text = "承諾します"
        End If
        If strLanguage = "Spanish" Then
            Me.lblHeader.Text = "Advertencia"
            Me.Label1.Text = "Modificar el juego puede hacer que todo el software sea inestable, roto,"
            Me.Label3.Text = "o completamente inutilizable Al presionar el botón Acepto a continuación,"
            Me.Label2.Text = "El idioma inglés solo es compatible más allá de este punto"
            Me.btnAccept.Text = "Acepto"
        End If
        If strLanguage = "French" Then
            Me.lblHeader.Text = "Attention"
            Me.Label1.Text = "La modification du jeu peut rendre l'ensemble du logiciel instable, cassé,"
            Me.Label3.Text = "ou complètement inutilisable. En appuyant sur le bouton J'accepte ci-dessous, vous"
            Me.Label2.Text = "La langue anglaise est uniquement supportée au-delà de ce point"
            Me.btnAccept.Text = "J'accepte"
        End If
    End Sub
End Class
