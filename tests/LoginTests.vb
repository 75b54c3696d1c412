Imports System.IO.Compression
Imports Start_Computer_Repair_Simulator

''' <summary>The main window's own jobs, from the program's start (formLogin).</summary>
Public Class LoginTests
    Inherits GameFolderTest

    ''' <summary>
    ''' Pump(500) lets the launcher's start-up run after Show; on this first start the agreement
    ''' must open and hide the main window, with the CD key file already reading "UNLICENSED
    ''' SOFTWARE".
    ''' </summary>
    <Fact>
    Public Sub FirstRunShowsAgreementUntilAllFourBoxesAreTicked()
        Dim login As formLogin = Forms.formLogin
        login.Show()
        Pump(500)
        Dim agreement = OpenForm(Of formAgreement)()
        Assert.NotNull(agreement)
        Assert.False(login.Visible)
        Assert.Equal("UNLICENSED SOFTWARE", Line1("accounts\CD-KEY.txt"))

        ' The German button writes the language file and relabels the agreement at once, so the
        ' checkbox text is checked without pumping.
        agreement.btnGerman.PerformClick()
        Assert.Equal("German", Line1("settings\OptionsLanguage.txt"))
        Assert.Equal("Ich erkenne, verstehe und stimme diesen Bedingungen zu.", agreement.chkIagree.Text)

        ' Three of the four boxes are ticked and 700 ms pumped; the signature file must still be
        ' missing, which shows that these three alone do not sign.
        agreement.chkIagree.Checked = True
        agreement.chkIP.Checked = True
        agreement.chkEmail.Checked = True
        Pump(700)
        Assert.False(File.Exists(GamePath("EULA_signature.txt")))
        ' Ticking the fourth box writes a signature starting "I Agree to these terms", disposes
        ' the agreement and shows the main window again.
        agreement.chkCDKEY.Checked = True
        Pump(700)
        Assert.StartsWith("I Agree to these terms", Line1("EULA_signature.txt"))
        Assert.True(agreement.IsDisposed)
        Assert.True(login.Visible)
    End Sub

    <Fact>
    Public Sub DisagreeEndsTheProgram()
        ' Button1 on formAgreement is clicked through ClickInChild in GameDir, and the test
        ' expects 0 from it as the sign that the program ended.
        Assert.Equal(0, ClickInChild(GameDir, "formAgreement", "Button1"))
    End Sub

    <Fact>
    Public Sub SecondStartShowsLicenceVersionsAndScreen()
        ' StartLauncher gives a later start, so no agreement opens and the labels come from the
        ' game files; on a 1920 x 1080 primary screen the resolution box must read "detected
        ' resolution:1920 x 1080".
        Dim login = StartLauncher()
        Assert.Null(OpenForm(Of formAgreement)())
        Assert.True(login.Visible)
        Assert.Equal("S/N: " & Line1("accounts\SERIAL.txt") & " (NORMAL_REGISTRATION)", login.lblLicense.Text)
        Assert.True(login.picDemo.Visible)
        Assert.False(login.picPro.Visible)
        Assert.Equal("Launcher Version:  " & Line1("textLauncherVersion.txt"), login.lblLauncherVersion.Text)
        Assert.Equal("Game Version:  " & Line1("textGameVersion.txt"), login.lblGameVersion.Text)
        Dim screenSize = Screen.PrimaryScreen.Bounds
        Assert.Equal("detected resolution:" & screenSize.Width & " x " & screenSize.Height, login.txtResolution.Text)
        Assert.Equal("Screen Mode Full Screen", login.txtScreen.Text)
    End Sub

    <Fact>
    Public Sub LanguageFlagRelabelsAndExtractsTheLanguageZip()
        ' The old archive is deleted first because ZipFile.Open in Create mode fails on an
        ' existing file; the new one holds only text/menu.txt with "Spielen".
        File.Delete(GamePath("LangGerman.zip"))
        Using zip As ZipArchive = ZipFile.Open(GamePath("LangGerman.zip"), ZipArchiveMode.Create)
            Using w As New StreamWriter(zip.CreateEntry("text/menu.txt").Open())
                w.WriteLine("Spielen")
            End Using
        End Using
        Dim login = StartLauncher()
        ' One click on the main window's German flag must relabel the window and unpack that entry
        ' into both CRSRepairMode and CRSBuildMode.
        login.btnGerman.PerformClick()
        Pump(300)
        Assert.Equal("German", Line1("settings\OptionsLanguage.txt"))
        Assert.Equal("Abspielen", login.btnSingePlayer.Text)
        Assert.StartsWith("Spielversion:  ", login.lblGameVersion.Text)
        Assert.Equal("Spielen", Line1("CRSRepairMode\text\menu.txt"))
        Assert.Equal("Spielen", Line1("CRSBuildMode\text\menu.txt"))
    End Sub

    <Fact>
    Public Sub WrongCDKeyIsResetByTheCheckOnTheNextStart()
        ' A 14-digit serial is written, then a key is entered through Button3's formCDKeyEnter;
        ' Save stores the key unchanged and closes the form.
        WriteLine1("accounts\SERIAL.txt", "12345678901234")
        Dim login = StartLauncher()
        login.Button3.PerformClick()
        Dim keyForm = OpenForm(Of formCDKeyEnter)()
        keyForm.txtCDKey.Text = "1111-2222-3333-4444"
        keyForm.btnSave.PerformClick()
        Assert.True(keyForm.IsDisposed)
        Assert.Equal("1111-2222-3333-4444", Line1("accounts\CD-KEY.txt"))

        ' After all forms are closed, the next start must put "UNLICENSED SOFTWARE" back, keep the
        ' demo picture and not show both btnMods and picPro.
        CloseAll()
        login = StartLauncher()
        Assert.Equal("UNLICENSED SOFTWARE", Line1("accounts\CD-KEY.txt"))
        Assert.True(login.picDemo.Visible)
        Assert.False(login.btnMods.Visible And login.picPro.Visible)
    End Sub

    <Fact>
    Public Sub ImportLicenseExtractsTheChosenFileIntoTheGameFolder()
        ' A .CRSL licence is a zip archive; this one holds imported/readme.txt, so a working
        ' import leaves imported\readme.txt in the game folder.
        Dim crsl As String = GamePath("bought.CRSL")
        Using zip As ZipArchive = ZipFile.Open(crsl, ZipArchiveMode.Create)
            Using w As New StreamWriter(zip.CreateEntry("imported/readme.txt").Open())
                w.WriteLine("imported")
            End Using
        End Using
        Dim login = StartLauncher()
        ' Button2's file dialog is answered with the archive; afterwards no my.zip may remain and
        ' the main window must be disposed.
        WithDialogs(Sub() login.Button2.PerformClick(), Sub(text, dialog) ChooseFile(dialog, crsl))
        Assert.Equal("imported", Line1("imported\readme.txt"))
        Assert.False(File.Exists(GamePath("my.zip")))
        Assert.True(login.IsDisposed)
    End Sub

    <Fact>
    Public Sub MoreHelpFixesResolutionAndSpeedsUp()
        Dim login = StartLauncher()
        login.chkHelp.Checked = True
        Assert.True(login.btnFixResolution.Visible And login.btnFixSlow.Visible And login.btnSoftwareFolder.Visible And login.cmdFactoryReset.Visible)
        Dim screenSize = Screen.PrimaryScreen.Bounds

        login.btnFixResolution.PerformClick()
        Assert.Equal(screenSize.Width & "x" & screenSize.Height, Line1("settings\OptionsResolution.txt"))
        Assert.Equal("Full Screen", Line1("settings\OptionsScreen.txt"))

        ' Fix Slow shows exactly one message and sets a window a little smaller than the screen:
        ' on 1920 x 1080 it writes 1919 and 1030, with shadows off and camera FOV 5000.
        Dim seen = WithDialogs(Sub() login.btnFixSlow.PerformClick())
        Assert.Single(seen)
        Assert.Equal("Window", Line1("settings\OptionsScreen.txt"))
        Assert.Equal("Custom", Line1("settings\OptionsResolution.txt"))
        Assert.Equal(CStr(screenSize.Width - 1), Line1("settings\OptionsResolutionX.txt"))
        Assert.Equal(CStr(screenSize.Height - 50), Line1("settings\OptionsResolutionY.txt"))
        Assert.Equal("Off", Line1("settings\OptionsShadows.txt"))
        Assert.Equal("5000", Line1("settings\OptionsCameraFOV.txt"))
        Assert.Equal("screen mode:  window mode", login.txtScreen.Text)

        login.btnSoftwareFolder.PerformClick()
        Assert.True(login.Visible)
    End Sub

    <Fact>
    Public Sub FactoryResetDeletesTheGameFolderAndEnds()
        WriteLine1("init.chs", "launcher initialized")
        ' With init.chs written, ClickInChild ticks chkHelp and then clicks factory reset; the run
        ' must end with 0 and textGameVersion.txt must be gone.
        Assert.Equal(0, ClickInChild(GameDir, "formLogin", "chkHelp", "cmdFactoryReset"))
        Assert.False(File.Exists(GamePath("textGameVersion.txt")))
    End Sub

    <Fact>
    Public Sub QuitEndsTheProgram()
        WriteLine1("init.chs", "launcher initialized")
        ' Quit must also end with 0, but it leaves the game files in place.
        Assert.Equal(0, ClickInChild(GameDir, "formLogin", "btnQuit"))
        Assert.True(File.Exists(GamePath("textGameVersion.txt")))
    End Sub
End Class
