Imports System.IO

''' <summary>
''' The single-player slot list. Each slot button is captioned with the player name on line 1 of
''' .\accounts\profileN\profile_N.txt; "n/a" marks an empty slot, offered as a new profile.
''' </summary>
Public Class formPlayS

    ''' <summary>
    ''' Caption parts that the language branches in Load replace before SlotCaption reads them.
    ''' </summary>
    Private slotText As String = "Slot"
    Private newProfileText As String = "New Profile"

    Private Sub formPlayS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' As on the profile screens: matching is exact, and any other value keeps the English texts.
        Dim RuntimeLangFile As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")(0)
        If RuntimeLangFile = "German" Then
            Label1.Text = "Wählen Sie einen Speicherplatz, um fortzufahren oder ein neues Profil zu beginnen."
            btnBack.Text = "Zurück"
            slotText = "Speicherplatz"
            newProfileText = "Neues Profil"
        End If
        If RuntimeLangFile = "French" Then
            Label1.Text = "Choisissez un emplacement de sauvegarde pour continuer ou commencer un nouveau profil."
            btnBack.Text = "Arrière"
            slotText = "Emplacement"
            newProfileText = "Nouveau profil"
        End If
        If RuntimeLangFile = "Spanish" Then
            Label1.Text = "Elija una ranura de guardado para continuar o empezar un nuevo perfil."
            btnBack.Text = "Espalda"
            slotText = "Ranura"
            newProfileText = "Nuevo perfil"
        End If

        ' These calls come after the language branches so that the captions use the translated
        ' slot and new-profile texts; placed earlier, they would stay in English.
        btnSlot1.Text = SlotCaption(1)
        btnSlot2.Text = SlotCaption(2)
        btnSlot3.Text = SlotCaption(3)
    End Sub

    ''' <summary>
    ''' Builds one slot caption from the first line of that slot's profile file. For slot 2, "n/a"
    ''' gives "Slot 2: New Profile" and "Rex" gives "Slot 2: Rex". A missing file throws, and an
    ''' empty file throws on index 0.
    ''' </summary>
    Private Function SlotCaption(slot As Integer) As String
        Dim str As String = File.ReadAllLines(".\accounts\profile" & slot & "\profile_" & slot & ".txt")(0)
        If str = "n/a" Then Return slotText & " " & slot & ": " & newProfileText
        Return slotText & " " & slot & ": " & str
    End Function

    ''' <summary>
    ''' Each slot button shows the default instance of that slot's profile form and then disposes
    ''' this list, so the next visit reloads the captions.
    ''' </summary>
    Private Sub btnSlot1_Click(sender As Object, e As EventArgs) Handles btnSlot1.Click
        formSProfile1.Show()
        Me.Dispose()
    End Sub

    Private Sub btnSlot2_Click(sender As Object, e As EventArgs) Handles btnSlot2.Click
        formSProfile2.Show()
        Me.Dispose()
    End Sub

    Private Sub btnSlot3_Click(sender As Object, e As EventArgs) Handles btnSlot3.Click
        formSProfile3.Show()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns to the login screen and releases this form.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()
        Me.Dispose()
    End Sub
End Class
