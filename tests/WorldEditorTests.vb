Imports Start_Computer_Repair_Simulator
Imports System.Drawing

''' <summary>
''' Mods hub -> World Editor (the eight importers), Convert Level, the game-level list and Loading
''' Screens. The hub is reached as a user reaches it: formLogin -> Mods -> I accept.
''' </summary>
Public Class WorldEditorTests
    Inherits GameFolderTest

    ''' <summary>
    ''' The thirteen file kinds every world slot and every game level holds, in the order the tests
    ''' walk them; Data comes first and Door late, which the missing-file theory below relies on.
    ''' </summary>
    Private Shared ReadOnly Kinds As String() = {"Data", "Intro", "Light", "Music", "Name", "PlayerStart", "Terrain", "Water", "Weather", "Door", "Outlet", "RainBorder", "ScenarioLink"}

    ''' <summary>
    ''' Each screen is reached through the Mods hub: the named hub button is clicked and the UI is
    ''' pumped so the new form of type T has opened before it is looked up.
    ''' </summary>
    Private Function OpenFromHub(Of T As Form)(button As String) As T
        Dim hub = OpenModsHub()
        Ctl(Of Button)(hub, button).PerformClick()
        Pump(300)
        Return OpenForm(Of T)()
    End Function

    ''' <summary>Gives slot s of profile p its 13 files, each holding "p/s/Kind" (the Name file: name).</summary>
    Private Sub WriteSlot(p As Integer, s As Integer, name As String)
        For Each k In Kinds
            ' For example, WriteSlot(2, 3, "Harbour Map") writes
            ' custom\worlds\profile2\slot3Data.txt holding "2/3/Data", and so on for each kind,
            ' but slot3Name.txt holds "Harbour Map".
            WriteLine1("custom\worlds\profile" & p & "\slot" & s & k & ".txt", If(k = "Name", name, p & "/" & s & "/" & k))
        Next
    End Sub

    ''' <summary>
    ''' The combo indices are zero-based against one-based names: ConvertLevel(0, 0, 0) reads
    ''' profile1\slot1 and writes Level1, and the test below picks 1, 2, 6 to go from profile2\slot3
    ''' to Level7.
    ''' </summary>
    Private Function ConvertLevel(player As Integer, map As Integer, level As Integer) As formModConvertLevel
        Dim f = OpenFromHub(Of formModConvertLevel)("Button16")
        f.txtPlayer.SelectedIndex = player
        f.txtLevelEditorMap.SelectedIndex = map
        f.txtGameLevelOutput.SelectedIndex = level
        f.btnConvert.PerformClick()
        Return f
    End Function

    <Theory>
    <InlineData("btnComputerCase", "meshes\interactive_we\addplane1.mdl", "index_addplane", 1)>
    <InlineData("Button1", "meshes\interactive_we\addgeneral1.mdl", "index_addgeneral", 2)>
    <InlineData("Button2", "meshes\interactive_we\addtrees1.mdl", "index_addtrees", 3)>
    <InlineData("Button3", "meshes\interactive_we\addbuilding1.mdl", "index_addbuilding", 4)>
    <InlineData("btnITracks", "audio\sndfx\addsound1.ogg", "index_addsound", 5)>
    <InlineData("btnCellPhone", "audio\music\addmusic1.ogg", "index_addmusic", 6)>
    <InlineData("Button5", "meshes\interactive_we\adddoor1.mdl", "index_adddoor", 7)>
    <InlineData("Button6", "meshes\interactive_we\addoutlet1.mdl", "index_addoutlet", 8)>
    Public Sub WorldEditorImporterSavesUnderNextIdAndStartsEngine(button As String, target As String, index As String, group As Integer)
        Dim we = OpenFromHub(Of formModsWE)("Button14")
        Ctl(Of Button)(we, button).PerformClick()
        Pump(300)
        ' The importer window is taken as the last visible open form that is not the World Editor
        ' itself, so it must be the newest form opened.
        Dim editor As Form = Application.OpenForms.Cast(Of Form).Last(Function(f) f.Visible AndAlso f IsNot we)
        Dim save = Ctl(Of Button)(editor, "btnSaveMDL")
        ' Save stays hidden until a file has been loaded.
        Assert.False(save.Visible)
        ' The source file takes the target's extension, .mdl or .ogg, so each importer is offered
        ' a file of its own kind.
        Dim source As String = GamePath("import" & Path.GetExtension(target))
        File.WriteAllText(source, "model")
        WithDialogs(Sub() Ctl(Of Button)(editor, "btnLoadMDL").PerformClick(), Sub(t, d) ChooseFile(d, source))
        save.PerformClick()
        Assert.Equal("model", File.ReadAllText(GamePath(target)))
        ' The counter reads "0" before any save, as the refused-music test shows, so one save
        ' moves it to 1, writes the file numbered 1 and leaves the label showing the next ID, 2.
        Assert.Equal("1", Line1("meshes\interactive_we\" & index & ".txt"))
        Assert.Equal("Custom", Line1("meshes\interactive_we\dataStoragewe1.txt"))
        Assert.Equal("ID = 2", Ctl(Of Label)(editor, "lblID").Text)
        Dim log As String = GamePath("engine_standin.log")
        Dim until = Date.Now.AddSeconds(10)
        While Not (File.Exists(log) AndAlso File.ReadAllText(log).EndsWith(vbLf)) AndAlso Date.Now < until
            Pump(100)
        End While
        Assert.True(File.Exists(GamePath("acknex.dll")))
        ' The logged line joins the started program and the group file with "|", and the group
        ' file must carry this row's group, e.g. 6 for music.
        Assert.Contains("mini_addwe.exe | meshes\interactive_we\ENGINEactiveGroupWE.txt=" & group, File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub MusicSaveWithNothingLoadedIsRefused()
        Dim we = OpenFromHub(Of formModsWE)("Button14")
        we.btnCellPhone.PerformClick()
        Pump(300)
        Dim editor As formModsWE_AHWmusic = OpenForm(Of formModsWE_AHWmusic)()
        ' Cancelling the file dialog leaves the music importer with nothing loaded.
        WithDialogs(Sub() editor.btnLoadMDL.PerformClick(), Sub(t, d) d.DialogResult = DialogResult.Cancel)
        Dim seen = WithDialogs(Sub() editor.btnSaveMDL.PerformClick())
        Assert.Equal("Must load a music file (.ogg)", Assert.Single(seen))
        ' A refused save leaves the counter at 0 and writes no group file.
        Assert.Equal("0", Line1("meshes\interactive_we\index_addmusic.txt"))
        Assert.False(File.Exists(GamePath("meshes\interactive_we\ENGINEactiveGroupWE.txt")))
    End Sub

    <Fact>
    Public Sub ConvertLevelCopiesSlotOverLevelAndNameShows()
        WriteSlot(2, 3, "Harbour Map")
        Dim f = OpenFromHub(Of formModConvertLevel)("Button16")
        ' Until a player is chosen, the map choice is disabled and Convert is hidden.
        Assert.False(f.txtLevelEditorMap.Enabled)
        Assert.False(f.btnConvert.Visible)
        f.txtPlayer.SelectedIndex = 1
        Assert.True(f.txtLevelEditorMap.Enabled AndAlso f.txtGameLevelOutput.Enabled AndAlso f.btnConvert.Visible)
        Assert.Equal(10, f.lblLevelNames.Text.Split({vbNewLine}, StringSplitOptions.None).Length)
        ' Slot 3 shows the name written above, while slot 4, which has no files, shows "Empty
        ' Slot".
        Assert.Contains("Map #3:  Harbour Map" & vbNewLine & "Map #4:  Empty Slot", f.lblLevelNames.Text)
        f.txtLevelEditorMap.SelectedIndex = 2
        ' The pointer's position follows the chosen map entry.
        Assert.Equal(194, f.picPointer.Top)
        f.txtGameLevelOutput.SelectedIndex = 6
        f.btnConvert.PerformClick()
        For Each k In Kinds
            ' Level files are named Level7 plus the kind, except that ScenarioLink is written as
            ' Level7Scenario.txt; e.g. Level7Door.txt must hold "2/3/Door".
            Dim level As String = "custom\worlds\scenarios\Level7" & If(k = "ScenarioLink", "Scenario", k) & ".txt"
            Assert.Equal(If(k = "Name", "Harbour Map", "2/3/" & k), Line1(level))
        Next
        ' Conversion must leave no temp files behind in custom\worlds.
        Assert.Empty(Directory.GetFiles(GamePath("custom\worlds"), "temp*"))
        ' The game-level list is reopened to check that level 7 now carries the copied name.
        f.Button1.PerformClick()
        Pump(800)
        Assert.Contains("Map #7:  Harbour Map", OpenForm(Of formModConvertLevelShowLevels)().lblLevelNames.Text)
        ' The profile screen's level list (combo index N = level N).
        Dim profile As formSProfile1 = Forms.formSProfile1
        profile.Show()
        Pump(500)
        Assert.Equal("Harbour Map", profile.comboLevel.Items(7))
    End Sub

    ' A missing file early (Data) or late (Door) in the slot's list: the level keeps all its files.
    <Theory>
    <InlineData("Data")>
    <InlineData("Door")>
    Public Sub MissingSlotFileStopsConvertWithoutOutput(missing As String)
        ' Profile 1, slot 1 is filled and then loses one file, and Level1Name.txt gets known
        ' content so any overwrite would show.
        WriteSlot(1, 1, "Broken")
        File.Delete(GamePath("custom\worlds\profile1\slot1" & missing & ".txt"))
        File.WriteAllText(GamePath("custom\worlds\scenarios\Level1Name.txt"), "Level 1" & vbLf)
        ' Every Level1 file is snapshotted with its text, so the loop below can prove that a
        ' failed read changes none of them.
        Dim before = Directory.GetFiles(GamePath("custom\worlds\scenarios"), "Level1*").ToDictionary(Function(p) p, Function(p) File.ReadAllText(p))
        Dim seen = WithDialogs(Sub() ConvertLevel(0, 0, 0))
        Assert.StartsWith("The selected world could not be read: ", seen.Single())
        For Each kv In before
            Assert.Equal(kv.Value, File.ReadAllText(kv.Key))
        Next
        Assert.Empty(Directory.GetFiles(GamePath("custom\worlds"), "temp*"))
    End Sub

    ' An empty slot name file: the names can't be read, so the map choices stay closed.
    <Fact>
    Public Sub UnreadableSlotNameKeepsTheMapChoicesClosed()
        ' An empty name file in slot 4 of profile 1 makes choosing player index 0, which is
        ' profile 1, fail with one message.
        File.WriteAllText(GamePath("custom\worlds\profile1\slot4Name.txt"), "")
        Dim f = OpenFromHub(Of formModConvertLevel)("Button16")
        Dim seen = WithDialogs(Sub() f.txtPlayer.SelectedIndex = 0)
        Assert.StartsWith("The selected world could not be read: ", seen.Single())
        Assert.False(f.txtLevelEditorMap.Enabled OrElse f.btnConvert.Visible)
    End Sub

    <Fact>
    Public Sub GameLevelListShowsHundredNamesAndCloses()
        Dim f = OpenFromHub(Of formModConvertLevel)("Button16")
        f.Button1.PerformClick()
        Pump(800)
        Dim list = OpenForm(Of formModConvertLevelShowLevels)()
        ' The hundred names are split over four labels of 25: the first label starts at map 1, the
        ' next at 26 and 51, and the last ends with map 100 and a newline.
        Assert.StartsWith("Map #1:  Level 1" & vbNewLine, list.lblLevelNames.Text)
        Assert.Contains("Map #26:  Level 26", list.lblLevelNames1.Text)
        Assert.Contains("Map #51:  Level 51", list.lblLevelNames2.Text)
        Assert.EndsWith("Map #100:  Level 100" & vbNewLine, list.lblLevelNames3.Text)
        ' On this list form btnSaveMDL closes the window, so once the UI has been pumped no such
        ' form remains open.
        list.btnSaveMDL.PerformClick()
        Pump(100)
        Assert.Null(OpenForm(Of formModConvertLevelShowLevels)())
    End Sub

    <Fact>
    Public Sub LoadingScreensBrowseWrapOpenAndSave()
        Dim f = OpenFromHub(Of formModUpdateLoadingGraphics)("Button15")
        ' Button1 jumps to image 25, and two clicks on Next wrap 25 to 1 and then 1 to 2.
        f.Button1.PerformClick()
        Assert.Equal("Showing Image #25", f.lblImageNumber.Text)
        f.btnNextImageView.PerformClick()
        f.btnNextImageView.PerformClick()
        Assert.Equal("Showing Image #2", f.lblImageNumber.Text)
        Assert.Equal(New Size(500, 350), f.picBoxViewer.Image.Size)
        Dim source As String = GamePath("new.png")
        ' A 40 by 30 PNG is made so the saved graphic can be told apart from the 500 by 350
        ' original.
        Using b As New Bitmap(40, 30)
            b.Save(source, Imaging.ImageFormat.Png)
        End Using
        WithDialogs(Sub() f.btnOpenProfile.PerformClick(), Sub(t, d) ChooseFile(d, source))
        ' Saving while image 2 is shown writes the new graphic over intro2.png.
        f.btnSaveProfile.PerformClick()
        Assert.Equal(New Size(40, 30), f.picNewGraphic.Image.Size)
        ' Host difference: under Mono, Image.Save ignores MONO_IOMAP and writes a file named
        ' ".\textures\introductions\intro2.png" in the game folder; on Windows it replaces intro2.png.
        Dim written As String = If(Path.DirectorySeparatorChar = "\"c, GamePath("textures\introductions\intro2.png"), Path.Combine(GameDir, ".\textures\introductions\intro2.png"))
        Using img = Image.FromFile(written)
            Assert.Equal(New Size(40, 30), img.Size)
        End Using
    End Sub

    <Fact>
    Public Sub LoadingScreenThatIsNotAnImageIsRefused()
        Dim f = OpenFromHub(Of formModUpdateLoadingGraphics)("Button15")
        Dim source As String = GamePath("notes.png")
        File.WriteAllText(source, "not an image")
        Dim seen = WithDialogs(Sub() f.btnOpenProfile.PerformClick(),
                               Sub(t, d)
                                   ' The error box is answered with OK, and any other dialog, the
                                   ' file chooser, gets the text file that only pretends to be a
                                   ' PNG.
                                   If t.StartsWith("Can't open") Then d.DialogResult = DialogResult.OK Else ChooseFile(d, source)
                               End Sub)
        Assert.Contains(seen, Function(m) m.StartsWith("Can't open the image file: "))
        Assert.Null(f.picNewGraphic.Image)
    End Sub

    <Fact>
    Public Sub LoadingScreenOverMillionBytesIsRefused()
        Dim f = OpenFromHub(Of formModUpdateLoadingGraphics)("Button15")
        Dim source As String = GamePath("big.png")
        ' A real PNG is copied and 1,000,001 zero bytes are appended, since New Byte(1000000) has
        ' upper bound 1000000, so the file is over the limit whatever intro1's size, while its
        ' header still holds a valid image.
        File.Copy(GamePath("textures\introductions\intro1.png"), source)
        Using s As New FileStream(source, FileMode.Append)
            s.Write(New Byte(1000000) {}, 0, 1000001)
        End Using
        Dim seen = WithDialogs(Sub() f.btnOpenProfile.PerformClick(),
                               Sub(t, d)
                                   If t.StartsWith("File cannot") Then d.DialogResult = DialogResult.OK Else ChooseFile(d, source)
                               End Sub)
        ' Only the size check refuses it, and no new graphic is shown.
        Assert.Contains("File cannot be larger than 1,000,000 bytes (about 1Mb)", seen)
        Assert.Null(f.picNewGraphic.Image)
    End Sub
End Class
