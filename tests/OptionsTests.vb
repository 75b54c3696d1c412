Imports System.Reflection
Imports Start_Computer_Repair_Simulator

''' <summary>The options pages, opened from formLogin's Options button.</summary>
Public Class OptionsTests
    Inherits GameFolderTest

    ''' <summary>
    ''' Clicks a button that leads to another page and returns that page once its timer has loaded
    ''' it. General shows a notice box on every load; it is closed with OK.
    ''' </summary>
    Private Shared Function Go(Of T As Form)(button As Button) As T
        WithDialogs(Sub()
                        button.PerformClick()
                        Pump(600)
                    End Sub)
        Return OpenForm(Of T)()
    End Function

    ''' <summary>A second start of the launcher (no first-run agreement), then its Options button.</summary>
    Private Function OpenGeneral() As formOptions
        Return Go(Of formOptions)(StartLauncher().btnOptions)
    End Function

    Private Function OpenControls() As formOptionsControls
        Return Go(Of formOptionsControls)(OpenGeneral().btnOptionsControls)
    End Function

    Private Shared Function Box(page As formOptionsControls, name As String) As ComboBox
        Return DirectCast(page.pnlOptionsGeneral.Controls("txtControls" & name), ComboBox)
    End Function

    Private Shared Function RedBoxes(page As formOptionsControls) As String
        Return String.Join(";", page.pnlOptionsGeneral.Controls.OfType(Of ComboBox)().
            Where(Function(c) c.BackColor = Drawing.Color.Red).Select(Function(c) c.Name.Substring(11)).OrderBy(Function(n) n))
    End Function

    ''' <summary>The default game folder as shipped (the tests' copy of the build output).</summary>
    Private Shared Function Shipped(file As String) As String
        Return IO.File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "game", "settings", file))(0)
    End Function

    ' Every page opens with the values saved in its files, in English and in German.
    <Theory>
    <InlineData("English", "General", "Camera Forward")>
    <InlineData("German", "Allgemeines", "Kamera vorwärts")>
    Public Sub EachPageOpensWithItsSavedValues(language As String, generalCaption As String, forwardCaption As String)
        WriteLine1("settings\OptionsLanguage.txt", language)
        WriteLine1("settings\OptionsDifficulty.txt", "Hard")
        WriteLine1("settings\OptionsFPS.txt", "2")
        WriteLine1("settings\OptionsVsync.txt", "On")
        WriteLine1("settings\OptionsRenderDistance.txt", "70")
        WriteLine1("settings\OptionsMusicVolume.txt", "20")
        WriteLine1("settings\OptionsMovementType3.txt", "No")
        WriteLine1("settings\OptionsControlsForward.txt", "Q")

        Dim general = OpenGeneral()
        Assert.Equal("Hard", general.txtOptionsGeneralDifficulty.Text)
        Assert.Equal(generalCaption, general.btnOptionsGeneral.Text)
        Dim video = Go(Of formOptionsVideo)(general.btnOptionsVideo)
        Assert.Equal("2", video.txtOptionsFPS.Text)
        Dim video1 = Go(Of formOptionsVideo1)(video.btnMoreVideoOptions)
        Assert.Equal("On", video1.txtOptionsVsync.Text)
        Dim video2 = Go(Of formOptionsVideo2)(video1.btnMoreVideoOptions)
        Assert.Equal(70, video2.txtOptionsRenderDistance.Value)
        Dim audio = Go(Of formOptionsAudio)(video2.btnOptionsAudio)
        Assert.Equal(20, audio.txtOptionsMusicVolume.Value)
        Dim movement = Go(Of formOptionsMovement)(audio.btnOptionsMovementStyle)
        Assert.Equal("No", movement.txtOptionsMovementType3.Text)
        Dim controls = Go(Of formOptionsControls)(movement.btnOptionsControls)
        Assert.Equal("Q", controls.txtControlsForward.Text)
        Assert.Equal("Home", controls.txtControlsDiagnostics.Text)
        Assert.Equal(forwardCaption, controls.Label2.Text)
        Assert.Equal(generalCaption, controls.btnOptionsGeneral.Text)
        ' Loading runs every clash handler; the zoom pair shares "Mouse Scroll Wheel" by default.
        Assert.Equal("", RedBoxes(controls))
        Assert.False(controls.btnSaveChanges.Visible)
    End Sub

    ' A change saved on each page is in its file and comes back when the page reopens; an
    ' emptied resolution box is saved as the minimum.
    <Fact>
    Public Sub SaveChangesOnEachPageWritesTheFileAndReopensWithIt()
        Dim general = OpenGeneral()
        general.txtOptionsGeneralDifficulty.SelectedItem = "Hard"
        general.btnSaveGeneralOptions.PerformClick()
        Dim video = Go(Of formOptionsVideo)(general.btnOptionsVideo)
        video.txtOptionsFPS.SelectedItem = "2"
        video.txtOptionsVideoResX.Text = ""
        Assert.Equal({"Minimum X 300"}, WithDialogs(Sub() video.btnSaveVideoOptions.PerformClick()).ToArray())
        Dim video1 = Go(Of formOptionsVideo1)(video.btnMoreVideoOptions)
        video1.txtOptionsVsync.SelectedItem = "On"
        video1.btnSaveVideoOptions.PerformClick()
        Dim video2 = Go(Of formOptionsVideo2)(video1.btnMoreVideoOptions)
        video2.txtOptionsAspectRatio.SelectedItem = "16:9 (1.777)"
        video2.btnSaveVideoOptions.PerformClick()
        Dim audio = Go(Of formOptionsAudio)(video2.btnOptionsAudio)
        audio.txtOptionsMusicVolume.Value = 20
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(audio.txtOptionsMusicVolume, {EventArgs.Empty})
        audio.btnSaveVideoOptions.PerformClick()
        Dim movement = Go(Of formOptionsMovement)(audio.btnOptionsMovementStyle)
        movement.txtOptionsMovementType3.SelectedItem = "No"
        movement.btnSaveChanges.PerformClick()
        Dim controls = Go(Of formOptionsControls)(movement.btnOptionsControls)
        controls.txtControlsForward.SelectedItem = "Q"
        controls.btnSaveChanges.PerformClick()

        Assert.Equal({"Hard", "2", "300", "On", "1.777", "20", "No", "Q"},
                     {Line1("settings\OptionsDifficulty.txt"), Line1("settings\OptionsFPS.txt"), Line1("settings\OptionsResolutionX.txt"), Line1("settings\OptionsVsync.txt"),
                      Line1("settings\OptionsResolutionAspect.txt"), Line1("settings\OptionsMusicVolume.txt"),
                      Line1("settings\OptionsMovementType3.txt"), Line1("settings\OptionsControlsForward.txt")})

        general = Go(Of formOptions)(controls.btnOptionsGeneral)
        Assert.Equal("Hard", general.txtOptionsGeneralDifficulty.Text)
        video = Go(Of formOptionsVideo)(general.btnOptionsVideo)
        Assert.Equal("2", video.txtOptionsFPS.Text)
        video1 = Go(Of formOptionsVideo1)(video.btnMoreVideoOptions)
        Assert.Equal("On", video1.txtOptionsVsync.Text)
        video2 = Go(Of formOptionsVideo2)(video1.btnMoreVideoOptions)
        Assert.Equal("16:9 (1.777)", video2.txtOptionsAspectRatio.Text)
        audio = Go(Of formOptionsAudio)(video2.btnOptionsAudio)
        Assert.Equal(20, audio.txtOptionsMusicVolume.Value)
        movement = Go(Of formOptionsMovement)(audio.btnOptionsMovementStyle)
        Assert.Equal("No", movement.txtOptionsMovementType3.Text)
        controls = Go(Of formOptionsControls)(movement.btnOptionsControls)
        Assert.Equal("Q", controls.txtControlsForward.Text)
    End Sub

    ' Restore / Save Defaults on every page writes the defaults, which are the shipped files.
    <Fact>
    Public Sub RestoreDefaultsOnEachPageWritesTheShippedDefaults()
        Dim changed = {"OptionsDifficulty.txt=Hard", "OptionsFPS.txt=2", "OptionsVsync.txt=On", "OptionsRenderDistance.txt=70",
                       "OptionsMusicVolume.txt=20", "OptionsMovementType3.txt=No", "OptionsControlsForward.txt=Q"}
        For Each c In changed
            WriteLine1("settings\" & c.Split("="c)(0), c.Split("="c)(1))
        Next
        Dim general = OpenGeneral()
        general.btnOptionsGeneralRestoreDefaults.PerformClick()
        Dim video = Go(Of formOptionsVideo)(general.btnOptionsVideo)
        video.btnOptionsVideoRestoreDefaults.PerformClick()
        Dim video1 = Go(Of formOptionsVideo1)(video.btnMoreVideoOptions)
        video1.btnOptionsVideoRestoreDefaults.PerformClick()
        Dim video2 = Go(Of formOptionsVideo2)(video1.btnMoreVideoOptions)
        video2.btnOptionsVideoRestoreDefaults.PerformClick()
        Dim audio = Go(Of formOptionsAudio)(video2.btnOptionsAudio)
        audio.btnOptionsVideoRestoreDefaults.PerformClick()
        Dim movement = Go(Of formOptionsMovement)(audio.btnOptionsMovementStyle)
        movement.btnOptionsGeneralRestoreDefaults.PerformClick()
        Dim controls = Go(Of formOptionsControls)(movement.btnOptionsControls)
        controls.btnOptionsVideoRestoreDefaults.PerformClick()

        For Each file In Directory.GetFiles(GamePath("settings"))
            Assert.Equal(Shipped(Path.GetFileName(file)) & " " & Path.GetFileName(file), IO.File.ReadAllLines(file)(0) & " " & Path.GetFileName(file))
        Next
    End Sub

    ' Two actions on one key turn red and block Save; once the partner's change is refused
    ' (its mark reset) and the other box is changed, the clash clears and Save writes all 25 files.
    ' The second row is the Diagnostics case, whose own handler clears its mark first.
    <Theory>
    <InlineData("Backward", "W", "Forward", "Backward;Forward")>
    <InlineData("Forward", "Home", "Diagnostics", "Diagnostics;Forward")>
    Public Sub KeyClashBlocksSaveUntilCleared(clashing As String, key As String, partner As String, red As String)
        Dim page = OpenControls()
        page.txtControlsDebug.SelectedItem = "F12"
        Assert.True(page.btnSaveChanges.Visible)

        Box(page, clashing).SelectedItem = key
        Assert.Equal(red, RedBoxes(page))
        Dim seen = WithDialogs(Sub() page.btnSaveChanges.PerformClick())
        Assert.Equal({"Duplicate Key Assignments Detected!"}, seen.ToArray())
        Assert.Equal("Tilde", Line1("settings\OptionsControlsDebug.txt"))

        seen = WithDialogs(Sub() Box(page, partner).SelectedItem = "Q")
        Assert.Equal({"Duplicate Key Assignments Detected!  Correct them first."}, seen.ToArray())
        Assert.Equal(clashing, RedBoxes(page))
        Box(page, clashing).SelectedItem = "X"
        Assert.Equal("", RedBoxes(page))

        For Each file In Directory.GetFiles(GamePath("settings"), "OptionsControls*.txt")
            IO.File.Delete(file)
        Next
        Assert.Empty(WithDialogs(Sub() page.btnSaveChanges.PerformClick()))
        Dim written = Directory.GetFiles(GamePath("settings"), "OptionsControls*.txt").Select(Function(f) Path.GetFileName(f) & "=" & IO.File.ReadAllLines(f)(0))
        Assert.Equal(25, written.Count())
        For Each w In written
            Dim name = w.Split("="c)(0)
            Dim expected = If(name = "OptionsControlsDebug.txt", "F12",
                           If(name = "OptionsControls" & clashing & ".txt", "X",
                           If(name = "OptionsControls" & partner.Replace("Diagnostics", "Diag") & ".txt", "Q", Shipped(name))))
            Assert.Equal(name & "=" & expected, w)
        Next
    End Sub

    ' The clash rules: "---Unassigned---" never clashes, and a second unassigned action can be saved
    ' ("Save" clicks Save, which hides it); a third action on "Mouse Scroll Wheel" clashes with zoom
    ' in, though zoom in and zoom out share it; a zoom-in clash stays marked when zoom out differs;
    ' a zoom-out clash on another key leaves zoom in white and is marked from Diagnostics and Skills
    ' too; Debug's clash with CamDown stays marked.
    <Theory>
    <InlineData("Forward=---Unassigned---;Save;Backward=---Unassigned---", "", True)>
    <InlineData("Hotkey=Mouse Scroll Wheel", "CamZoomIn;Hotkey", False)>
    <InlineData("CamZoomIn=K;Save;StrafeLeft=K", "CamZoomIn;StrafeLeft", False)>
    <InlineData("CamZoomOut=K;Save;Forward=K", "CamZoomOut;Forward", False)>
    <InlineData("CamZoomOut=K;Save;Diagnostics=K", "CamZoomOut;Diagnostics", False)>
    <InlineData("CamZoomOut=K;Save;Skills=K", "CamZoomOut;Skills", False)>
    <InlineData("Debug=Page Down", "CamDown;Debug", False)>
    Public Sub ClashRules(assignments As String, red As String, saveShown As Boolean)
        Dim page = OpenControls()
        For Each a In assignments.Split(";"c)
            If a = "Save" Then page.btnSaveChanges.PerformClick() Else Box(page, a.Split("="c)(0)).SelectedItem = a.Split("="c)(1)
        Next
        Assert.Equal(red, RedBoxes(page))
        Assert.Equal(saveShown, page.btnSaveChanges.Visible)
    End Sub

    ' General's More Options opens the second General page, whose navigation leads back.
    <Fact>
    Public Sub MoreOptionsOpensTheSecondGeneralPageAndLeadsBack()
        WriteLine1("settings\OptionsLanguage.txt", "German")
        Dim general = OpenGeneral()
        Dim more = Go(Of formOptions1)(general.btnMoreOptions)
        Assert.True(general.IsDisposed)
        Assert.Equal("Kontrollen", more.btnOptionsControls.Text)
        Assert.False(more.btnOptionsNetwork.Visible)
        Assert.NotNull(Go(Of formOptions)(more.btnOptionsGeneral))
        Assert.True(more.IsDisposed)
    End Sub

    ' Network, opened directly, shows the saved address and saves a new one.
    <Fact>
    Public Sub NetworkOpenedDirectlySavesAnAddress()
        WriteLine1("settings\NetworkIPAddress.txt", "127.0.0.7")
        Dim network As formOptionsNetwork = Forms.formOptionsNetwork
        network.Show()
        Pump(600)
        Assert.Equal("127.0.0.7", network.txtNetworkIPAddress.Text)
        Assert.False(network.btnSaveChanges.Visible)
        network.txtNetworkIPAddress.Text = "127.0.0.8"
        network.btnSaveChanges.PerformClick()
        Assert.Equal("127.0.0.8", Line1("settings\NetworkIPAddress.txt"))
        Assert.False(network.btnSaveChanges.Visible)
    End Sub
End Class
