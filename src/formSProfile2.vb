Imports System.IO
Public Class formSProfile2
    ''' <summary>
    ''' Holds the image decoded by Image.FromFile in btnOpenProfile_Click; that handler later puts
    ''' this same object into picProfile, so it is the image that btnSaveProfile_Click writes to
    ''' disk.
    ''' </summary>
    Dim picProfileFile As Image

    ''' <summary>
    ''' Win32 Sleep from kernel32 blocks the calling thread for the given milliseconds; the launch
    ''' handlers call it on the UI thread, so the form does not respond for each 500 ms pause.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Load only arms the timer, so the file loading runs in the first Tick after Load returns and
    ''' the form has begun showing, not inside Load itself.
    ''' </summary>
    Private Sub formSProfile2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The Tick handler turns the timer off as its first step, so this one enable gives exactly
        ' one pass of the setup code.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Does the whole setup in one pass. It records slot 2 as the default, applies the language
    ''' captions, reads the scenario and level name files and fills comboLevel, then either stops at
    ''' the name-entry view or reads every stat file and formats it. Any missing or empty file
    ''' outside a Try throws here, and the controls after that point stay hidden.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling first keeps a slow pass of file reads from being run again by a later tick.
        Timer1.Enabled = False
        ' Picks the first list entry so a launch button clicked without a choice still has an
        ' index; both launch handlers turn index 0 into level 2.
        comboLevel.SelectedIndex = 0

        'TOP SECTION
        Dim strProfileMoney1 As String
        ' The four string/integer pairs hold the money digit groups from profile_money.txt through
        ' profile_money3.txt, most significant first. The integers decide which group leads the
        ' display, and the strings are normalised and zero-padded to build it.
        Dim strProfileMoney2 As String
        Dim strProfileMoney3 As String
        Dim strProfileMoney4 As String
        Dim iProfileMoney1 As Integer
        Dim iProfileMoney2 As Integer
        Dim iProfileMoney3 As Integer
        Dim iProfileMoney4 As Integer
        ' Receives the finished grouped text, for example "1,500", which later gets a currency
        ' prefix.
        Dim strProfileMoney As String

        'default profile
        Dim iDefaultProfile As Integer
        ' The value 2 is this form's slot number; it is written before any other read, so the
        ' default profile changes to slot 2 even if a later read fails.
        iDefaultProfile = 2

        ' StreamWriter with only a path creates or truncates the file, so profile_default.txt ends
        ' up holding just "2" and a line break.
        Using OutputFile3 As New StreamWriter(".\accounts\profile_default.txt")
            OutputFile3.WriteLine(iDefaultProfile)
        End Using

        'LANGUAGE OPTION
        Dim linelanguage As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")(0)

        'GERMAN
        If linelanguage = "German" Then
            'GENERAL INFORMATION
            Label1.Text = "Zeit gespielt"
            ' Each language block only replaces captions. When the first line of
            ' OptionsLanguage.txt is exactly none of "German", "French" or "Spanish", no block
            ' runs and every control keeps its designer caption.
            Label2.Text = "Geld"
            Label3.Text = "Niveau"
            Label6.Text = "Profilbild"
            Label4.Text = "Konto:"
            btnSave.Text = "Änderungen speichern"
            btnRandom.Text = "DEMNÄCHST"
            btnWorldEditor.Text = "Weltredakteur:"
            btnBack.Text = "Zurück"
            btnOptionsRestoreDefaults.Text = "Profil zurücksetzen"
            Label5.Text = "Fortschritt"
            Label7.Text = "Robotermünzen"
            Label9.Text = "Level Punkte"
            Label11.Text = "Geldbonus"
            Label13.Text = "XP Bonus"
            Label15.Text = "Niveau"

            ' btnRandom and btnWorldEditor already received text earlier in this block; these
            ' later assignments are the ones left on screen.
            btnRandom.Text = "Zufällig"
            butComputerBuilder.Text = "Computer erstellen"
            btnWorldEditor.Text = "Welt-Editor"
            GroupBox1.Text = "Game Play (Level wählen)"
            GroupBox3.Text = "Dienstprogramme"
        End If

        ' The three language tests are separate Ifs, not ElseIf. Because they compare one value
        ' against three different strings, at most one block can run.
        If linelanguage = "French" Then
            'GENERAL INFORMATION
            Label1.Text = "Temps joué"
            Label2.Text = "Argent"
            Label3.Text = "Niveau"
            Label6.Text = "Image"
            Label4.Text = "Compte"
            btnSave.Text = "Sauvegarder les modifications"
            btnRandom.Text = "arrive bientôt"
            btnWorldEditor.Text = "Éditeur du monde"
            btnBack.Text = "Arrière"
            btnOptionsRestoreDefaults.Text = "Réinitialiser le profil"
            Label5.Text = "le progrès"
            Label7.Text = "Pièces de robot"
            Label9.Text = "Points de niveau"
            Label11.Text = "Bonus d'argent"
            Label13.Text = "XP Prime"
            Label15.Text = "Niveau"

            ' As in the German block, this second btnRandom and btnWorldEditor text replaces the
            ' one set a few lines up.
            btnRandom.Text = "Partout"
            butComputerBuilder.Text = "Construire un ordinateur"
            btnWorldEditor.Text = "Éditeur mondial"
            GroupBox1.Text = "Jeu Jouer (choisir le niveau)"
            GroupBox3.Text = "Utilitaires"
        End If

        If linelanguage = "Spanish" Then
            'GENERAL INFORMATION
            Label1.Text = "Tiempo jugado"
            Label2.Text = "Dinero"
            Label3.Text = "Nivel"
            Label6.Text = "Foto de perfil"
            Label4.Text = "Cuenta"
            btnSave.Text = "Guardar cambios"
            btnRandom.Text = "PRÓXIMAMENTE"
            btnWorldEditor.Text = "Editor mundial"
            btnBack.Text = "Espalda"
            btnOptionsRestoreDefaults.Text = "Restablecer perfil"
            Label5.Text = "Progreso"
            Label7.Text = "Monedas de robot"
            Label9.Text = "Puntos de nivel"
            Label11.Text = "Bono de dinero"
            Label13.Text = "XP Prima"
            Label15.Text = "Nivel"

            ' Again the later btnRandom and btnWorldEditor assignments win over the ones at the
            ' top of the Spanish block.
            btnRandom.Text = "Aleatorio"
            butComputerBuilder.Text = "Construir computadora"
            btnWorldEditor.Text = "Editor mundial"
            GroupBox1.Text = "Juego (elegir nivel)"
            GroupBox3.Text = "Utilidades"
        End If

        'START LOCAL SCENARIOS FILE LOADING
        Dim line1 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario1Name.txt")(0)
        Dim line2 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario2Name.txt")(0)
        Dim line3 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario3Name.txt")(0)
        Dim line4 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario4Name.txt")(0)
        Dim line5 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario5Name.txt")(0)
        Dim line6 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario6Name.txt")(0)
        Dim line7 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario7Name.txt")(0)
        Dim line8 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario8Name.txt")(0)
        Dim line9 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario9Name.txt")(0)
        Dim line10 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario10Name.txt")(0)
        Dim line11 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario11Name.txt")(0)
        Dim line12 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario12Name.txt")(0)
        Dim line13 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario13Name.txt")(0)
        Dim line14 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario14Name.txt")(0)
        Dim line15 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario15Name.txt")(0)
        Dim line16 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario16Name.txt")(0)
        Dim line17 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario17Name.txt")(0)
        Dim line18 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario18Name.txt")(0)
        Dim line19 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario19Name.txt")(0)
        Dim line20 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario20Name.txt")(0)
        Dim line21 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario21Name.txt")(0)
        Dim line22 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario22Name.txt")(0)
        Dim line23 As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario23Name.txt")(0)
        Dim line24i As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario24Name.txt")(0)
        Dim line25i As String = File.ReadAllLines(".\custom\worlds\scenarios\Scenario25Name.txt")(0)
        'END SCENARIOS FILE LOADING

        'LEVEL LIST LOADING 
        Dim line_1 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level1Name.txt")(0)
        ' Level1Name.txt to Level25Name.txt are read in numeric order, and that order becomes
        ' their order in comboLevel, so renaming or reordering these files changes which entry
        ' sits at which index.
        Dim line_2 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level2Name.txt")(0)
        Dim line_3 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level3Name.txt")(0)
        Dim line_4 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level4Name.txt")(0)
        Dim line_5 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level5Name.txt")(0)
        Dim line_6 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level6Name.txt")(0)
        Dim line_7 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level7Name.txt")(0)
        Dim line_8 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level8Name.txt")(0)
        Dim line_9 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level9Name.txt")(0)
        Dim line_10 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level10Name.txt")(0)
        Dim line_11 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level11Name.txt")(0)
        Dim line_12 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level12Name.txt")(0)
        Dim line_13 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level13Name.txt")(0)
        Dim line_14 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level14Name.txt")(0)
        Dim line_15 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level15Name.txt")(0)
        Dim line_16 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level16Name.txt")(0)
        Dim line_17 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level17Name.txt")(0)
        Dim line_18 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level18Name.txt")(0)
        Dim line_19 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level19Name.txt")(0)
        Dim line_20 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level20Name.txt")(0)
        Dim line_21 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level21Name.txt")(0)
        Dim line_22 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level22Name.txt")(0)
        Dim line_23 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level23Name.txt")(0)
        Dim line_24 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level24Name.txt")(0)
        Dim line_25 As String = File.ReadAllLines(".\custom\worlds\scenarios\Level25Name.txt")(0)
        'END LEVEL LIST LOADING 

        comboLevel.Items.Add(line_1)
        ' Items.Add appends after any entries already in the list. The launch handlers act on
        ' SelectedIndex, not on the entry text, so the position of each name decides the number
        ' written to level.txt.
        comboLevel.Items.Add(line_2)
        comboLevel.Items.Add(line_3)
        comboLevel.Items.Add(line_4)
        comboLevel.Items.Add(line_5)
        comboLevel.Items.Add(line_6)
        comboLevel.Items.Add(line_7)
        comboLevel.Items.Add(line_8)
        comboLevel.Items.Add(line_9)
        comboLevel.Items.Add(line_10)
        comboLevel.Items.Add(line_11)
        comboLevel.Items.Add(line_12)
        comboLevel.Items.Add(line_13)
        comboLevel.Items.Add(line_14)
        comboLevel.Items.Add(line_15)
        comboLevel.Items.Add(line_16)
        comboLevel.Items.Add(line_17)
        comboLevel.Items.Add(line_18)
        comboLevel.Items.Add(line_19)
        comboLevel.Items.Add(line_20)
        comboLevel.Items.Add(line_21)
        comboLevel.Items.Add(line_22)
        comboLevel.Items.Add(line_23)
        comboLevel.Items.Add(line_24)
        comboLevel.Items.Add(line_25)

        'NAME
        Dim linez As String
        ' The first line of profile_2.txt is the slot's player name; the text "n/a" marks an
        ' unused slot, the same marker the reset handler writes and the Back handler checks.
        linez = File.ReadAllLines(".\accounts\profile2\profile_2.txt")(0)
        ' An empty slot shows only the name box, its label and the Save button, then returns
        ' before any stat file is read. A new slot therefore needs only the name file here, and
        ' the stat controls stay hidden until SaveChanges reveals them.
        If linez = "n/a" Then
            btnSave.Visible = True
            txtLocalName.Visible = True
            Label4.Visible = True
            Timer1.Enabled = False
            Exit Sub
        End If
        ' From here the slot has a real name, so the name-entry controls are hidden and the stored
        ' name is shown instead.
        btnSave.Visible = False
        txtLocalName.Visible = False
        Label4.Visible = False
        ' The label adds the slot number to the stored name; a name line "Rook" becomes "Rook
        ' (Slot 2)".
        lblProfileName.Text = linez + " (Slot 2)"

        'GENERAL INFO
        Label1.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        lblTimePlayed.Visible = True
        lblMoney.Visible = True
        lblLevel.Visible = True
        btnOptionsRestoreDefaults.Visible = True
        btnBack.Visible = True
        butStats.Visible = True
        btnExportAccount.Visible = True

        'PICTURE
        picProfile.Visible = True
        btnOpenProfile.Visible = True

        'NEW CONTROLS
        ProgressBar1.Visible = True
        Label7.Visible = True
        Label6.Visible = True
        Label8.Visible = True
        Label9.Visible = True
        Label10.Visible = True
        Label11.Visible = True
        Label12.Visible = True
        Label13.Visible = True
        Panel1.Visible = True
        Label5.Visible = True

        'NEW STUFF
        GroupBox1.Visible = True

        'GET PICTURE
        If lblProfileName.Text = "Profile 2 (NEW)" Then
            ' The label was just set to the stored name plus " (Slot 2)", and the default picture
            ' resource is used when it reads "Profile 2 (NEW)".
            picProfile.Image = My.Resources.Resources.default_profile
        Else
            ' Any failure loading the saved avatar, such as a missing or undecodable
            ' profile_pic.bmp, is caught and replaced by the built-in default picture, so a bad
            ' image never stops the tick.
            Try
                'Load picture from local file
                Dim stream As New FileStream(".\accounts\profile2\profile_pic.bmp", FileMode.Open, FileAccess.Read)
                ' The stream is opened read-only and Image.FromStream decodes whatever format the
                ' bytes hold; the .bmp name does not restrict it.
                picProfile.Image = Image.FromStream(stream)
                stream.Close()
            Catch ex As Exception
                picProfile.Image = My.Resources.Resources.default_profile
            End Try
        End If

        'GET TIME
        Dim iProfileTime As Integer
        ' The file holds a whole number of minutes; Integer.Parse throws on text such as "12.5" or
        ' an empty line, and this read has no Try.
        iProfileTime = Integer.Parse(File.ReadAllLines(".\accounts\profile2\profile_timeplayed.txt")(0))
        Dim Hours As Integer
        Dim Minutes As Integer
        ' Int floors the quotient; for 135 minutes, 135 / 60 = 2.25, so Hours is 2.
        Hours = CInt(Int(iProfileTime / 60))
        ' The remainder is taken by subtraction: 135 - 2 * 60 = 15, giving "2 hour(s), 15
        ' minute(s)".
        Minutes = iProfileTime - (Hours * 60)
        lblTimePlayed.Text = Hours & " hour(s), " & Minutes & " minute(s)"

        'GET LEVEL
        linez = File.ReadAllLines(".\accounts\profile2\profile_level.txt")(0)
        lblLevel.Text = linez
        Dim intLevel As Integer
        ' The level is parsed back out of the label it was just shown in; text that is not a
        ' number makes CInt throw InvalidCastException.
        intLevel = CInt(lblLevel.Text)

        'GET XP BAR
        Dim intProfileXP As Integer
        Dim intProfilePercent As Integer
        intProfileXP = Integer.Parse(File.ReadAllLines(".\accounts\profile2\profile_xp.txt")(0))
        ' The XP needed for the next level is level times 100, and the bar shows the percentage of
        ' it. Level 3 with 150 XP gives 100 * (150 / 300) = 50. CInt rounds halves to even, so
        ' level 4 with 2 XP gives 0.5 and shows 0.
        intProfilePercent = CInt(100 * (intProfileXP / (intLevel * 100)))
        ' Setting Value outside the bar's Minimum to Maximum range throws
        ' ArgumentOutOfRangeException; the catch explains this to the player and pins the bar at
        ' 99 instead of ending the tick.
        Try
            ProgressBar1.Value = intProfilePercent
        Catch ex As Exception
            MessageBox.Show("We detected an issue with the player XP.  This can be caused by using the /more_xp command.  It can be fixed by playing the game and adding / removing items and the game will automatically fix it.", "Computer Repair Simulator - Notice", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ProgressBar1.Value = 99
        End Try

        'GET ROBOT COINS
        Dim iRobotCoins As Integer
        ' Coins are parsed as an integer and written back into Label6, replacing the caption that
        ' the language block gave Label6 earlier in this tick.
        iRobotCoins = Integer.Parse(File.ReadAllLines(".\accounts\profile2\profile_robotc.txt")(0))
        Label6.Text = CStr(iRobotCoins)

        'GET MONEY BONUS
        Dim strMoneyBonus As String
        ' The bonus line is not parsed, only prefixed with "+", so any text in the file is shown
        ' as-is; a stored "0" appears as "+0".
        strMoneyBonus = File.ReadAllLines(".\accounts\profile2\profile_moneybonus.txt")(0)
        Label10.Text = "+" + strMoneyBonus

        'GET XP BONUS
        Dim strXPBonus As String
        ' Same handling as the money bonus: the raw first line of profile_xpbonus.txt is shown
        ' after a plus sign.
        strXPBonus = File.ReadAllLines(".\accounts\profile2\profile_xpbonus.txt")(0)
        Label12.Text = "+" + strXPBonus

        'GET LEVEL POINTS
        Dim iLevelPoints As Integer
        ' Level points are parsed, so a non-integer line throws here, then converted back to text
        ' for Label8.
        iLevelPoints = Integer.Parse(File.ReadAllLines(".\accounts\profile2\profile_lpoints.txt")(0))
        Label8.Text = CStr(iLevelPoints)


        'MONEY CALCULATIONS
        strProfileMoney1 = File.ReadAllLines(".\accounts\profile2\profile_money.txt")(0)
        ' The round trip through Convert.ToInt32 and ToString strips leading zeros and spaces, so
        ' a stored "007" becomes 7 and then "7" before padding adds zeros back where needed.
        iProfileMoney1 = Convert.ToInt32(strProfileMoney1)
        strProfileMoney1 = iProfileMoney1.ToString
        strProfileMoney2 = File.ReadAllLines(".\accounts\profile2\profile_money1.txt")(0)
        iProfileMoney2 = Convert.ToInt32(strProfileMoney2)
        strProfileMoney2 = iProfileMoney2.ToString
        strProfileMoney3 = File.ReadAllLines(".\accounts\profile2\profile_money2.txt")(0)
        iProfileMoney3 = Convert.ToInt32(strProfileMoney3)
        strProfileMoney3 = iProfileMoney3.ToString
        strProfileMoney4 = File.ReadAllLines(".\accounts\profile2\profile_money3.txt")(0)
        iProfileMoney4 = Convert.ToInt32(strProfileMoney4)
        strProfileMoney4 = iProfileMoney4.ToString

        'decide if comma, space, both, or just money hundreds
        If iProfileMoney1 > 0 Then
            'display first set of 3 numbers and use commas
            Dim StringLength1 As Integer
            ' The first group leads the number and is left unpadded; each following group is
            ' padded to three digits so the commas separate true thousands.
            StringLength1 = strProfileMoney2.Length
            ' Only lengths 1 and 2 are padded; a group of three or more digits is kept as written,
            ' so a group value of 1234 prints all four digits.
            If StringLength1 = 2 Then
                strProfileMoney2 = "0" & strProfileMoney2
            End If
            If StringLength1 = 1 Then
                strProfileMoney2 = "00" & strProfileMoney2
            End If
            Dim StringLength2 As Integer
            StringLength2 = strProfileMoney3.Length
            If StringLength2 = 2 Then
                strProfileMoney3 = "0" & strProfileMoney3
            End If
            If StringLength2 = 1 Then
                strProfileMoney3 = "00" & strProfileMoney3
            End If
            Dim StringLength3 As Integer
            StringLength3 = strProfileMoney4.Length
            If StringLength3 = 2 Then
                strProfileMoney4 = "0" & strProfileMoney4
            End If
            If StringLength3 = 1 Then
                strProfileMoney4 = "00" & strProfileMoney4
            End If
            ' With groups 2, 45, 7 and 300 this yields "2,045,007,300".
            strProfileMoney = strProfileMoney1 + "," + strProfileMoney2 + "," + strProfileMoney3 + "," + strProfileMoney4
        Else
            ' When the first group is zero or less it is dropped, and the first group above zero
            ' chooses where the number starts.
            If iProfileMoney2 > 0 Then
                'display next set of 3 numbers and use commas
                Dim StringLength2 As Integer
                StringLength2 = strProfileMoney3.Length
                If StringLength2 = 2 Then
                    strProfileMoney3 = "0" & strProfileMoney3
                End If
                If StringLength2 = 1 Then
                    strProfileMoney3 = "00" & strProfileMoney3
                End If
                Dim StringLength3 As Integer
                StringLength3 = strProfileMoney4.Length
                If StringLength3 = 2 Then
                    strProfileMoney4 = "0" & strProfileMoney4
                End If
                If StringLength3 = 1 Then
                    strProfileMoney4 = "00" & strProfileMoney4
                End If
                ' With groups 0, 12, 5 and 40 this yields "12,005,040"; the leading 12 is not
                ' padded.
                strProfileMoney = strProfileMoney2 + "," + strProfileMoney3 + "," + strProfileMoney4
            Else
                ' With groups 0, 0, 1 and 500, the values the reset handler writes, this yields
                ' "1,500". When all three upper groups are zero or less, the last group is shown
                ' alone and unpadded, so 7 shows as "7".
                If iProfileMoney3 > 0 Then
                    'display next set of 3 numbers and use commas
                    Dim StringLength As Integer
                    StringLength = strProfileMoney4.Length
                    If StringLength = 2 Then
                        strProfileMoney4 = "0" & strProfileMoney4
                    End If
                    If StringLength = 1 Then
                        strProfileMoney4 = "00" & strProfileMoney4
                    End If
                    strProfileMoney = strProfileMoney3 + "," + strProfileMoney4
                Else
                    'display last three numbers only
                    strProfileMoney = strProfileMoney4
                End If
            End If
        End If

        Dim stringcurrency As String
        ' The currency setting only picks a prefix; the digit grouping above is the same for every
        ' currency.
        stringcurrency = File.ReadAllLines(".\settings\OptionsCurrency.txt")(0)
        'depending on style of currency
        If stringcurrency = "US Dollar" Then
            ' The five tests are independent and exact, so a currency line matching none of them
            ' leaves lblMoney with whatever text it had before.
            lblMoney.Text = "$" + strProfileMoney
        End If
        If stringcurrency = "Euro" Then
            lblMoney.Text = "€" + strProfileMoney
        End If
        If stringcurrency = "Canadian Dollar" Then
            lblMoney.Text = "CAD " + strProfileMoney
        End If
        If stringcurrency = "British Pound" Then
            lblMoney.Text = "£" + strProfileMoney
        End If
        If stringcurrency = "Japanese Yen" Then
            lblMoney.Text = "¥" + strProfileMoney
        End If

        'GET GAME MODE / SAVE SLOT NAME
        linez = File.ReadAllLines(".\accounts\profile2\profile_gamemode.txt")(0)

        ' The level picker, the launch buttons and the utilities group appear only when the tick
        ' reaches this point, which means a named slot whose stat files all read and parsed.
        butPrototype.Visible = True
        btnWorldEditor.Visible = True
        btnRandom.Visible = True
        butComputerBuilder.Visible = True
        comboLevel.Visible = True
        Label15.Visible = True
        GroupBox3.Visible = True

    End Sub

    ''' <summary>
    ''' The button only forwards to SaveChanges, which is Public, so other code can run the same
    ''' save without a click.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveChanges()

    End Sub

    ''' <summary>
    ''' Stores the typed name for slot 2 and switches the form from name entry to the full profile
    ''' view. It also writes the default avatar to profile_pic.bmp so a new slot has a picture file
    ''' on disk.
    ''' </summary>
    Public Sub SaveChanges()
        Dim strName As String

        ' The raw text box value is used, so an empty box is accepted and saved as an empty name
        ' line.
        strName = txtLocalName.Text

        'CONTAIN SPACE CHECK
        If txtLocalName.Text.Contains(" ") Then
            ' A name with any space is refused. The box is refilled with "DefaultUser" and the
            ' method returns before writing, so the player must press Save again to store that
            ' suggestion.
            MessageBox.Show("Username may not contain spaces")
            txtLocalName.Text = "DefaultUser"
            strName = "DefaultUser"
            Exit Sub
        End If

        'RECORD NEW NAME IF NEEDED
        Using OutputFile3 As New StreamWriter(".\accounts\profile2\profile_2.txt")
            ' Overwrites the name file; once it holds anything other than "n/a" the tick treats
            ' the slot as in use on the next open.
            OutputFile3.WriteLine(strName)
        End Using
        ' Matches the "name (Slot 2)" form the tick uses, so the label looks the same whether the
        ' name was just saved or loaded.
        lblProfileName.Text = strName + " (Slot 2)"

        'CONTROLS
        btnSave.Visible = False
        txtLocalName.Visible = False
        Label4.Visible = False
        Label1.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        lblTimePlayed.Visible = True
        lblMoney.Visible = True
        lblLevel.Visible = True
        ' The reset button stays hidden after a fresh save, while the tick shows it for a named
        ' slot, so it appears only when the form is opened again.
        btnOptionsRestoreDefaults.Visible = False
        btnBack.Visible = True
        ' The default resource is put in place first so that the Save call below writes it out as
        ' the slot's avatar file.
        picProfile.Image = My.Resources.Resources.default_profile
        picProfile.Visible = True
        btnOpenProfile.Visible = True
        ProgressBar1.Visible = True
        Label7.Visible = True
        Label6.Visible = True
        'END CONTROLS

        'NEW CONTROLS
        Label8.Visible = True
        Label9.Visible = True
        Label10.Visible = True
        Label11.Visible = True
        Label12.Visible = True
        Label13.Visible = True
        Panel1.Visible = True
        Label5.Visible = True
        butStats.Visible = True

        Try
            ' Any save failure, such as a missing profile2 folder, is caught with no message; the
            ' picture buttons then keep their previous visibility.
            picProfile.Image.Save(".\accounts\profile2\profile_pic.bmp", Imaging.ImageFormat.Bmp)
            btnOpenProfile.Visible = True
            btnSaveProfile.Visible = False
        Catch ex As Exception

        End Try

        Dim linez As String
        Dim lineb As String
        ' Both lines are read with no Try. If either file is missing or empty this throws after
        ' the name and picture writes above have already happened, and the launch controls below
        ' stay hidden.
        linez = File.ReadAllLines(".\accounts\SERIAL.txt")(0)
        lineb = File.ReadAllLines(".\accounts\CD-KEY.txt")(0)


        ' These reveal the same launch controls the tick shows at its end, so a slot named in this
        ' session can start a game without reopening the form.
        butPrototype.Visible = True
        btnWorldEditor.Visible = True
        btnRandom.Visible = True
        butComputerBuilder.Visible = True
        comboLevel.Visible = True
        Label15.Visible = True
        GroupBox1.Visible = True
        GroupBox3.Visible = True
    End Sub

    ''' <summary>
    ''' After a Yes answer, rewrites every file of slot 2 to starting values, marks the slot empty
    ''' with "n/a", and returns to formPlayS. A No answer changes nothing.
    ''' </summary>
    Private Sub btnOptionsGeneralRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsRestoreDefaults.Click
        Dim result As DialogResult = MessageBox.Show("Do you want to reset this profile?", "Computer Repair Simulator", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If (result = DialogResult.Yes) Then
            ' The default avatar is read from .\accounts\default_profile.bmp before any file is
            ' written, so if that file is missing the exception stops the reset with the slot
            ' untouched.
            Dim stream As New FileStream(".\accounts\default_profile.bmp", FileMode.Open, FileAccess.Read)
            picProfile.Image = Image.FromStream(stream)
            stream.Close()

            'restore values default
            Dim lineA As String
            Dim lineB As String
            Dim line2 As String
            Dim line3 As String
            Dim line4 As String
            Dim line5 As String
            Dim line6 As String
            Dim line7 As String
            Dim line8 As String
            Dim line9 As String
            Dim line10 As String
            Dim line11 As String
            Dim line12 As String
            Dim line13 As String
            Dim line14 As String
            Dim line15 As String
            Dim varBonus As String
            Dim varPx As String
            Dim varAssets As String

            'VARIABLES
            lineA = "n/a"
            lineB = "0"
            line2 = "0"
            line3 = "0"
            ' line4 and line5 go to profile_money2.txt and profile_money3.txt, so the next display
            ' of this slot, once named, shows 1,500 with the currency prefix.
            line4 = "1"
            line5 = "500"
            line6 = "10060"
            ' Level 1 with the XP value 1 from line10 gives 100 * (1 / 100) = 1 percent on the bar
            ' next time.
            line7 = "1"
            line8 = "210"
            line9 = "Level Editor"
            line10 = "1"
            line11 = "225"
            line12 = "0"
            line13 = "588"
            line14 = "0"
            line15 = "1"
            varBonus = "0"
            varPx = "10"
            varAssets = "-1"

            'DERUSTIFIER VALUES (A1-A30)
            Using OutputFile As New StreamWriter(".\accounts\profile2\a1.txt")
                ' a1.txt through a30.txt each receive "0"; every Using block creates or truncates
                ' its file, and the profile2 folder must already exist or the constructor throws
                ' partway through the reset.
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a2.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a3.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a4.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a5.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a6.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a7.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a8.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a9.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a10.txt")
                OutputFile.WriteLine(lineB)
            End Using

            Using OutputFile As New StreamWriter(".\accounts\profile2\a11.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a12.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a13.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a14.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a15.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a16.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a17.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a18.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a19.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a20.txt")
                OutputFile.WriteLine(lineB)
            End Using

            Using OutputFile As New StreamWriter(".\accounts\profile2\a21.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a22.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a23.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a24.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a25.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a26.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a27.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a28.txt")
                OutputFile.WriteLine(lineB)
            End Using
            Using OutputFile As New StreamWriter(".\accounts\profile2\a29.txt")
                OutputFile.WriteLine(lineB)
            End Using

            Using OutputFile As New StreamWriter(".\accounts\profile2\a30.txt")
                OutputFile.WriteLine(lineB)
            End Using

            'ACCOUNT INFORMATION
            Using OutputFile As New StreamWriter(".\accounts\profile2\profile_2.txt")
                ' Writing "n/a" here is what makes both the tick and the Back handler treat slot 2
                ' as unused from now on.
                OutputFile.WriteLine(lineA)
            End Using
            ' The assets count is reset to -1, not 0.
            Using OutputFile As New StreamWriter(".\accounts\profile2\profile_assets.txt")
                OutputFile.WriteLine(varAssets)
            End Using
            ' Zero minutes shows as "0 hour(s), 0 minute(s)" after the slot is named again.
            Using OutputFile As New StreamWriter(".\accounts\profile2\profile_timeplayed.txt")
                OutputFile.WriteLine(lineB)
            End Using

            'MONEY VARIABLES
            Using OutputFile6 As New StreamWriter(".\accounts\profile2\profile_money.txt")
                ' The money files are written in group order, most significant first, the same
                ' order the tick reads them.
                OutputFile6.WriteLine(line2)
            End Using
            Using OutputFile7 As New StreamWriter(".\accounts\profile2\profile_money1.txt")
                OutputFile7.WriteLine(line3)
            End Using
            Using OutputFile8 As New StreamWriter(".\accounts\profile2\profile_money2.txt")
                OutputFile8.WriteLine(line4)
            End Using
            Using OutputFile9 As New StreamWriter(".\accounts\profile2\profile_money3.txt")
                OutputFile9.WriteLine(line5)
            End Using
            Using OutputFile10 As New StreamWriter(".\accounts\profile2\profile_money4.txt")
                ' profile_money4.txt receives line6; the tick reads only profile_money.txt through
                ' profile_money3.txt, so this value does not show on this form.
                OutputFile10.WriteLine(line6)
            End Using

            'OTHER STATS
            Using OutputFile11 As New StreamWriter(".\accounts\profile2\profile_level.txt")
                ' Level, game mode, XP and level points are reset next, with the auth files
                ' written in between.
                OutputFile11.WriteLine(line7)
            End Using
            Using OutputFile11aa As New StreamWriter(".\accounts\profile2\profile_auth4Rzl.txt")
                OutputFile11aa.WriteLine(line8)
            End Using
            Using OutputFile11b As New StreamWriter(".\accounts\profile2\profile_gamemode.txt")
                OutputFile11b.WriteLine(line9)
            End Using
            Using OutputFile12 As New StreamWriter(".\accounts\profile2\profile_xp.txt")
                OutputFile12.WriteLine(line10)
            End Using
            Using OutputFile13 As New StreamWriter(".\accounts\profile2\profile_auth4crzy.txt")
                OutputFile13.WriteLine(line11)
            End Using
            Using OutputFile13aa As New StreamWriter(".\accounts\profile2\profile_lpoints.txt")
                OutputFile13aa.WriteLine(line12)
            End Using
            Using OutputFile13a As New StreamWriter(".\accounts\profile2\profile_auth4brzy.txt")
                OutputFile13a.WriteLine(line13)
            End Using

            'SKILLS VARIABLES
            Using OutputFile17 As New StreamWriter(".\accounts\profile2\profile_skill1.txt")
                ' Every skill file written in this run of blocks gets line14, the text "0".
                OutputFile17.WriteLine(line14)
            End Using
            Using OutputFile18 As New StreamWriter(".\accounts\profile2\profile_skill2.txt")
                OutputFile18.WriteLine(line14)
            End Using
            Using OutputFile19 As New StreamWriter(".\accounts\profile2\profile_skill3.txt")
                OutputFile19.WriteLine(line14)
            End Using
            Using OutputFile20 As New StreamWriter(".\accounts\profile2\profile_skill4.txt")
                OutputFile20.WriteLine(line14)
            End Using

            Using OutputFile21 As New StreamWriter(".\accounts\profile2\profile_skill5.txt")
                OutputFile21.WriteLine(line14)
            End Using
            Using OutputFile22 As New StreamWriter(".\accounts\profile2\profile_skill6.txt")
                OutputFile22.WriteLine(line14)
            End Using
            Using OutputFile23 As New StreamWriter(".\accounts\profile2\profile_skill7.txt")
                OutputFile23.WriteLine(line14)
            End Using
            Using OutputFile24 As New StreamWriter(".\accounts\profile2\profile_skill8.txt")
                OutputFile24.WriteLine(line14)
            End Using

            Using OutputFile25 As New StreamWriter(".\accounts\profile2\profile_skill9.txt")
                OutputFile25.WriteLine(line14)
            End Using
            Using OutputFile26 As New StreamWriter(".\accounts\profile2\profile_skill10.txt")
                OutputFile26.WriteLine(line14)
            End Using
            Using OutputFile27 As New StreamWriter(".\accounts\profile2\profile_skill11.txt")
                OutputFile27.WriteLine(line14)
            End Using
            Using OutputFile28 As New StreamWriter(".\accounts\profile2\profile_skill12.txt")
                OutputFile28.WriteLine(line14)
            End Using

            Using OutputFile29 As New StreamWriter(".\accounts\profile2\profile_skill13.txt")
                OutputFile29.WriteLine(line14)
            End Using
            Using OutputFile30 As New StreamWriter(".\accounts\profile2\profile_skill14.txt")
                OutputFile30.WriteLine(line14)
            End Using
            Using OutputFile31 As New StreamWriter(".\accounts\profile2\profile_skill15.txt")
                OutputFile31.WriteLine(line14)
            End Using
            Using OutputFile32 As New StreamWriter(".\accounts\profile2\profile_skill16.txt")
                OutputFile32.WriteLine(line14)
            End Using
            Using OutputFile33 As New StreamWriter(".\accounts\profile2\profile_skill17.txt")
                OutputFile33.WriteLine(line14)
            End Using
            Using OutputFile34 As New StreamWriter(".\accounts\profile2\profile_skill18.txt")
                OutputFile34.WriteLine(line14)
            End Using
            Using OutputFile35 As New StreamWriter(".\accounts\profile2\profile_skill19.txt")
                OutputFile35.WriteLine(line14)
            End Using
            Using OutputFile36 As New StreamWriter(".\accounts\profile2\profile_skill20.txt")
                OutputFile36.WriteLine(line14)
            End Using
            Using OutputFile37 As New StreamWriter(".\accounts\profile2\profile_skill21.txt")
                OutputFile37.WriteLine(line14)
            End Using
            Using OutputFile38 As New StreamWriter(".\accounts\profile2\profile_skill22.txt")
                OutputFile38.WriteLine(line14)
            End Using
            Using OutputFile39 As New StreamWriter(".\accounts\profile2\profile_skill23.txt")
                OutputFile39.WriteLine(line14)
            End Using
            Using OutputFile40 As New StreamWriter(".\accounts\profile2\profile_skill24.txt")
                OutputFile40.WriteLine(line14)
            End Using

            Using OutputFile41 As New StreamWriter(".\accounts\profile2\profile_skill25.txt")
                OutputFile41.WriteLine(line14)
            End Using
            Using OutputFile42 As New StreamWriter(".\accounts\profile2\profile_skill26.txt")
                OutputFile42.WriteLine(line14)
            End Using
            Using OutputFile43 As New StreamWriter(".\accounts\profile2\profile_skill27.txt")
                OutputFile43.WriteLine(line14)
            End Using
            Using OutputFile44 As New StreamWriter(".\accounts\profile2\profile_skill28.txt")
                OutputFile44.WriteLine(line14)
            End Using
            Using OutputFile45 As New StreamWriter(".\accounts\profile2\profile_skill29.txt")
                OutputFile45.WriteLine(line14)
            End Using
            Using OutputFile46 As New StreamWriter(".\accounts\profile2\profile_skill30.txt")
                OutputFile46.WriteLine(line14)
            End Using
            Using OutputFile47 As New StreamWriter(".\accounts\profile2\profile_skill31.txt")
                OutputFile47.WriteLine(line14)
            End Using
            Using OutputFile48 As New StreamWriter(".\accounts\profile2\profile_skill32.txt")
                OutputFile48.WriteLine(line14)
            End Using
            Using OutputFile49 As New StreamWriter(".\accounts\profile2\profile_skill33.txt")
                OutputFile49.WriteLine(line14)
            End Using
            Using OutputFile50 As New StreamWriter(".\accounts\profile2\profile_skill34.txt")
                OutputFile50.WriteLine(line14)
            End Using
            Using OutputFile51 As New StreamWriter(".\accounts\profile2\profile_skill35.txt")
                OutputFile51.WriteLine(line14)
            End Using
            Using OutputFile52 As New StreamWriter(".\accounts\profile2\profile_skill36.txt")
                OutputFile52.WriteLine(line14)
            End Using
            Using OutputFile53 As New StreamWriter(".\accounts\profile2\profile_skill37.txt")
                OutputFile53.WriteLine(line14)
            End Using
            Using OutputFile54 As New StreamWriter(".\accounts\profile2\profile_skill38.txt")
                OutputFile54.WriteLine(line14)
            End Using
            Using OutputFile55 As New StreamWriter(".\accounts\profile2\profile_skill39.txt")
                OutputFile55.WriteLine(line14)
            End Using
            Using OutputFile56 As New StreamWriter(".\accounts\profile2\profile_skill40.txt")
                OutputFile56.WriteLine(line14)
            End Using
            Using OutputFile57 As New StreamWriter(".\accounts\profile2\profile_skill41.txt")
                OutputFile57.WriteLine(line14)
            End Using
            Using OutputFile58 As New StreamWriter(".\accounts\profile2\profile_skill42.txt")
                OutputFile58.WriteLine(line14)
            End Using
            Using OutputFile59 As New StreamWriter(".\accounts\profile2\profile_skill43.txt")
                OutputFile59.WriteLine(line14)
            End Using
            Using OutputFile60 As New StreamWriter(".\accounts\profile2\profile_skill44.txt")
                OutputFile60.WriteLine(line14)
            End Using
            Using OutputFile61 As New StreamWriter(".\accounts\profile2\profile_skill45.txt")
                OutputFile61.WriteLine(line14)
            End Using
            Using OutputFile62 As New StreamWriter(".\accounts\profile2\profile_skill46.txt")
                OutputFile62.WriteLine(line14)
            End Using
            Using OutputFile63 As New StreamWriter(".\accounts\profile2\profile_skill47.txt")
                OutputFile63.WriteLine(line14)
            End Using
            Using OutputFile64 As New StreamWriter(".\accounts\profile2\profile_skill48.txt")
                OutputFile64.WriteLine(line14)
            End Using
            Using OutputFile65 As New StreamWriter(".\accounts\profile2\profile_skill49.txt")
                OutputFile65.WriteLine(line14)
            End Using
            Using OutputFile66 As New StreamWriter(".\accounts\profile2\profile_skill50.txt")
                OutputFile66.WriteLine(line14)
            End Using
            Using OutputFile67 As New StreamWriter(".\accounts\profile2\profile_skill51.txt")
                OutputFile67.WriteLine(line14)
            End Using
            Using OutputFile68 As New StreamWriter(".\accounts\profile2\profile_skill52.txt")
                OutputFile68.WriteLine(line14)
            End Using
            Using OutputFile69 As New StreamWriter(".\accounts\profile2\profile_skill53.txt")
                OutputFile69.WriteLine(line14)
            End Using
            Using OutputFile70 As New StreamWriter(".\accounts\profile2\profile_skill54.txt")
                OutputFile70.WriteLine(line14)
            End Using
            Using OutputFile71 As New StreamWriter(".\accounts\profile2\profile_skill55.txt")
                OutputFile71.WriteLine(line14)
            End Using
            Using OutputFile72 As New StreamWriter(".\accounts\profile2\profile_skill56.txt")
                OutputFile72.WriteLine(line14)
            End Using
            Using OutputFile73 As New StreamWriter(".\accounts\profile2\profile_skill57.txt")
                OutputFile73.WriteLine(line14)
            End Using
            Using OutputFile74 As New StreamWriter(".\accounts\profile2\profile_skill58.txt")
                OutputFile74.WriteLine(line14)
            End Using
            Using OutputFile75 As New StreamWriter(".\accounts\profile2\profile_skill59.txt")
                OutputFile75.WriteLine(line14)
            End Using
            Using OutputFile76 As New StreamWriter(".\accounts\profile2\profile_skill60.txt")
                OutputFile76.WriteLine(line14)
            End Using
            Using OutputFile77 As New StreamWriter(".\accounts\profile2\profile_skill61.txt")
                OutputFile77.WriteLine(line14)
            End Using
            Using OutputFile78 As New StreamWriter(".\accounts\profile2\profile_skill62.txt")
                OutputFile78.WriteLine(line14)
            End Using
            Using OutputFile79 As New StreamWriter(".\accounts\profile2\profile_skill63.txt")
                OutputFile79.WriteLine(line14)
            End Using
            Using OutputFile80 As New StreamWriter(".\accounts\profile2\profile_skill64.txt")
                OutputFile80.WriteLine(line14)
            End Using
            Using OutputFile81 As New StreamWriter(".\accounts\profile2\profile_skill65.txt")
                OutputFile81.WriteLine(line14)
            End Using
            Using OutputFile82 As New StreamWriter(".\accounts\profile2\profile_skill66.txt")
                OutputFile82.WriteLine(line14)
            End Using
            Using OutputFile83 As New StreamWriter(".\accounts\profile2\profile_skill67.txt")
                OutputFile83.WriteLine(line14)
            End Using
            Using OutputFile84 As New StreamWriter(".\accounts\profile2\profile_skill68.txt")
                OutputFile84.WriteLine(line14)
            End Using
            Using OutputFile85 As New StreamWriter(".\accounts\profile2\profile_skill69.txt")
                OutputFile85.WriteLine(line14)
            End Using
            Using OutputFile86 As New StreamWriter(".\accounts\profile2\profile_skill70.txt")
                OutputFile86.WriteLine(line14)
            End Using
            Using OutputFile87 As New StreamWriter(".\accounts\profile2\profile_skill71.txt")
                OutputFile87.WriteLine(line14)
            End Using
            Using OutputFile88 As New StreamWriter(".\accounts\profile2\profile_skill72.txt")
                OutputFile88.WriteLine(line14)
            End Using
            Using OutputFile90 As New StreamWriter(".\accounts\profile2\profile_skill73.txt")
                OutputFile90.WriteLine(line14)
            End Using
            Using OutputFile91 As New StreamWriter(".\accounts\profile2\profile_skill75.txt")
                OutputFile91.WriteLine(line14)
            End Using
            Using OutputFile92 As New StreamWriter(".\accounts\profile2\profile_skill76.txt")
                OutputFile92.WriteLine(line14)
            End Using
            Using OutputFile93 As New StreamWriter(".\accounts\profile2\profile_skill77.txt")
                OutputFile93.WriteLine(line14)
            End Using
            Using OutputFile94 As New StreamWriter(".\accounts\profile2\profile_skill78.txt")
                OutputFile94.WriteLine(line14)
            End Using
            Using OutputFile95 As New StreamWriter(".\accounts\profile2\profile_skill79.txt")
                OutputFile95.WriteLine(line14)
            End Using
            Using OutputFile96 As New StreamWriter(".\accounts\profile2\profile_skill80.txt")
                OutputFile96.WriteLine(line14)
            End Using
            Using OutputFile97 As New StreamWriter(".\accounts\profile2\profile_skill81.txt")
                OutputFile97.WriteLine(line14)
            End Using
            Using OutputFile98 As New StreamWriter(".\accounts\profile2\profile_skill82.txt")
                OutputFile98.WriteLine(line14)
            End Using
            Using OutputFile99 As New StreamWriter(".\accounts\profile2\profile_skill83.txt")
                OutputFile99.WriteLine(line14)
            End Using
            Using OutputFile100 As New StreamWriter(".\accounts\profile2\profile_skill84.txt")
                OutputFile100.WriteLine(line14)
            End Using
            Using OutputFile101 As New StreamWriter(".\accounts\profile2\profile_skill85.txt")
                OutputFile101.WriteLine(line14)
            End Using
            Using OutputFile102 As New StreamWriter(".\accounts\profile2\profile_skill86.txt")
                OutputFile102.WriteLine(line14)
            End Using
            Using OutputFile103 As New StreamWriter(".\accounts\profile2\profile_skill87.txt")
                OutputFile103.WriteLine(line14)
            End Using
            Using OutputFile104 As New StreamWriter(".\accounts\profile2\profile_skill88.txt")
                OutputFile104.WriteLine(line14)
            End Using
            Using OutputFile105 As New StreamWriter(".\accounts\profile2\profile_skill89.txt")
                OutputFile105.WriteLine(line14)
            End Using
            Using OutputFile106 As New StreamWriter(".\accounts\profile2\profile_skill90.txt")
                OutputFile106.WriteLine(line14)
            End Using
            Using OutputFile107 As New StreamWriter(".\accounts\profile2\profile_skill91.txt")
                OutputFile107.WriteLine(line14)
            End Using
            Using OutputFile108 As New StreamWriter(".\accounts\profile2\profile_skill92.txt")
                OutputFile108.WriteLine(line14)
            End Using
            Using OutputFile109 As New StreamWriter(".\accounts\profile2\profile_skill93.txt")
                OutputFile109.WriteLine(line14)
            End Using
            Using OutputFile110 As New StreamWriter(".\accounts\profile2\profile_skill94.txt")
                OutputFile110.WriteLine(line14)
            End Using
            Using OutputFile111 As New StreamWriter(".\accounts\profile2\profile_skill95.txt")
                OutputFile111.WriteLine(line14)
            End Using
            Using OutputFile112 As New StreamWriter(".\accounts\profile2\profile_skill96.txt")
                OutputFile112.WriteLine(line14)
            End Using
            Using OutputFile113 As New StreamWriter(".\accounts\profile2\profile_skill97.txt")
                OutputFile113.WriteLine(line14)
            End Using
            Using OutputFile114 As New StreamWriter(".\accounts\profile2\profile_skill98.txt")
                OutputFile114.WriteLine(line14)
            End Using
            Using OutputFile115 As New StreamWriter(".\accounts\profile2\profile_skill99.txt")
                OutputFile115.WriteLine(line14)
            End Using
            Using OutputFile116 As New StreamWriter(".\accounts\profile2\profile_skill100.txt")
                OutputFile116.WriteLine(line14)
            End Using
            Using OutputFile122 As New StreamWriter(".\accounts\profile2\profile_auth5drzy.txt")
                ' line15 goes to the auth5 file, separate from the auth4 files written above.
                OutputFile122.WriteLine(line15)
            End Using
            Using OutputFile123 As New StreamWriter(".\accounts\profile2\profile_xpbonus.txt")
                ' The XP bonus, money bonus and robot coin files all get varBonus "0", and each px
                ' file gets varPx; a later profile view shows "+0", "+0" and 0 coins.
                OutputFile123.WriteLine(varBonus)
            End Using
            Using OutputFile124 As New StreamWriter(".\accounts\profile2\profile_px14.txt")
                OutputFile124.WriteLine(varPx)
            End Using
            Using OutputFile125 As New StreamWriter(".\accounts\profile2\profile_moneybonus.txt")
                OutputFile125.WriteLine(varBonus)
            End Using
            Using OutputFile126 As New StreamWriter(".\accounts\profile2\profile_px15.txt")
                OutputFile126.WriteLine(varPx)
            End Using
            Using OutputFile127 As New StreamWriter(".\accounts\profile2\profile_robotc.txt")
                OutputFile127.WriteLine(varBonus)
            End Using
            Using OutputFile128 As New StreamWriter(".\accounts\profile2\profile_px16.txt")
                OutputFile128.WriteLine(varPx)
            End Using

            'DROPPED ITEMS LISTS CLEAR
            'drop1
            Using OutputFile129 As New StreamWriter(".\accounts\profile2\droppeditem1Data.txt")
                ' Each dropped-item data file gets a single "0" line; the drop comments group the
                ' files but every file is written on its own.
                OutputFile129.WriteLine(lineB)
            End Using
            Using OutputFile129a As New StreamWriter(".\accounts\profile2\droppeditem2Data.txt")
                OutputFile129a.WriteLine(lineB)
            End Using

            'drop2
            Using OutputFile130 As New StreamWriter(".\accounts\profile2\droppeditem3Data.txt")
                OutputFile130.WriteLine(lineB)
            End Using
            Using OutputFile131 As New StreamWriter(".\accounts\profile2\droppeditem4Data.txt")
                OutputFile131.WriteLine(lineB)
            End Using

            'drop3
            Using OutputFile132 As New StreamWriter(".\accounts\profile2\droppeditem5Data.txt")
                OutputFile132.WriteLine(lineB)
            End Using
            Using OutputFile133 As New StreamWriter(".\accounts\profile2\droppeditem6Data.txt")
                OutputFile133.WriteLine(lineB)
            End Using
            Using OutputFile134 As New StreamWriter(".\accounts\profile2\droppeditem7Data.txt")
                OutputFile134.WriteLine(lineB)
            End Using

            'drop4
            Using OutputFile135 As New StreamWriter(".\accounts\profile2\droppeditem8Data.txt")
                OutputFile135.WriteLine(lineB)
            End Using
            Using OutputFile136 As New StreamWriter(".\accounts\profile2\droppeditem9Data.txt")
                OutputFile136.WriteLine(lineB)
            End Using

            'drop5
            Using OutputFile137 As New StreamWriter(".\accounts\profile2\droppeditem10Data.txt")
                OutputFile137.WriteLine(lineB)
            End Using
            Using OutputFile138 As New StreamWriter(".\accounts\profile2\droppeditem11Data.txt")
                OutputFile138.WriteLine(lineB)
            End Using
            Using OutputFile139 As New StreamWriter(".\accounts\profile2\droppeditem12Data.txt")
                OutputFile139.WriteLine(lineB)
            End Using

            'drop6
            Using OutputFile140 As New StreamWriter(".\accounts\profile2\droppeditem13Data.txt")
                OutputFile140.WriteLine(lineB)
            End Using
            Using OutputFile141 As New StreamWriter(".\accounts\profile2\droppeditem14Data.txt")
                OutputFile141.WriteLine(lineB)
            End Using
            Using OutputFile142 As New StreamWriter(".\accounts\profile2\droppeditem15Data.txt")
                OutputFile142.WriteLine(lineB)
            End Using

            'drop7
            Using OutputFile143 As New StreamWriter(".\accounts\profile2\droppeditem16Data.txt")
                OutputFile143.WriteLine(lineB)
            End Using
            Using OutputFile144 As New StreamWriter(".\accounts\profile2\droppeditem17Data.txt")
                OutputFile144.WriteLine(lineB)
            End Using

            'drop8
            Using OutputFile145 As New StreamWriter(".\accounts\profile2\droppeditem18Data.txt")
                OutputFile145.WriteLine(lineB)
            End Using
            Using OutputFile146 As New StreamWriter(".\accounts\profile2\droppeditem19Data.txt")
                OutputFile146.WriteLine(lineB)
            End Using

            'drop9
            Using OutputFile147 As New StreamWriter(".\accounts\profile2\droppeditem20Data.txt")
                OutputFile147.WriteLine(lineB)
            End Using
            Using OutputFile148 As New StreamWriter(".\accounts\profile2\droppeditem21Data.txt")
                OutputFile148.WriteLine(lineB)
            End Using
            Using OutputFile149 As New StreamWriter(".\accounts\profile2\droppeditem22Data.txt")
                OutputFile149.WriteLine(lineB)
            End Using

            'drop10
            Using OutputFile150 As New StreamWriter(".\accounts\profile2\droppeditem23Data.txt")
                OutputFile150.WriteLine(lineB)
            End Using
            Using OutputFile151 As New StreamWriter(".\accounts\profile2\droppeditem24Data.txt")
                OutputFile151.WriteLine(lineB)
            End Using
            Using OutputFile152 As New StreamWriter(".\accounts\profile2\droppeditem25Data.txt")
                OutputFile152.WriteLine(lineB)
            End Using

            'drop11
            Using OutputFile153 As New StreamWriter(".\accounts\profile2\droppeditem26Data.txt")
                OutputFile153.WriteLine(lineB)
            End Using
            Using OutputFile154 As New StreamWriter(".\accounts\profile2\droppeditem27Data.txt")
                OutputFile154.WriteLine(lineB)
            End Using

            'drop12
            Using OutputFile155 As New StreamWriter(".\accounts\profile2\droppeditem28Data.txt")
                OutputFile155.WriteLine(lineB)
            End Using
            Using OutputFile156 As New StreamWriter(".\accounts\profile2\droppeditem29Data.txt")
                OutputFile156.WriteLine(lineB)
            End Using
            Using OutputFile157 As New StreamWriter(".\accounts\profile2\droppeditem30Data.txt")
                OutputFile157.WriteLine(lineB)
            End Using

            'drop13
            Using OutputFile158 As New StreamWriter(".\accounts\profile2\droppeditem31Data.txt")
                OutputFile158.WriteLine(lineB)
            End Using
            Using OutputFile159 As New StreamWriter(".\accounts\profile2\droppeditem32Data.txt")
                OutputFile159.WriteLine(lineB)
            End Using

            'drop14
            Using OutputFile160 As New StreamWriter(".\accounts\profile2\droppeditem33Data.txt")
                OutputFile160.WriteLine(lineB)
            End Using
            Using OutputFile161 As New StreamWriter(".\accounts\profile2\droppeditem34Data.txt")
                OutputFile161.WriteLine(lineB)
            End Using
            Using OutputFile162 As New StreamWriter(".\accounts\profile2\droppeditem35Data.txt")
                OutputFile162.WriteLine(lineB)
            End Using

            'drop15
            Using OutputFile163 As New StreamWriter(".\accounts\profile2\droppeditem36Data.txt")
                OutputFile163.WriteLine(lineB)
            End Using
            Using OutputFile164 As New StreamWriter(".\accounts\profile2\droppeditem37Data.txt")
                OutputFile164.WriteLine(lineB)
            End Using

            'drop16
            Using OutputFile165 As New StreamWriter(".\accounts\profile2\droppeditem38Data.txt")
                OutputFile165.WriteLine(lineB)
            End Using
            Using OutputFile166 As New StreamWriter(".\accounts\profile2\droppeditem39Data.txt")
                OutputFile166.WriteLine(lineB)
            End Using

            'drop17
            Using OutputFile167 As New StreamWriter(".\accounts\profile2\droppeditem40Data.txt")
                OutputFile167.WriteLine(lineB)
            End Using
            Using OutputFile168 As New StreamWriter(".\accounts\profile2\droppeditem41Data.txt")
                OutputFile168.WriteLine(lineB)
            End Using
            Using OutputFile169 As New StreamWriter(".\accounts\profile2\droppeditem42Data.txt")
                OutputFile169.WriteLine(lineB)
            End Using

            'drop18
            Using OutputFile170 As New StreamWriter(".\accounts\profile2\droppeditem43Data.txt")
                OutputFile170.WriteLine(lineB)
            End Using
            Using OutputFile171 As New StreamWriter(".\accounts\profile2\droppeditem44Data.txt")
                OutputFile171.WriteLine(lineB)
            End Using
            Using OutputFile172 As New StreamWriter(".\accounts\profile2\droppeditem45Data.txt")
                OutputFile172.WriteLine(lineB)
            End Using

            'drop19
            Using OutputFile173 As New StreamWriter(".\accounts\profile2\droppeditem46Data.txt")
                OutputFile173.WriteLine(lineB)
            End Using
            Using OutputFile174 As New StreamWriter(".\accounts\profile2\droppeditem47Data.txt")
                OutputFile174.WriteLine(lineB)
            End Using

            'drop20
            Using OutputFile175 As New StreamWriter(".\accounts\profile2\droppeditem48Data.txt")
                OutputFile175.WriteLine(lineB)
            End Using
            Using OutputFile176 As New StreamWriter(".\accounts\profile2\droppeditem49Data.txt")
                OutputFile176.WriteLine(lineB)
            End Using
            Using OutputFile177 As New StreamWriter(".\accounts\profile2\droppeditem50Data.txt")
                OutputFile177.WriteLine(lineB)
            End Using

            'drop21
            Using OutputFile178 As New StreamWriter(".\accounts\profile2\droppeditem51Data.txt")
                OutputFile178.WriteLine(lineB)
            End Using
            Using OutputFile179 As New StreamWriter(".\accounts\profile2\droppeditem52Data.txt")
                OutputFile179.WriteLine(lineB)
            End Using

            'drop22
            Using OutputFile180 As New StreamWriter(".\accounts\profile2\droppeditem53Data.txt")
                OutputFile180.WriteLine(lineB)
            End Using
            Using OutputFile181 As New StreamWriter(".\accounts\profile2\droppeditem54Data.txt")
                OutputFile181.WriteLine(lineB)
            End Using
            Using OutputFile182 As New StreamWriter(".\accounts\profile2\droppeditem55Data.txt")
                OutputFile182.WriteLine(lineB)
            End Using

            'drop23
            Using OutputFile183 As New StreamWriter(".\accounts\profile2\droppeditem56Data.txt")
                OutputFile183.WriteLine(lineB)
            End Using
            Using OutputFile184 As New StreamWriter(".\accounts\profile2\droppeditem57Data.txt")
                OutputFile184.WriteLine(lineB)
            End Using

            'drop24
            Using OutputFile185 As New StreamWriter(".\accounts\profile2\droppeditem58Data.txt")
                OutputFile185.WriteLine(lineB)
            End Using
            Using OutputFile186 As New StreamWriter(".\accounts\profile2\droppeditem59Data.txt")
                OutputFile186.WriteLine(lineB)
            End Using

            'drop25
            Using OutputFile187 As New StreamWriter(".\accounts\profile2\droppeditem60Data.txt")
                OutputFile187.WriteLine(lineB)
            End Using
            Using OutputFile188 As New StreamWriter(".\accounts\profile2\droppeditem61Data.txt")
                OutputFile188.WriteLine(lineB)
            End Using
            Using OutputFile189 As New StreamWriter(".\accounts\profile2\droppeditem62Data.txt")
                OutputFile189.WriteLine(lineB)
            End Using

            'drop26
            Using OutputFile190 As New StreamWriter(".\accounts\profile2\droppeditem63Data.txt")
                OutputFile190.WriteLine(lineB)
            End Using
            Using OutputFile191 As New StreamWriter(".\accounts\profile2\droppeditem64Data.txt")
                OutputFile191.WriteLine(lineB)
            End Using

            'drop27
            Using OutputFile192 As New StreamWriter(".\accounts\profile2\droppeditem65Data.txt")
                OutputFile192.WriteLine(lineB)
            End Using
            Using OutputFile193 As New StreamWriter(".\accounts\profile2\droppeditem66Data.txt")
                OutputFile193.WriteLine(lineB)
            End Using
            Using OutputFile194 As New StreamWriter(".\accounts\profile2\droppeditem67Data.txt")
                OutputFile194.WriteLine(lineB)
            End Using

            'drop28
            Using OutputFile195 As New StreamWriter(".\accounts\profile2\droppeditem68Data.txt")
                OutputFile195.WriteLine(lineB)
            End Using
            Using OutputFile196 As New StreamWriter(".\accounts\profile2\droppeditem69Data.txt")
                OutputFile196.WriteLine(lineB)
            End Using

            'drop29
            Using OutputFile197 As New StreamWriter(".\accounts\profile2\droppeditem70Data.txt")
                OutputFile197.WriteLine(lineB)
            End Using
            Using OutputFile198 As New StreamWriter(".\accounts\profile2\droppeditem71Data.txt")
                OutputFile198.WriteLine(lineB)
            End Using
            Using OutputFile199 As New StreamWriter(".\accounts\profile2\droppeditem72Data.txt")
                OutputFile199.WriteLine(lineB)
            End Using

            'drop30
            Using OutputFile200 As New StreamWriter(".\accounts\profile2\droppeditem73Data.txt")
                OutputFile200.WriteLine(lineB)
            End Using
            Using OutputFile201 As New StreamWriter(".\accounts\profile2\droppeditem74Data.txt")
                OutputFile201.WriteLine(lineB)
            End Using
            Using OutputFile202 As New StreamWriter(".\accounts\profile2\droppeditem75Data.txt")
                OutputFile202.WriteLine(lineB)
            End Using

            'drop31
            Using OutputFile203 As New StreamWriter(".\accounts\profile2\droppeditem76Data.txt")
                OutputFile203.WriteLine(lineB)
            End Using
            Using OutputFile204 As New StreamWriter(".\accounts\profile2\droppeditem77Data.txt")
                OutputFile204.WriteLine(lineB)
            End Using

            'drop32
            Using OutputFile205 As New StreamWriter(".\accounts\profile2\droppeditem78Data.txt")
                OutputFile205.WriteLine(lineB)
            End Using
            Using OutputFile206 As New StreamWriter(".\accounts\profile2\droppeditem79Data.txt")
                OutputFile206.WriteLine(lineB)
            End Using
            Using OutputFile207 As New StreamWriter(".\accounts\profile2\droppeditem80Data.txt")
                OutputFile207.WriteLine(lineB)
            End Using

            'drop33
            Using OutputFile208 As New StreamWriter(".\accounts\profile2\droppeditem81Data.txt")
                OutputFile208.WriteLine(lineB)
            End Using
            Using OutputFile209 As New StreamWriter(".\accounts\profile2\droppeditem82Data.txt")
                OutputFile209.WriteLine(lineB)
            End Using

            'drop34
            Using OutputFile210 As New StreamWriter(".\accounts\profile2\droppeditem83Data.txt")
                OutputFile210.WriteLine(lineB)
            End Using
            Using OutputFile211 As New StreamWriter(".\accounts\profile2\droppeditem84Data.txt")
                OutputFile211.WriteLine(lineB)
            End Using
            Using OutputFile212 As New StreamWriter(".\accounts\profile2\droppeditem85Data.txt")
                OutputFile212.WriteLine(lineB)
            End Using

            'drop34
            Using OutputFile213 As New StreamWriter(".\accounts\profile2\droppeditem86Data.txt")
                OutputFile213.WriteLine(lineB)
            End Using
            Using OutputFile214 As New StreamWriter(".\accounts\profile2\droppeditem87Data.txt")
                OutputFile214.WriteLine(lineB)
            End Using
            Using OutputFile215 As New StreamWriter(".\accounts\profile2\droppeditem88Data.txt")
                OutputFile215.WriteLine(lineB)
            End Using

            'drop35
            Using OutputFile216 As New StreamWriter(".\accounts\profile2\droppeditem89Data.txt")
                OutputFile216.WriteLine(lineB)
            End Using
            Using OutputFile217 As New StreamWriter(".\accounts\profile2\droppeditem90Data.txt")
                OutputFile217.WriteLine(lineB)
            End Using
            Using OutputFile218 As New StreamWriter(".\accounts\profile2\droppeditem91Data.txt")
                OutputFile218.WriteLine(lineB)
            End Using

            'drop36
            Using OutputFile219 As New StreamWriter(".\accounts\profile2\droppeditem92Data.txt")
                OutputFile219.WriteLine(lineB)
            End Using
            Using OutputFile220 As New StreamWriter(".\accounts\profile2\droppeditem93Data.txt")
                OutputFile220.WriteLine(lineB)
            End Using

            'drop37
            Using OutputFile221 As New StreamWriter(".\accounts\profile2\droppeditem94Data.txt")
                OutputFile221.WriteLine(lineB)
            End Using
            Using OutputFile222 As New StreamWriter(".\accounts\profile2\droppeditem95Data.txt")
                OutputFile222.WriteLine(lineB)
            End Using
            Using OutputFile223 As New StreamWriter(".\accounts\profile2\droppeditem96Data.txt")
                OutputFile223.WriteLine(lineB)
            End Using

            'drop38
            Using OutputFile224 As New StreamWriter(".\accounts\profile2\droppeditem97Data.txt")
                OutputFile224.WriteLine(lineB)
            End Using
            Using OutputFile225 As New StreamWriter(".\accounts\profile2\droppeditem98Data.txt")
                OutputFile225.WriteLine(lineB)
            End Using

            'drop39
            Using OutputFile226 As New StreamWriter(".\accounts\profile2\droppeditem99Data.txt")
                OutputFile226.WriteLine(lineB)
            End Using
            Using OutputFile227 As New StreamWriter(".\accounts\profile2\droppeditem100Data.txt")
                OutputFile227.WriteLine(lineB)
            End Using
            Using OutputFile228 As New StreamWriter(".\accounts\profile2\droppeditem101Data.txt")
                OutputFile228.WriteLine(lineB)
            End Using

            ' The name file is read back after the reset has written "n/a" to it, and the branch
            ' that follows takes no action in either case.
            Dim linez As String = File.ReadAllLines(".\accounts\profile2\profile_2.txt")(0)
            If linez = "n/a" Then
                'do nothing
            End If
            ' Control goes back to formPlayS and this form is disposed, so its controls and
            ' handlers are no longer used after the reset.
            formPlayS.Show()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Lets the player pick a BMP avatar, decodes it, refuses files over 800,000 bytes, and shows
    ''' the accepted image; nothing is written to the slot until Save Profile is clicked.
    ''' </summary>
    Private Sub btnOpenProfile_Click(sender As Object, e As EventArgs) Handles btnOpenProfile.Click
        ' The filter only limits what the dialog lists; the player can still type another file
        ' name, and decoding below is what rejects files that are not images.
        OpenFileDialog1.Filter = "BMAP Files (*.bmp)|*.bmp"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            ' The file is loaded before the size check, so a file that is not a valid image is
            ' reported here even if it is also too large.
            Try
                ' Image.FromFile keeps the chosen file open for as long as the returned image
                ' exists, so the file may stay locked while it is on screen.
                picProfileFile = Image.FromFile(OpenFileDialog1.FileName)
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try

            ' The limit is on file bytes, not pixel size: a file of exactly 800,000 bytes is
            ' accepted, and one of 800,001 bytes is refused with a message.
            If (My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000) Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
            Else
                'Load picture from local file
                Dim stream As New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
                ' The image read through the stream is shown briefly, then replaced two lines down
                ' by the FromFile image.
                picProfile.Image = Image.FromStream(stream)
                stream.Close()

                ' The image shown, and later saved, is the one loaded by FromFile and held in
                ' picProfileFile.
                picProfile.Image = picProfileFile

                ' Save Profile appears only after an image passes both checks.
                btnSaveProfile.Visible = True
            End If

        End If
    End Sub

    Private Sub btnSaveProfile_Click(sender As Object, e As EventArgs) Handles btnSaveProfile.Click
        Try
            ' The current picture is written as BMP whatever format it was loaded from. On success
            ' both picture buttons hide; on failure the exception is swallowed and both stay
            ' visible so the player can try again.
            picProfile.Image.Save(".\accounts\profile2\profile_pic.bmp", Imaging.ImageFormat.Bmp)
            btnOpenProfile.Visible = False
            btnSaveProfile.Visible = False
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The Back button leaves to formPlayS; for an unused slot it first deletes any avatar file so
    ''' no stray picture remains for an empty slot.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' The picture box is disposed before the avatar file is deleted, so this form no longer
        ' uses its image when the delete runs.
        picProfile.Dispose()
        Dim linez As String = File.ReadAllLines(".\accounts\profile2\profile_2.txt")(0)
        If linez = "n/a" Then
            Try
                ' Errors such as an already missing file are ignored, so Back always goes on to
                ' formPlayS.
                My.Computer.FileSystem.DeleteFile(".\accounts\profile2\profile_pic.bmp")
            Catch ex As Exception
            End Try
        End If
        ' formPlayS is shown before this form is disposed, so one of the two windows is always
        ' open.
        formPlayS.Show()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Writes the level chosen in comboLevel, installs the arcade_random acknex.dll and starts
    ''' PCrepair.exe.
    ''' </summary>
    Private Sub btnScenario_Click(sender As Object, e As EventArgs) Handles btnRandom.Click
        Dim intLevel As Integer

        ' Index 0 is sent as level 2, not 0; butComputerBuilder_Click applies the same mapping,
        ' and the two must be changed together.
        If comboLevel.SelectedIndex = 0 Then
            intLevel = 2
        End If

        ' Indexes 1 to 25 map to the same number. Any other index, including -1 for no selection,
        ' matches no test, so intLevel keeps its default 0 and 0 is written.
        If comboLevel.SelectedIndex = 1 Then
            intLevel = 1
        End If
        If comboLevel.SelectedIndex = 2 Then
            intLevel = 2
        End If
        If comboLevel.SelectedIndex = 3 Then
            intLevel = 3
        End If
        If comboLevel.SelectedIndex = 4 Then
            intLevel = 4
        End If
        If comboLevel.SelectedIndex = 5 Then
            intLevel = 5
        End If
        If comboLevel.SelectedIndex = 6 Then
            intLevel = 6
        End If
        If comboLevel.SelectedIndex = 7 Then
            intLevel = 7
        End If
        If comboLevel.SelectedIndex = 8 Then
            intLevel = 8
        End If
        If comboLevel.SelectedIndex = 9 Then
            intLevel = 9
        End If
        If comboLevel.SelectedIndex = 10 Then
            intLevel = 10
        End If
        If comboLevel.SelectedIndex = 11 Then
            intLevel = 11
        End If
        If comboLevel.SelectedIndex = 12 Then
            intLevel = 12
        End If
        If comboLevel.SelectedIndex = 13 Then
            intLevel = 13
        End If
        If comboLevel.SelectedIndex = 14 Then
            intLevel = 14
        End If
        If comboLevel.SelectedIndex = 15 Then
            intLevel = 15
        End If
        If comboLevel.SelectedIndex = 16 Then
            intLevel = 16
        End If
        If comboLevel.SelectedIndex = 17 Then
            intLevel = 17
        End If
        If comboLevel.SelectedIndex = 18 Then
            intLevel = 18
        End If
        If comboLevel.SelectedIndex = 19 Then
            intLevel = 19
        End If
        If comboLevel.SelectedIndex = 20 Then
            intLevel = 20
        End If
        If comboLevel.SelectedIndex = 21 Then
            intLevel = 21
        End If
        If comboLevel.SelectedIndex = 22 Then
            intLevel = 22
        End If
        If comboLevel.SelectedIndex = 23 Then
            intLevel = 23
        End If
        If comboLevel.SelectedIndex = 24 Then
            intLevel = 24
        End If
        If comboLevel.SelectedIndex = 25 Then
            intLevel = 25
        End If

        ' level.txt is overwritten before the DLL swap, so it already holds the new level even if
        ' the swap fails and the game is not started.
        Using OutputFile As New StreamWriter(".\accounts\level.txt")
            OutputFile.WriteLine(intLevel)
        End Using

        'remove the acknex.dll
        Try
            ' A failed delete, for example while the file is in use, is ignored here. The CopyFile
            ' below does not overwrite, so in that case it fails because the destination still
            ' exists. A missing source copy also fails there; either way a message is shown and
            ' the game is not started.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try

        'wait to let file database catch up...
        Sleep(500)

        'replace the acknex.dll with the secondary version
        Try
            ' After this copy, .\acknex.dll is the arcade_random variant, and it stays in place
            ' for any program started later until another handler replaces it.
            My.Computer.FileSystem.CopyFile(".\sub\arcade_random\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            Exit Sub
        End Try

        'wait to let file database catch up...
        Sleep(500)

        Try
            ' Process.Start resolves the relative path against the current directory; if the
            ' program cannot start, a message is shown but the level file and DLL swap are not
            ' undone.
            Process.Start(".\PCrepair.exe")
        Catch ex As Exception
            MsgBox("Can't find file PCrepair.exe")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the stats form without blocking; this form stays usable while it is open.
    ''' </summary>
    Private Sub butStats_Click(sender As Object, e As EventArgs) Handles butStats.Click
        formPlayer2Stats.Show()
    End Sub

    ''' <summary>
    ''' Same level mapping and DLL swap as btnScenario_Click, but with the pc_builder DLL and
    ''' ComputerBuilder.exe; the two handlers must be kept in step.
    ''' </summary>
    Private Sub butComputerBuilder_Click(sender As Object, e As EventArgs) Handles butComputerBuilder.Click
        Dim intLevel As Integer

        ' As in btnScenario_Click, index 0 becomes level 2, indexes 1 to 25 keep their number, and
        ' anything else leaves 0.
        If comboLevel.SelectedIndex = 0 Then
            intLevel = 2
        End If

        If comboLevel.SelectedIndex = 1 Then
            intLevel = 1
        End If
        If comboLevel.SelectedIndex = 2 Then
            intLevel = 2
        End If
        If comboLevel.SelectedIndex = 3 Then
            intLevel = 3
        End If
        If comboLevel.SelectedIndex = 4 Then
            intLevel = 4
        End If
        If comboLevel.SelectedIndex = 5 Then
            intLevel = 5
        End If
        If comboLevel.SelectedIndex = 6 Then
            intLevel = 6
        End If
        If comboLevel.SelectedIndex = 7 Then
            intLevel = 7
        End If
        If comboLevel.SelectedIndex = 8 Then
            intLevel = 8
        End If
        If comboLevel.SelectedIndex = 9 Then
            intLevel = 9
        End If
        If comboLevel.SelectedIndex = 10 Then
            intLevel = 10
        End If
        If comboLevel.SelectedIndex = 11 Then
            intLevel = 11
        End If
        If comboLevel.SelectedIndex = 12 Then
            intLevel = 12
        End If
        If comboLevel.SelectedIndex = 13 Then
            intLevel = 13
        End If
        If comboLevel.SelectedIndex = 14 Then
            intLevel = 14
        End If
        If comboLevel.SelectedIndex = 15 Then
            intLevel = 15
        End If
        If comboLevel.SelectedIndex = 16 Then
            intLevel = 16
        End If
        If comboLevel.SelectedIndex = 17 Then
            intLevel = 17
        End If
        If comboLevel.SelectedIndex = 18 Then
            intLevel = 18
        End If
        If comboLevel.SelectedIndex = 19 Then
            intLevel = 19
        End If
        If comboLevel.SelectedIndex = 20 Then
            intLevel = 20
        End If
        If comboLevel.SelectedIndex = 21 Then
            intLevel = 21
        End If
        If comboLevel.SelectedIndex = 22 Then
            intLevel = 22
        End If
        If comboLevel.SelectedIndex = 23 Then
            intLevel = 23
        End If
        If comboLevel.SelectedIndex = 24 Then
            intLevel = 24
        End If
        If comboLevel.SelectedIndex = 25 Then
            intLevel = 25
        End If

        ' The same level.txt is written as for the arcade launch, so whichever launch runs last
        ' decides its contents.
        Using OutputFile As New StreamWriter(".\accounts\level.txt")
            OutputFile.WriteLine(intLevel)
        End Using

        'remove the acknex.dll
        Try
            ' A failed delete is ignored; the CopyFile below does not overwrite, so a DLL left in
            ' place makes the copy fail and the builder is not started.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try

        'wait to let file database catch up...
        Sleep(500)

        'replace the acknex.dll with the secondary version
        Try
            ' The pc_builder copy of the DLL is what ComputerBuilder.exe will find at
            ' .\acknex.dll.
            My.Computer.FileSystem.CopyFile(".\sub\pc_builder\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            Exit Sub
        End Try

        'wait to let file database catch up...
        Sleep(500)

        Try
            ' A start failure only shows a message; the swapped DLL and the written level stay as
            ' they are.
            Process.Start(".\ComputerBuilder.exe")
        Catch ex As Exception
            MsgBox("Can't find file ComputerBuilder.exe")
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the two game launches, this one writes no level.txt; it only swaps in the
    ''' world_editor DLL and starts LevelEditor.exe.
    ''' </summary>
    Private Sub btnWorldEditor_Click(sender As Object, e As EventArgs) Handles btnWorldEditor.Click
        'remove the acknex.dll
        Try
            ' A delete failure is ignored, as in the other launch handlers, and then shows up as a
            ' failed copy below.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try

        'wait to let file database catch up...
        Sleep(500)

        Try
            ' CopyFile without an overwrite flag throws if .\acknex.dll still exists or the source
            ' is missing, and the editor is then not started.
            My.Computer.FileSystem.CopyFile(".\sub\world_editor\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            Exit Sub
        End Try

        'wait to let file database catch up...
        Sleep(500)

        Try
            ' The editor is started only after the DLL copy has succeeded and the second pause has
            ' passed.
            Process.Start(".\LevelEditor.exe")
        Catch ex As Exception
            MsgBox("Can't find file LevelEditor.exe")
        End Try
    End Sub


    ''' <summary>
    ''' Copies the whole slot 2 folder into one of five backup folders picked at random, overwriting
    ''' any earlier backup in that folder.
    ''' </summary>
    Private Sub btnExportAccount_Click(sender As Object, e As EventArgs) Handles btnExportAccount.Click
        Dim numB5 As Integer
        ' Rnd returns a value from 0 up to but not including 1, so 5 * Rnd() + 1 lies from 1 up to
        ' but not including 6, and Int gives a whole number from 1 to 5; for example 0.73 gives
        ' 4.65, so backup_4 is used.
        numB5 = CInt(Int((5 * Rnd()) + 1))

        If numB5 = 1 Then
            Try
                ' The True argument lets CopyDirectory overwrite files already in the chosen
                ' backup folder; any copy error shows a failure message without stopping the
                ' handler.
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile2", ".\account_backups\profile2\backup_1", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch ex As Exception
                MsgBox("Failed to copy files.")
            End Try
        End If

        If numB5 = 2 Then
            Try
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile2", ".\account_backups\profile2\backup_2", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch ex As Exception
                MsgBox("Failed to copy files.")
            End Try
        End If

        If numB5 = 3 Then
            Try
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile2", ".\account_backups\profile2\backup_3", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch ex As Exception
                MsgBox("Failed to copy files.")
            End Try
        End If

        If numB5 = 4 Then
            Try
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile2", ".\account_backups\profile2\backup_4", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch ex As Exception
                MsgBox("Failed to copy files.")
            End Try
        End If

        If numB5 = 5 Then
            Try
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile2", ".\account_backups\profile2\backup_5", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch ex As Exception
                MsgBox("Failed to copy files.")
            End Try
        End If

        ' This closing message is shown after every export, including one that failed, and it uses
        ' the error icon either way.
        MessageBox.Show("Backup files placed in .\account_backups\profile2\", "Computer Repair Simulator - Account Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Explains the prototype build, then tries to start it; any start failure is caught and
    ''' ignored with no message.
    ''' </summary>
    Private Sub butPrototype_Click(sender As Object, e As EventArgs) Handles butPrototype.Click
        MsgBox("The prototype version is the first beta release of this software and does not use the options configured within the launcher.  This is only provided as an extra Easter Egg or strictly for fun.")
        Try
            Process.Start(".\CRSPrototype\CRSPrototype.exe")
        Catch ex As Exception
        End Try
    End Sub
End Class
