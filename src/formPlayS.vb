Imports System.IO

''' <summary>
''' The single-player slot list. Each slot button is captioned with the player name on line 1 of
''' .\accounts\profileN\profile_N.txt; "n/a" marks an empty slot, offered as a new profile.
''' </summary>
Public Class formPlayS

    Private Sub formPlayS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnSlot1.Text = SlotCaption(1)
        btnSlot2.Text = SlotCaption(2)
        btnSlot3.Text = SlotCaption(3)
    End Sub

    Private Function SlotCaption(slot As Integer) As String
        Dim str As String = File.ReadAllLines(".\accounts\profile" & slot & "\profile_" & slot & ".txt")(0)
        If str = "n/a" Then Return "Slot " & slot & ": New Profile"
        Return "Slot " & slot & ": " & str
    End Function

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

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()
        Me.Dispose()
    End Sub
End Class
