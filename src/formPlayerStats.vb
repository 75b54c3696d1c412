Imports System.IO

''' <summary>
''' "More Stats" window of one save slot: shows what .\accounts\profileN\ holds, formatted as the
''' profile screen formats it. formPlayer1Stats, formPlayer2Stats and formPlayer3Stats are this form
''' for slots 1, 2 and 3 (their default instances are what the profile screens show).
''' </summary>
Public Class formPlayerStats
    ReadOnly intSlot As Integer

    Public Sub New(slot As Integer)
        InitializeComponent()
        intSlot = slot
    End Sub

    ''' <summary>
    ''' Dispose closes the window and releases it, so the next "More Stats" gets a fresh instance
    ''' that reads the files again.
    ''' </summary>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Dispose()
    End Sub

    ''' <summary>The first line of one of the slot's files, e.g. ReadStat("profile_level").</summary>
    Private Function ReadStat(strName As String) As String
        Return File.ReadAllLines(".\accounts\profile" & intSlot & "\" & strName & ".txt")(0)
    End Function

    Private Sub formPlayerStats_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strSkill As String = "Skill"
        ' Matching is exact and case-sensitive, as on the profile screens. Any other value keeps
        ' the English designer texts.
        Dim strLanguage As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")(0)
        If strLanguage = "German" Then
            Label1.Text = "Zeit gespielt"
            Label2.Text = "Niveau"
            Label4.Text = "Level Punkte"
            Label5.Text = "Robotermünzen"
            Label6.Text = "Geld"
            Label7.Text = "Geldbonus"
            Label8.Text = "XP Bonus"
            Label9.Text = "Fähigkeiten"
            strSkill = "Fähigkeit"
            btnClose.Text = "Schließen"
        End If
        If strLanguage = "French" Then
            Label1.Text = "Temps joué"
            Label2.Text = "Niveau"
            Label4.Text = "Points de niveau"
            Label5.Text = "Pièces de robot"
            Label6.Text = "Argent"
            Label7.Text = "Bonus d'argent"
            Label8.Text = "XP Prime"
            Label9.Text = "Compétences"
            strSkill = "Compétence"
            btnClose.Text = "Fermer"
        End If
        If strLanguage = "Spanish" Then
            Label1.Text = "Tiempo jugado"
            Label2.Text = "Nivel"
            Label4.Text = "Puntos de nivel"
            Label5.Text = "Monedas de robot"
            Label6.Text = "Dinero"
            Label7.Text = "Bono de dinero"
            Label8.Text = "XP Prima"
            Label9.Text = "Habilidades"
            strSkill = "Habilidad"
            btnClose.Text = "Cerrar"
        End If

        lblProfileName.Text = ReadStat("profile_" & intSlot) & " (Slot " & intSlot & ")"

        ' Whole minutes, shown as the profile screen shows them: 135 gives "2 hour(s), 15 minute(s)".
        Dim iMinutes As Integer = Integer.Parse(ReadStat("profile_timeplayed"))
        Dim iHours As Integer = CInt(Int(iMinutes / 60))
        lblTimePlayed.Text = iHours & " hour(s), " & (iMinutes - iHours * 60) & " minute(s)"

        lblLevel.Text = ReadStat("profile_level")
        lblXP.Text = ReadStat("profile_xp")
        lblLevelPoints.Text = ReadStat("profile_lpoints")
        lblRobotCoins.Text = ReadStat("profile_robotc")
        lblMoneyBonus.Text = "+" & ReadStat("profile_moneybonus")
        lblXPBonus.Text = "+" & ReadStat("profile_xpbonus")

        ' profile_money, profile_money1, profile_money2 and profile_money3 hold the groups of three
        ' digits, highest first. As on the profile screen, leading groups that are not positive are
        ' left out, the first group shown is unpadded and the others are padded to three digits:
        ' 0, 0, 1, 500 gives "1,500".
        Dim iGroups(3) As Integer
        For i As Integer = 0 To 3
            iGroups(i) = Convert.ToInt32(ReadStat("profile_money" & If(i = 0, "", CStr(i))))
        Next
        Dim iFirst As Integer = 0
        Do While iFirst < 3 AndAlso iGroups(iFirst) <= 0
            iFirst += 1
        Loop
        Dim strMoney As String = iGroups(iFirst).ToString()
        For i As Integer = iFirst + 1 To 3
            strMoney &= "," & iGroups(i).ToString().PadLeft(3, "0"c)
        Next

        ' Same five currencies as the profile screen. Any other value leaves the designer text.
        Dim strCurrency As String = File.ReadAllLines(".\settings\OptionsCurrency.txt")(0)
        If strCurrency = "US Dollar" Then lblMoney.Text = "$" & strMoney
        If strCurrency = "Euro" Then lblMoney.Text = "€" & strMoney
        If strCurrency = "Canadian Dollar" Then lblMoney.Text = "CAD " & strMoney
        If strCurrency = "British Pound" Then lblMoney.Text = "£" & strMoney
        If strCurrency = "Japanese Yen" Then lblMoney.Text = "¥" & strMoney

        ' The Reset never writes profile_skill74, so only the skills that have a file are listed.
        For i As Integer = 1 To 100
            If File.Exists(".\accounts\profile" & intSlot & "\profile_skill" & i & ".txt") Then
                lstSkills.Items.Add(strSkill & " " & i & ": " & ReadStat("profile_skill" & i))
            End If
        Next
    End Sub
End Class
