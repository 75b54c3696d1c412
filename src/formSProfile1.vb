Option Strict On
Option Explicit On

Imports System.IO

''' <summary>
''' Profile screen for save slot 1. Player state lives in one-line text files under
''' .\accounts\profile1, and options under .\settings. Every path is relative to the process's
''' current directory, not the executable's folder, so the game folder has to be that directory.
''' </summary>
Public Class formSProfile1

    ''' <summary>
    ''' Win32 Sleep. It blocks the calling thread, here the UI thread, for the given number of
    ''' milliseconds.
    ''' </summary>
    Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Load only starts Timer1, and all file reading happens in the first tick after Load has
    ''' returned. Timer1 keeps the default 100 ms interval.
    ''' </summary>
    Private Sub formSprofile1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load only switches the timer on. It returns at once, and the first tick arrives from the
        ' message loop no sooner than one timer interval later. All file reads, translations and
        ' visibility changes therefore run after Load has finished.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' One-shot loader for the whole screen. Every file it reads must exist and hold at least one
    ''' line, because ReadAllLines(...)(0) throws on a missing or empty file and the rest of the
    ''' screen then stays hidden.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Disabled first so the tick runs once. The MessageBox further down pumps messages and
        ' would otherwise let another tick re-enter this method.
        Timer1.Enabled = False

        ' "Default" is the only item from the designer. Selecting it before the 25 level names are
        ' appended keeps it at index 0, which the launch handlers map to level 2.
        comboLevel.SelectedIndex = 0

        ' Rewritten with "1" on every visit to this screen; the file sits outside the slot folder.
        Using outputFile As New StreamWriter(".\accounts\profile_default.txt")
            ' The StreamWriter creates or truncates profile_default.txt, and WriteLine(1) writes
            ' the digit 1 followed by a line break. This runs before the language file is read. If
            ' the .\accounts folder is missing, the constructor throws, the tick stops here and no
            ' label is translated.
            outputFile.WriteLine(1)
        End Using

        ' Matching is exact and case-sensitive. Any other value keeps the English designer texts.
        Dim RuntimeLangFile As String = File.ReadAllLines(".\settings\OptionsLanguage.txt")(0)
        ' Each language gets its own block. The blocks are separate If statements rather than
        ' ElseIf, but at most one can match because the strings differ. "german" or "German " with
        ' a trailing space matches none of them, and the designer texts stay.
        If RuntimeLangFile = "German" Then
            ' Label1, Label2 and Label3 caption the time, money and level values in lblTimePlayed,
            ' lblMoney and lblLevel.
            Label1.Text = "Zeit gespielt"
            Label2.Text = "Geld"
            Label3.Text = "Niveau"
            ' When a profile exists, Label6 later receives the robot coin count, so this text is
            ' replaced.
            Label6.Text = "Profilbild"
            ' Label4 captions the name entry box. That box is visible only for an empty slot, so
            ' this text shows only before a name has been saved.
            Label4.Text = "Konto:"
            btnSave.Text = "Änderungen speichern"
            ' btnRandom and btnWorldEditor are set twice in each language block, and the second
            ' assignment is the one that shows.
            btnRandom.Text = "DEMNÄCHST"
            btnWorldEditor.Text = "Weltredakteur:"
            btnBack.Text = "Zurück"
            ' btnOptionsRestoreDefaults is the reset button handled by
            ' btnOptionsGeneralRestoreDefaults_Click. It is shown only for a named slot.
            btnOptionsRestoreDefaults.Text = "Profil zurücksetzen"
            Label5.Text = "Fortschritt"
            Label7.Text = "Robotermünzen"
            ' Label9 captions the level points value that Label8 receives from profile_lpoints.txt
            ' further down.
            Label9.Text = "Level Punkte"
            Label11.Text = "Geldbonus"
            Label13.Text = "XP Bonus"
            ' Label15 is made visible together with the launch buttons at the very end of this
            ' method and in SaveChanges. It is therefore hidden whenever the tick stops early.
            Label15.Text = "Niveau"
            btnRandom.Text = "Zufällig"
            butComputerBuilder.Text = "Computer erstellen"
            btnWorldEditor.Text = "Welt-Editor"
            GroupBox1.Text = "Game Play (Level wählen)"
            GroupBox3.Text = "Dienstprogramme"
        End If
        ' The French block sets the same controls as the German one. Any control added to one
        ' language block needs a matching line in the other two, or it keeps its English designer
        ' text in that language.
        If RuntimeLangFile = "French" Then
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
            ' This is the second assignment to btnRandom in this block, so it replaces the text
            ' set a few lines earlier.
            btnRandom.Text = "Partout"
            butComputerBuilder.Text = "Construire un ordinateur"
            btnWorldEditor.Text = "Éditeur mondial"
            GroupBox1.Text = "Jeu Jouer (choisir le niveau)"
            GroupBox3.Text = "Utilitaires"
        End If
        ' The Spanish block also sets btnRandom and btnWorldEditor twice. Only the later
        ' assignments show on screen.
        If RuntimeLangFile = "Spanish" Then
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
            ' This text replaces the one assigned to btnRandom at the top of the Spanish block.
            btnRandom.Text = "Aleatorio"
            butComputerBuilder.Text = "Construir computadora"
            btnWorldEditor.Text = "Editor mundial"
            GroupBox1.Text = "Juego (elegir nivel)"
            GroupBox3.Text = "Utilidades"
        End If

        ' Each of these 25 strings receives only the first line of its file. ReadAllLines loads
        ' the whole file, and index 0 is the only element kept.
        Dim sTitle01 As String
        Dim sTitle02 As String
        Dim sTitle03 As String
        Dim sTitle04 As String
        Dim sTitle05 As String
        Dim sTitle06 As String
        Dim sTitle07 As String
        Dim sTitle08 As String
        Dim sTitle09 As String
        Dim sTitle10 As String
        Dim sTitle11 As String
        Dim sTitle12 As String
        Dim sTitle13 As String
        Dim sTitle14 As String
        Dim sTitle15 As String
        Dim sTitle16 As String
        Dim sTitle17 As String
        Dim sTitle18 As String
        Dim sTitle19 As String
        Dim sTitle20 As String
        Dim sTitle21 As String
        Dim sTitle22 As String
        Dim sTitle23 As String
        Dim sTitle24 As String
        Dim sTitle25 As String

        ' All 25 scenario name files must exist with at least one line each. Otherwise the tick
        ' stops here and the profile never appears.
        sTitle01 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario1Name.txt")(0)
        ' Files are read in numeric order. If one is missing, none of the reads after it run, and
        ' the combo box is not filled either.
        sTitle02 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario2Name.txt")(0)
        sTitle03 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario3Name.txt")(0)
        sTitle04 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario4Name.txt")(0)
        sTitle05 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario5Name.txt")(0)
        sTitle06 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario6Name.txt")(0)
        sTitle07 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario7Name.txt")(0)
        sTitle08 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario8Name.txt")(0)
        sTitle09 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario9Name.txt")(0)
        sTitle10 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario10Name.txt")(0)
        sTitle11 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario11Name.txt")(0)
        sTitle12 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario12Name.txt")(0)
        sTitle13 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario13Name.txt")(0)
        sTitle14 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario14Name.txt")(0)
        sTitle15 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario15Name.txt")(0)
        sTitle16 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario16Name.txt")(0)
        sTitle17 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario17Name.txt")(0)
        sTitle18 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario18Name.txt")(0)
        sTitle19 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario19Name.txt")(0)
        sTitle20 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario20Name.txt")(0)
        sTitle21 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario21Name.txt")(0)
        sTitle22 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario22Name.txt")(0)
        sTitle23 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario23Name.txt")(0)
        sTitle24 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario24Name.txt")(0)
        ' The 25 reads are written out one by one, so adding a 26th scenario means a new local and
        ' a new read here.
        sTitle25 = File.ReadAllLines(".\custom\worlds\scenarios\Scenario25Name.txt")(0)

        ' These 25 locals hold the level names that actually fill comboLevel below. Their files
        ' sit in the same scenarios folder as the Scenario files, named Level1Name.txt to
        ' Level25Name.txt.
        Dim sSTitle01 As String
        Dim sSTitle02 As String
        Dim sSTitle03 As String
        Dim sSTitle04 As String
        Dim sSTitle05 As String
        Dim sSTitle06 As String
        Dim sSTitle07 As String
        Dim sSTitle08 As String
        Dim sSTitle09 As String
        Dim sSTitle10 As String
        Dim sSTitle11 As String
        Dim sSTitle12 As String
        Dim sSTitle13 As String
        Dim sSTitle14 As String
        Dim sSTitle15 As String
        Dim sSTitle16 As String
        Dim sSTitle17 As String
        Dim sSTitle18 As String
        Dim sSTitle19 As String
        Dim sSTitle20 As String
        Dim sSTitle21 As String
        Dim sSTitle22 As String
        Dim sSTitle23 As String
        Dim sSTitle24 As String
        Dim sSTitle25 As String

        ' ReadAllLines honours a byte order mark and otherwise decodes the file as UTF-8. A name
        ' containing accented letters must therefore be saved in a matching encoding to appear
        ' correctly in the combo box.
        sSTitle01 = File.ReadAllLines(".\custom\worlds\scenarios\Level1Name.txt")(0)
        sSTitle02 = File.ReadAllLines(".\custom\worlds\scenarios\Level2Name.txt")(0)
        sSTitle03 = File.ReadAllLines(".\custom\worlds\scenarios\Level3Name.txt")(0)
        sSTitle04 = File.ReadAllLines(".\custom\worlds\scenarios\Level4Name.txt")(0)
        sSTitle05 = File.ReadAllLines(".\custom\worlds\scenarios\Level5Name.txt")(0)
        sSTitle06 = File.ReadAllLines(".\custom\worlds\scenarios\Level6Name.txt")(0)
        sSTitle07 = File.ReadAllLines(".\custom\worlds\scenarios\Level7Name.txt")(0)
        sSTitle08 = File.ReadAllLines(".\custom\worlds\scenarios\Level8Name.txt")(0)
        sSTitle09 = File.ReadAllLines(".\custom\worlds\scenarios\Level9Name.txt")(0)
        sSTitle10 = File.ReadAllLines(".\custom\worlds\scenarios\Level10Name.txt")(0)
        sSTitle11 = File.ReadAllLines(".\custom\worlds\scenarios\Level11Name.txt")(0)
        sSTitle12 = File.ReadAllLines(".\custom\worlds\scenarios\Level12Name.txt")(0)
        sSTitle13 = File.ReadAllLines(".\custom\worlds\scenarios\Level13Name.txt")(0)
        sSTitle14 = File.ReadAllLines(".\custom\worlds\scenarios\Level14Name.txt")(0)
        sSTitle15 = File.ReadAllLines(".\custom\worlds\scenarios\Level15Name.txt")(0)
        sSTitle16 = File.ReadAllLines(".\custom\worlds\scenarios\Level16Name.txt")(0)
        sSTitle17 = File.ReadAllLines(".\custom\worlds\scenarios\Level17Name.txt")(0)
        sSTitle18 = File.ReadAllLines(".\custom\worlds\scenarios\Level18Name.txt")(0)
        sSTitle19 = File.ReadAllLines(".\custom\worlds\scenarios\Level19Name.txt")(0)
        sSTitle20 = File.ReadAllLines(".\custom\worlds\scenarios\Level20Name.txt")(0)
        sSTitle21 = File.ReadAllLines(".\custom\worlds\scenarios\Level21Name.txt")(0)
        sSTitle22 = File.ReadAllLines(".\custom\worlds\scenarios\Level22Name.txt")(0)
        sSTitle23 = File.ReadAllLines(".\custom\worlds\scenarios\Level23Name.txt")(0)
        sSTitle24 = File.ReadAllLines(".\custom\worlds\scenarios\Level24Name.txt")(0)
        ' This is the last level name read. A missing or empty Level25Name.txt throws before any
        ' name has been added to comboLevel, because all the Add calls come after all the reads.
        sSTitle25 = File.ReadAllLines(".\custom\worlds\scenarios\Level25Name.txt")(0)

        ' Level names are added in file order after "Default", so level N sits at combo index N.
        comboLevel.Items.Add(sSTitle01)
        ' Add appends at the end only while the combo box's Sorted property is off. With sorting
        ' on, names would be inserted alphabetically, and the index-to-level mapping in the launch
        ' handlers would no longer line up.
        comboLevel.Items.Add(sSTitle02)
        comboLevel.Items.Add(sSTitle03)
        comboLevel.Items.Add(sSTitle04)
        comboLevel.Items.Add(sSTitle05)
        comboLevel.Items.Add(sSTitle06)
        comboLevel.Items.Add(sSTitle07)
        comboLevel.Items.Add(sSTitle08)
        comboLevel.Items.Add(sSTitle09)
        comboLevel.Items.Add(sSTitle10)
        comboLevel.Items.Add(sSTitle11)
        comboLevel.Items.Add(sSTitle12)
        comboLevel.Items.Add(sSTitle13)
        comboLevel.Items.Add(sSTitle14)
        comboLevel.Items.Add(sSTitle15)
        comboLevel.Items.Add(sSTitle16)
        comboLevel.Items.Add(sSTitle17)
        comboLevel.Items.Add(sSTitle18)
        comboLevel.Items.Add(sSTitle19)
        comboLevel.Items.Add(sSTitle20)
        comboLevel.Items.Add(sSTitle21)
        comboLevel.Items.Add(sSTitle22)
        comboLevel.Items.Add(sSTitle23)
        comboLevel.Items.Add(sSTitle24)
        ' After this Add the list holds 26 entries, indexes 0 to 25. These are the indexes the
        ' launch handlers test one by one.
        comboLevel.Items.Add(sSTitle25)

        ' str is reused below for the name, the level, each money group, the currency name and the
        ' game mode. Each assignment replaces the previous value.
        Dim str As String
        ' The first line is the player name, and "n/a" marks an empty slot written by the reset.
        ' For an empty slot only the name entry shows and the method exits, so stats and launch
        ' buttons stay hidden.
        str = File.ReadAllLines(".\accounts\profile1\profile_1.txt")(0)
        ' The comparison is exact and case-sensitive. "N/A", or "n/a" with a trailing space,
        ' counts as a real name and takes the Else branch.
        If str = "n/a" Then
            btnSave.Visible = True
            txtLocalName.Visible = True
            Label4.Visible = True
            Timer1.Enabled = False
            ' Leaving here skips the picture, the time, the XP bar, the money and the currency
            ' files. Those files are not read at all for an empty slot, so they need not be valid
            ' until a name is saved and the screen is opened again.
            Exit Sub
        Else
            ' For a named slot the name entry and its Save button are hidden, so the name cannot
            ' be changed on this screen once it has been set.
            btnSave.Visible = False
            txtLocalName.Visible = False
            Label4.Visible = False

            ' " (Slot 1)" is appended for display only and is never written back.
            lblProfileName.Text = str & " (Slot 1)"
            ' The stat captions and value labels become visible before their values are read. A
            ' later parse failure therefore leaves them showing designer or translated texts
            ' instead of the profile's values.
            Label1.Visible = True
            Label2.Visible = True
            Label3.Visible = True
            lblTimePlayed.Visible = True
            lblMoney.Visible = True
            lblLevel.Visible = True
            ' The reset button appears only on this named-slot path. SaveChanges keeps it hidden
            ' after naming a slot.
            btnOptionsRestoreDefaults.Visible = True
            btnBack.Visible = True
            butStats.Visible = True
            ' The export button is only made visible here, so an empty slot cannot be backed up
            ' from this screen until it has a name.
            btnExportAccount.Visible = True
            picProfile.Visible = True
            ' btnOpenProfile lets the player pick a new picture. btnSaveProfile is not made
            ' visible anywhere in this method and appears only after a picture has been picked.
            btnOpenProfile.Visible = True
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
            ' GroupBox1 appears here. The launch buttons, comboLevel and GroupBox3 only appear at
            ' the end of the method, after every remaining stats file has been read successfully.
            GroupBox1.Visible = True

            If lblProfileName.Text = "Profile 1 (NEW)" Then
                picProfile.Image = My.Resources.default_profile
            Else
                Try
                    ' A missing or unreadable profile_pic.bmp falls back to the bundled default
                    ' picture.
                    Dim fs As New System.IO.FileStream(".\accounts\profile1\profile_pic.bmp", IO.FileMode.Open, IO.FileAccess.Read)
                    ' FromStream decodes whatever image format the bytes hold, so a PNG renamed to
                    ' .bmp still loads.
                    picProfile.Image = System.Drawing.Image.FromStream(fs)
                    fs.Close()
                Catch ex As Exception
                    ' My.Resources.default_profile is the image compiled into the program. It does
                    ' not depend on any file in the game folder.
                    picProfile.Image = My.Resources.default_profile
                End Try
            End If
        End If

        ' Time is stored as whole minutes. 135 gives Int(135 / 60) = 2 hours and 135 − 120 = 15
        ' minutes. Int floors, so −30 shows as −1 hour(s), 30 minute(s).
        Dim minutesPlayed As Integer = Integer.Parse(File.ReadAllLines(".\accounts\profile1\profile_timeplayed.txt")(0))
        ' In VB the / operator always returns a Double, so 135 / 60 is 2.25. Int then floors it to
        ' 2 before the conversion to Integer.
        Dim hrs As Integer = CType(Int(minutesPlayed / 60), Integer)
        ' Because hrs is the floor of the quotient, mins always lands in 0 to 59, even for
        ' negative totals.
        Dim mins As Integer = minutesPlayed - (hrs * 60)
        ' The numbers are joined without thousands separators. 150000 minutes shows as "2500
        ' hour(s), 0 minute(s)".
        lblTimePlayed.Text = CType(hrs, String) & " hour(s), " & CType(mins, String) & " minute(s)"


        ' The level file's first line is kept exactly as stored, including any spaces, and that
        ' exact text is what lblLevel shows.
        str = File.ReadAllLines(".\accounts\profile1\profile_level.txt")(0)
        ' The label is set before the numeric check on the next line. A non-numeric level is
        ' therefore already displayed when CInt throws.
        lblLevel.Text = str

        ' lblLevel.Text is the raw first line of profile_level.txt, and CInt throws if it is not
        ' numeric.
        Dim cplayerLevel As Integer = CInt(lblLevel.Text)
        ' The XP file follows the same parsing rules as the time file: white space and a sign are
        ' allowed, and anything else throws.
        Dim cplayerXP As Integer = Integer.Parse(File.ReadAllLines(".\accounts\profile1\profile_xp.txt")(0))
        ' Each level needs level × 100 XP, so this is the percentage toward the next level. Level
        ' 3 with 150 XP gives CInt(100 × 150 / 300) = 50. CInt rounds half to even, so 12.5 shows
        ' as 12. A level of 0 makes the quotient non-finite, and CInt throws here, outside the Try
        ' below.
        Dim xpActual As Integer = CInt(100 * (cplayerXP / (cplayerLevel * 100)))

        Try
            ' ProgressBar1 keeps the default range 0..100, so any value above 100 or below 0
            ' throws. For example, level 2 with 300 XP gives 150. The catch shows the notice and
            ' pins the bar at 99.
            ProgressBar1.Value = xpActual
        Catch
            ' This notice is shown for any out-of-range percentage, including negative ones,
            ' whatever actually caused it.
            MessageBox.Show("We detected an issue with the player XP.  This can be caused by using the /more_xp command.  It can be fixed by playing the game and adding / removing items and the game will automatically fix it.", "Computer Repair Simulator - Notice", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ProgressBar1.Value = 99
        End Try

        ' Parsing and reformatting normalises the stored text, so "007" in the file shows as 7 and
        ' "+5" shows as 5.
        Dim robotCoins As Integer = Integer.Parse(File.ReadAllLines(".\accounts\profile1\profile_robotc.txt")(0))
        ' The coin count is written into Label6, replacing the picture caption set by the language
        ' blocks. Label7 is the caption beside it.
        Label6.Text = CType(robotCoins, String)

        ' Bonuses are shown as stored text after "+", without parsing, so any text is accepted.
        Dim str7 = File.ReadAllLines(".\accounts\profile1\profile_moneybonus.txt")(0)
        ' With a file holding 15, this shows "+15". A file holding -5 shows "+-5", because the
        ' sign is not checked.
        Label10.Text = "+" & str7

        ' The XP bonus follows the same rule as the money bonus: stored text behind a plus sign.
        Dim str8 = File.ReadAllLines(".\accounts\profile1\profile_xpbonus.txt")(0)
        Label12.Text = "+" & str8

        ' Level points are parsed like the time and XP files, so an empty or non-numeric first
        ' line throws here.
        Dim levelPoints As Integer = Integer.Parse(File.ReadAllLines(".\accounts\profile1\profile_lpoints.txt")(0))
        ' Label8 receives the number, and Label9 above is its caption.
        Label8.Text = CType(levelPoints, String)

        ' The balance is split across four files, highest group first: profile_money,
        ' profile_money1, profile_money2, profile_money3. Each holds one group of up to three
        ' digits and must parse as Int32, or Convert.ToInt32 throws.
        str = File.ReadAllLines(".\accounts\profile1\profile_money.txt")(0)

        Dim numAsString As String
        Dim numAsString1 As String
        Dim numAsString2 As String
        Dim numAsString3 As String

        Dim TempInt As Integer
        Dim TempInt1 As Integer
        Dim TempInt2 As Integer
        Dim TempInt3 As Integer

        ' Convert.ToInt32 throws FormatException on an empty or non-numeric line. Leading zeros
        ' are accepted, so "045" becomes 45.
        TempInt = Convert.ToInt32(str)
        ' Converting back to a string drops leading zeros. The padding below restores them only
        ' for groups that are not the first one printed.
        numAsString = TempInt.ToString()

        str = File.ReadAllLines(".\accounts\profile1\profile_money1.txt")(0)

        ' The second group is parsed the same way. A stored "07" becomes 7 here and is padded back
        ' to "007" only if a higher group is positive.
        TempInt1 = Convert.ToInt32(str)
        numAsString1 = TempInt1.ToString()

        str = File.ReadAllLines(".\accounts\profile1\profile_money2.txt")(0)

        TempInt2 = Convert.ToInt32(str)
        numAsString2 = TempInt2.ToString()

        str = File.ReadAllLines(".\accounts\profile1\profile_money3.txt")(0)

        ' The lowest group is always part of the output, padded when a higher group is positive
        ' and unpadded otherwise.
        TempInt3 = Convert.ToInt32(str)
        numAsString3 = TempInt3.ToString()

        ' Every branch below assigns intCalcNeg exactly once, so it is always set by the time the
        ' currency lines use it.
        Dim intCalcNeg As String

        ' Zero and negative leading groups are dropped. The first positive group is printed
        ' unpadded, and every group after it is left-padded to three digits and joined with
        ' commas. Examples: 0, 0, 1, 500 gives "1,500"; 2, 45, 7, 9 gives "2,045,007,009"; all
        ' four zero gives "0".
        If TempInt > 0 Then

            ' Padding covers only one- and two-character values. A group of 1000 or more is
            ' printed as it is and runs into its neighbours' digits, so each group is expected to
            ' stay in 0..999.
            Dim lenn As Integer = numAsString1.Length
            ' A three-character group is left as it is. For example, 45 becomes "045" and 7
            ' becomes "007".
            Select Case lenn
                Case 2
                    numAsString1 = "0" & numAsString1
                Case 1
                    numAsString1 = "00" & numAsString1
            End Select

            Dim lenn2 As Integer = numAsString2.Length
            Select Case lenn2
                Case 2
                    numAsString2 = "0" & numAsString2
                Case 1
                    numAsString2 = "00" & numAsString2
            End Select

            Dim lenn3 As Integer = numAsString3.Length
            Select Case lenn3
                Case 2
                    numAsString3 = "0" & numAsString3
                Case 1
                    numAsString3 = "00" & numAsString3
            End Select

            ' Four groups 12, 3, 40, 500 give "12,003,040,500". The leading group keeps no
            ' padding, so it can have one to three digits.
            intCalcNeg = numAsString & "," & numAsString1 & "," & numAsString2 & "," & numAsString3

        Else
            ' The top group is not positive, so output starts from the second group.
            If TempInt1 > 0 Then

                ' The top group has been skipped, so the padding starts from the third group. The
                ' second group becomes the unpadded leading part.
                Dim lenn2 As Integer = numAsString2.Length
                Select Case lenn2
                    Case 2
                        numAsString2 = "0" & numAsString2
                    Case 1
                        numAsString2 = "00" & numAsString2
                End Select

                Dim lenn3 As Integer = numAsString3.Length
                Select Case lenn3
                    Case 2
                        numAsString3 = "0" & numAsString3
                    Case 1
                        numAsString3 = "00" & numAsString3
                End Select

                ' Groups 0, 7, 0, 5 give "7,000,005". The zero third group is padded to "000".
                intCalcNeg = numAsString1 & "," & numAsString2 & "," & numAsString3
            Else
                ' Both higher groups are zero or negative, so the third group leads if it is
                ' positive.
                If TempInt2 > 0 Then

                    Dim lenn3 As Integer = numAsString3.Length
                    Select Case lenn3
                        Case 2
                            numAsString3 = "0" & numAsString3
                        Case 1
                            numAsString3 = "00" & numAsString3
                    End Select

                    ' Groups 0, 0, 3, 2 give "3,002", and groups 0, 0, 1, 500 give "1,500".
                    intCalcNeg = numAsString2 & "," & numAsString3
                Else
                    ' With only the lowest group nonzero, it is printed without padding, so 7
                    ' shows as "7", not "007".
                    intCalcNeg = numAsString3
                End If
            End If
        End If

        ' Exact match on five names. Any other value leaves lblMoney at its designer text
        ' "$1,500".
        str = File.ReadAllLines(".\settings\OptionsCurrency.txt")(0)

        ' Each currency is tested on its own line. Exactly one can match, so at most one
        ' assignment to lblMoney happens.
        If str = "US Dollar" Then lblMoney.Text = "$" & intCalcNeg
        If str = "Euro" Then lblMoney.Text = "€" & intCalcNeg
        ' The Canadian prefix is the letters "CAD" plus a space, so 1,500 shows as "CAD 1,500".
        ' The other currencies use a single symbol with no space.
        If str = "Canadian Dollar" Then lblMoney.Text = "CAD " & intCalcNeg
        If str = "British Pound" Then lblMoney.Text = "£" & intCalcNeg
        ' A currency name not among these five, or with different letter case, leaves lblMoney at
        ' its designer text even though intCalcNeg was computed.
        If str = "Japanese Yen" Then lblMoney.Text = "¥" & intCalcNeg

        ' The game mode file must exist with at least one line. If it is missing, the throw comes
        ' after the money is shown but before any launch button is visible.
        str = File.ReadAllLines(".\accounts\profile1\profile_gamemode.txt")(0)

        ' Reached only for named slots, since the "n/a" branch exits earlier. SaveChanges shows
        ' the same buttons after a new name is saved.
        butPrototype.Visible = True
        btnWorldEditor.Visible = True
        btnRandom.Visible = True
        butComputerBuilder.Visible = True
        comboLevel.Visible = True
        Label15.Visible = True
        ' GroupBox1 was already made visible in the Else branch above, so this block only needs
        ' GroupBox3 and the individual launch controls.
        GroupBox3.Visible = True
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' The handler delegates everything to SaveChanges, which validates, writes the name and
        ' switches the view.
        SaveChanges()
    End Sub
    ''' <summary>
    ''' Names an empty slot and switches the screen to the profile view without re-reading any
    ''' stats. The value labels keep the texts they had when the tick exited.
    ''' </summary>
    Sub SaveChanges()
        ' The name is copied from the text box before validation. On rejection it is overwritten,
        ' but nothing is written to disk.
        Dim strUserName As String = txtLocalName.Text

        ' Only the space character is rejected, and the text box limits the name to 15 characters.
        ' An empty name passes and is saved as an empty line. A typed "n/a" is saved too, and on
        ' the next visit it reads back as an empty slot.
        If Me.txtLocalName.Text.Contains(" ") Then
            ' After the message the text box holds "DefaultUser", so a second click on Save stores
            ' that name unless the player edits it first.
            MessageBox.Show("Username may not contain spaces")
            txtLocalName.Text = "DefaultUser"
            strUserName = "DefaultUser"
            Exit Sub
        Else
            ' Overwrites profile_1.txt with the name as its only line.
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_1.txt")
                ' The StreamWriter truncates profile_1.txt first, so the file ends up holding only
                ' the new name and a line break. The tick reads that line back as the player name
                ' on the next visit.
                outputFile.WriteLine(strUserName)
            End Using
        End If

        ' The label is rebuilt from the saved name with the same " (Slot 1)" suffix that
        ' Timer1_Tick adds.
        lblProfileName.Text = strUserName & " (Slot 1)"
        btnSave.Visible = False
        txtLocalName.Visible = False
        Label4.Visible = False
        ' The stat captions and value labels become visible, but their values were never loaded on
        ' the empty-slot path. They show whatever texts they held when the tick exited.
        Label1.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        lblTimePlayed.Visible = True
        lblMoney.Visible = True
        lblLevel.Visible = True
        ' The reset button stays hidden until the screen is opened again.
        btnOptionsRestoreDefaults.Visible = False
        btnBack.Visible = True
        ' The default picture is saved as profile_pic.bmp so the next load finds a file. A failed
        ' save is ignored.
        picProfile.Image = My.Resources.default_profile
        picProfile.Visible = True
        ' The picture button is shown so a custom picture can be chosen right after naming the
        ' slot.
        btnOpenProfile.Visible = True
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
        ' The stats form button appears here as well as in the tick. Only the export button stays
        ' hidden until the screen is opened again with a named slot.
        butStats.Visible = True

        Try
            ' Image.Save writes a BMP file. If that file already exists it is replaced, so a
            ' picture left over from an earlier name is overwritten with the default.
            picProfile.Image.Save(".\accounts\profile1\profile_pic.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
            btnOpenProfile.Visible = True
            ' Hiding btnSaveProfile after writing the default picture means a custom picture has
            ' to be picked again before it can be saved.
            btnSaveProfile.Visible = False
        Catch ex As Exception

        End Try

        Dim key, key2 As String
        ' Both files must exist with at least one line. A missing one throws here, after the name
        ' is already on disk and the screen has switched, so the launch buttons below stay hidden.
        key = File.ReadAllLines(".\accounts\SERIAL.txt")(0)
        ' The two key files are read only to be present. Both must exist with at least one line
        ' for the rest of this method to run.
        key2 = File.ReadAllLines(".\accounts\CD-KEY.txt")(0)

        butPrototype.Visible = True
        btnWorldEditor.Visible = True
        btnRandom.Visible = True
        butComputerBuilder.Visible = True
        comboLevel.Visible = True
        Label15.Visible = True
        ' GroupBox1 is shown here because the empty-slot path of Timer1_Tick left before reaching
        ' the line that shows it.
        GroupBox1.Visible = True
        GroupBox3.Visible = True

    End Sub


    ''' <summary>
    ''' After a Yes, overwrites every listed file of slot 1 with its starting value and returns to
    ''' the main menu. No leaves everything as it is.
    ''' </summary>
    Private Sub btnOptionsGeneralRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsRestoreDefaults.Click

        Dim promptValue As DialogResult
        ' The question is modal and blocks until the player answers. The reset runs only on a Yes.
        promptValue = MessageBox.Show("Do you want to reset this profile?", "Computer Repair Simulator", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Only the Yes result enters the reset, so any other result returns from the handler
        ' without touching a file.
        If promptValue = Windows.Forms.DialogResult.Yes Then

            ' The default picture is loaded before any file is touched, so a missing
            ' .\accounts\default_profile.bmp throws here and leaves the slot unchanged.
            Dim fs As New System.IO.FileStream(".\accounts\default_profile.bmp", IO.FileMode.Open, IO.FileAccess.Read)
            ' The reset default image is loaded from .\accounts\default_profile.bmp on disk, not
            ' from the resource that Timer1_Tick and SaveChanges use.
            picProfile.Image = System.Drawing.Image.FromStream(fs)
            fs.Close()

            ' After a reset the slot holds the name "n/a", "1" in profile_level, "1" in profile_xp,
            ' "0" level points, "0" bonuses and robot coins, and money groups 0, 0, 1, 500.
            ' The load then shows money as 1,500 and the bar at CInt(100 × 1 / 100) = 1.
            Dim defaultProfile As String = "n/a"
            ' "0" is the value written to the a1 to a30 files and to every droppeditem file in
            ' this handler.
            Dim defaultProfileZero As String = "0"
            Dim defaultPlayedTime As String = "0"
            Dim defaultMoney As String = "0"
            Dim defaultMoney1 As String = "0"
            Dim defaultMoney2 As String = "1"
            ' With groups 0, 0, 1, 500, the formatter in Timer1_Tick skips the two zero groups and
            ' prints "1,500".
            Dim defaultMoney3 As String = "500"
            ' This value goes to profile_money4.txt, which is not one of the four groups
            ' Timer1_Tick formats, so it does not change the balance shown here.
            Dim defaultMoney4 As String = "10060"
            Dim defaultPlayerLevel As String = "1"
            Dim defaultAuth4Rzl As String = "210"
            ' The game mode text is written to profile_gamemode.txt. Timer1_Tick only requires
            ' that file to have a first line.
            Dim defaultGameMode As String = "Level Editor"
            ' An XP of 1 at level 1 gives a bar value of CInt(100 × 1 / 100) = 1 on the next load.
            Dim defaultPlayerXP As String = "1"
            Dim defaultAuth4crzy As String = "225"
            Dim defaultLevelPoints As String = "0"
            Dim defaultAuth4brzy As String = "588"
            Dim defaultSkill As String = "0"
            Dim defaultAuth5drzy As String = "1"
            Dim defaultBonus As String = "0"
            Dim defaultPx As String = "10"
            ' "-1" is written to profile_assets.txt. No code in this form reads that file back.
            Dim defaultAssets As String = "-1"

            ' Each StreamWriter here creates its file or truncates it, then writes one line. Files
            ' of the slot that are not named in this list keep their contents. The writes run one
            ' after another, so an I/O error part way leaves some files reset and others not.
            Using outputFile As New StreamWriter(".\accounts\profile1\a1.txt")
                ' Each Using block disposes its writer before the next one opens, so every file is
                ' flushed and closed before the next write starts.
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a2.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a3.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a4.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a5.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a6.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a7.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a8.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a9.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            ' The a-files from a1 up to a30 are written in order, each with "0".
            Using outputFile As New StreamWriter(".\accounts\profile1\a10.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a11.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a12.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a13.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a14.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\a15.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a16.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a17.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a18.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a19.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a20.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a21.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a22.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a23.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a24.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a25.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a26.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a27.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a28.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a29.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\a30.txt")
                ' This is the last of the a-files. The player name file follows next.
                outputFile.WriteLine(defaultProfileZero)
            End Using

            ' "n/a" is the empty-slot marker. On the next visit Timer1_Tick shows only the name
            ' entry, and Back deletes profile_pic.bmp.
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_1.txt")
                ' Because the name becomes "n/a", the next visit to this screen stops after the
                ' name entry. The reset values written below are not read until a new name is
                ' saved and the screen is opened again.
                outputFile.WriteLine(defaultProfile)
            End Using

            ' The assets file receives "-1" rather than "0".
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_assets.txt")
                outputFile.WriteLine(defaultAssets)
            End Using

            ' Zero minutes shows as "0 hour(s), 0 minute(s)" on the next load of a named slot.
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_timeplayed.txt")
                outputFile.WriteLine(defaultPlayedTime)
            End Using

            ' The four money groups are written highest first, matching the order in which
            ' Timer1_Tick reads them.
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_money.txt")
                outputFile.WriteLine(defaultMoney)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_money1.txt")
                outputFile.WriteLine(defaultMoney1)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_money2.txt")
                outputFile.WriteLine(defaultMoney2)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_money3.txt")
                outputFile.WriteLine(defaultMoney3)
            End Using
            ' This fifth money file is written alongside the four groups but sits outside the
            ' display formatting.
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_money4.txt")
                outputFile.WriteLine(defaultMoney4)
            End Using
            ' A level of 1 keeps the bar's divisor at 100, so the next load cannot hit the
            ' zero-level case.
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_level.txt")
                outputFile.WriteLine(defaultPlayerLevel)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_auth4Rzl.txt")
                outputFile.WriteLine(defaultAuth4Rzl)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_gamemode.txt")
                outputFile.WriteLine(defaultGameMode)
            End Using
            ' An XP of "1" is written rather than "0".
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_xp.txt")
                outputFile.WriteLine(defaultPlayerXP)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_auth4crzy.txt")
                outputFile.WriteLine(defaultAuth4crzy)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_lpoints.txt")
                ' Level points reset to "0", which Label8 shows on the next load.
                outputFile.WriteLine(defaultLevelPoints)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_auth4brzy.txt")
                outputFile.WriteLine(defaultAuth4brzy)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill1.txt")
                ' The profile_skill files written in this run each receive "0" through the shared
                ' defaultSkill local.
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill2.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill3.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill4.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill5.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill6.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill7.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill8.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill9.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill10.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill11.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill12.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill13.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill14.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill15.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill16.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill17.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill18.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill19.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill20.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill21.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill22.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill23.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill24.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill25.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill26.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill27.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill28.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill29.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill30.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill31.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill32.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill33.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill34.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill35.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill36.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill37.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill38.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill39.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill40.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill41.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill42.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill43.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill44.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill45.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill46.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill47.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill48.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill49.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill50.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill51.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill52.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill53.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill54.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill55.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill56.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill57.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill58.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill59.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill60.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill61.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill62.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill63.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill64.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill65.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill66.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill67.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill68.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill69.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill70.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill71.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill72.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill73.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            ' The skill files continue in ascending order through profile_skill100.
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill75.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill76.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill77.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill78.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill79.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill80.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill81.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill82.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill83.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill84.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill85.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill86.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill87.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill88.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill89.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill90.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill91.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill92.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill93.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill94.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill95.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill96.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill97.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill98.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill99.txt")
                outputFile.WriteLine(defaultSkill)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_skill100.txt")
                ' This is the last skill file written. The remaining auth, bonus and px files
                ' follow.
                outputFile.WriteLine(defaultSkill)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\profile_auth5drzy.txt")
                ' This auth file receives "1" from defaultAuth5drzy. The other auth files above
                ' each have their own local.
                outputFile.WriteLine(defaultAuth5drzy)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\profile_xpbonus.txt")
                ' The XP bonus resets to "0", which Timer1_Tick shows as "+0".
                outputFile.WriteLine(defaultBonus)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\profile_px14.txt")
                ' The three px files written here each receive "10" from defaultPx.
                outputFile.WriteLine(defaultPx)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_moneybonus.txt")
                ' The money bonus resets to "0" and also shows as "+0".
                outputFile.WriteLine(defaultBonus)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\profile_px15.txt")
                outputFile.WriteLine(defaultPx)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\profile_robotc.txt")
                ' Robot coins reset through defaultBonus, which holds "0", so Label6 shows 0 on
                ' the next load of a named slot.
                outputFile.WriteLine(defaultBonus)
            End Using

            Using outputFile As New StreamWriter(".\accounts\profile1\profile_px16.txt")
                outputFile.WriteLine(defaultPx)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem1Data.txt")
                ' The droppeditem data files from 1 up to 101 each receive "0".
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem2Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem3Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem4Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem5Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem6Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem7Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem8Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem9Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem10Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem11Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem12Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem13Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem14Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem15Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem16Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem17Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem18Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem19Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem20Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem21Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem22Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem23Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem24Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem25Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem26Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem27Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem28Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem29Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem30Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem31Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem32Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem33Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem34Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem35Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem36Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem37Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem38Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem39Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem40Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem41Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem42Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem43Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem44Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem45Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem46Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem47Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem48Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem49Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem50Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem51Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem52Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem53Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem54Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem55Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem56Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem57Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem58Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem59Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem60Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem61Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem62Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem63Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem64Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem65Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem66Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem67Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem68Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem69Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem70Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem71Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem72Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem73Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem74Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem75Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem76Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem77Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem78Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem79Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem80Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem81Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem82Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem83Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem84Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem85Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem86Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem87Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem88Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem89Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem90Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem91Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem92Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem93Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem94Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem95Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem96Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem97Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem98Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem99Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem100Data.txt")
                outputFile.WriteLine(defaultProfileZero)
            End Using
            Using outputFile As New StreamWriter(".\accounts\profile1\droppeditem101Data.txt")
                ' This is the last file written by the reset. After it the name is read back and
                ' the form closes.
                outputFile.WriteLine(defaultProfileZero)
            End Using

            'Profile Edit
            Dim playerName As String
            ' The name read back here is the "n/a" just written. A missing profile_1.txt at this
            ' point throws, and the menu is not shown.
            playerName = File.ReadAllLines(".\accounts\profile1\profile_1.txt")(0)

            ' The main menu is shown before this form is disposed, and Dispose also closes this
            ' form.
            formPlayS.Show() 'Back to main menu

            ' Dispose releases this form and its controls. Any later return to this screen goes
            ' through Load and Timer1_Tick again.
            Me.Dispose()
        End If
    End Sub

    Private Sub btnOpenProfile_Click(sender As Object, e As EventArgs) Handles btnOpenProfile.Click
        ' The filter lists only .bmp files, but the dialog still accepts a typed file name. Any
        ' format Image.FromFile can decode gets through the Try below.
        Me.OpenFileDialog1.Filter = "BMAP Files (*.bmp)|*.bmp"
        ' Cancelling the dialog returns any other result, and the handler does nothing.
        If Me.OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' FromFile keeps the chosen file open until the image is disposed, and it runs before
            ' the size check. A file that is not a valid image makes it throw, and the handler
            ' then shows a message and stops.
            Try
                picProfileFile = System.Drawing.Image.FromFile(OpenFileDialog1.FileName)
            Catch ex As Exception
                ' MsgBox shows the exception's own message after the fixed text, so the player
                ' sees why the file could not be decoded.
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            ' The limit applies to the file's byte size, not its pixel size, and exactly 800000
            ' bytes passes.
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Length > 800000 Then
                ' The message is shown and the handler exits. picProfileFile still holds the
                ' oversized image, but picProfile keeps its previous picture.
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            Else
                ' The chosen file is opened a second time as a stream, read-only.
                Dim fs As New System.IO.FileStream(OpenFileDialog1.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                ' The stream-decoded image is shown only briefly, because the assignment below
                ' replaces it.
                picProfile.Image = System.Drawing.Image.FromStream(fs)
                fs.Close()

                ' The picture shown is the FromFile image in picProfileFile; the stream-loaded one
                ' is replaced straight away.
                picProfile.Image = picProfileFile

                ' The save button appears only after a picture within the size limit was loaded.
                btnSaveProfile.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the image from the last opened file, which backs picProfile after
    ''' btnOpenProfile_Click.
    ''' </summary>
    Dim picProfileFile As System.Drawing.Image
    ''' <summary>
    ''' This handler runs only after btnOpenProfile_Click has made the button visible.
    ''' </summary>
    Private Sub btnSaveProfile_Click(sender As Object, e As EventArgs) Handles btnSaveProfile.Click
        Try
            ' Saves whatever picProfile shows as BMP over the slot's picture, whatever its source
            ' format. An error is swallowed and leaves both buttons visible. After a successful
            ' save both buttons hide, so the picture can be changed once per visit to this screen.
            picProfile.Image.Save(".\accounts\profile1\profile_pic.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
            ' Hiding both buttons ends picture editing until the screen is opened again.
            btnOpenProfile.Visible = False
            btnSaveProfile.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' Disposing the picture box removes it from the form before the name check and the form's
        ' own disposal.
        picProfile.Dispose()

        ' Only an unnamed slot loses its picture file, and a missing file is ignored.
        If File.ReadAllLines(".\accounts\profile1\profile_1.txt")(0) = "n/a" Then
            Try
                ' DeleteFile with a relative path resolves against the current directory, like
                ' every other path in this form.
                My.Computer.FileSystem.DeleteFile(".\accounts\profile1\profile_pic.bmp")
            Catch ex As Exception

            End Try
        End If

        ' The main menu is shown first, and then this form is disposed, which also closes it.
        formPlayS.Show() 'Back to main menu
        Me.Dispose()
    End Sub

    Private Sub btnScenario_Click(sender As Object, e As EventArgs) Handles btnRandom.Click
        ' lvname starts at 0. Each If below compares the same SelectedIndex, so at most one of
        ' them assigns a value.
        Dim lvname As Integer

        ' Index 0 is the designer's "Default" entry and launches level 2. Indexes 1 to 25 are the
        ' level names added in Timer1_Tick and map to their own number. With SelectedIndex -1,
        ' lvname stays 0 and 0 is written.
        If comboLevel.SelectedIndex = 0 Then
            ' Index 0 is the "Default" item, and it launches level 2, the same number as index 2.
            lvname = 2
        End If
        ' From index 1 onward the written number equals the index. For example, the tenth level
        ' name sits at index 10, and 10 is written.
        If comboLevel.SelectedIndex = 1 Then
            lvname = 1
        End If
        If comboLevel.SelectedIndex = 2 Then
            lvname = 2
        End If
        If comboLevel.SelectedIndex = 3 Then
            lvname = 3
        End If
        If comboLevel.SelectedIndex = 4 Then
            lvname = 4
        End If
        If comboLevel.SelectedIndex = 5 Then
            lvname = 5
        End If
        If comboLevel.SelectedIndex = 6 Then
            lvname = 6
        End If
        If comboLevel.SelectedIndex = 7 Then
            lvname = 7
        End If
        If comboLevel.SelectedIndex = 8 Then
            lvname = 8
        End If
        If comboLevel.SelectedIndex = 9 Then
            lvname = 9
        End If
        If comboLevel.SelectedIndex = 10 Then
            lvname = 10
        End If
        If comboLevel.SelectedIndex = 11 Then
            lvname = 11
        End If
        If comboLevel.SelectedIndex = 12 Then
            lvname = 12
        End If
        If comboLevel.SelectedIndex = 13 Then
            lvname = 13
        End If
        If comboLevel.SelectedIndex = 14 Then
            lvname = 14
        End If
        If comboLevel.SelectedIndex = 15 Then
            lvname = 15
        End If
        If comboLevel.SelectedIndex = 16 Then
            lvname = 16
        End If
        If comboLevel.SelectedIndex = 17 Then
            lvname = 17
        End If
        If comboLevel.SelectedIndex = 18 Then
            lvname = 18
        End If
        If comboLevel.SelectedIndex = 19 Then
            lvname = 19
        End If
        If comboLevel.SelectedIndex = 20 Then
            lvname = 20
        End If
        If comboLevel.SelectedIndex = 21 Then
            lvname = 21
        End If
        If comboLevel.SelectedIndex = 22 Then
            lvname = 22
        End If
        If comboLevel.SelectedIndex = 23 Then
            lvname = 23
        End If
        If comboLevel.SelectedIndex = 24 Then
            lvname = 24
        End If
        If comboLevel.SelectedIndex = 25 Then
            ' An index above 25 matches nothing and writes 0. That cannot happen while the list
            ' holds exactly 26 entries.
            lvname = 25
        End If

        ' level.txt sits in .\accounts, shared by all slots. It is overwritten with the chosen
        ' number as its only line before the game starts.
        Using outputFile As New StreamWriter(".\accounts\level.txt")
            ' WriteLine with an Integer writes its decimal digits followed by a line break, and
            ' the StreamWriter truncates whatever the file held before.
            outputFile.WriteLine(lvname)
        End Using

        ' The engine DLL in the working folder is swapped for the repair mode's copy. A failed
        ' delete is ignored, but CopyFile does not overwrite. If the old acknex.dll is still
        ' there, for example because it is in use, the copy fails with a message and the game is
        ' not started.
        Try
            ' DeleteFile throws if the file is missing or locked. Either exception is swallowed,
            ' and the copy below decides whether the launch continues.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        ' Each Sleep blocks the UI thread for 500 ms, so the window does not repaint for about a
        ' second before the game starts.
        Sleep(500)
        Try
            ' The source DLL comes from the arcade_random subfolder. The builder and the world
            ' editor use their own subfolders with the same copy rule.
            My.Computer.FileSystem.CopyFile(".\sub\arcade_random\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            ' Returning here skips the second Sleep and the process start, but level.txt has
            ' already been overwritten with the new choice.
            Exit Sub
        End Try
        ' The second pause runs only after a successful copy, just before the executable is
        ' started.
        Sleep(500)

        Try
            ' A missing PCrepair.exe only shows a message, and by then the DLL has already been
            ' swapped.
            System.Diagnostics.Process.Start(".\PCrepair.exe")
        Catch oEX As Exception
            ' This message is shown for any exception from Process.Start, not only a missing file.
            MsgBox("Can't find file PCrepair.exe")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the stats form without closing this one.
    ''' </summary>
    Private Sub butStats_Click(sender As Object, e As EventArgs) Handles butStats.Click
        ' The stats form opens on top while this form stays open behind it.
        formPlayer1Stats.Show()
    End Sub

    ''' <summary>
    ''' Same steps as btnScenario_Click, with the builder's DLL and executable. Both index maps have
    ''' to change together if the level list changes.
    ''' </summary>
    Private Sub butComputerBuilder_Click(sender As Object, e As EventArgs) Handles butComputerBuilder.Click
        ' lvname starts at 0. The If chain below is a copy of the one in btnScenario_Click and
        ' maps indexes to level numbers in the same way.
        Dim lvname As Integer

        If comboLevel.SelectedIndex = 0 Then
            ' "Default" at index 0 launches level 2 here too.
            lvname = 2
        End If
        If comboLevel.SelectedIndex = 1 Then
            lvname = 1
        End If
        If comboLevel.SelectedIndex = 2 Then
            lvname = 2
        End If
        If comboLevel.SelectedIndex = 3 Then
            lvname = 3
        End If
        If comboLevel.SelectedIndex = 4 Then
            lvname = 4
        End If
        If comboLevel.SelectedIndex = 5 Then
            lvname = 5
        End If
        If comboLevel.SelectedIndex = 6 Then
            lvname = 6
        End If
        If comboLevel.SelectedIndex = 7 Then
            lvname = 7
        End If
        If comboLevel.SelectedIndex = 8 Then
            lvname = 8
        End If
        If comboLevel.SelectedIndex = 9 Then
            lvname = 9
        End If
        If comboLevel.SelectedIndex = 10 Then
            lvname = 10
        End If
        If comboLevel.SelectedIndex = 11 Then
            lvname = 11
        End If
        If comboLevel.SelectedIndex = 12 Then
            lvname = 12
        End If
        If comboLevel.SelectedIndex = 13 Then
            lvname = 13
        End If
        If comboLevel.SelectedIndex = 14 Then
            lvname = 14
        End If
        If comboLevel.SelectedIndex = 15 Then
            lvname = 15
        End If
        If comboLevel.SelectedIndex = 16 Then
            lvname = 16
        End If
        If comboLevel.SelectedIndex = 17 Then
            lvname = 17
        End If
        If comboLevel.SelectedIndex = 18 Then
            lvname = 18
        End If
        If comboLevel.SelectedIndex = 19 Then
            lvname = 19
        End If
        If comboLevel.SelectedIndex = 20 Then
            lvname = 20
        End If
        If comboLevel.SelectedIndex = 21 Then
            lvname = 21
        End If
        If comboLevel.SelectedIndex = 22 Then
            lvname = 22
        End If
        If comboLevel.SelectedIndex = 23 Then
            lvname = 23
        End If
        If comboLevel.SelectedIndex = 24 Then
            lvname = 24
        End If
        If comboLevel.SelectedIndex = 25 Then
            ' Index 25, the last level name, writes 25. Any higher index would leave 0.
            lvname = 25
        End If

        Using outputFile As New StreamWriter(".\accounts\level.txt")
            ' This writes to the same shared level.txt as the random-mode launcher, so whichever
            ' launcher runs last decides the file's content.
            outputFile.WriteLine(lvname)
        End Using

        Try
            ' The delete is attempted before the copy. A failure is ignored here and shows up only
            ' as a failed copy.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        Sleep(500)
        Try
            ' The builder's copy of the DLL comes from the pc_builder subfolder.
            My.Computer.FileSystem.CopyFile(".\sub\pc_builder\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            ' Returning here leaves level.txt already rewritten and no process started.
            Exit Sub
        End Try
        Sleep(500)

        Try
            ' ComputerBuilder.exe is started from the current directory. This form stays open
            ' while the new process runs.
            System.Diagnostics.Process.Start(".\ComputerBuilder.exe")
        Catch oEX As Exception
            MsgBox("Can't find file ComputerBuilder.exe")
        End Try

    End Sub

    ''' <summary>
    ''' Writes no level file. It only swaps in the editor's DLL and starts LevelEditor.exe, with the
    ''' same non-overwriting copy rule as the other launchers.
    ''' </summary>
    Private Sub btnWorldEditor_Click(sender As Object, e As EventArgs) Handles btnWorldEditor.Click

        Try
            ' The editor's launch starts with the same delete-then-copy sequence, and a failed
            ' delete is ignored.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception

        End Try
        Sleep(500)
        Try
            ' The editor's DLL comes from the world_editor subfolder.
            My.Computer.FileSystem.CopyFile(".\sub\world_editor\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            Exit Sub
        End Try
        Sleep(500)

        Try
            ' LevelEditor.exe receives no level number from this form, and level.txt is left as
            ' the last launcher wrote it.
            System.Diagnostics.Process.Start(".\LevelEditor.exe")
        Catch oEX As Exception
            MsgBox("Can't find file LevelEditor.exe")
        End Try

    End Sub

    Private Sub btnExportAccount_Click(sender As Object, e As EventArgs) Handles btnExportAccount.Click

        Try
            ' "hh" is the 12-hour hour with no AM/PM. Backups taken at 01:30:05 and 13:30:05 on
            ' the same day both go to a folder ending "_013005", and overwrite True then replaces
            ' the earlier files in it. Any exception, including a missing source folder, is
            ' reported as a failed copy.
            My.Computer.FileSystem.CopyDirectory(".\accounts\profile1", ".\account_backups\profile1\" & DateTime.Now.ToString("yyyyMMdd_hhmmss"), True)
            ' This message only appears when CopyDirectory returned without throwing.
            MsgBox("Success.  if you need to restore them later manually, they will be there.")
        Catch oEx As Exception
            ' Any exception lands here, including a missing profile1 folder or a file locked by
            ' another process.
            MsgBox("Failed to copy files.")
        End Try

        ' This message appears after both the success and the failure message.
        MessageBox.Show("Backup files placed in .\account_backups\profile1\", "Computer Repair Simulator - Account Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub

    ''' <summary>
    ''' Starts the prototype without swapping acknex.dll or writing level.txt. A missing executable
    ''' fails silently.
    ''' </summary>
    Private Sub butPrototype_Click(sender As Object, e As EventArgs) Handles butPrototype.Click
        ' The notice is modal, so the prototype starts only after the player dismisses it.
        MsgBox("The prototype version is the first beta release of this software and does not use the options configured within the launcher.  This is only provided as an extra Easter Egg or strictly for fun.")

        Try
            ' The path is relative to the current directory, like the other launchers, and any
            ' exception from Process.Start is swallowed.
            System.Diagnostics.Process.Start(".\CRSPrototype\CRSPrototype.exe")
        Catch oEX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens when the selection changes. The launch handlers read SelectedIndex only at
    ''' the moment a button is clicked.
    ''' </summary>
    Private Sub comboLevel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboLevel.SelectedIndexChanged

    End Sub
End Class
