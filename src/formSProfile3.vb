' Drives the screen for profile slot 3: it reads the slot's one-value text files under
' .\accounts\profile3, shows the stats, lets an empty slot be named, resets the slot to defaults,
' and starts external executables. Load only starts Timer1, and the tick does all the loading; it
' stops early with the name box shown when profile_3.txt holds "n/a". SaveChanges writes a name
' into that file and the reset handler writes "n/a" back, so the tick, those two methods and the
' back button share that file as the slot's state flag. Every path is relative to the working
' directory, and each stored value is the first line of its file.
Imports System.IO
''' <summary>
''' Apart from picProfileFile and the controls themselves, no state passes between handlers; each
''' handler re-reads what it needs from disk rather than relying on values the tick loaded.
''' </summary>
Public Class formSProfile3
    ''' <summary>
    ''' Holds the image picked in btnOpenProfile_Click through Image.FromFile. It is Nothing until a
    ''' file has been picked, and once picked it is also assigned to picProfile, so both refer to
    ''' the same object.
    ''' </summary>
    Dim picProfileFile As Image


    ''' <summary>
    ''' Load only enables Timer1. The real setup runs in Timer1_Tick when the message loop delivers
    ''' the first tick, which is after Load has returned.
    ''' </summary>
    Private Sub formSProfile2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Blocks the calling thread, which is the UI thread here, for the given number of
    ''' milliseconds. Each launch handler calls it twice, so the window does not repaint or respond
    ''' for about a second per launch.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Runs once per load. It turns its own timer off, applies translations, fills comboLevel from
    ''' the level name files, and then either shows the naming controls for an "n/a" slot and stops,
    ''' or fills every stat label. Any of the many ReadAllLines(...)(0) calls throws on a missing or
    ''' empty file, and the remaining steps are then skipped, with whatever was set so far left on
    ''' screen.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling comes first because the message boxes shown further down pump messages while
        ' they are open; a still-enabled timer would tick again inside them and run the whole load
        ' a second time.
        Timer1.Enabled = False
        comboLevel.SelectedIndex = 0

        ' ProfileNameInput first carries the name, then the level line and then the game-mode
        ' line, so its meaning changes as the method proceeds.
        Dim ProfileNameInput As String
        Dim ProfileTimeInput As String
        Dim ProfileMoneyInput As String

        'Check if account exists

        Dim file3Name As String = ".\accounts\profile3\profile_3.txt"
        Dim Dfile3Name As String = ".\accounts\profile_default.txt"

        ' Paths to the slot's one-line value files. Each is read with ReadAllLines(...)(0), so
        ' only the first line counts, and an empty file throws IndexOutOfRangeException just as a
        ' missing one throws FileNotFoundException.
        Dim file3robotc As String = ".\accounts\profile3\profile_robotc.txt"

        Dim file3timePlayed As String = ".\accounts\profile3\profile_timeplayed.txt"

        Dim file3level As String = ".\accounts\profile3\profile_level.txt"

        Dim file3money As String = ".\accounts\profile3\profile_money.txt"
        Dim file3money1 As String = ".\accounts\profile3\profile_money1.txt"
        Dim file3money2 As String = ".\accounts\profile3\profile_money2.txt"
        Dim file3money3 As String = ".\accounts\profile3\profile_money3.txt"
        Dim file3money4 As String = ".\accounts\profile3\profile_money4.txt"
        Dim file3xp As String = ".\accounts\profile3\profile_xp.txt"

        ' Fixed addend in the money checksum below. It is set to 2 just before use, and the reset
        ' handler's check value depends on that 2.
        Dim money0 As Integer

        ' StreamWriter(path) creates or truncates, so profile_default.txt outside the slot folder
        ' is overwritten with "3" on every load. This happens before any other check, so the file
        ' names this slot even when the slot turns out to be "n/a" or a later read fails.
        Using sw As StreamWriter = New StreamWriter(Dfile3Name)
            sw.WriteLine("3")
        End Using

        ' Only the first line of the language file matters. It is compared case-sensitively with
        ' "German", "French" and "Spanish", and any other value keeps the designer captions. The
        ' file must exist and have a line, or the tick throws here before anything else is shown.
        Dim LanguageDirectory As String = ".\settings\OptionsLanguage.txt"
        Dim currentLanguage As String = File.ReadAllLines(LanguageDirectory)(0)

        ' btnRandom and btnWorldEditor are each assigned twice in this block, and the later
        ' assignment is the one that shows. The French and Spanish blocks do the same.
        If currentLanguage = "German" Then

            Label1.Text = "Zeit gespielt"
            Label2.Text = "Geld"
            Label3.Text = "Niveau"
            Label6.Text = "Profilbild"
            Label4.Text = "Konto:" 'Account / Profile Name"
            btnSave.Text = "Änderungen speichern"


            btnRandom.Text = "DEMNÄCHST"
            btnWorldEditor.Text = "Weltredakteur:"

            btnBack.Text = "Zurück"
            btnOptionsRestoreDefaults.Text = "Profil zurücksetzen"

            Label5.Text = "Fortschritt" 'progress to next level"
            Label7.Text = "Robotermünzen" 'Robot Coins"
            Label9.Text = "Level Punkte" ' Points"
            Label11.Text = "Geldbonus" ' Money Bonus"
            Label13.Text = "XP Bonus"
            Label15.Text = "Niveau" 'Level"

            btnRandom.Text = "Zufällig"
            butComputerBuilder.Text = "Computer erstellen"
            btnWorldEditor.Text = "Welt-Editor"

            GroupBox1.Text = "Game Play (Level wählen)"
            GroupBox3.Text = "Dienstprogramme"
        End If


        ' The three language blocks set the same set of controls. A caption added to only one of
        ' them stays in the designer language for the other two.
        If currentLanguage = "French" Then

            Label1.Text = "Temps joué"
            Label2.Text = "Argent"
            Label3.Text = "Niveau"
            Label6.Text = "Image"
            Label4.Text = "Compte" 'Account / Profile Name"
            btnSave.Text = "Sauvegarder les modifications"


            btnRandom.Text = "arrive bientôt"
            btnWorldEditor.Text = "Éditeur du monde"

            btnBack.Text = "Arrière"
            btnOptionsRestoreDefaults.Text = "Réinitialiser le profil"

            Label5.Text = "le progrès" 'Progress to next level"
            Label7.Text = "Pièces de robot" 'Robot Coins"
            Label9.Text = "Points de niveau" 'Points"
            Label11.Text = "Bonus d'argent" 'Money Bonus
            Label13.Text = "XP Prime"
            Label15.Text = "Niveau" 'Level

            btnRandom.Text = "Partout"
            butComputerBuilder.Text = "Construire un ordinateur"
            btnWorldEditor.Text = "Éditeur mondial"

            GroupBox1.Text = "Jeu Jouer (choisir le niveau)"
            GroupBox3.Text = "Utilitaires"

        End If


        ' All three blocks compare the same string, so at most one of them runs on any load.
        If currentLanguage = "Spanish" Then


            Label1.Text = "Tiempo jugado"
            Label2.Text = "Dinero"
            Label3.Text = "Nivel"
            Label6.Text = "Foto de perfil"
            Label4.Text = "Cuenta" 'Account / Profile Name"
            btnSave.Text = "Guardar cambios"


            btnRandom.Text = "PRÓXIMAMENTE"
            btnWorldEditor.Text = "Editor mundial"

            btnBack.Text = "Espalda"
            btnOptionsRestoreDefaults.Text = "Restablecer perfil"

            Label5.Text = "Progreso" 'Progress to next level"
            Label7.Text = "Monedas de robot" 'Robot Coins"
            Label9.Text = "Puntos de nivel" 'Points"
            Label11.Text = "Bono de dinero" ' Money Bonus
            Label13.Text = "XP Prima"
            Label15.Text = "Nivel" 'Level

            btnRandom.Text = "Aleatorio"
            butComputerBuilder.Text = "Construir computadora"
            btnWorldEditor.Text = "Editor mundial"

            GroupBox1.Text = "Juego (elegir nivel)"
            GroupBox3.Text = "Utilidades"
        End If


        ' Reads the first line of Scenario1Name.txt through Scenario25Name.txt into
        ' EditedScenario1Name through EditedScenario25Name. Each read is a hard precondition for
        ' loading the profile: all 25 files must be present and non-empty, or the tick stops here.
        Dim Level1DataName As String = ".\custom\worlds\scenarios\Scenario1Name.txt"
        Dim EditedScenario1Name As String
        EditedScenario1Name = File.ReadAllLines(Level1DataName)(0)

        Dim Level2DataName As String = ".\custom\worlds\scenarios\Scenario2Name.txt"
        Dim EditedScenario2Name As String
        EditedScenario2Name = File.ReadAllLines(Level2DataName)(0)

        Dim Level3DataName As String = ".\custom\worlds\scenarios\Scenario3Name.txt"
        Dim EditedScenario3Name As String
        EditedScenario3Name = File.ReadAllLines(Level3DataName)(0)

        Dim Level4DataName As String = ".\custom\worlds\scenarios\Scenario4Name.txt"
        Dim EditedScenario4Name As String
        EditedScenario4Name = File.ReadAllLines(Level4DataName)(0)

        Dim Level5DataName As String = ".\custom\worlds\scenarios\Scenario5Name.txt"
        Dim EditedScenario5Name As String
        EditedScenario5Name = File.ReadAllLines(Level5DataName)(0)

        Dim Level6DataName As String = ".\custom\worlds\scenarios\Scenario6Name.txt"
        Dim EditedScenario6Name As String
        EditedScenario6Name = File.ReadAllLines(Level6DataName)(0)

        Dim Level7DataName As String = ".\custom\worlds\scenarios\Scenario7Name.txt"
        Dim EditedScenario7Name As String
        EditedScenario7Name = File.ReadAllLines(Level7DataName)(0)

        Dim Level8DataName As String = ".\custom\worlds\scenarios\Scenario8Name.txt"
        Dim EditedScenario8Name As String
        EditedScenario8Name = File.ReadAllLines(Level8DataName)(0)

        Dim Level9DataName As String = ".\custom\worlds\scenarios\Scenario9Name.txt"
        Dim EditedScenario9Name As String
        EditedScenario9Name = File.ReadAllLines(Level9DataName)(0)

        Dim Level10DataName As String = ".\custom\worlds\scenarios\Scenario10Name.txt"
        Dim EditedScenario10Name As String
        EditedScenario10Name = File.ReadAllLines(Level10DataName)(0)

        Dim Level11DataName As String = ".\custom\worlds\scenarios\Scenario11Name.txt"
        Dim EditedScenario11Name As String
        EditedScenario11Name = File.ReadAllLines(Level11DataName)(0)


        Dim Level12DataName As String = ".\custom\worlds\scenarios\Scenario12Name.txt"
        Dim EditedScenario12Name As String
        EditedScenario12Name = File.ReadAllLines(Level12DataName)(0)

        Dim Level13DataName As String = ".\custom\worlds\scenarios\Scenario13Name.txt"
        Dim EditedScenario13Name As String
        EditedScenario13Name = File.ReadAllLines(Level13DataName)(0)

        Dim Level14DataName As String = ".\custom\worlds\scenarios\Scenario14Name.txt"
        Dim EditedScenario14Name As String
        EditedScenario14Name = File.ReadAllLines(Level14DataName)(0)

        Dim Level15DataName As String = ".\custom\worlds\scenarios\Scenario15Name.txt"
        Dim EditedScenario15Name As String
        EditedScenario15Name = File.ReadAllLines(Level15DataName)(0)

        Dim Level16DataName As String = ".\custom\worlds\scenarios\Scenario16Name.txt"
        Dim EditedScenario16Name As String
        EditedScenario16Name = File.ReadAllLines(Level16DataName)(0)

        Dim Level17DataName As String = ".\custom\worlds\scenarios\Scenario17Name.txt"
        Dim EditedScenario17Name As String
        EditedScenario17Name = File.ReadAllLines(Level17DataName)(0)

        Dim Level18DataName As String = ".\custom\worlds\scenarios\Scenario18Name.txt"
        Dim EditedScenario18Name As String
        EditedScenario18Name = File.ReadAllLines(Level18DataName)(0)

        Dim Level19DataName As String = ".\custom\worlds\scenarios\Scenario19Name.txt"
        Dim EditedScenario19Name As String
        EditedScenario19Name = File.ReadAllLines(Level19DataName)(0)

        Dim Level20DataName As String = ".\custom\worlds\scenarios\Scenario20Name.txt"
        Dim EditedScenario20Name As String
        EditedScenario20Name = File.ReadAllLines(Level20DataName)(0)

        Dim Level21DataName As String = ".\custom\worlds\scenarios\Scenario21Name.txt"
        Dim EditedScenario21Name As String
        EditedScenario21Name = File.ReadAllLines(Level21DataName)(0)

        Dim Level22DataName As String = ".\custom\worlds\scenarios\Scenario22Name.txt"
        Dim EditedScenario22Name As String
        EditedScenario22Name = File.ReadAllLines(Level22DataName)(0)

        Dim Level23DataName As String = ".\custom\worlds\scenarios\Scenario23Name.txt"
        Dim EditedScenario23Name As String
        EditedScenario23Name = File.ReadAllLines(Level23DataName)(0)

        Dim Level24DataName As String = ".\custom\worlds\scenarios\Scenario24Name.txt"
        Dim EditedScenario24Name As String
        EditedScenario24Name = File.ReadAllLines(Level24DataName)(0)

        Dim Level25DataName As String = ".\custom\worlds\scenarios\Scenario25Name.txt"
        Dim EditedScenario25Name As String
        EditedScenario25Name = File.ReadAllLines(Level25DataName)(0)

        ' Level1Name.txt to Level25Name.txt supply the combo entries in order, so Level1's name
        ' lands at combo index 0 and Level25's at index 24. The launch handlers rely on this order
        ' when they turn SelectedIndex into a level number.
        Dim Level1Name As String = ".\custom\worlds\scenarios\Level1Name.txt"
        Dim EditedLevel1Name As String
        EditedLevel1Name = File.ReadAllLines(Level1Name)(0)

        Dim Level2Name As String = ".\custom\worlds\scenarios\Level2Name.txt"
        Dim EditedLevel2Name As String
        EditedLevel2Name = File.ReadAllLines(Level2Name)(0)

        Dim Level3Name As String = ".\custom\worlds\scenarios\Level3Name.txt"
        Dim EditedLevel3Name As String
        EditedLevel3Name = File.ReadAllLines(Level3Name)(0)

        Dim Level4Name As String = ".\custom\worlds\scenarios\Level4Name.txt"
        Dim EditedLevel4Name As String
        EditedLevel4Name = File.ReadAllLines(Level4Name)(0)

        Dim Level5Name As String = ".\custom\worlds\scenarios\Level5Name.txt"
        Dim EditedLevel5Name As String
        EditedLevel5Name = File.ReadAllLines(Level5Name)(0)

        Dim Level6Name As String = ".\custom\worlds\scenarios\Level6Name.txt"
        Dim EditedLevel6Name As String
        EditedLevel6Name = File.ReadAllLines(Level6Name)(0)

        Dim Level7Name As String = ".\custom\worlds\scenarios\Level7Name.txt"
        Dim EditedLevel7Name As String
        EditedLevel7Name = File.ReadAllLines(Level7Name)(0)

        Dim Level8Name As String = ".\custom\worlds\scenarios\Level8Name.txt"
        Dim EditedLevel8Name As String
        EditedLevel8Name = File.ReadAllLines(Level8Name)(0)

        Dim Level9Name As String = ".\custom\worlds\scenarios\Level9Name.txt"
        Dim EditedLevel9Name As String
        EditedLevel9Name = File.ReadAllLines(Level9Name)(0)

        Dim Level10Name As String = ".\custom\worlds\scenarios\Level10Name.txt"
        Dim EditedLevel10Name As String
        EditedLevel10Name = File.ReadAllLines(Level10Name)(0)

        Dim Level11Name As String = ".\custom\worlds\scenarios\Level11Name.txt"
        Dim EditedLevel11Name As String
        EditedLevel11Name = File.ReadAllLines(Level11Name)(0)

        Dim Level12Name As String = ".\custom\worlds\scenarios\Level12Name.txt"
        Dim EditedLevel12Name As String
        EditedLevel12Name = File.ReadAllLines(Level12Name)(0)

        Dim Level13Name As String = ".\custom\worlds\scenarios\Level13Name.txt"
        Dim EditedLevel13Name As String
        EditedLevel13Name = File.ReadAllLines(Level13Name)(0)

        Dim Level14Name As String = ".\custom\worlds\scenarios\Level14Name.txt"
        Dim EditedLevel14Name As String
        EditedLevel14Name = File.ReadAllLines(Level14Name)(0)

        Dim Level15Name As String = ".\custom\worlds\scenarios\Level15Name.txt"
        Dim EditedLevel15Name As String
        EditedLevel15Name = File.ReadAllLines(Level15Name)(0)

        Dim Level16Name As String = ".\custom\worlds\scenarios\Level16Name.txt"
        Dim EditedLevel16Name As String
        EditedLevel16Name = File.ReadAllLines(Level16Name)(0)

        Dim Level17Name As String = ".\custom\worlds\scenarios\Level17Name.txt"
        Dim EditedLevel17Name As String
        EditedLevel17Name = File.ReadAllLines(Level17Name)(0)

        Dim Level18Name As String = ".\custom\worlds\scenarios\Level18Name.txt"
        Dim EditedLevel18Name As String
        EditedLevel18Name = File.ReadAllLines(Level18Name)(0)

        Dim Level19Name As String = ".\custom\worlds\scenarios\Level19Name.txt"
        Dim EditedLevel19Name As String
        EditedLevel19Name = File.ReadAllLines(Level19Name)(0)

        Dim Level20Name As String = ".\custom\worlds\scenarios\Level20Name.txt"
        Dim EditedLevel20Name As String
        EditedLevel20Name = File.ReadAllLines(Level20Name)(0)
        Dim Level21Name As String = ".\custom\worlds\scenarios\Level21Name.txt"
        Dim EditedLevel21Name As String
        EditedLevel21Name = File.ReadAllLines(Level21Name)(0)
        Dim Level22Name As String = ".\custom\worlds\scenarios\Level22Name.txt"
        Dim EditedLevel22Name As String
        EditedLevel22Name = File.ReadAllLines(Level22Name)(0)
        Dim Level23Name As String = ".\custom\worlds\scenarios\Level23Name.txt"
        Dim EditedLevel23Name As String
        EditedLevel23Name = File.ReadAllLines(Level23Name)(0)
        Dim Level24Name As String = ".\custom\worlds\scenarios\Level24Name.txt"
        Dim EditedLevel24Name As String
        EditedLevel24Name = File.ReadAllLines(Level24Name)(0)
        Dim Level25Name As String = ".\custom\worlds\scenarios\Level25Name.txt"
        Dim EditedLevel25Name As String
        EditedLevel25Name = File.ReadAllLines(Level25Name)(0)

        ' The names are appended in level order to whatever the combo already holds. The tick runs
        ' once per load, so they are added only once.
        comboLevel.Items.Add(EditedLevel1Name)
        comboLevel.Items.Add(EditedLevel2Name)
        comboLevel.Items.Add(EditedLevel3Name)
        comboLevel.Items.Add(EditedLevel4Name)
        comboLevel.Items.Add(EditedLevel5Name)
        comboLevel.Items.Add(EditedLevel6Name)
        comboLevel.Items.Add(EditedLevel7Name)
        comboLevel.Items.Add(EditedLevel8Name)
        comboLevel.Items.Add(EditedLevel9Name)
        comboLevel.Items.Add(EditedLevel10Name)
        comboLevel.Items.Add(EditedLevel11Name)
        comboLevel.Items.Add(EditedLevel12Name)
        comboLevel.Items.Add(EditedLevel13Name)
        comboLevel.Items.Add(EditedLevel14Name)
        comboLevel.Items.Add(EditedLevel15Name)
        comboLevel.Items.Add(EditedLevel16Name)
        comboLevel.Items.Add(EditedLevel17Name)
        comboLevel.Items.Add(EditedLevel18Name)
        comboLevel.Items.Add(EditedLevel19Name)
        comboLevel.Items.Add(EditedLevel20Name)
        comboLevel.Items.Add(EditedLevel21Name)
        comboLevel.Items.Add(EditedLevel22Name)
        comboLevel.Items.Add(EditedLevel23Name)
        comboLevel.Items.Add(EditedLevel24Name)
        comboLevel.Items.Add(EditedLevel25Name)

        ' profile_3.txt holds the slot's display name, or the literal "n/a" for an empty slot as
        ' the reset handler writes it. The comparison is exact, so "N/A" or a name with trailing
        ' spaces counts as a real name.
        ProfileNameInput = File.ReadAllLines(file3Name)(0)

        ' For an empty slot, only the name box, its label and Save are shown, and the tick stops
        ' here. Nothing below runs, so none of the stat files are read and they need not exist
        ' yet.
        If ProfileNameInput = "n/a" Then

            btnSave.Visible = True
            txtLocalName.Visible = True
            Label4.Visible = True
            Timer1.Enabled = False
            Exit Sub

        End If

        ' From here on the slot has a name. The naming controls are hidden and the stat controls
        ' are shown before any stat file is read, so a failing read below leaves them visible with
        ' their designer text.
        btnSave.Visible = False
        txtLocalName.Visible = False
        Label4.Visible = False

        ' For example, a stored name Player1 gives "Player1 (Slot 3)".
        lblProfileName.Text = ProfileNameInput & " (Slot 3)"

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
        picProfile.Visible = True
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
        GroupBox1.Visible = True


        ' Picks the picture. The default resource is used when the label text is exactly "Profile
        ' 3 (NEW)"; otherwise profile_pic.bmp is loaded from the slot folder.
        If lblProfileName.Text = "Profile 3 (NEW)" Then
            picProfile.Image = My.Resources.default_profile
        Else
            ' Any failure to open or decode profile_pic.bmp, including the file being absent,
            ' falls back to the default resource instead of stopping the load.
            Try
                Dim pic3Stream = New FileStream(".\accounts\profile3\profile_pic.bmp", FileMode.Open, FileAccess.Read)
                picProfile.Image = System.Drawing.Image.FromStream(pic3Stream)
                pic3Stream.Close()
            Catch ex As Exception
                picProfile.Image = My.Resources.default_profile
            End Try
        End If

        ' profile_timeplayed.txt holds whole minutes. Int32.Parse throws on a blank or non-numeric
        ' line, and that stops the rest of the load.
        ProfileTimeInput = File.ReadAllLines(file3timePlayed)(0)
        Dim profileTimeInputInteger As Integer
        profileTimeInputInteger = Int32.Parse(ProfileTimeInput)

        Dim minutes2 As Double

        Dim hours As Integer
        minutes2 = profileTimeInputInteger

        ' Splits the minutes into hours and a remainder. For example, 135 gives hours = Int(135 /
        ' 60) = 2 and minutes = 135 - 120 = 15, which is shown as "2 hour(s), 15 minute(s)".
        hours = Int(minutes2 / 60)
        Dim minutes As Integer
        minutes = profileTimeInputInteger - (hours * 60)

        lblTimePlayed.Text = hours & " hour(s), " & minutes & " minute(s)"


        ' The level line is shown exactly as stored, using the reused ProfileNameInput variable.
        ProfileNameInput = File.ReadAllLines(file3level)(0)
        lblLevel.Text = ProfileNameInput

        Dim Level As Integer
        Dim Xp As Integer
        Dim XpResult As Integer
        ' Reads the level back from the label through an implicit string-to-Integer conversion, so
        ' a non-numeric level line throws here.
        Level = lblLevel.Text
        Xp = Int32.Parse(File.ReadAllLines(file3xp)(0))
        ' Progress is the XP as a percent of Level * 100. For example, level 3 with 150 XP gives
        ' 100 * (150 / 300) = 50. The / operator yields a Double, and assigning it to Integer
        ' rounds to the nearest value with halves going to even. A level of 0 makes the quotient
        ' infinite or NaN, and that conversion throws before the Try below is reached.
        XpResult = 100 * (Xp / (Level * 100))

        ' Setting Value outside the bar's Minimum to Maximum range throws. The catch reports this
        ' and sets the bar to 99 rather than stopping the load. For example, level 1 with 250 XP
        ' gives 250, which exceeds a Maximum of 100.
        Try
            ProgressBar1.Value = XpResult
        Catch
            MessageBox.Show("We detected an issue with the player XP.  This can be caused by using the /more_xp command.  It can be fixed by playing the game and adding / removing items and the game will automatically fix it.", "Computer Repair Simulator - Notice", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ProgressBar1.Value = 99
        End Try

        ' Robot coins must parse as Int32. The number replaces Label6's caption, including any
        ' translated text set above.
        Dim robot_coinsProfile As Integer
        robot_coinsProfile = Int32.Parse(File.ReadAllLines(file3robotc)(0))
        Label6.Text = robot_coinsProfile

        ' Both bonus values are shown as stored with a leading plus and are not parsed, so any
        ' text passes. For example, "5" appears as "+5".
        Dim moneybonus As String
        moneybonus = File.ReadAllLines(".\accounts\profile3\profile_moneybonus.txt")(0)
        Label10.Text = "+" & moneybonus

        Dim xpbonus As String
        xpbonus = File.ReadAllLines(".\accounts\profile3\profile_xpbonus.txt")(0)
        Label12.Text = "+" & xpbonus

        ' Level points are parsed as Double and shown through the implicit Double-to-String
        ' conversion, so "3.0" shows as "3". Both steps use the current culture, so the decimal
        ' separator depends on system settings.
        Dim levelpoints_int As Double
        levelpoints_int = Double.Parse(File.ReadAllLines(".\accounts\profile3\profile_lpoints.txt")(0))
        Label8.Text = levelpoints_int

        ' Money is stored as four groups, highest first: profile_money.txt, then money1, money2
        ' and money3. Each group is parsed (Convert.ToInt32 throws on non-numeric text) and turned
        ' back into a string, which drops leading zeros, so "007" becomes "7" before the padding
        ' below. The variable numbers run one ahead of the file numbers: money1_int comes from
        ' profile_money.txt and money4_int from profile_money3.txt.
        ProfileMoneyInput = File.ReadAllLines(file3money)(0)
        Dim money1_int As Integer
        money1_int = Convert.ToInt32(ProfileMoneyInput)
        ProfileMoneyInput = money1_int.ToString()

        Dim profileMoney1 As String
        profileMoney1 = File.ReadAllLines(file3money1)(0)
        Dim money2_int As Integer
        money2_int = Convert.ToInt32(profileMoney1)
        profileMoney1 = money2_int.ToString()

        Dim profileMoney2 As String
        profileMoney2 = File.ReadAllLines(file3money2)(0)
        Dim money3_int As Integer
        money3_int = Convert.ToInt32(profileMoney2)
        profileMoney2 = money3_int.ToString()

        Dim profileMoney3 As String
        profileMoney3 = File.ReadAllLines(file3money3)(0)
        Dim money4_int As Integer
        money4_int = Convert.ToInt32(profileMoney3)
        profileMoney3 = money4_int.ToString()

        Dim profileMoneyMultiplied As Integer
        ' profile_money4.txt holds a check value rather than a money group.
        profileMoneyMultiplied = Int32.Parse(File.ReadAllLines(file3money4)(0))

        ' Must stay 2. The reset handler's stored check value of 10060 was computed with this
        ' addend.
        money0 = 2

        ' The four groups plus money0, times 20, must equal the stored check value. With the reset
        ' defaults 0, 0, 1 and 500, the sum is (0 + 0 + 1 + 500 + 2) * 20 = 10060. A mismatch only
        ' shows a message, and the money is still displayed. Any code that changes a group must
        ' rewrite profile_money4.txt as well, or this message appears on the next load.
        If (money1_int + money2_int + money3_int + money4_int + money0) * 20 <> profileMoneyMultiplied Then
            MsgBox("The game files have gotten out of sync, if you made backups, you can use those or you may want to contact us to help you clean them (support@game-help.example)")
        End If

        Dim ProfileMoney As String 'compiled money

        ' The highest non-zero group decides how many groups are shown. The first shown group is
        ' left bare and every later group is padded to three digits. For example, the groups 0,
        ' 12, 5, 7 take the second branch and give "12,005,007".
        Dim lenght As Integer
        If money1_int > 0 Then

            lenght = profileMoney1.Length

            ' Padding checks the length of the re-formatted string: a 2-digit group gets one zero
            ' and a 1-digit group gets two, so 45 becomes "045" and 5 becomes "005".
            If lenght = 2 Then
                profileMoney1 = "0" & profileMoney1
            End If
            If lenght = 1 Then
                profileMoney1 = "00" & profileMoney1
            End If

            ' Only lengths 1 and 2 are padded. A group with three or more digits is used as it is,
            ' so a stored 1500 in one group shows all four digits.
            lenght = profileMoney2.Length

            If lenght = 2 Then
                profileMoney2 = "0" & profileMoney2
            End If
            If lenght = 1 Then
                profileMoney2 = "00" & profileMoney2
            End If

            lenght = profileMoney3.Length

            If lenght = 2 Then
                profileMoney3 = "0" & profileMoney3
            End If
            If lenght = 1 Then
                profileMoney3 = "00" & profileMoney3
            End If

            ' All four groups are shown. For example, 1, 2, 30 and 400 give "1,002,030,400".
            ProfileMoney = ProfileMoneyInput & "," & profileMoney1 & "," & profileMoney2 & "," & profileMoney3

        ElseIf money2_int > 0 Then

            lenght = profileMoney2.Length

            If lenght = 2 Then
                profileMoney2 = "0" & profileMoney2
            End If
            If lenght = 1 Then
                profileMoney2 = "00" & profileMoney2
            End If

            lenght = profileMoney3.Length

            If lenght = 2 Then
                profileMoney3 = "0" & profileMoney3
            End If
            If lenght = 1 Then
                profileMoney3 = "00" & profileMoney3
            End If

            ' Three groups are shown, and profileMoney1 leads unpadded because the group from
            ' profile_money.txt is zero here and is left out.
            ProfileMoney = profileMoney1 & "," & profileMoney2 & "," & profileMoney3

        ElseIf money3_int > 0 Then

            ' Two groups are shown. For example, 3 and 7 give "3,007".
            lenght = profileMoney3.Length

            If lenght = 2 Then
                profileMoney3 = "0" & profileMoney3
            End If
            If lenght = 1 Then
                profileMoney3 = "00" & profileMoney3
            End If

            ProfileMoney = profileMoney2 & "," & profileMoney3
        Else

            ' All the higher groups are zero, so only the last group shows, unpadded: 0 gives "0"
            ' and 42 gives "42".
            ProfileMoney = profileMoney3

        End If


        'Load monetary currency!

        Dim OptionsCurrency As String = ".\settings\OptionsCurrency.txt"
        Dim Currency As String
        ' The first line of the currency file picks a prefix from five exact names. Any other
        ' value leaves lblMoney with its designer text, so the formatted amount is not shown at
        ' all.
        Currency = File.ReadAllLines(OptionsCurrency)(0)

        If Currency = "US Dollar" Then
            ' The symbol or code goes in front of the formatted amount, for example "€3,007" or
            ' "CAD 3,007".
            lblMoney.Text = "$" & ProfileMoney
        End If
        If Currency = "Euro" Then
            lblMoney.Text = "€" & ProfileMoney
        End If
        If Currency = "Canadian Dollar" Then
            lblMoney.Text = "CAD " & ProfileMoney
        End If
        If Currency = "British Pound" Then
            lblMoney.Text = "£" & ProfileMoney
        End If
        If Currency = "Japanese Yen" Then
            lblMoney.Text = "¥" & ProfileMoney
        End If


        'current game mode
        ProfileNameInput = File.ReadAllLines(".\accounts\profile3\profile_gamemode.txt")(0)

        ' The game-mode file read just above must exist and have a line. The launch buttons, the
        ' combo and GroupBox3 are then shown for every named profile, whatever that mode line
        ' says.
        butPrototype.Visible = True
        btnWorldEditor.Visible = True


        btnRandom.Visible = True
        butComputerBuilder.Visible = True
        comboLevel.Visible = True


        Label15.Visible = True


        GroupBox3.Visible = True

    End Sub

    ''' <summary>
    ''' Save only delegates. SaveChanges is Public, so other code can name the slot the same way.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SaveChanges()

    End Sub


    ''' <summary>
    ''' Names an empty slot. It checks the text box, writes the name to profile_3.txt, swaps the
    ''' naming controls for the stat and launch controls, and stores the default picture as
    ''' profile_pic.bmp. It does not read the stat files, so the stat labels keep the text they
    ''' already had. It then reads SERIAL.txt and CD-KEY.txt; both must exist with a line, or the
    ''' method throws after the name is saved and the launch controls stay hidden.
    ''' </summary>
    Public Sub SaveChanges()

        Dim nameLocal As String
        nameLocal = txtLocalName.Text

        ' Only the space character is rejected; tabs pass. An empty box also passes and is written
        ' as an empty line, which the tick later reads as an empty name rather than "n/a". On
        ' rejection nothing is written, so the slot stays "n/a" until Save is pressed again with a
        ' valid name.
        If txtLocalName.Text.Contains(" ") Then

            MessageBox.Show("Username may not contain spaces")
            txtLocalName.Text = "DefaultUser"
            nameLocal = "DefaultUser"
            Exit Sub
        End If

        Dim file3Name As String = ".\accounts\profile3\profile_3.txt"

        ' The name replaces "n/a" as the only line in the file, so every later load takes the
        ' tick's named-profile path.
        Using sw As StreamWriter = New StreamWriter(file3Name)
            sw.WriteLine(nameLocal)
        End Using


        lblProfileName.Text = nameLocal & " (Slot 3)"

        ' Mirrors the tick's named-profile branch, so the form looks loaded without being
        ' reopened.
        btnSave.Visible = False
        txtLocalName.Visible = False
        Label4.Visible = False

        Label1.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        lblTimePlayed.Visible = True
        lblMoney.Visible = True
        lblLevel.Visible = True
        ' Restore Defaults stays hidden after naming, unlike in the tick's named-profile branch,
        ' which shows it. It appears on the next load of the form.
        btnOptionsRestoreDefaults.Visible = False
        btnBack.Visible = True
        ' Resetting to the default resource means the save below writes that image out as the
        ' slot's picture.
        picProfile.Image = My.Resources.default_profile
        picProfile.Visible = True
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
        butStats.Visible = True

        '****picture*****

        Try
            ' A failure here is swallowed and the picture buttons keep their previous visibility.
            ' The tick's own fallback covers a missing picture file on later loads.
            picProfile.Image.Save(".\accounts\profile3\profile_pic.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
            btnOpenProfile.Visible = True
            btnSaveProfile.Visible = False
        Catch ex As Exception
        End Try

        ' Both reads below need their file to exist with at least one line. The values are held
        ' only in locals.
        Dim fileSerial As String = ".\accounts\SERIAL.txt"
        Dim serial_number As String
        serial_number = File.ReadAllLines(fileSerial)(0)

        Dim filecdKey As String = ".\accounts\CD-KEY.txt"
        Dim cd_key As String
        cd_key = File.ReadAllLines(filecdKey)(0)

        ' The launch controls are made visible last, so they show only when both reads above
        ' succeed.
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
    ''' Resets slot 3 after a Yes. It loads the default picture, overwrites each listed slot file
    ''' with a fixed value, and returns to formPlayS. Files are written one at a time, each closed
    ''' by its own Using block, so a failure partway leaves the earlier files reset and the later
    ''' ones unchanged. Writing "n/a" to profile_3.txt is what makes the next load show the naming
    ''' controls.
    ''' </summary>
    Private Sub btnOptionsGeneralRestoreDefaults_Click(sender As Object, e As EventArgs) Handles btnOptionsRestoreDefaults.Click

        ' Only Yes proceeds. No leaves every file untouched.
        If MessageBox.Show("Do you want to reset this profile?", "Computer Repair Simulator", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' default_profile.bmp is read from .\accounts, not from the slot folder. If it is
            ' missing, FileStream throws before any file is written, so the slot stays as it was.
            Dim pic3Stream = New FileStream(".\accounts\default_profile.bmp", FileMode.Open, FileAccess.Read)
            picProfile.Image = System.Drawing.Image.FromStream(pic3Stream)
            pic3Stream.Close()

            ' "n/a" is the empty-slot marker that Timer1_Tick and the back button compare against.
            ' Changing it here means changing it there too.
            Dim defaultAccountName As String
            defaultAccountName = "n/a"

            Dim timeplayed As String
            Dim defaultMoney0 As String
            Dim defaultMoney As String
            Dim defaultMoney1 As String
            Dim defaultMoney2 As String
            Dim defaultMoney3 As String
            Dim level As String
            Dim defaultMoney4 As String
            Dim auth4Rzl As String
            Dim gamemode As String
            Dim defaultXP0 As String

            Dim auth4crzy As String
            Dim lpoints As String

            Dim auth4brzy As String
            Dim defaultSkill0 As String
            Dim auth5drzy As String
            Dim xpbonus As String
            Dim px As String
            Dim itemAssets As String

            timeplayed = "0"
            ' defaultMoney to defaultMoney3 go to profile_money.txt through profile_money3.txt,
            ' highest group first, and display as "1,500" on the next open. defaultMoney0 is only
            ' written to a1.txt.
            defaultMoney0 = "0"
            defaultMoney = "0"
            defaultMoney1 = "0"
            defaultMoney2 = "1"
            defaultMoney3 = "500"

            ' Must equal the money groups plus 2, times 20, as the tick checks, which is 10060
            ' with these defaults. Recompute it whenever a money default changes.
            defaultMoney4 = "10060"
            ' The level must stay non-zero, because the tick divides by Level * 100 to get the
            ' progress percentage.
            level = "1"
            auth4Rzl = "210"
            ' gamemode ends up in profile_gamemode.txt. The tick reads that file but shows the
            ' same controls for any value.
            gamemode = "Level Editor"
            defaultXP0 = "1"
            auth4crzy = "225"


            lpoints = "0"

            auth4brzy = "588"


            defaultSkill0 = "0"
            auth5drzy = "1"
            xpbonus = "0"
            ' px ("10") goes to profile_px14, px15 and px16. xpbonus ("0") is reused for the XP
            ' bonus, the money bonus and the robot coin files, so those three reset to the same
            ' value.
            px = "10"
            ' "-1" is written to profile_assets.txt.
            itemAssets = "-1"

            ' Paths for a1.txt to a30.txt, thirty files in the slot folder, all written below.
            Dim fileA1 As String = ".\accounts\profile3\a1.txt"

            Dim fileA2 As String = ".\accounts\profile3\a2.txt"

            Dim fileA3 As String = ".\accounts\profile3\a3.txt"
            Dim fileA4 As String = ".\accounts\profile3\a4.txt"
            Dim fileA5 As String = ".\accounts\profile3\a5.txt"
            Dim fileA6 As String = ".\accounts\profile3\a6.txt"
            Dim fileA7 As String = ".\accounts\profile3\a7.txt"
            Dim fileA8 As String = ".\accounts\profile3\a8.txt"
            Dim fileA9 As String = ".\accounts\profile3\a9.txt"
            Dim fileA10 As String = ".\accounts\profile3\a10.txt"
            Dim fileA11 As String = ".\accounts\profile3\a11.txt"
            Dim fileA12 As String = ".\accounts\profile3\a12.txt"
            Dim fileA13 As String = ".\accounts\profile3\a13.txt"


            Dim fileA14 As String = ".\accounts\profile3\a14.txt"

            Dim fileA15 As String = ".\accounts\profile3\a15.txt"

            Dim fileA16 As String = ".\accounts\profile3\a16.txt"

            Dim fileA17 As String = ".\accounts\profile3\a17.txt"
            Dim fileA18 As String = ".\accounts\profile3\a18.txt"
            Dim fileA19 As String = ".\accounts\profile3\a19.txt"
            Dim fileA20 As String = ".\accounts\profile3\a20.txt"
            Dim fileA21 As String = ".\accounts\profile3\a21.txt"
            Dim fileA22 As String = ".\accounts\profile3\a22.txt"
            Dim fileA23 As String = ".\accounts\profile3\a23.txt"
            Dim fileA24 As String = ".\accounts\profile3\a24.txt"
            Dim fileA25 As String = ".\accounts\profile3\a25.txt"
            Dim fileA26 As String = ".\accounts\profile3\a26.txt"
            Dim fileA27 As String = ".\accounts\profile3\a27.txt"
            Dim fileA28 As String = ".\accounts\profile3\a28.txt"
            Dim fileA29 As String = ".\accounts\profile3\a29.txt"
            Dim fileA30 As String = ".\accounts\profile3\a30.txt"

            ' These paths match the ones Timer1_Tick reads, so renaming a file means changing both
            ' places.
            Dim file3Name As String = ".\accounts\profile3\profile_3.txt"

            Dim file3Assets As String = ".\accounts\profile3\profile_assets.txt"
            Dim File3Timeplayed As String = ".\accounts\profile3\profile_timeplayed.txt"
            Dim File3Money As String = ".\accounts\profile3\profile_money.txt"
            Dim File3Money1 As String = ".\accounts\profile3\profile_money1.txt"
            Dim File3Money2 As String = ".\accounts\profile3\profile_money2.txt"
            Dim File3Money3 As String = ".\accounts\profile3\profile_money3.txt"
            Dim File3Money4 As String = ".\accounts\profile3\profile_money4.txt"
            Dim File3Level As String = ".\accounts\profile3\profile_level.txt"
            Dim File3auth4Rzl As String = ".\accounts\profile3\profile_auth4Rzl.txt"
            Dim Gamemodefile2 As String = ".\accounts\profile3\profile_gamemode.txt"
            Dim File3XP As String = ".\accounts\profile3\profile_xp.txt"
            Dim File3auth4crzy As String = ".\accounts\profile3\profile_auth4crzy.txt"
            Dim Filelpoints2 As String = ".\accounts\profile3\profile_lpoints.txt"
            Dim File3auth4brzy As String = ".\accounts\profile3\profile_auth4brzy.txt"

            ' file3Skill0 to file3Skill98 name 99 files. The path numbers run one ahead of the
            ' variable names: profile_skill1 to profile_skill73, then profile_skill75 to
            ' profile_skill100. That means profile_skill74.txt is not touched by the reset.
            Dim file3Skill0 As String = ".\accounts\profile3\profile_skill1.txt"
            Dim file3Skill1 As String = ".\accounts\profile3\profile_skill2.txt"
            Dim file3Skill2 As String = ".\accounts\profile3\profile_skill3.txt"
            Dim file3Skill3 As String = ".\accounts\profile3\profile_skill4.txt"
            Dim file3Skill4 As String = ".\accounts\profile3\profile_skill5.txt"
            Dim file3Skill5 As String = ".\accounts\profile3\profile_skill6.txt"
            Dim file3Skill6 As String = ".\accounts\profile3\profile_skill7.txt"
            Dim file3Skill7 As String = ".\accounts\profile3\profile_skill8.txt"
            Dim file3Skill8 As String = ".\accounts\profile3\profile_skill9.txt"
            Dim file3Skill9 As String = ".\accounts\profile3\profile_skill10.txt"
            Dim file3Skill10 As String = ".\accounts\profile3\profile_skill11.txt"
            Dim file3Skill11 As String = ".\accounts\profile3\profile_skill12.txt"
            Dim file3Skill12 As String = ".\accounts\profile3\profile_skill13.txt"
            Dim file3Skill13 As String = ".\accounts\profile3\profile_skill14.txt"
            Dim file3Skill14 As String = ".\accounts\profile3\profile_skill15.txt"
            Dim file3Skill15 As String = ".\accounts\profile3\profile_skill16.txt"
            Dim file3Skill16 As String = ".\accounts\profile3\profile_skill17.txt"
            Dim file3Skill17 As String = ".\accounts\profile3\profile_skill18.txt"
            Dim file3Skill18 As String = ".\accounts\profile3\profile_skill19.txt"
            Dim file3Skill19 As String = ".\accounts\profile3\profile_skill20.txt"
            Dim file3Skill20 As String = ".\accounts\profile3\profile_skill21.txt"
            Dim file3Skill21 As String = ".\accounts\profile3\profile_skill22.txt"
            Dim file3Skill22 As String = ".\accounts\profile3\profile_skill23.txt"
            Dim file3Skill23 As String = ".\accounts\profile3\profile_skill24.txt"
            Dim file3Skill24 As String = ".\accounts\profile3\profile_skill25.txt"
            Dim file3Skill25 As String = ".\accounts\profile3\profile_skill26.txt"
            Dim file3Skill26 As String = ".\accounts\profile3\profile_skill27.txt"
            Dim file3Skill27 As String = ".\accounts\profile3\profile_skill28.txt"
            Dim file3Skill28 As String = ".\accounts\profile3\profile_skill29.txt"
            Dim file3Skill29 As String = ".\accounts\profile3\profile_skill30.txt"
            Dim file3Skill30 As String = ".\accounts\profile3\profile_skill31.txt"
            Dim file3Skill31 As String = ".\accounts\profile3\profile_skill32.txt"
            Dim file3Skill32 As String = ".\accounts\profile3\profile_skill33.txt"
            Dim file3Skill33 As String = ".\accounts\profile3\profile_skill34.txt"
            Dim file3Skill34 As String = ".\accounts\profile3\profile_skill35.txt"
            Dim file3Skill35 As String = ".\accounts\profile3\profile_skill36.txt"
            Dim file3Skill36 As String = ".\accounts\profile3\profile_skill37.txt"
            Dim file3Skill37 As String = ".\accounts\profile3\profile_skill38.txt"
            Dim file3Skill38 As String = ".\accounts\profile3\profile_skill39.txt"
            Dim file3Skill39 As String = ".\accounts\profile3\profile_skill40.txt"
            Dim file3Skill40 As String = ".\accounts\profile3\profile_skill41.txt"
            Dim file3Skill41 As String = ".\accounts\profile3\profile_skill42.txt"
            Dim file3Skill42 As String = ".\accounts\profile3\profile_skill43.txt"
            Dim file3Skill43 As String = ".\accounts\profile3\profile_skill44.txt"
            Dim file3Skill44 As String = ".\accounts\profile3\profile_skill45.txt"
            Dim file3Skill45 As String = ".\accounts\profile3\profile_skill46.txt"
            Dim file3Skill46 As String = ".\accounts\profile3\profile_skill47.txt"
            Dim file3Skill47 As String = ".\accounts\profile3\profile_skill48.txt"
            Dim file3Skill48 As String = ".\accounts\profile3\profile_skill49.txt"
            Dim file3Skill49 As String = ".\accounts\profile3\profile_skill50.txt"
            Dim file3Skill50 As String = ".\accounts\profile3\profile_skill51.txt"
            Dim file3Skill51 As String = ".\accounts\profile3\profile_skill52.txt"
            Dim file3Skill52 As String = ".\accounts\profile3\profile_skill53.txt"
            Dim file3Skill53 As String = ".\accounts\profile3\profile_skill54.txt"
            Dim file3Skill54 As String = ".\accounts\profile3\profile_skill55.txt"
            Dim file3Skill55 As String = ".\accounts\profile3\profile_skill56.txt"
            Dim file3Skill56 As String = ".\accounts\profile3\profile_skill57.txt"
            Dim file3Skill57 As String = ".\accounts\profile3\profile_skill58.txt"
            Dim file3Skill58 As String = ".\accounts\profile3\profile_skill59.txt"
            Dim file3Skill59 As String = ".\accounts\profile3\profile_skill60.txt"
            Dim file3Skill60 As String = ".\accounts\profile3\profile_skill61.txt"
            Dim file3Skill61 As String = ".\accounts\profile3\profile_skill62.txt"
            Dim file3Skill62 As String = ".\accounts\profile3\profile_skill63.txt"
            Dim file3Skill63 As String = ".\accounts\profile3\profile_skill64.txt"
            Dim file3Skill64 As String = ".\accounts\profile3\profile_skill65.txt"
            Dim file3Skill65 As String = ".\accounts\profile3\profile_skill66.txt"
            Dim file3Skill66 As String = ".\accounts\profile3\profile_skill67.txt"
            Dim file3Skill67 As String = ".\accounts\profile3\profile_skill68.txt"
            Dim file3Skill68 As String = ".\accounts\profile3\profile_skill69.txt"
            Dim file3Skill69 As String = ".\accounts\profile3\profile_skill70.txt"
            Dim file3Skill70 As String = ".\accounts\profile3\profile_skill71.txt"
            Dim file3Skill71 As String = ".\accounts\profile3\profile_skill72.txt"
            Dim file3Skill72 As String = ".\accounts\profile3\profile_skill73.txt"
            Dim file3Skill73 As String = ".\accounts\profile3\profile_skill75.txt"
            Dim file3Skill74 As String = ".\accounts\profile3\profile_skill76.txt"
            Dim file3Skill75 As String = ".\accounts\profile3\profile_skill77.txt"
            Dim file3Skill76 As String = ".\accounts\profile3\profile_skill78.txt"
            Dim file3Skill77 As String = ".\accounts\profile3\profile_skill79.txt"
            Dim file3Skill78 As String = ".\accounts\profile3\profile_skill80.txt"
            Dim file3Skill79 As String = ".\accounts\profile3\profile_skill81.txt"
            Dim file3Skill80 As String = ".\accounts\profile3\profile_skill82.txt"
            Dim file3Skill81 As String = ".\accounts\profile3\profile_skill83.txt"
            Dim file3Skill82 As String = ".\accounts\profile3\profile_skill84.txt"
            Dim file3Skill83 As String = ".\accounts\profile3\profile_skill85.txt"
            Dim file3Skill84 As String = ".\accounts\profile3\profile_skill86.txt"
            Dim file3Skill85 As String = ".\accounts\profile3\profile_skill87.txt"
            Dim file3Skill86 As String = ".\accounts\profile3\profile_skill88.txt"
            Dim file3Skill87 As String = ".\accounts\profile3\profile_skill89.txt"
            Dim file3Skill88 As String = ".\accounts\profile3\profile_skill90.txt"
            Dim file3Skill89 As String = ".\accounts\profile3\profile_skill91.txt"
            Dim file3Skill90 As String = ".\accounts\profile3\profile_skill92.txt"
            Dim file3Skill91 As String = ".\accounts\profile3\profile_skill93.txt"
            Dim file3Skill92 As String = ".\accounts\profile3\profile_skill94.txt"
            Dim file3Skill93 As String = ".\accounts\profile3\profile_skill95.txt"
            Dim file3Skill94 As String = ".\accounts\profile3\profile_skill96.txt"
            Dim file3Skill95 As String = ".\accounts\profile3\profile_skill97.txt"
            Dim file3Skill96 As String = ".\accounts\profile3\profile_skill98.txt"
            Dim file3Skill97 As String = ".\accounts\profile3\profile_skill99.txt"
            Dim file3Skill98 As String = ".\accounts\profile3\profile_skill100.txt"

            Dim fileAuth5drzy As String = ".\accounts\profile3\profile_auth5drzy.txt"
            Dim filexpbonus As String = ".\accounts\profile3\profile_xpbonus.txt"
            Dim filepx14 As String = ".\accounts\profile3\profile_px14.txt"
            Dim filemoneybonus As String = ".\accounts\profile3\profile_moneybonus.txt"
            Dim filepx15 As String = ".\accounts\profile3\profile_px15.txt"
            Dim filerobot_coins As String = ".\accounts\profile3\profile_robotc.txt"
            Dim filepx16 As String = ".\accounts\profile3\profile_px16.txt"
            'pc builder
            Dim filedroppeditem1 As String = ".\accounts\profile3\droppeditem1Data.txt"
            ' These paths cover droppeditem1Data.txt to droppeditem101Data.txt, 101 files that are
            ' each reset below.
            Dim filedroppeditem2 As String = ".\accounts\profile3\droppeditem2Data.txt"
            Dim filedroppeditem3 As String = ".\accounts\profile3\droppeditem3Data.txt"
            Dim filedroppeditem4 As String = ".\accounts\profile3\droppeditem4Data.txt"
            Dim filedroppeditem5 As String = ".\accounts\profile3\droppeditem5Data.txt"
            Dim filedroppeditem6 As String = ".\accounts\profile3\droppeditem6Data.txt"
            Dim filedroppeditem7 As String = ".\accounts\profile3\droppeditem7Data.txt"
            Dim filedroppeditem8 As String = ".\accounts\profile3\droppeditem8Data.txt"
            Dim filedroppeditem9 As String = ".\accounts\profile3\droppeditem9Data.txt"
            Dim filedroppeditem10 As String = ".\accounts\profile3\droppeditem10Data.txt"
            Dim filedroppeditem11 As String = ".\accounts\profile3\droppeditem11Data.txt"
            Dim filedroppeditem12 As String = ".\accounts\profile3\droppeditem12Data.txt"
            Dim filedroppeditem13 As String = ".\accounts\profile3\droppeditem13Data.txt"
            Dim filedroppeditem14 As String = ".\accounts\profile3\droppeditem14Data.txt"
            Dim filedroppeditem15 As String = ".\accounts\profile3\droppeditem15Data.txt"
            Dim filedroppeditem16 As String = ".\accounts\profile3\droppeditem16Data.txt"
            Dim filedroppeditem17 As String = ".\accounts\profile3\droppeditem17Data.txt"
            Dim filedroppeditem18 As String = ".\accounts\profile3\droppeditem18Data.txt"
            Dim filedroppeditem19 As String = ".\accounts\profile3\droppeditem19Data.txt"
            Dim filedroppeditem20 As String = ".\accounts\profile3\droppeditem20Data.txt"
            Dim filedroppeditem21 As String = ".\accounts\profile3\droppeditem21Data.txt"
            Dim filedroppeditem22 As String = ".\accounts\profile3\droppeditem22Data.txt"
            Dim filedroppeditem23 As String = ".\accounts\profile3\droppeditem23Data.txt"
            Dim filedroppeditem24 As String = ".\accounts\profile3\droppeditem24Data.txt"
            Dim filedroppeditem25 As String = ".\accounts\profile3\droppeditem25Data.txt"
            Dim filedroppeditem26 As String = ".\accounts\profile3\droppeditem26Data.txt"
            Dim filedroppeditem27 As String = ".\accounts\profile3\droppeditem27Data.txt"
            Dim filedroppeditem28 As String = ".\accounts\profile3\droppeditem28Data.txt"
            Dim filedroppeditem29 As String = ".\accounts\profile3\droppeditem29Data.txt"
            Dim filedroppeditem30 As String = ".\accounts\profile3\droppeditem30Data.txt"
            Dim filedroppeditem31 As String = ".\accounts\profile3\droppeditem31Data.txt"
            Dim filedroppeditem32 As String = ".\accounts\profile3\droppeditem32Data.txt"
            Dim filedroppeditem33 As String = ".\accounts\profile3\droppeditem33Data.txt"
            Dim filedroppeditem34 As String = ".\accounts\profile3\droppeditem34Data.txt"
            Dim filedroppeditem35 As String = ".\accounts\profile3\droppeditem35Data.txt"
            Dim filedroppeditem36 As String = ".\accounts\profile3\droppeditem36Data.txt"
            Dim filedroppeditem37 As String = ".\accounts\profile3\droppeditem37Data.txt"
            Dim filedroppeditem38 As String = ".\accounts\profile3\droppeditem38Data.txt"
            Dim filedroppeditem39 As String = ".\accounts\profile3\droppeditem39Data.txt"
            Dim filedroppeditem40 As String = ".\accounts\profile3\droppeditem40Data.txt"
            Dim filedroppeditem41 As String = ".\accounts\profile3\droppeditem41Data.txt"
            Dim filedroppeditem42 As String = ".\accounts\profile3\droppeditem42Data.txt"
            Dim filedroppeditem43 As String = ".\accounts\profile3\droppeditem43Data.txt"
            Dim filedroppeditem44 As String = ".\accounts\profile3\droppeditem44Data.txt"
            Dim filedroppeditem45 As String = ".\accounts\profile3\droppeditem45Data.txt"
            Dim filedroppeditem46 As String = ".\accounts\profile3\droppeditem46Data.txt"
            Dim filedroppeditem47 As String = ".\accounts\profile3\droppeditem47Data.txt"
            Dim filedroppeditem48 As String = ".\accounts\profile3\droppeditem48Data.txt"
            Dim filedroppeditem49 As String = ".\accounts\profile3\droppeditem49Data.txt"
            Dim filedroppeditem50 As String = ".\accounts\profile3\droppeditem50Data.txt"
            Dim filedroppeditem51 As String = ".\accounts\profile3\droppeditem51Data.txt"
            Dim filedroppeditem52 As String = ".\accounts\profile3\droppeditem52Data.txt"
            Dim filedroppeditem53 As String = ".\accounts\profile3\droppeditem53Data.txt"
            Dim filedroppeditem54 As String = ".\accounts\profile3\droppeditem54Data.txt"
            Dim filedroppeditem55 As String = ".\accounts\profile3\droppeditem55Data.txt"
            Dim filedroppeditem56 As String = ".\accounts\profile3\droppeditem56Data.txt"
            Dim filedroppeditem57 As String = ".\accounts\profile3\droppeditem57Data.txt"
            Dim filedroppeditem58 As String = ".\accounts\profile3\droppeditem58Data.txt"
            Dim filedroppeditem59 As String = ".\accounts\profile3\droppeditem59Data.txt"
            Dim filedroppeditem60 As String = ".\accounts\profile3\droppeditem60Data.txt"
            Dim filedroppeditem61 As String = ".\accounts\profile3\droppeditem61Data.txt"
            Dim filedroppeditem62 As String = ".\accounts\profile3\droppeditem62Data.txt"
            Dim filedroppeditem63 As String = ".\accounts\profile3\droppeditem63Data.txt"
            Dim filedroppeditem64 As String = ".\accounts\profile3\droppeditem64Data.txt"
            Dim filedroppeditem65 As String = ".\accounts\profile3\droppeditem65Data.txt"
            Dim filedroppeditem66 As String = ".\accounts\profile3\droppeditem66Data.txt"
            Dim filedroppeditem67 As String = ".\accounts\profile3\droppeditem67Data.txt"
            Dim filedroppeditem68 As String = ".\accounts\profile3\droppeditem68Data.txt"
            Dim filedroppeditem69 As String = ".\accounts\profile3\droppeditem69Data.txt"
            Dim filedroppeditem70 As String = ".\accounts\profile3\droppeditem70Data.txt"
            Dim filedroppeditem71 As String = ".\accounts\profile3\droppeditem71Data.txt"
            Dim filedroppeditem72 As String = ".\accounts\profile3\droppeditem72Data.txt"
            Dim filedroppeditem73 As String = ".\accounts\profile3\droppeditem73Data.txt"
            Dim filedroppeditem74 As String = ".\accounts\profile3\droppeditem74Data.txt"
            Dim filedroppeditem75 As String = ".\accounts\profile3\droppeditem75Data.txt"
            Dim filedroppeditem76 As String = ".\accounts\profile3\droppeditem76Data.txt"
            Dim filedroppeditem77 As String = ".\accounts\profile3\droppeditem77Data.txt"
            Dim filedroppeditem78 As String = ".\accounts\profile3\droppeditem78Data.txt"
            Dim filedroppeditem79 As String = ".\accounts\profile3\droppeditem79Data.txt"
            Dim filedroppeditem80 As String = ".\accounts\profile3\droppeditem80Data.txt"
            Dim filedroppeditem81 As String = ".\accounts\profile3\droppeditem81Data.txt"
            Dim filedroppeditem82 As String = ".\accounts\profile3\droppeditem82Data.txt"
            Dim filedroppeditem83 As String = ".\accounts\profile3\droppeditem83Data.txt"
            Dim filedroppeditem84 As String = ".\accounts\profile3\droppeditem84Data.txt"
            Dim filedroppeditem85 As String = ".\accounts\profile3\droppeditem85Data.txt"
            Dim filedroppeditem86 As String = ".\accounts\profile3\droppeditem86Data.txt"
            Dim filedroppeditem87 As String = ".\accounts\profile3\droppeditem87Data.txt"
            Dim filedroppeditem88 As String = ".\accounts\profile3\droppeditem88Data.txt"
            Dim filedroppeditem89 As String = ".\accounts\profile3\droppeditem89Data.txt"
            Dim filedroppeditem90 As String = ".\accounts\profile3\droppeditem90Data.txt"
            Dim filedroppeditem91 As String = ".\accounts\profile3\droppeditem91Data.txt"
            Dim filedroppeditem92 As String = ".\accounts\profile3\droppeditem92Data.txt"
            Dim filedroppeditem93 As String = ".\accounts\profile3\droppeditem93Data.txt"
            Dim filedroppeditem94 As String = ".\accounts\profile3\droppeditem94Data.txt"
            Dim filedroppeditem95 As String = ".\accounts\profile3\droppeditem95Data.txt"
            Dim filedroppeditem96 As String = ".\accounts\profile3\droppeditem96Data.txt"
            Dim filedroppeditem97 As String = ".\accounts\profile3\droppeditem97Data.txt"
            Dim filedroppeditem98 As String = ".\accounts\profile3\droppeditem98Data.txt"
            Dim filedroppeditem99 As String = ".\accounts\profile3\droppeditem99Data.txt"
            Dim filedroppeditem100 As String = ".\accounts\profile3\droppeditem100Data.txt"
            Dim filedroppeditem101 As String = ".\accounts\profile3\droppeditem101Data.txt"

            ' All the a1 to a30 files end up as "0". a1 gets defaultMoney0, a2 gets defaultMoney,
            ' and the rest get defaultMoney1, so changing any of those three defaults also changes
            ' these files.
            Using sw As StreamWriter = New StreamWriter(fileA1)
                sw.WriteLine(defaultMoney0)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA2)
                sw.WriteLine(defaultMoney)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA3)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA4)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA5)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA6)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA7)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA8)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA9)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA10)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA11)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA12)
                sw.WriteLine(defaultMoney1)
            End Using


            Using sw As StreamWriter = New StreamWriter(fileA13)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA14)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA15)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA16)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA17)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA18)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA19)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA20)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA21)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA22)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA23)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA24)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA25)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA26)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA27)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA28)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA29)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(fileA30)
                sw.WriteLine(defaultMoney1)
            End Using


            ' Writing "n/a" here is what empties the slot for the tick, SaveChanges and the back
            ' button.
            Using sw As StreamWriter = New StreamWriter(file3Name)
                sw.WriteLine(defaultAccountName)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Assets)
                sw.WriteLine(itemAssets)
            End Using

            Using sw As StreamWriter = New StreamWriter(File3Timeplayed)
                sw.WriteLine(timeplayed)
            End Using

            ' The four money groups are written next to each other, and the check value follows
            ' the level write further down, so after a full reset the tick's sync check passes.
            Using sw As StreamWriter = New StreamWriter(File3Money)
                sw.WriteLine(defaultMoney)
            End Using

            Using sw As StreamWriter = New StreamWriter(File3Money1)
                sw.WriteLine(defaultMoney1)
            End Using

            Using sw As StreamWriter = New StreamWriter(File3Money2)
                sw.WriteLine(defaultMoney2)
            End Using

            Using sw As StreamWriter = New StreamWriter(File3Money3)
                sw.WriteLine(defaultMoney3)
            End Using

            ' If a write fails between a group and this check value, the groups and the check
            ' value are left out of step, and the sync message appears on the next load.
            Using sw As StreamWriter = New StreamWriter(File3Money4)
                sw.WriteLine(defaultMoney4)
            End Using

            Using sw As StreamWriter = New StreamWriter(File3Level)
                sw.WriteLine(level)
            End Using

            ' The pairing here is crossed: profile_auth4Rzl.txt gets auth4Rzl, and
            ' profile_gamemode.txt gets gamemode ("Level Editor").
            Using sw As StreamWriter = New StreamWriter(File3auth4Rzl)
                sw.WriteLine(auth4Rzl)
            End Using

            Using sw As StreamWriter = New StreamWriter(Gamemodefile2)
                sw.WriteLine(gamemode)
            End Using

            ' XP resets to 1, so with level 1 the tick's progress bar shows 100 * (1 / 100) = 1.
            Using sw As StreamWriter = New StreamWriter(File3XP)
                sw.WriteLine(defaultXP0)
            End Using

            Using sw As StreamWriter = New StreamWriter(File3auth4crzy)
                sw.WriteLine(auth4crzy)
            End Using

            Using sw As StreamWriter = New StreamWriter(Filelpoints2)
                sw.WriteLine(lpoints)
            End Using

            Using sw As StreamWriter = New StreamWriter(File3auth4brzy)
                sw.WriteLine(auth4brzy)
            End Using


            ' All 99 skill files get defaultSkill0, which is "0".
            Using sw As StreamWriter = New StreamWriter(file3Skill0)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill1)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill2)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill3)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill4)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill5)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill6)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill7)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill8)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill9)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill10)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill11)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill12)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill13)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill14)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill15)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill16)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill17)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill18)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill19)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill20)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill21)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill22)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill23)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill24)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill25)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill26)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill27)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill28)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill29)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill30)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill31)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill32)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill33)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill34)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill35)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill36)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill37)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill38)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill39)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill40)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill41)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill42)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill43)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill44)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill45)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill46)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill47)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill48)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill49)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill50)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill51)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill52)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill53)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill54)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill55)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill56)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill57)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill58)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill59)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill60)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill61)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill62)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill63)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill64)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill65)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill66)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill67)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill68)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill69)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill70)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill71)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill72)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill73)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill74)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill75)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill76)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill77)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill78)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill79)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill80)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill81)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill82)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill83)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill84)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill85)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill86)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill87)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill88)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill89)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill90)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill91)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill92)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill93)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill94)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill95)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill96)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill97)
                sw.WriteLine(defaultSkill0)
            End Using

            Using sw As StreamWriter = New StreamWriter(file3Skill98)
                sw.WriteLine(defaultSkill0)
            End Using

            ' profile_auth5drzy.txt is the only file that gets auth5drzy.
            Using sw As StreamWriter = New StreamWriter(fileAuth5drzy)
                sw.WriteLine(auth5drzy)
            End Using

            ' xpbonus is written here and, in the following writes, to profile_moneybonus.txt and
            ' profile_robotc.txt too. After a reset the tick therefore shows "+0", "+0" and 0
            ' coins.
            Using sw As StreamWriter = New StreamWriter(filexpbonus)
                sw.WriteLine(xpbonus)
            End Using

            ' The three px files each get "10", interleaved with the bonus writes.
            Using sw As StreamWriter = New StreamWriter(filepx14)
                sw.WriteLine(px)
            End Using

            Using sw As StreamWriter = New StreamWriter(filemoneybonus)
                sw.WriteLine(xpbonus)
            End Using

            Using sw As StreamWriter = New StreamWriter(filepx15)
                sw.WriteLine(px)
            End Using

            Using sw As StreamWriter = New StreamWriter(filerobot_coins)
                sw.WriteLine(xpbonus)
            End Using


            Using sw As StreamWriter = New StreamWriter(filepx16)
                sw.WriteLine(px)
            End Using


            ' Each of the 101 droppeditem files gets timeplayed, which is "0", so changing
            ' timeplayed also changes these files.
            Using sw As StreamWriter = New StreamWriter(filedroppeditem1)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem2)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem3)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem4)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem5)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem6)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem7)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem8)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem9)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem10)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem11)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem12)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem13)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem14)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem15)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem16)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem17)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem18)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem19)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem20)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem21)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem22)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem23)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem24)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem25)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem26)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem27)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem28)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem29)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem30)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem31)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem32)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem33)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem34)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem35)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem36)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem37)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem38)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem39)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem40)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem41)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem42)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem43)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem44)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem45)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem46)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem47)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem48)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem49)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem50)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem51)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem52)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem53)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem54)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem55)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem56)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem57)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem58)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem59)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem60)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem61)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem62)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem63)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem64)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem65)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem66)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem67)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem68)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem69)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem70)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem71)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem72)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem73)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem74)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem75)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem76)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem77)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem78)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem79)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem80)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem81)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem82)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem83)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem84)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem85)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem86)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem87)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem88)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem89)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem90)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem91)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem92)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem93)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem94)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem95)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem96)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem97)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem98)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem99)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem100)
                sw.WriteLine(timeplayed)
            End Using
            Using sw As StreamWriter = New StreamWriter(filedroppeditem101)
                sw.WriteLine(timeplayed)
            End Using

            If File.ReadAllLines(file3Name)(0) = "n/a" Then
            End If

            ' formPlayS is shown and this form is disposed. A later load of this form finds "n/a"
            ' and shows the naming controls.
            formPlayS.Show()
            Me.Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Lets the player pick a BMP as the profile picture. The image is only displayed here; it is
    ''' written to disk when btnSaveProfile is clicked, and this handler makes that button visible.
    ''' </summary>
    Private Sub btnOpenProfile_Click(sender As Object, e As EventArgs) Handles btnOpenProfile.Click
        OpenFileDialog1.Filter = "BMAP Files (*.bmp)|*.bmp"
        ' Only OK continues. Cancel leaves the picture and the buttons as they were.
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then

            Try
                ' Image.FromFile keeps the source file open for the life of the image. A file that
                ' is not a valid image fails here with a message, before the size check runs.
                picProfileFile = Image.FromFile(OpenFileDialog1.FileName)
            Catch ex As Exception
                MsgBox("Can't open the image file: " & ex.Message)
                Exit Sub
            End Try
            Dim fi As System.IO.FileInfo
            fi = My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName)
            ' Files over 800000 bytes are rejected after they have been loaded. picProfileFile
            ' then still holds the loaded image, but the picture box is unchanged.
            If fi.Length() > 800000 Then
                MsgBox("File cannot be larger than 800,000 bytes (about 800kb)")
                Exit Sub
            End If
            ' The picture box first gets a second copy read through a stream and is then set to
            ' picProfileFile. What is shown, and later saved, is the FromFile image.
            Dim pic1Stream = New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
            picProfile.Image = System.Drawing.Image.FromStream(pic1Stream)
            pic1Stream.Close()

            picProfile.Image = picProfileFile

            ' Save becomes visible only after a successful pick, and nothing is written until it
            ' is clicked.
            btnSaveProfile.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Saves the current picture as profile_pic.bmp in BMP format, and the tick loads that file
    ''' next time. On success both picture buttons are hidden, so another change needs the form to
    ''' be reopened. On failure nothing is reported and the buttons stay as they were.
    ''' </summary>
    Private Sub btnSaveProfile_Click(sender As Object, e As EventArgs) Handles btnSaveProfile.Click


        Try
            picProfile.Image.Save(".\accounts\profile3\profile_pic.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
            btnOpenProfile.Visible = False
            btnSaveProfile.Visible = False
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Disposes the picture box and, for an "n/a" slot, deletes profile_pic.bmp, ignoring any error
    ''' including a missing file. It then returns to formPlayS. A named slot keeps its picture. The
    ''' name file must exist with a line, or this throws before navigating.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ' The control is disposed before the file delete below. It is not used again, because the
        ' form itself is disposed at the end.
        picProfile.Dispose()

        Dim ProfileNameInput As String

        Dim file3Name As String = ".\accounts\profile3\profile_3.txt"
        ProfileNameInput = File.ReadAllLines(file3Name)(0)

        If ProfileNameInput = "n/a" Then
            Try
                My.Computer.FileSystem.DeleteFile(".\accounts\profile3\profile_pic.bmp")
            Catch ex As Exception
            End Try
        End If

        ' The target form is shown before this one is disposed, so control passes to it whether or
        ' not the delete succeeded.
        formPlayS.Show()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Starts the random-scenario module for the chosen level. It writes the level number to
    ''' .\accounts\level.txt, replaces the DLL in the working folder with the copy under
    ''' sub\arcade_random, and starts PCrepair.exe. The other two launch buttons swap the same DLL,
    ''' each copying its own variant, so the last launch decides which copy is in place.
    ''' </summary>
    Private Sub btnScenario_Click(sender As Object, e As EventArgs) Handles btnRandom.Click


        Dim levelnum As Integer

        ' SelectedIndex maps to a level number: index 0 gives 2, index 1 gives 1, and indices 2 to
        ' 25 give the same number. With no selection (-1) or any other index, levelnum keeps its
        ' default of 0, and "0" is written.
        If comboLevel.SelectedIndex = 0 Then
            levelnum = 2
        End If

        If comboLevel.SelectedIndex = 1 Then
            levelnum = 1
        End If
        If comboLevel.SelectedIndex = 2 Then
            levelnum = 2
        End If
        If comboLevel.SelectedIndex = 3 Then
            levelnum = 3
        End If
        If comboLevel.SelectedIndex = 4 Then
            levelnum = 4
        End If
        If comboLevel.SelectedIndex = 5 Then
            levelnum = 5
        End If
        If comboLevel.SelectedIndex = 6 Then
            levelnum = 6
        End If
        If comboLevel.SelectedIndex = 7 Then
            levelnum = 7
        End If
        If comboLevel.SelectedIndex = 8 Then
            levelnum = 8
        End If
        If comboLevel.SelectedIndex = 9 Then
            levelnum = 9
        End If
        If comboLevel.SelectedIndex = 10 Then
            levelnum = 10
        End If
        If comboLevel.SelectedIndex = 11 Then
            levelnum = 11
        End If
        If comboLevel.SelectedIndex = 12 Then
            levelnum = 12
        End If
        If comboLevel.SelectedIndex = 13 Then
            levelnum = 13
        End If
        If comboLevel.SelectedIndex = 14 Then
            levelnum = 14
        End If
        If comboLevel.SelectedIndex = 15 Then
            levelnum = 15
        End If
        If comboLevel.SelectedIndex = 16 Then
            levelnum = 16
        End If
        If comboLevel.SelectedIndex = 17 Then
            levelnum = 17
        End If
        If comboLevel.SelectedIndex = 18 Then
            levelnum = 18
        End If
        If comboLevel.SelectedIndex = 19 Then
            levelnum = 19
        End If
        If comboLevel.SelectedIndex = 20 Then
            levelnum = 20
        End If
        If comboLevel.SelectedIndex = 21 Then
            levelnum = 21
        End If
        If comboLevel.SelectedIndex = 22 Then
            levelnum = 22
        End If
        If comboLevel.SelectedIndex = 23 Then
            levelnum = 23
        End If
        If comboLevel.SelectedIndex = 24 Then
            levelnum = 24
        End If
        If comboLevel.SelectedIndex = 25 Then
            levelnum = 25
        End If

        ' The file is overwritten with one line holding the number, for example "7" for index 7.
        ' It sits in .\accounts, shared by all slots, not in the slot folder.
        Using sw As StreamWriter = New StreamWriter(".\accounts\level.txt")
            sw.WriteLine(levelnum)
        End Using

        'copy file to /sub

        Try
            ' Delete failures, for example when the DLL is in use or absent, are ignored. The copy
            ' below then decides whether the launch goes on.
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try

        ' Pause between the delete and the copy. Each launcher uses the same pair of pauses.
        Sleep(500)

        ' CopyFile does not overwrite. If the delete above failed because the file was in use,
        ' this fails with a message and the module is not started.
        Try
            My.Computer.FileSystem.CopyFile(".\sub\arcade_random\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            Exit Sub
        End Try

        Sleep(500)

        ' If the executable cannot be started, the level file and the swapped DLL stay as they
        ' were written.
        Try
            ' Process.Start resolves the relative path against the working directory, the same
            ' base as the DLL copy.
            Process.Start(".\PCrepair.exe")
        Catch ex As Exception
            MsgBox("Can't find file PCrepair.exe")
        End Try

    End Sub


    ''' <summary>
    ''' Opens formPlayer3Stats alongside this form, which stays open.
    ''' </summary>
    Private Sub butStats_Click(sender As Object, e As EventArgs) Handles butStats.Click
        formPlayer3Stats.Show()
    End Sub

    ''' <summary>
    ''' Follows the same steps and the same index mapping as the random-scenario handler, but copies
    ''' the DLL from sub\pc_builder and starts ComputerBuilder.exe. The two mappings are separate
    ''' copies, so a change to one must be repeated in the other.
    ''' </summary>
    Private Sub butComputerBuilder_Click(sender As Object, e As EventArgs) Handles butComputerBuilder.Click

        Dim levelnum As Integer

        If comboLevel.SelectedIndex = 0 Then
            levelnum = 2
        End If

        If comboLevel.SelectedIndex = 1 Then
            levelnum = 1
        End If
        If comboLevel.SelectedIndex = 2 Then
            levelnum = 2
        End If
        If comboLevel.SelectedIndex = 3 Then
            levelnum = 3
        End If
        If comboLevel.SelectedIndex = 4 Then
            levelnum = 4
        End If
        If comboLevel.SelectedIndex = 5 Then
            levelnum = 5
        End If
        If comboLevel.SelectedIndex = 6 Then
            levelnum = 6
        End If
        If comboLevel.SelectedIndex = 7 Then
            levelnum = 7
        End If
        If comboLevel.SelectedIndex = 8 Then
            levelnum = 8
        End If
        If comboLevel.SelectedIndex = 9 Then
            levelnum = 9
        End If
        If comboLevel.SelectedIndex = 10 Then
            levelnum = 10
        End If
        If comboLevel.SelectedIndex = 11 Then
            levelnum = 11
        End If
        If comboLevel.SelectedIndex = 12 Then
            levelnum = 12
        End If
        If comboLevel.SelectedIndex = 13 Then
            levelnum = 13
        End If
        If comboLevel.SelectedIndex = 14 Then
            levelnum = 14
        End If
        If comboLevel.SelectedIndex = 15 Then
            levelnum = 15
        End If
        If comboLevel.SelectedIndex = 16 Then
            levelnum = 16
        End If
        If comboLevel.SelectedIndex = 17 Then
            levelnum = 17
        End If
        If comboLevel.SelectedIndex = 18 Then
            levelnum = 18
        End If
        If comboLevel.SelectedIndex = 19 Then
            levelnum = 19
        End If
        If comboLevel.SelectedIndex = 20 Then
            levelnum = 20
        End If
        If comboLevel.SelectedIndex = 21 Then
            levelnum = 21
        End If
        If comboLevel.SelectedIndex = 22 Then
            levelnum = 22
        End If
        If comboLevel.SelectedIndex = 23 Then
            levelnum = 23
        End If
        If comboLevel.SelectedIndex = 24 Then
            levelnum = 24
        End If
        If comboLevel.SelectedIndex = 25 Then
            levelnum = 25
        End If

        ' This is the same shared level.txt that the random-scenario launch writes, so whichever
        ' launch ran last leaves its level there.
        Using sw As StreamWriter = New StreamWriter(".\accounts\level.txt")
            sw.WriteLine(levelnum)
        End Using

        'copy file to /sub

        Try
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try

        Sleep(500)

        Try
            My.Computer.FileSystem.CopyFile(".\sub\pc_builder\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            Exit Sub
        End Try

        Sleep(500)

        Try
            Process.Start(".\ComputerBuilder.exe")
        Catch ex As Exception
            MsgBox("Can't find file ComputerBuilder.exe")
        End Try

    End Sub

    ''' <summary>
    ''' Starts the world editor. No level is written; the DLL is replaced with the sub\world_editor
    ''' copy before LevelEditor.exe starts, using the same delete, pause, copy and pause steps as
    ''' the other launchers.
    ''' </summary>
    Private Sub btnWorldEditor_Click(sender As Object, e As EventArgs) Handles btnWorldEditor.Click

        Try
            My.Computer.FileSystem.DeleteFile(".\acknex.dll")
        Catch ex As Exception
        End Try

        Sleep(500)

        Try
            My.Computer.FileSystem.CopyFile(".\sub\world_editor\acknex.dll", ".\acknex.dll")
        Catch ex As Exception
            MsgBox("Can't replace acknex.dll: " & ex.Message)
            Exit Sub
        End Try

        Sleep(500)

        Try
            Process.Start(".\LevelEditor.exe")
        Catch ex As Exception
            MsgBox("Can't find file LevelEditor.exe")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the whole slot folder into one of five backup folders chosen at random, overwriting
    ''' files with the same name there. Files already in that folder but not in the slot stay. Over
    ''' several clicks any backup may be replaced, so older backups are not kept in order.
    ''' </summary>
    Private Sub btnExportAccount_Click(sender As Object, e As EventArgs) Handles btnExportAccount.Click


        Dim myValue As Integer
        ' Rnd returns a value in [0, 1), so 5 * Rnd() + 1 lies in [1, 6) and Int truncates it to a
        ' number from 1 to 5. For example, Rnd 0.73 gives Int(4.65) = 4, which picks backup_4.
        ' Exactly one of the five blocks below runs.
        myValue = Int(5 * Rnd() + 1)

        If myValue = 1 Then
            Try
                ' With True, CopyDirectory overwrites files with the same name and creates the
                ' destination folders if they are missing.
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile3", ".\account_backups\profile3\backup_1", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch
                ' Files copied before a failure stay in the backup folder, and only a generic
                ' message is shown.
                MsgBox("Failed to copy files.")
            End Try
        End If

        If myValue = 2 Then
            Try
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile3", ".\account_backups\profile3\backup_2", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch
                MsgBox("Failed to copy files.")
            End Try
        End If

        If myValue = 3 Then
            Try
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile3", ".\account_backups\profile3\backup_3", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch
                MsgBox("Failed to copy files.")
            End Try
        End If

        If myValue = 4 Then
            Try
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile3", ".\account_backups\profile3\backup_4", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch
                MsgBox("Failed to copy files.")
            End Try
        End If

        If myValue = 5 Then
            Try
                My.Computer.FileSystem.CopyDirectory(".\accounts\profile3", ".\account_backups\profile3\backup_5", True)
                MsgBox("Success.  if you need to restore them later manually, they will be there.")
            Catch
                MsgBox("Failed to copy files.")
            End Try
        End If

        ' Shown after every export, whether it succeeded or failed, and always with the error
        ' icon.
        MessageBox.Show("Backup files placed in .\account_backups\profile3\", "Computer Repair Simulator - Account Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)


    End Sub

    ''' <summary>
    ''' Shows a notice, then starts the executable in the CRSPrototype subfolder. A failure to start
    ''' is ignored without a message.
    ''' </summary>
    Private Sub butPrototype_Click(sender As Object, e As EventArgs) Handles butPrototype.Click
        MsgBox("The prototype version is the first beta release of this software and does not use the options configured within the launcher.  This is only provided as an extra Easter Egg or strictly for fun.")

        Try
            Process.Start(".\CRSPrototype\CRSPrototype.exe")
        Catch ex As Exception
        End Try
    End Sub


End Class
