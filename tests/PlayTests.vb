Imports System.Drawing
Imports Start_Computer_Repair_Simulator

''' <summary>Play: the slot list, the three save-slot screens, their stats forms and the engine launches.</summary>
Public Class PlayTests
    Inherits GameFolderTest

    ''' <summary>Starts the launcher past its first run, clicks Play, then the slot's button; returns the message boxes seen.</summary>
    Private Function OpenSlot(slot As Integer) As List(Of String)
        ' Each message box raised while the slot list and slot screen open, including any shown
        ' during the slot screen's load, is closed with OK and its text returned, so callers can
        ' assert on load-time warnings.
        Dim login = StartLauncher()
        Return WithDialogs(Sub()
                               login.btnSingePlayer.PerformClick()
                               ' OpenForm returns Nothing while the slot list is not yet visible,
                               ' so the next line would then fail with a null reference.
                               Dim play As formPlayS = OpenForm(Of formPlayS)()
                               ' Controls.Find searches nested containers, so the button is found
                               ' whatever panel holds it; the name is built from the slot number,
                               ' e.g. 2 gives btnSlot2.
                               DirectCast(play.Controls.Find("btnSlot" & slot, True)(0), Button).PerformClick()
                               ' The 400 ms pump lets the slot screen load and its timers tick
                               ' before WithDialogs stops watching for message boxes.
                               Pump(400)
                           End Sub)
    End Function

    Private Shared Function Slot(n As Integer) As Form
        ' Late-bound read of the default instance, e.g. n = 3 reads My.Forms.formSProfile3, so
        ' theory tests can handle the three separate slot form classes through one Form reference.
        Return CallByName(Forms, "formSProfile" & n, CallType.Get)
    End Function

    Private Sub Named(n As Integer, name As String)
        ' Writes the first line of the slot's name file, e.g. n = 2 writes
        ' accounts\profile2\profile_2.txt; the other tests expect the shipped value n/a for an
        ' empty slot.
        WriteLine1("accounts\profile" & n & "\profile_" & n & ".txt", name)
    End Sub

    <Fact>
    Public Sub PlayShowsThreeSlotsAndBackReturnsToMainWindow()
        Named(2, "Ann")
        Dim login = StartLauncher()
        login.btnSingePlayer.PerformClick()
        Dim play As formPlayS = OpenForm(Of formPlayS)()
        ' Unnamed slots read New Profile after the slot prefix, while a named slot shows the
        ' stored name in its place.
        Assert.Equal({"Slot 1: New Profile", "Slot 2: Ann", "Slot 3: New Profile"}, {play.btnSlot1.Text, play.btnSlot2.Text, play.btnSlot3.Text})
        play.btnBack.PerformClick()
        ' Back disposes the slot list rather than hiding it, and shows the main window again.
        Assert.True(play.IsDisposed)
        Assert.True(login.Visible)
    End Sub

    <Fact>
    Public Sub SlotListInGermanShowsItsGermanTexts()
        Named(2, "Ann")
        ' The language file is written before the launcher starts, so the slot list opens in
        ' German.
        WriteLine1("settings\OptionsLanguage.txt", "German")
        StartLauncher().btnSingePlayer.PerformClick()
        Dim play As formPlayS = OpenForm(Of formPlayS)()
        ' Only the surrounding text is translated; the stored name appears as written.
        Assert.Equal({"Speicherplatz 1: Neues Profil", "Speicherplatz 2: Ann", "Zurück"}, {play.btnSlot1.Text, play.btnSlot2.Text, play.btnBack.Text})
        Assert.Equal("Wählen Sie einen Speicherplatz, um fortzufahren oder ein neues Profil zu beginnen.", play.Label1.Text)
    End Sub

    <Fact>
    Public Sub NamingAnEmptySlotThenReopeningShowsStatsLevelsAndLaunchButtons()
        ' Slot 1 is empty in the shipped files, so the name box is expected.
        OpenSlot(1)
        Dim p As formSProfile1 = Forms.formSProfile1
        ' An empty slot offers the name box and keeps the random-play and stats buttons hidden
        ' until a name is saved.
        Assert.True(p.txtLocalName.Visible)
        Assert.False(p.btnRandom.Visible OrElse p.butStats.Visible)
        p.txtLocalName.Text = "Jo Ann"
        ' A name containing a space is refused with exactly this one message, and the name file
        ' keeps its shipped n/a.
        Assert.Equal({"Username may not contain spaces"}, WithDialogs(Sub() p.btnSave.PerformClick()))
        Assert.Equal("n/a", Line1("accounts\profile1\profile_1.txt"))
        p.txtLocalName.Text = "Jo"
        p.btnSave.PerformClick()
        Assert.Equal("Jo", Line1("accounts\profile1\profile_1.txt"))
        ' Closing and reopening makes the slot screen read the newly saved files instead of
        ' keeping its current state.
        p.btnBack.PerformClick()

        OpenSlot(1)
        p = Forms.formSProfile1
        ' A named slot's caption joins the name with its slot number.
        Assert.Equal("Jo (Slot 1)", p.lblProfileName.Text)
        Assert.Equal("0 hour(s), 0 minute(s)", p.lblTimePlayed.Text)
        Assert.Equal("$1,500", p.lblMoney.Text)
        Assert.True(p.Label6.Visible AndAlso p.Label7.Visible)
        ' The level combo's index matches the number in its text, as Items(7) reading Level 7
        ' shows.
        Assert.Equal(26, p.comboLevel.Items.Count)
        Assert.Equal("Level 7", p.comboLevel.Items(7))
        Assert.True(p.btnRandom.Visible AndAlso p.butComputerBuilder.Visible AndAlso p.btnWorldEditor.Visible AndAlso p.butPrototype.Visible)
    End Sub

    <Theory>
    <InlineData(1, "French", "Bonus d'argent", "Pièces de robot")>
    <InlineData(1, "Spanish", "Bono de dinero", "Monedas de robot")>
    <InlineData(2, "French", "Bonus d'argent", "Pièces de robot")>
    <InlineData(2, "Spanish", "Bono de dinero", "Monedas de robot")>
    <InlineData(3, "French", "Bonus d'argent", "Pièces de robot")>
    <InlineData(3, "Spanish", "Bono de dinero", "Monedas de robot")>
    Public Sub NamedSlotShowsRobotCoinsAndTheMoneyBonusCaptionOfItsLanguage(n As Integer, language As String, caption As String, coinsCaption As String)
        Named(n, "Bo")
        ' A non-default coin count of 42 lets the label be checked for the exact value read from
        ' the file.
        WriteLine1("accounts\profile" & n & "\profile_robotc.txt", "42")
        WriteLine1("settings\OptionsLanguage.txt", language)
        OpenSlot(n)
        ' Controls are looked up by name through Slot(n) because each slot is its own form class
        ' with no shared type.
        Assert.True(Ctl(Of Control)(Slot(n), "Label7").Visible AndAlso Ctl(Of Control)(Slot(n), "Label6").Visible)
        Assert.Equal("42", Ctl(Of Control)(Slot(n), "Label6").Text)
        ' Label11 carries the money bonus caption and Label7 the robot coins caption, both in the
        ' language under test.
        Assert.Equal(caption, Ctl(Of Control)(Slot(n), "Label11").Text)
        Assert.Equal(coinsCaption, Ctl(Of Control)(Slot(n), "Label7").Text)
    End Sub

    <Fact>
    Public Sub ProfilePictureOfAtMost800000BytesIsTakenALargerOneRefused()
        Named(1, "Jo")
        OpenSlot(1)
        Dim p As formSProfile1 = Forms.formSProfile1
        Directory.CreateDirectory(Path.Combine(GameDir, "pictures"))
        Dim large As String = Path.Combine(GameDir, "pictures", "large.bmp")
        Dim small As String = Path.Combine(GameDir, "pictures", "small.bmp")
        ' At three or four bytes a pixel, 300,000 pixels make at least 900,000 bytes, above the
        ' 800,000-byte limit.
        Using b As New Bitmap(600, 500)
            b.Save(large, Imaging.ImageFormat.Bmp)
        End Using
        ' 40 x 30 is far under the limit; the red pixel at (3, 4) lets the saved copy be
        ' recognised as this very picture.
        Using b As New Bitmap(40, 30)
            b.SetPixel(3, 4, Color.Red)
            b.Save(small, Imaging.ImageFormat.Bmp)
        End Using
        ' The pictures sit in a subfolder so that the dialog makes no thumbnails (its thumbnail thread outlives the dialog).
        Dim answer = Function(file As String) New Action(Of String, Form)(
            Sub(text, f)
                ' The size refusal box is closed with OK; any other modal form is taken to be the
                ' open dialog and answered with the file.
                If text.StartsWith("File cannot") Then
                    f.DialogResult = DialogResult.OK
                Else
                    ChooseFile(f, file)
                End If
            End Sub)

        Assert.Contains("File cannot be larger than 800,000 bytes (about 800kb)", WithDialogs(Sub() p.btnOpenProfile.PerformClick(), answer(large)))
        ' A refused picture leaves nothing to save, so the save button stays hidden.
        Assert.False(p.btnSaveProfile.Visible)

        WithDialogs(Sub() p.btnOpenProfile.PerformClick(), answer(small))
        Assert.True(p.btnSaveProfile.Visible)
        p.btnSaveProfile.PerformClick()
        ' After saving, both picture buttons are hidden.
        Assert.False(p.btnSaveProfile.Visible OrElse p.btnOpenProfile.Visible)
        ' Under Mono, Image.Save ignores MONO_IOMAP: the picture lands in the game folder as a file named ".\accounts\profile1\profile_pic.bmp".
        Dim saved As String = Directory.GetFiles(GameDir, "*profile_pic.bmp", SearchOption.AllDirectories).Single()
        ' BMP is lossless, so the same size and the same marked pixel show the chosen picture was
        ' written unchanged.
        Using img As New Bitmap(saved)
            Assert.Equal(New Size(40, 30), img.Size)
            Assert.Equal(Color.Red.ToArgb(), img.GetPixel(3, 4).ToArgb())
        End Using
    End Sub

    ' A picked file that is not an image is refused with a message (one dialog a test: a second
    ' one opening in a folder of pictures can deadlock Mono's thumbnail thread).
    <Fact>
    Public Sub ProfilePictureThatIsNotAnImageIsRefused()
        Named(1, "Jo")
        OpenSlot(1)
        Dim p As formSProfile1 = Forms.formSProfile1
        Directory.CreateDirectory(Path.Combine(GameDir, "pictures"))
        Dim notImage As String = Path.Combine(GameDir, "pictures", "notes.bmp")
        ' Plain text under an image extension passes the dialog but cannot be loaded as an image.
        File.WriteAllText(notImage, "not an image")
        Dim seen = WithDialogs(Sub() p.btnOpenProfile.PerformClick(),
                               Sub(t, d)
                                   If t.StartsWith("Can't open") Then d.DialogResult = DialogResult.OK Else ChooseFile(d, notImage)
                               End Sub)
        Assert.Contains(seen, Function(m) m.StartsWith("Can't open the image file: "))
        ' After a failed load, the save button stays hidden.
        Assert.False(p.btnSaveProfile.Visible)
    End Sub

    <Fact>
    Public Sub ResetEmptiesANamedSlotWithExactlyTheShippedFiles()
        Named(3, "Jo")
        OpenSlot(3)
        Dim folder As String = GamePath("accounts\profile3")
        ' Emptying the folder first shows that reset rebuilds every file, not just the name file.
        For Each f In Directory.GetFiles(folder)
            File.Delete(f)
        Next
        Dim p As formSProfile3 = Forms.formSProfile3
        ' Every confirmation prompt is answered Yes.
        WithDialogs(Sub() p.btnOptionsRestoreDefaults.PerformClick(), Sub(t, f) f.DialogResult = DialogResult.Yes)

        ' Reset closes the slot screen and brings back the slot list.
        Assert.True(p.IsDisposed)
        Assert.NotNull(OpenForm(Of formPlayS)())
        Assert.Equal("n/a", Line1("accounts\profile3\profile_3.txt"))
        ' The unmodified copy in the test output, not the working game folder, is the reference.
        Dim shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "game", "accounts", "profile3")
        ' Names are sorted on both sides because GetFiles returns no fixed order.
        Assert.Equal(Directory.GetFiles(shipped).Select(AddressOf Path.GetFileName).OrderBy(Function(s) s),
                     Directory.GetFiles(folder).Select(AddressOf Path.GetFileName).OrderBy(Function(s) s))
        For Each f In Directory.GetFiles(shipped)
            ' ReadAllLines compares content line by line, so differing line endings do not count
            ' as a difference.
            Assert.Equal(File.ReadAllLines(f), File.ReadAllLines(Path.Combine(folder, Path.GetFileName(f))))
        Next
    End Sub

    ''' <summary>
    ''' Each row gives the button, the level combo index, the level line expected in
    ''' accounts\level.txt (Nothing: no such file), the engine folder whose library should be copied
    ''' (Nothing: left alone) and the program expected to start.
    ''' </summary>
    <Theory>
    <InlineData("btnRandom", 0, "2", "arcade_random", "PCrepair.exe")>
    <InlineData("butComputerBuilder", 25, "25", "pc_builder", "ComputerBuilder.exe")>
    <InlineData("btnWorldEditor", 7, Nothing, "world_editor", "LevelEditor.exe")>
    <InlineData("butPrototype", 7, Nothing, Nothing, "CRSPrototype.exe")>
    Public Sub LaunchWritesTheLevelSwapsTheEngineDllAndStartsTheProgram(button As String, index As Integer, level As String, dll As String, program As String)
        Named(1, "Jo")
        ' Each engine folder's library holds its own folder name as text, so the root copy's
        ' content shows which one was copied.
        For Each d In {"arcade_random", "pc_builder", "world_editor"}
            File.WriteAllText(GamePath("sub\" & d & "\acknex.dll"), d)
        Next
        ' old marks the untouched library for the rows that copy none.
        File.WriteAllText(GamePath("acknex.dll"), "old")
        OpenSlot(1)
        Dim p As formSProfile1 = Forms.formSProfile1
        ' Index 0 with btnRandom expects level 2 in the level file, while index 25 with the
        ' builder expects 25.
        p.comboLevel.SelectedIndex = index
        Dim messages = WithDialogs(Sub() Ctl(Of Button)(p, button).PerformClick())

        ' The started program writes this log beginning with its own name; as it runs outside the
        ' test, the log is polled for up to ten seconds while messages are pumped.
        Dim log As String = GamePath("engine_standin.log")
        Dim until As Date = Date.Now.AddSeconds(10)
        Do Until File.Exists(log) OrElse Date.Now > until
            Pump(100)
        Loop
        Assert.StartsWith(program, File.ReadAllText(log))
        ' A missing level file and an expected Nothing both map to (none), so one assert covers
        ' rows with and without a level.
        Assert.Equal(If(level, "(none)"), If(File.Exists(GamePath("accounts\level.txt")), Line1("accounts\level.txt"), "(none)"))
        Assert.Equal(If(dll, "old"), File.ReadAllText(GamePath("acknex.dll")))
        ' Only the prototype launch shows its warning message.
        Assert.Equal(button = "butPrototype", messages.Any(Function(m) m.StartsWith("The prototype version")))
    End Sub

    ' The engine library can't be replaced (here a folder stands in its place, as a library in use
    ' would on Windows): the launch says so and starts nothing.
    <Fact>
    Public Sub LaunchWhenTheEngineDllCannotBeReplacedSaysSoAndStartsNothing()
        Named(1, "Jo")
        File.Delete(GamePath("acknex.dll"))
        Directory.CreateDirectory(GamePath("acknex.dll"))
        OpenSlot(1)
        Dim p As formSProfile1 = Forms.formSProfile1
        Dim messages = WithDialogs(Sub() p.btnRandom.PerformClick())
        ' Single requires exactly one message, the replacement error.
        Assert.StartsWith("Can't replace acknex.dll: ", messages.Single())
        ' Gives any started program time to write its log before asserting that none exists.
        Pump(1500)
        Assert.False(File.Exists(GamePath("engine_standin.log")))
    End Sub

    <Fact>
    Public Sub BackupAccountCopiesTheSlotUnderAccountBackups()
        Named(1, "Jo")
        OpenSlot(1)
        Dim messages = WithDialogs(Sub() DirectCast(Forms.formSProfile1, formSProfile1).btnExportAccount.PerformClick())
        Assert.Equal({"Success.  if you need to restore them later manually, they will be there.", "Backup files placed in .\account_backups\profile1\"}, messages)
        ' Single requires exactly one backup subfolder under account_backups\profile1, whatever
        ' its name.
        Dim backup As String = Directory.GetDirectories(GamePath("account_backups\profile1")).Single()
        Assert.Equal("Jo", File.ReadAllLines(Path.Combine(backup, "profile_1.txt"))(0))
        Assert.Equal(252, Directory.GetFiles(backup).Length)
    End Sub

    <Fact>
    Public Sub MoreStatsShowsTheSlotsValuesAndSlot3KeepsQuietWhenTheMoneyChecksumHolds()
        Named(3, "Cy")
        Dim values As New Dictionary(Of String, String) From {
            {"timeplayed", "135"}, {"level", "4"}, {"xp", "250"}, {"lpoints", "6"}, {"robotc", "42"},
            {"money", "0"}, {"money1", "3"}, {"money2", "7"}, {"money3", "5"}, {"money4", "340"},
            {"moneybonus", "8"}, {"xpbonus", "9"}, {"skill75", "11"}}
        For Each kv In values
            WriteLine1("accounts\profile3\profile_" & kv.Key & ".txt", kv.Value)
        Next
        ' An empty result means slot 3 raised no warning, since these money files agree.
        Assert.Empty(OpenSlot(3))
        Dim p As formSProfile3 = Forms.formSProfile3
        p.butStats.PerformClick()
        Dim s As formPlayer3Stats = OpenForm(Of formPlayer3Stats)()

        ' The stats form opens alongside the slot screen, which stays visible.
        Assert.True(p.Visible)
        ' money1 = 3, money2 = 7 and money3 = 5 appear as millions, thousands and units:
        ' $3,007,005.
        Assert.Equal("$3,007,005", p.lblMoney.Text)
        ' A timeplayed value of 135 minutes reads as 2 hours 15 minutes, and both bonuses are
        ' shown with a leading plus.
        Assert.Equal({"Cy (Slot 3)", "2 hour(s), 15 minute(s)", "4", "250", "6", "42", "$3,007,005", "+8", "+9"},
                     {s.lblProfileName.Text, s.lblTimePlayed.Text, s.lblLevel.Text, s.lblXP.Text, s.lblLevelPoints.Text, s.lblRobotCoins.Text, s.lblMoney.Text, s.lblMoneyBonus.Text, s.lblXPBonus.Text})
        Assert.Equal(99, s.lstSkills.Items.Count)
        ' Skill numbers run two ahead of list indexes: index 73 holds skill 75.
        Assert.Equal("Skill 75: 11", s.lstSkills.Items(73))
        s.btnClose.PerformClick()
        Assert.True(s.IsDisposed)
    End Sub

    <Fact>
    Public Sub Slot3ReportsMoneyFilesOutOfSync()
        Named(3, "Cy")
        ' Only money3 differs from the shipped files, which breaks slot 3's check.
        WriteLine1("accounts\profile3\profile_money3.txt", "501")
        Dim messages = OpenSlot(3)
        Assert.Equal({"The game files have gotten out of sync, if you made backups, you can use those or you may want to contact us to help you clean them (support@game-help.example)"}, messages)
        ' The warning does not block the screen, which still shows the amount built from the
        ' files, $1,501.
        Assert.Equal("$1,501", DirectCast(Forms.formSProfile3, formSProfile3).lblMoney.Text)
    End Sub
End Class
