Imports System.IO
Imports System.IO.Compression
''' <summary>
''' Startup launcher window. Its Load handler does several jobs. It records the install path. It
''' creates or reads the serial and key files under .\accounts and chooses a pro or demo layout from
''' them. It writes the license type and translates the captions. A one-shot tick of timerRefresh
''' then fills the version and resolution labels and does first-run screen setup. The language
''' buttons rebuild every control and rerun Load. All paths start with ".\", so they resolve against
''' the process's current working directory, not the executable's folder.
''' </summary>
Public Class formLogin
    Private sourcePath As String
    Public CounterTimer As Integer
    ''' <summary>
    ''' Language name read during Load from .\settings\OptionsLanguage.txt. Handlers compare it by
    ''' exact, case-sensitive match against "English", "German", "Japanese", "French" and "Spanish".
    ''' Any other value skips every localized branch and leaves the text the controls already had.
    ''' </summary>
    Dim strLanguage As String
    ''' <summary>
    ''' Set only by the five language buttons, just before they write it to OptionsLanguage.txt;
    ''' nothing in this class reads it back.
    ''' </summary>
    Dim strSetLanguage As String
    ''' <summary>
    ''' Opens the vendor website with the shell's default handler; any failure to start the browser
    ''' is swallowed so the click does nothing.
    ''' </summary>
    Private Sub lblLoginMessage2_Click(sender As Object, e As EventArgs) Handles lblLoginMessage2.Click
        Try
            Process.Start("https://www.launcher-vendor.example")
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs on Me.Load and is also called directly by every language button after the controls are
    ''' rebuilt, so it must be safe to run again. Each run rewrites software_path.txt and
    ''' profile_default1.txt and re-enables both timers. It only generates a new serial when the
    ''' stored one is missing or a placeholder.
    ''' </summary>
    Private Sub pnlLogin_Load(sender As Object, e As EventArgs) Handles Me.Load


        ' Two-digit 24-hour hour; together with the other date parts below it makes up the
        ' fixed-width part of a freshly generated serial.
        Dim Hour As String = DateTime.Now.ToString("HH")


        Dim Day As String = DateTime.Now.ToString("dd")

        ' Int(99 * Rnd() + 1) gives a whole number from 1 to 99, stored as its decimal text. This
        ' is the only part of the serial whose width varies, one or two characters.
        Dim RandomNumber As String = CInt(Int(99 * Rnd() + 1))
        Dim Month As String = DateTime.Now.ToString("MM")


        Dim Min As String = DateTime.Now.ToString("mm")


        Dim Year As String = DateTime.Now.ToString("yy")


        Dim Sec As String = DateTime.Now.ToString("ss")

        ' Six two-digit parts plus the random part give a serial of 13 or 14 digits. Positions
        ' inside it are therefore only fixed up to the random part: indices 0 to 3 are always hour
        ' and day, and everything after shifts by one when the random number is a single digit.
        Dim strSerial As String = Hour & Day & RandomNumber & Month & Min & Year & Sec
        ' Marker text meaning "no key"; it is written to CD-KEY.txt for new installs and compared
        ' against below to pick the demo layout.
        Dim CDKEY As String = "UNLICENSED SOFTWARE"
        Dim strLoadUserName As String
        Dim strLoadPass As String

        ' CodeBase is a file URI, so GetDirectoryName returns something like "file:\C:\dir".
        ' Remove(0, 6) strips the six-character "file:\" prefix to leave a plain folder path.
        Dim appPath As String = (System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().CodeBase)) 'get the path
        appPath = appPath.Remove(0, 6)
        Try
            ' The path is written to a relative file in the working directory. A failure here
            ' means the folder is not writable, so the user is warned that the later settings
            ' writes will also fail.
            Using sw As StreamWriter = New StreamWriter(".\software_path.txt")
                'We are writing to a text 
                sw.WriteLine(appPath) 'Writing this application path
            End Using
        Catch ex As Exception
            MsgBox("This application does not have sufficient access to the installation folder location.  This application must be installed in a directory your account can access (i.e. Desktop, MyDocuments), or run as an Administrator.  The program will not run correctly without doing one of these things.  If you are seeing this message, you should close the program down now or you will continue to see errors.")
        End Try

        'Reading the serial number


        Try
            ' Only the first line is used. A missing file, a missing folder or an empty file
            ' throws, and the catch leaves the variable Nothing, which the checks below treat the
            ' same as an empty string.
            strLoadUserName = System.IO.File.ReadAllLines(".\accounts\SERIAL.txt")(0)
        Catch ex As Exception
        End Try

        Try
            ' Same first-line read for the stored key; on failure strLoadPass stays Nothing.
            strLoadPass = System.IO.File.ReadAllLines(".\accounts\CD-KEY.txt")(0)
        Catch ex As Exception
        End Try
        ' "-1", "0", empty and unreadable (Nothing compares equal to "") all count as "no serial".
        ' In that case a fresh serial is generated and the key is reset to the unlicensed marker,
        ' so a new install always starts in demo mode.
        If strLoadUserName = "-1" Or strLoadUserName = "" Or strLoadUserName = "0" Then
            Try
                ' Write failures are ignored here, for example when .\accounts does not exist; the
                ' re-read below then fails too and both values stay Nothing.
                Using sw As StreamWriter = New StreamWriter(".\accounts\SERIAL.txt")
                    'We are writing to a text 
                    sw.WriteLine(strSerial)
                End Using
            Catch ex As Exception
            End Try
            Try
                Using sw As StreamWriter = New StreamWriter(".\accounts\CD-KEY.txt")
                    'We are writing to a text 
                    sw.WriteLine(CDKEY)
                End Using
            Catch ex As Exception
            End Try
        End If
        ' Files are read again so that whatever is now on disk, freshly generated or previously
        ' stored, drives the license decision.
        Try
            strLoadUserName = System.IO.File.ReadAllLines(".\accounts\SERIAL.txt")(0)
        Catch ex As Exception
        End Try

        Try
            strLoadPass = System.IO.File.ReadAllLines(".\accounts\CD-KEY.txt")(0)
        Catch ex As Exception
        End Try

        ' Exact match with the marker selects the demo layout: the demo picture is shown, the pro
        ' picture is hidden and the mods button is hidden.
        If strLoadPass = "UNLICENSED SOFTWARE" Then
            picPro.Visible = False
            picDemo.Visible = True
            btnMods.Visible = False
        Else

            ' Any other stored key is checked by rebuilding the expected key from the serial with
            ' the arithmetic below and comparing the two strings exactly.
            strSerial = strLoadUserName
            Dim Char1, Char2 As String
            ' Single digits at indices 1, 4 and 5 of the serial. Each character read must be a
            ' decimal digit or Integer.Parse throws, and the serial must be long enough for every
            ' index used below (up to index 13).
            Char1 = strSerial.Substring(1, 1)
            Char2 = strSerial.Substring(4, 1)
            Dim Char3 As String = strSerial.Substring(5, 1)
            ' Group1 is the sum of three digits, so it ranges from 0 to 27 and is one or two
            ' characters long.
            Dim Group1 As String = (Integer.Parse(Char1) + Integer.Parse(Char2) + Integer.Parse(Char3)).ToString()
            ' Group2 is the digit at index 5 plus one, from 1 to 10.
            Dim Group2 As String = (Integer.Parse(strSerial.Substring(5, 1)) + 1).ToString()

            'We are modifying the order of the serial for the CDKey 
            Dim Group3 As String = strSerial.Substring(0, 1)
            Char2 = strSerial.Substring(6, 1)
            ' Group3 is the digit at index 0 plus the digit at index 6, from 0 to 18.
            Group3 = (Integer.Parse(Group3) + Integer.Parse(Char2)).ToString()
            Dim Group4 As String = strSerial.Substring(2, 2)
            Char2 = strSerial.Substring(12, 2)
            ' Two-digit numbers at indices 2–3 and 12–13 are multiplied and 15 is added. For
            ' example, "05" and "09" give 5 × 9 + 15 = 60.
            Group4 = (Integer.Parse(Group4) * Integer.Parse(Char2) + 15).ToString()

            ' The absolute difference keeps the group non-negative. For example, "07" at indices
            ' 8–9 gives |7 − 11| = 4, and "20" gives 9.
            Dim Group5 As String = Math.Abs(Integer.Parse(strSerial.Substring(8, 2)) - 11).ToString()
            ' Parsing and reformatting a single digit returns the same character; it only forces a
            ' FormatException when that position is not a digit.
            Dim Group6 As String = Integer.Parse(strSerial.Substring(13, 1)).ToString()
            Dim Group7 As String = Integer.Parse(strSerial.Substring(12, 1)).ToString()
            ' The two digits at indices 4–5 times 60, minus 4. For example, "12" gives 12 × 60 − 4
            ' = 716.
            Dim Group8 As String = (Integer.Parse(strSerial.Substring(4, 2)) * 60 - 4).ToString()


            ' Groups are joined without padding, so neither the key's length nor the position of
            ' its dashes is fixed. Group6 appears twice in the third block. Any change to this
            ' layout makes every stored key fail the exact comparison below.
            CDKEY = Group1 & Group2 & Group3 & "-" & Group4 & "-" & Group5 & Group6 & Group6 & "-" & Group8


            'CDKey Validation Check for Upgrade from BetaTest 


            If strLoadPass = CDKEY Then
                ' Match: the pro layout is shown and the mods button is enabled.
                picPro.Visible = True
                picDemo.Visible = False
                btnMods.Visible = True
            Else
                ' Only one of these five messages can appear, chosen by exact language name; for
                ' any other value the mismatch is handled silently.
                If strLanguage = "English" Then MsgBox("Invalid CD-KEY")
                If strLanguage = "German" Then MsgBox("Ungültiger CD-Key")
                If strLanguage = "Japanese" Then MsgBox("無効なCD-KEY")
                If strLanguage = "French" Then MsgBox("Clé de CD invalide")
                If strLanguage = "Spanish" Then MsgBox("Clave del CD inválida")
                ' The stored key is overwritten with the marker. The next Load then takes the demo
                ' branch directly instead of recomputing and reporting the mismatch again.
                CDKEY = "UNLICENSED SOFTWARE"
                Try
                    Using sw As StreamWriter = New StreamWriter(".\accounts\CD-KEY.txt")
                        'We are writing to a text 
                        sw.WriteLine(CDKEY)
                    End Using
                Catch ex As Exception
                End Try
                ' Mismatch falls back to the same demo layout as the marker case.
                picPro.Visible = False
                picDemo.Visible = True
                btnMods.Visible = False
            End If
        End If


        Dim Authority As String
        Try
            ' First line of AUTHORITY.txt names a license type; on a read failure Authority stays
            ' Nothing.
            Authority = System.IO.File.ReadAllLines(".\accounts\AUTHORITY.txt")(0)
        Catch ex As Exception
        End Try
        ' Nothing and "" both match here, so a missing or empty file becomes the default label
        ' text.
        If Authority = "" Then
            Authority = "NORMAL_REGISTRATION"
        End If
        ' The first 11 characters are the license prefix. Each recognised prefix is exactly 11
        ' characters, so "EDUCATIONAL" plus any suffix still matches. A value shorter than 11
        ' characters makes Substring throw.
        Dim str3 As String = Authority.Substring(0, 11)
        ' These checks run after the key check, so a recognised prefix switches to the pro layout
        ' even when the key was missing or wrong.
        If str3 = "EDUCATIONAL" Then
            picPro.Visible = True
            picDemo.Visible = False
            btnMods.Visible = True
        End If
        If str3 = "PERSONALUSE" Then
            picPro.Visible = True
            picDemo.Visible = False
            btnMods.Visible = True
        End If
        ' This third prefix also hides Label1 (purchase page), Button3 (key entry form) and
        ' Button2 (file import), on top of the pro layout.
        If str3 = "STEAMLICENS" Then
            picPro.Visible = True
            picDemo.Visible = False
            btnMods.Visible = True
            Label1.Visible = False
            Button3.Visible = False
            Button2.Visible = False
        End If
        ' Shows the serial as read from disk together with the full authority text, suffix
        ' included.
        lblLicense.Text = "S/N: " & strLoadUserName & " (" & Authority & ")"
        Dim licensetype As Integer
        ' The type is taken from the visible layout rather than from the key, so the authority
        ' override is reflected. 1 means the pro picture is showing and 2 means demo; the value is
        ' written for other parts of the program to read.
        If picPro.Visible = True Then licensetype = 1 Else licensetype = 2
        Try
            Using sw As StreamWriter = New StreamWriter(".\accounts\profile_default1.txt")
                'We are writing to a text 
                sw.WriteLine(licensetype)
            End Using
        Catch ex As Exception
        End Try


        Try
            ' An empty file returns a zero-length array and strLines(0) throws. That case, like a
            ' missing file, ends in the catch and defaults to English.
            Dim strLines() As String = IO.File.ReadAllLines(".\settings\OptionsLanguage.txt")
            strLanguage = strLines(0)
        Catch ex As Exception
            strLanguage = "English"
        End Try


        ' There is no English branch here, so English keeps whatever text the controls were
        ' created with; each other language overwrites the same fifteen captions.
        If strLanguage = "German" Then

            chkHelp.Text = "Hilfe"
            btnFixResolution.Text = "Auflösung Anpassung"
            cmdFactoryReset.Text = "Zurücksetzen"

            lblLauncherVersion.Text = "Versionsstarter"
            txtResolution.Text = "Auflösung erkannt"
            btnSingePlayer.Text = "Abspielen"
            btnOptions.Text = "Optionen"
            btnForum.Text = "Gemeinschaft"
            butTutorial.Text = "Anweisung"
            lblMyAccount.Text = "Mein Konto erstellen oder darauf zugreifen"
            btnSupport.Text = "Unterstützung"
            btnUserManual.Text = "Handbuch"
            btnMods.Text = "Änderungen"
            btnQuit.Text = "Ausgang"
            txtScreen.Text = "Bildschirmmodus:  Vollbild"
            ' Non-English layouts stretch the pro and demo background images to fill their
            ' controls.
            picPro.BackgroundImageLayout = ImageLayout.Stretch
            picDemo.BackgroundImageLayout = ImageLayout.Stretch
        End If
        If strLanguage = "Japanese" Then

            chkHelp.Text = "助けて"
            btnFixResolution.Text = "解像度を調整する"
            cmdFactoryReset.Text = "リセット"
            lblLauncherVersion.Text = "ランチャーのバージョン"
            txtResolution.Text = "解像度が検出されました"
            btnSingePlayer.Text = "遊びます"
            btnOptions.Text = "オプション"
            btnForum.Text = "コミュニティ"
            butTutorial.Text = "命令"
            lblMyAccount.Text = "マイ アカウントの作成またはアクセス"
            btnSupport.Text = "サポート"
            btnUserManual.Text = "ユーザーマニュアル"
            btnMods.Text = "改造"
            btnQuit.Text = "終了する"
            txtScreen.Text = "スクリーンモード：  全画面表示"
            picPro.BackgroundImageLayout = ImageLayout.Stretch
            picDemo.BackgroundImageLayout = ImageLayout.Stretch

        End If
        If strLanguage = "French" Then

            chkHelp.Text = "Aidez-moi"
            btnFixResolution.Text = "Ajuster la résolution"
            cmdFactoryReset.Text = "Réinitialiser"
            lblLauncherVersion.Text = "Version du lanceur"
            txtResolution.Text = "Résolution détectée"
            btnSingePlayer.Text = "Jouer"
            btnOptions.Text = "Paramètres"
            btnForum.Text = "Communauté"
            butTutorial.Text = "Didacticiel"
            lblMyAccount.Text = "Créer ou accéder à mon compte"
            btnSupport.Text = "Soutien"
            btnUserManual.Text = "Manuel utilisateur"
            btnMods.Text = "Mods"
            btnQuit.Text = "Quitter"
            txtScreen.Text = "mode d'écran:  plein écran"
            picPro.BackgroundImageLayout = ImageLayout.Stretch
            picDemo.BackgroundImageLayout = ImageLayout.Stretch

        End If
        If strLanguage = "Spanish" Then

            chkHelp.Text = "Ayuda"
            btnFixResolution.Text = "Ajustar resolución"
            cmdFactoryReset.Text = "Reiniciar"
            lblLauncherVersion.Text = "Lanzacohetes"
            txtResolution.Text = "Resolución detectada"
            btnSingePlayer.Text = "Juego rápido"
            btnOptions.Text = "Opciones"
            btnForum.Text = "Comunidad"
            butTutorial.Text = "Instrucciones"
            lblMyAccount.Text = "Crear o Acceder a Mi Cuenta"
            btnSupport.Text = "Apoyo"
            btnUserManual.Text = "Manual de usuario"
            btnMods.Text = "Mods"
            btnQuit.Text = "Dejar"
            txtScreen.Text = "modo de pantalla:  pantalla completa"
            picPro.BackgroundImageLayout = ImageLayout.Stretch
            picDemo.BackgroundImageLayout = ImageLayout.Stretch

        End If
        ' Enabling timerRefresh schedules the one-shot tick that fills the version and resolution
        ' labels; Timer4's own tick only switches it off again.
        timerRefresh.Enabled = True
        Timer4.Enabled = True


        Try
            ' The vendor host is pinged; a false result or any exception (no network, name lookup
            ' failure) hides webLog, and only a successful ping leaves it visible.
            If My.Computer.Network.Ping("www.launcher-vendor.example") = False Then webLog.Visible = False
        Catch ex As Exception
            webLog.Visible = False
        End Try


    End Sub


    Private Sub WebBrowser2_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)

    End Sub
    ''' <summary>
    ''' Opens the play form through its default instance and leaves this window open.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles btnSingePlayer.Click
        formPlayS.Show()
    End Sub
    ''' <summary>
    ''' Win32 Sleep blocks the calling thread, here the UI thread, for the given number of
    ''' milliseconds; the form cannot repaint or respond while it waits.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs)
        Dim strAddress() As String = IO.File.ReadAllLines(".\settings\NetworkIPAddress.txt")
        Dim ipAddress As String = strAddress(0)
        timerRefresh.Enabled = True
    End Sub

    ''' <summary>
    ''' One of two handlers on timerRefresh.Tick. Timer1_Tick disables the timer during the same
    ''' tick, so this interval only applies once something enables the timer again.
    ''' </summary>
    Private Sub timerRefresh_Tick(sender As Object, e As EventArgs) Handles timerRefresh.Tick

        timerRefresh.Interval = 4000
    End Sub

    ''' <summary>
    ''' Options is shown and this window is hidden rather than closed, so its state survives until
    ''' the options form brings it back.
    ''' </summary>
    Private Sub btnOptions_Click(sender As Object, e As EventArgs) Handles btnOptions.Click
        formOptions.Show()
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Disposes this form and then End stops the whole process at once.
    ''' </summary>
    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        Me.Dispose()
        End
    End Sub


    ''' <summary>
    ''' Also wired to timerRefresh.Tick. Disabling the timer first makes this body run once per
    ''' enable, and each Load call, including those from language switches, enables it again.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles timerRefresh.Tick

        timerRefresh.Enabled = False

        Dim lines As String
        Try
            ' A missing version file leaves the variable Nothing, which concatenates as empty
            ' text, so the label shows just its caption.
            Dim strVersion() As String = IO.File.ReadAllLines(".\textLauncherVersion.txt")
            lines = strVersion(0)
        Catch ex As Exception
        End Try
        Dim linesGame As String
        Try
            Dim strVersion() As String = IO.File.ReadAllLines(".\textGameVersion.txt")
            linesGame = strVersion(0)
        Catch ex As Exception
        End Try
        If strLanguage = "English" Then
            lblLauncherVersion.Text = "Launcher Version:  " & lines
            lblGameVersion.Text = "Game Version:  " & linesGame
        End If
        If strLanguage = "German" Then
            lblLauncherVersion.Text = "Versionsstarter:  " & lines
            lblGameVersion.Text = "Spielversion:  " & linesGame
        End If
        If strLanguage = "Japanese" Then
            lblLauncherVersion.Text = "ランチャーバージョン:  " & lines
            lblGameVersion.Text = "ゲーム版:  " & linesGame
        End If
        If strLanguage = "French" Then
            lblLauncherVersion.Text = "Lanceur:  " & lines
            lblGameVersion.Text = "Version du jeu:  " & linesGame
        End If
        If strLanguage = "Spanish" Then
            lblLauncherVersion.Text = "Lanzacohetes:  " & lines
            lblGameVersion.Text = "Versión del juego:  " & linesGame
        End If
        ' Primary screen size in pixels; this pair drives both the resolution label and the
        ' first-run table below.
        Dim width As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim height As Integer = Screen.PrimaryScreen.Bounds.Height


        If strLanguage = "English" Then txtResolution.Text = "detected resolution:" & width & " x " & height
        If strLanguage = "German" Then txtResolution.Text = "erkannte Auflösung:" & width & " x " & height
        If strLanguage = "Japanese" Then txtResolution.Text = "検出された解像度:" & width & " x " & height
        If strLanguage = "French" Then txtResolution.Text = "résolution détectée:" & width & " x " & height
        If strLanguage = "Spanish" Then txtResolution.Text = "resolución detectada:" & width & " x " & height

        Dim strScreen As String
        Try
            Dim strLines() As String = IO.File.ReadAllLines(".\settings\OptionsScreen.txt")
            strScreen = strLines(0)
        Catch ex As Exception

        End Try
        ' Only English maps the stored screen mode to a caption; the other languages keep the text
        ' set during Load.
        If strLanguage = "English" Then
            If strScreen = "Window" Then txtScreen.Text = "Screen Mode Window"
            If strScreen = "No Video Output" Then txtScreen.Text = "Screen Mode No Video"
            If strScreen = "Full Screen" Then txtScreen.Text = "Screen Mode Full Screen"
        End If

        Dim strInit As String = "launcher initialized"
        Try
            ' init.chs marks that first-run setup has happened. It is written before anything else
            ' in this block, so the block never runs again even if a later write fails.
            If My.Computer.FileSystem.FileExists(".\init.chs") = False Then
                Using sw As StreamWriter = New StreamWriter(".\init.chs")
                    'We are writing to a text 
                    sw.WriteLine(strInit)
                End Using
                ' On first run the agreement form is shown and this window is hidden, so the
                ' agreement is seen before the launcher.
                formAgreement.Visible = True
                Me.Visible = False
                ' Declared as a string but used as a flag; it becomes 1 when any table entry
                ' matches and is compared to 0 through implicit conversion below.
                Dim intChangeScreen As String = 0
                'SET SCREEN RESOLUTION 
                Dim SCREENDEFAULT As String
                Dim SCREENMODE As String

                ' These four large sizes (2560x1440, 2560x1600, 3840x2160, 3440x1440) are capped
                ' to 1920x1080 full screen. Every other entry in the table writes its own exact
                ' size.
                If width = 2560 And height = 1440 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1920x1080"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 2560 And height = 1600 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1920x1080"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 3840 And height = 2160 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1920x1080"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 3440 And height = 1440 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1920x1080"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                ' From here each listed size writes itself as the resolution, for example 1366x768
                ' writes "1366x768", together with "Full Screen". Matching is exact on both width
                ' and height.
                If width = 640 And height = 480 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "640x480"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 800 And height = 600 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "800x600"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If

                If width = 1024 And height = 768 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1024x768"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If

                If width = 1280 And height = 960 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1280x960"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1280 And height = 1024 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1280x1024"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1400 And height = 1050 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1400x1050"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1600 And height = 1200 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1600x1200"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If


                If width = 848 And height = 480 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "848x480"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 960 And height = 600 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "960x600"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1088 And height = 612 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1088x612"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1280 And height = 720 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1280x720"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If

                If width = 1366 And height = 768 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1366x768"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If

                If width = 1600 And height = 900 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1600x900"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If

                If width = 1920 And height = 1080 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1920x1080"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 640 And height = 400 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "640x400"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 960 And height = 600 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "960x600"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1280 And height = 768 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1280x768"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1280 And height = 800 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1280x800"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1600 And height = 1024 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1600x1024"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1680 And height = 1050 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1680x1050"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If
                If width = 1920 And height = 1200 Then 'Monitor Resolution
                    intChangeScreen = 1
                    SCREENDEFAULT = "1920x1200"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENDEFAULT)
                    End Using
                    SCREENMODE = "Full Screen"
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine(SCREENMODE)
                    End Using
                End If


                ' A size not in the table gets window mode with a custom size instead, and the
                ' detected-resolution text turns red to flag it.
                If intChangeScreen = 0 Then
                    txtResolution.ForeColor = Color.Red
                    If strLanguage = "English" Then
                        txtScreen.Text = "screen mode:  window mode"
                        txtResolutionMessage.Text = "Set by CRS due to compatibility"
                    End If
                    If strLanguage = "German" Then
                        txtScreen.Text = "Bildschirmmodus: Fenstermodus"
                        txtResolutionMessage.Text = "Wird aufgrund der Kompatibilität von CRS festgelegt"
                    End If
                    If strLanguage = "Japanese" Then
                        txtScreen.Text = "画面モード：ウィンドウモード"
                        txtResolutionMessage.Text = "互換性のためCRSで設定"
                    End If
                    If strLanguage = "French" Then
                        txtScreen.Text = "mode écran: mode fenêtre"
                        txtResolutionMessage.Text = "Défini par CRS en raison de la compatibilité"
                    End If
                    If strLanguage = "Spanish" Then
                        txtScreen.Text = "modo de pantalla: modo de ventana"
                        txtResolutionMessage.Text = "Establecido por CRS debido a la compatibilidad"
                    End If
                    'use the variable to set the variable values for options
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolutionX.txt")
                        'We are writing to a text 
                        sw.WriteLine(width - 1)
                    End Using
                    ' Y is the height minus 50, and X, written just above, is the width minus 1.
                    ' For example, 1440x900 is not in the table and gives 1439 by 850.
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolutionY.txt")
                        'We are writing to a text 
                        sw.WriteLine(height - 50)
                    End Using
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                        'We are writing to a text 
                        sw.WriteLine("Window")
                    End Using

                    ' "Custom" marks that the size lives in the X and Y files rather than in this
                    ' file.
                    Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                        'We are writing to a text 
                        sw.WriteLine("Custom")
                    End Using

                End If

            End If
        Catch ex As Exception
        End Try

        ' Runs on every tick, whether or not first-run setup happened, and shows btnMods even when
        ' Load hid it for the demo layout.
        webLog.Refresh()
        btnSingePlayer.Visible = True
        btnMods.Visible = True

    End Sub

    ''' <summary>
    ''' Opens the manual with the shell's associated viewer; a missing file or missing viewer is
    ''' ignored.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles btnUserManual.Click
        Try
            Process.Start(".\Manual.pdf")
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnSignUp_Click(sender As Object, e As EventArgs)
        formSignup.Show()
        Me.Hide()
    End Sub

    Private Sub ToolStripLabel1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub butCredits_Click(sender As Object, e As EventArgs)
        formCreditsPage.Show()

    End Sub

    Private Sub btnMods_Click(sender As Object, e As EventArgs) Handles btnMods.Click
        formModWarning.Show()
        Me.Hide()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs)
        Try
            Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        Catch
        End Try
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        formSpecialCodes.Show()
    End Sub
    ''' <summary>
    ''' The support button opens the same special-codes form as Button5_Click.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles btnSupport.Click
        formSpecialCodes.Show()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)
        Try
            My.Computer.FileSystem.CopyFile(
            ".\sub\Random\acknex.dll",
            ".\acknex.dll",
            True)
        Catch ex As Exception
        End Try
        Sleep(1500)
        Try
            Process.Start(".\Random.exe")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs)
        formHelpMe.Show()
    End Sub

    ''' <summary>
    ''' The help checkbox shows or hides the four maintenance buttons together, so they are never
    ''' partly visible.
    ''' </summary>
    Private Sub chkHelp_CheckedChanged(sender As Object, e As EventArgs) Handles chkHelp.CheckedChanged
        If chkHelp.Checked = True Then
            btnFixResolution.Visible = True
            btnSoftwareFolder.Visible = True
            cmdFactoryReset.Visible = True
            btnFixSlow.Visible = True
        Else
            btnFixResolution.Visible = False
            btnSoftwareFolder.Visible = False
            cmdFactoryReset.Visible = False
            btnFixSlow.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Timer4 switches itself off on its first tick and does nothing else.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Enabled = False
    End Sub

    ''' <summary>
    ''' Rewrites the resolution settings on demand, using the first-run table without the four large
    ''' sizes. Those sizes therefore now fall through to window mode, for example 2560x1440 becomes
    ''' a 2559 by 1390 window. Unlike first run, it neither checks nor writes init.chs and does not
    ''' show the agreement.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles btnFixResolution.Click
        Dim width As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim height As Integer = Screen.PrimaryScreen.Bounds.Height

        If strLanguage = "English" Then txtResolution.Text = "detected resolution:" & width & " x " & height
        If strLanguage = "German" Then txtResolution.Text = "Auflösung erkannt:" & width & " x " & height
        If strLanguage = "Japanese" Then txtResolution.Text = "検出された解像度:" & width & " x " & height
        If strLanguage = "French" Then txtResolution.Text = "résolution détectée:" & width & " x " & height
        If strLanguage = "Spanish" Then txtResolution.Text = "resolución detectada:" & width & " x " & height

        ' Any write failure jumps to the catch and silently skips the remaining writes, which can
        ' leave the resolution and screen files out of step.
        Try
            Dim intChangeScreen As String = 0
            'SET SCREEN RESOLUTION 
            Dim SCREENDEFAULT As String
            Dim SCREENMODE As String

            If width = 640 And height = 480 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "640x480"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 800 And height = 600 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "800x600"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1024 And height = 768 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1024x768"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1280 And height = 960 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1280x960"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1280 And height = 1024 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1280x1024"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1400 And height = 1050 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1400x1050"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1600 And height = 1200 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1600x1200"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If


            If width = 848 And height = 480 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "848x480"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 960 And height = 600 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "960x600"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1088 And height = 612 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1088x612"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1280 And height = 720 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1280x720"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If

            If width = 1366 And height = 768 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1366x768"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If

            If width = 1600 And height = 900 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1600x900"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If

            If width = 1920 And height = 1080 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1920x1080"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 640 And height = 400 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "640x400"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 960 And height = 600 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "960x600"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1280 And height = 768 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1280x768"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1280 And height = 800 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1280x800"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1600 And height = 1024 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1600x1024"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1680 And height = 1050 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1680x1050"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If
            If width = 1920 And height = 1200 Then 'Monitor Resolution
                intChangeScreen = 1
                SCREENDEFAULT = "1920x1200"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENDEFAULT)
                End Using
                SCREENMODE = "Full Screen"
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine(SCREENMODE)
                End Using
            End If


            ' Unmatched sizes get the same red flag, translated caption and custom window size as
            ' on first run.
            If intChangeScreen = 0 Then
                txtResolution.ForeColor = Color.Red
                If strLanguage = "English" Then
                    txtScreen.Text = "screen mode:  window mode"
                    txtResolutionMessage.Text = "Set by CRS due to compatibility"
                End If
                If strLanguage = "German" Then
                    txtScreen.Text = "Bildschirmmodus: Fenstermodus"
                    txtResolutionMessage.Text = "Wird aufgrund der Kompatibilität von CRS festgelegt"
                End If
                If strLanguage = "Japanese" Then
                    txtScreen.Text = "画面モード：ウィンドウモード"
                    txtResolutionMessage.Text = "互換性のためCRSで設定"
                End If
                If strLanguage = "French" Then
                    txtScreen.Text = "mode écran: mode fenêtre"
                    txtResolutionMessage.Text = "Défini par CRS en raison de la compatibilité"
                End If
                If strLanguage = "Spanish" Then
                    txtScreen.Text = "modo de pantalla: modo de ventana"
                    txtResolutionMessage.Text = "Establecido por CRS debido a la compatibilidad"
                End If
                'use the variable to set the variable values for options
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolutionX.txt")
                    'We are writing to a text 
                    sw.WriteLine(width - 1)
                End Using
                ' Height minus 50 and width minus 1 keep the window slightly smaller than the
                ' screen, for example 1024x600 becomes 1023 by 550.
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolutionY.txt")
                    'We are writing to a text 
                    sw.WriteLine(height - 50)
                End Using
                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
                    'We are writing to a text 
                    sw.WriteLine("Window")
                End Using

                Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
                    'We are writing to a text 
                    sw.WriteLine("Custom")
                End Using

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Tears down the current controls so InitializeComponent can build fresh ones. It copies the
    ''' controls into an array, disposes the components container immediately, and queues disposal
    ''' of the copied controls with BeginInvoke. That queued disposal runs after the calling click
    ''' handler returns, by which time Controls has been cleared and refilled.
    ''' </summary>
    Private Sub DisposeOldControls()
        ' An upper bound of Count − 1 makes an array of exactly Count slots for CopyTo.
        Dim oldControls(Me.Controls.Count - 1) As Control
        Me.Controls.CopyTo(oldControls, 0)
        ' The components container is disposed now, not in the queued call, so the components it
        ' holds are gone before InitializeComponent creates replacements.
        components.Dispose()
        Me.BeginInvoke(New Action(Sub()
                                      For Each oldControl As Control In oldControls
                                          oldControl.Dispose()
                                      Next
                                  End Sub))
    End Sub

    ''' <summary>
    ''' Switching language follows a fixed order. The choice is saved first, then the controls are
    ''' rebuilt and Load reruns, which reads the file just written and applies the new captions.
    ''' Finally the language archive is extracted into two folders.
    ''' </summary>
    Private Sub btnEnglish_Click(sender As Object, e As EventArgs) Handles btnEnglish.Click
        strSetLanguage = "English"
        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            'We are writing to a text 
            sw.WriteLine(strSetLanguage)
        End Using

        ' Only the English button repaints before tearing the controls down; the other language
        ' buttons go straight to DisposeOldControls.
        Me.Refresh()
        DisposeOldControls()
        Me.Controls.Clear()
        InitializeComponent()
        ' Load ignores its arguments, so passing the event args as the sender is harmless; this
        ' call redoes the license check, captions and timer start on the new controls.
        Me.pnlLogin_Load(e, e)

        Dim zipPath As String = ".\LangEnglish.zip"
        Dim extractPath As String = ".\CRSRepairMode"

        ' The archive must exist; OpenRead throws otherwise, and nothing in this handler catches
        ' it.
        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                ' Entry names come from the archive. IsWithinFolder drops any entry whose combined
                ' path resolves outside the target folder, such as one starting with "..\".
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    ' Directory entries end with a separator, so their file name is empty and only
                    ' the folder is created; file entries overwrite any existing file.
                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    ' A failure on one entry, often a file locked by a running program, shows this
                    ' message and moves on. A single run can show it several times.
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using

        ' The same archive is extracted again into a second folder, so both copies get the
        ' language files.
        zipPath = ".\LangEnglish.zip"
        extractPath = ".\CRSBuildMode"

        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using

    End Sub

    ''' <summary>
    ''' Same sequence as the English button, without the repaint before teardown; the saved name
    ''' must match the spelling Load compares against.
    ''' </summary>
    Private Sub btnGerman_Click(sender As Object, e As EventArgs) Handles btnGerman.Click
        strSetLanguage = "German"
        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            'We are writing to a text 
            sw.WriteLine(strSetLanguage)
        End Using

        DisposeOldControls()
        Me.Controls.Clear()
        InitializeComponent()
        ' Load has to run after the file write above, or it would read the old language.
        Me.pnlLogin_Load(e, e)

        Dim zipPath As String = ".\LangGerman.zip"
        Dim extractPath As String = ".\CRSRepairMode"

        ' Same guarded per-entry extraction as the English handler; a missing archive throws out
        ' of the click.
        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using
        ' The second pass writes the German files into the build-mode folder.
        zipPath = ".\LangGerman.zip"
        extractPath = ".\CRSBuildMode"

        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using
    End Sub

    ''' <summary>
    ''' Japanese variant of the language switch; "Japanese" must match Load's comparison exactly.
    ''' </summary>
    Private Sub btnJapanese_Click(sender As Object, e As EventArgs) Handles btnJapanese.Click
        strSetLanguage = "Japanese"
        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            'We are writing to a text 
            sw.WriteLine(strSetLanguage)
        End Using
        DisposeOldControls()
        Me.Controls.Clear()
        InitializeComponent()
        Me.pnlLogin_Load(e, e)

        Dim zipPath As String = ".\LangJapanese.zip"
        Dim extractPath As String = ".\CRSRepairMode"

        ' Each entry is checked, its folder created, then it is extracted with overwrite.
        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using
        ' Repeats the extraction into the second folder.
        zipPath = ".\LangJapanese.zip"
        extractPath = ".\CRSBuildMode"

        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using


    End Sub
    ''' <summary>
    ''' French variant; the saved name selects the French caption block on the rerun of Load.
    ''' </summary>
    Private Sub btnFrench_Click(sender As Object, e As EventArgs) Handles btnFrench.Click
        strSetLanguage = "French"
        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            'We are writing to a text 
            sw.WriteLine(strSetLanguage)
        End Using
        DisposeOldControls()
        Me.Controls.Clear()
        InitializeComponent()
        Me.pnlLogin_Load(e, e)

        Dim zipPath As String = ".\LangFrench.zip"
        Dim extractPath As String = ".\CRSRepairMode"

        ' Same per-entry guard and overwrite rules as the other language archives.
        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using
        ' The second target folder receives the same entries.
        zipPath = ".\LangFrench.zip"
        extractPath = ".\CRSBuildMode"

        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using

    End Sub
    ''' <summary>
    ''' Spanish variant of the same save, rebuild, reload and extract sequence.
    ''' </summary>
    Private Sub btnSpanish_Click(sender As Object, e As EventArgs) Handles btnSpanish.Click
        strSetLanguage = "Spanish"
        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsLanguage.txt")
            'We are writing to a text 
            sw.WriteLine(strSetLanguage)
        End Using
        DisposeOldControls()
        Me.Controls.Clear()
        InitializeComponent()
        Me.pnlLogin_Load(e, e)
        Dim zipPath As String = ".\LangSpanish.zip"
        Dim extractPath As String = ".\CRSRepairMode"

        ' A locked file reports a message and the loop carries on with the rest of the archive.
        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using
        ' The archive is extracted a second time into the other folder.
        zipPath = ".\LangSpanish.zip"
        extractPath = ".\CRSBuildMode"

        Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In zipArchive.Entries
                Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                Try
                    If Not System.IO.Directory.Exists(destinationDir) Then
                        System.IO.Directory.CreateDirectory(destinationDir)
                    End If

                    If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                Catch ex As Exception
                    MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                End Try


            Next
        End Using

    End Sub

    Private Sub btnForum_Click(sender As Object, e As EventArgs)

        Try
            Process.Start("https://www.launcher-vendor.example/log/forum/")
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Forces low-demand settings whatever the screen size: window mode at width − 1 by height −
    ''' 50, a custom resolution, shadows off and camera FOV 5000. The message is shown in English
    ''' before any write happens.
    ''' </summary>
    Private Sub btnFixSlow_Click(sender As Object, e As EventArgs) Handles btnFixSlow.Click

        Dim width As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim height As Integer = Screen.PrimaryScreen.Bounds.Height

        MsgBox("We have configured your game settings for weaker video cards.  Please try to run the game now.  To reverse this fix, click on the 'More/Help' button at the top and then click 'Fix Resolution Issues'.")

        ' Only the captions are translated here; the message box above is always English.
        If strLanguage = "English" Then
            txtScreen.Text = "screen mode:  window mode"
            txtResolutionMessage.Text = "Set by CRS due to compatibility"
        End If
        If strLanguage = "German" Then
            txtScreen.Text = "Bildschirmmodus: Fenstermodus"
            txtResolutionMessage.Text = "Wird aufgrund der Kompatibilität von CRS festgelegt"
        End If
        If strLanguage = "Japanese" Then
            txtScreen.Text = "画面モード：ウィンドウモード"
            txtResolutionMessage.Text = "互換性のためCRSで設定"
        End If
        If strLanguage = "French" Then
            txtScreen.Text = "mode écran: mode fenêtre"
            txtResolutionMessage.Text = "Défini par CRS en raison de la compatibilité"
        End If
        If strLanguage = "Spanish" Then
            txtScreen.Text = "modo de pantalla: modo de ventana"
            txtResolutionMessage.Text = "Establecido por CRS debido a la compatibilidad"
        End If
        'use the variable to set the variable values for options
        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolutionX.txt")
            'We are writing to a text 
            sw.WriteLine(width - 1)
        End Using
        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolutionY.txt")
            'We are writing to a text 
            sw.WriteLine(height - 50)
        End Using
        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsScreen.txt")
            'We are writing to a text 
            sw.WriteLine("Window")
        End Using

        Using sw As StreamWriter = New StreamWriter(".\settings\OptionsResolution.txt")
            'We are writing to a text 
            sw.WriteLine("Custom")
        End Using
        Dim strRealizeShadowsToggle As String
        strRealizeShadowsToggle = "Off"
        ' "Off" is written as plain text for whatever reads the shadow option.
        Using sw2 As StreamWriter = New StreamWriter(".\settings\OptionsShadows.txt")
            'We are writing to a text 
            sw2.WriteLine(strRealizeShadowsToggle)
        End Using
        ' The number is written as its decimal text, "5000".
        Using sw2 As StreamWriter = New StreamWriter(".\settings\OptionsCameraFOV.txt")
            'We are writing to a text 
            sw2.WriteLine(5000)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the tutorial page on the vendor website; failures are ignored.
    ''' </summary>
    Private Sub butTutorial_Click(sender As Object, e As EventArgs) Handles butTutorial.Click
        Try
            Process.Start("https://www.launcher-vendor.example/video-tutorial")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The button that is actually wired to btnForum; it opens the forum page.
    ''' </summary>
    Private Sub btnForum_Click_1(sender As Object, e As EventArgs) Handles btnForum.Click
        Try
            Process.Start("https://launcher-vendor.example/log/Forum2020/")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdUpdateLevels_Click(sender As Object, e As EventArgs)
        Dim answer As Int32
        answer = MessageBox.Show("Performing this action will overwrite any custom levels you created, are you sure you want to overwrite your custom files?", "Warning", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        'User chose Yes.
        If ((answer = DialogResult.Yes)) Then
            Dim zipPath As String = ".\OfficialEditorFiles.zip"
            Dim extractPath As String = ".\"

            Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In zipArchive.Entries
                    Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                    Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                    If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                    Try
                        If Not System.IO.Directory.Exists(destinationDir) Then
                            System.IO.Directory.CreateDirectory(destinationDir)
                        End If

                        If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Label1 opens the purchase page; under the third authority prefix Load hides this label.
    ''' </summary>
    Private Sub Label1_Click_1(sender As Object, e As EventArgs) Handles Label1.Click
        Try
            Process.Start("https://www.launcher-vendor.example/clickandbuilds/GameLauncher/buy-now")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Imports a user-chosen .crsl file by treating it as a zip archive. The file is copied to a
    ''' fixed temporary name, extracted over the working directory with the usual per-entry folder
    ''' guard and overwrite, and the temporary copy is deleted. Finally this form is disposed.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim fd As OpenFileDialog = New OpenFileDialog()
        fd.Filter = "CRSL Files (*.CRSL)|*.crsl"
        If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The fixed name .\my.zip means any earlier copy is replaced by this one.
            FileCopy(fd.FileName, ".\my.zip")

            Dim zipPath As String = ".\my.zip"
            Dim extractPath As String = ".\"

            Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In zipArchive.Entries
                    Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                    Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                    ' With ".\" as the base, entries may land anywhere under the working directory
                    ' but not above it.
                    If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                    Try
                        If Not System.IO.Directory.Exists(destinationDir) Then
                            System.IO.Directory.CreateDirectory(destinationDir)
                        End If

                        If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using
            Try
                My.Computer.FileSystem.DeleteFile(".\my.zip")
            Catch ex As Exception
            End Try
            ' Disposal happens only after a file was chosen; cancelling the dialog leaves the form
            ' open.
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Opens Explorer on the folder holding the executable module. This can differ from the working
    ''' directory that every ".\" path in this class uses.
    ''' </summary>
    Private Sub btnSoftwareFolder_Click(sender As Object, e As EventArgs) Handles btnSoftwareFolder.Click
        Dim path_licensed As String
        path_licensed = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().GetModules()(0).FullyQualifiedName)
        Try
            Process.Start("explorer.exe", path_licensed)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the account page on the vendor website.
    ''' </summary>
    Private Sub lblMyAccount_Click(sender As Object, e As EventArgs) Handles lblMyAccount.Click
        Try
            Process.Start("https://www.launcher-vendor.example/crs_accounts/login_home_software.php")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the CD-key entry form; under the third authority prefix Load hides this button.
    ''' </summary>
    Private Sub Button3_Click_2(sender As Object, e As EventArgs) Handles Button3.Click
        formCDKeyEnter.Show()
    End Sub

    ''' <summary>
    ''' Deletes the entire current working directory, sending it to the Recycle Bin with all shell
    ''' dialogs shown. Cancelling raises an exception that the catch swallows. Either way, the form
    ''' is then disposed and End stops the process.
    ''' </summary>
    Private Sub cmdFactoryReset_Click(sender As Object, e As EventArgs) Handles cmdFactoryReset.Click

        Try
            My.Computer.FileSystem.DeleteDirectory(
            ".\",
            FileIO.UIOption.AllDialogs,
            FileIO.RecycleOption.SendToRecycleBin,
            FileIO.UICancelOption.ThrowException)

        Catch ex As Exception
        End Try
        Me.Dispose()
        End
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

    End Sub

    ''' <summary>
    ''' Opens the license agreement PDF with its associated viewer.
    ''' </summary>
    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        Try
            Process.Start(".\Software License Agreement.pdf")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the trademark references PDF.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Try
            Process.Start(".\Trademark and Registered Trademark References.pdf")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the quick start guide PDF.
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            Process.Start(".\Computer Repair Simulator - Quick Start Guide.pdf")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Update check and install. A stale version file is removed, the current version text is
    ''' downloaded and compared with the installed one, and after a yes the update archive is
    ''' downloaded and extracted over the working directory. The temporary files are then deleted
    ''' and the game version label is refreshed. The Sleep pauses block the UI between these steps.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        Try
            My.Computer.FileSystem.DeleteFile(".\updGameVersion.txt")
        Catch ex As Exception
        End Try
        Sleep(500)

        Try
            ' The arguments are: no credentials, show the download progress dialog, a 500 ms
            ' connection timeout, and overwrite any existing file. Any failure reports a
            ' connection problem and ends the check.
            My.Computer.Network.DownloadFile("https://www.launcher-vendor.example/releases/update/updGameVersion.txt",
                                       ".\updGameVersion.txt", "", "", True, 500, True)
        Catch ex As Exception
            MsgBox("Error checking for update, please check your internet connection.")
            Exit Sub
        End Try
        Sleep(500)

        ' Holds the first line of the downloaded version file, or Nothing if it could not be read.
        Dim lines As String
        Try
            Dim strVersion() As String = IO.File.ReadAllLines(".\updGameVersion.txt")
            lines = strVersion(0)
        Catch ex As Exception
        End Try
        ' Despite its name, this holds the installed game version from textGameVersion.txt, the
        ' file the update is compared against.
        Dim linesLauncherVersion As String
        Try
            Dim strVersion() As String = IO.File.ReadAllLines(".\textGameVersion.txt")
            linesLauncherVersion = strVersion(0)
        Catch ex As Exception
        End Try
        ' Exact string comparison; if both reads failed, Nothing equals Nothing and the software
        ' is reported as already up to date.
        If lines = linesLauncherVersion Then
            MsgBox("The software is already at the latest version.")
            Exit Sub
        End If
        Dim response As DialogResult = MessageBox.Show("An update has been found, would you like to update now?  If you select yes, the software will appear to be frozen during the update, but once done will refresh.", "Software Update", MessageBoxButtons.YesNo)
        ' The dialog only offers Yes and No, so past this line the user has accepted.
        If response = DialogResult.No Then Exit Sub
        If response = DialogResult.Yes Then
            Try
                My.Computer.FileSystem.DeleteFile(".\update.zip")
            Catch ex As Exception
            End Try
            Sleep(500)
            Try
                ' Same download options as the version file; on failure the handler exits, leaving
                ' any partial archive in place.
                My.Computer.Network.DownloadFile("https://www.launcher-vendor.example/releases/update/update.zip",
                                           ".\update.zip", "", "", True, 500, True)
            Catch ex As Exception
                MsgBox("Cannot downgrade the update, please check your internet connection.")
                Exit Sub
            End Try
            Sleep(500)
            Dim zipPath As String = ".\update.zip"

            Dim extractPath As String = ".\"

            ' Extraction overwrites files in place under the working directory. Locked files are
            ' skipped one by one with a message, so an update can be partly applied.
            Using zipArchive As ZipArchive = ZipFile.OpenRead(zipPath)
                For Each entry As ZipArchiveEntry In zipArchive.Entries
                    Dim destinationPath As String = Path.Combine(extractPath, entry.FullName)
                    Dim destinationDir As String = Path.GetDirectoryName(destinationPath)
                    If Not IsWithinFolder(extractPath, destinationPath) Then Continue For

                    Try
                        If Not System.IO.Directory.Exists(destinationDir) Then
                            System.IO.Directory.CreateDirectory(destinationDir)
                        End If

                        If Not String.IsNullOrEmpty(Path.GetFileName(destinationPath)) Then entry.ExtractToFile(destinationPath, True)

                    Catch ex As Exception
                        MsgBox("Files are still being used, you may need to run this update again if you encounter any problems.")
                    End Try
                Next
            End Using
            ' The archive and version file are removed after extraction, so the next check
            ' downloads both afresh.
            Try
                My.Computer.FileSystem.DeleteFile(".\update.zip")
            Catch ex As Exception
            End Try
            Try
                My.Computer.FileSystem.DeleteFile(".\updGameVersion.txt")
            Catch ex As Exception
            End Try
        End If

        ' Re-read after the update so the label shows the version the archive installed, if it
        ' replaced textGameVersion.txt.
        Dim linesGame As String
        Try
            Dim strVersion() As String = IO.File.ReadAllLines(".\textGameVersion.txt")
            linesGame = strVersion(0)
        Catch ex As Exception
        End Try
        If strLanguage = "English" Then

            lblGameVersion.Text = "Game Version:  " & linesGame
        End If
        If strLanguage = "German" Then

            lblGameVersion.Text = "Spielversion:  " & linesGame
        End If
        If strLanguage = "Japanese" Then
            lblGameVersion.Text = "ゲーム版:  " & linesGame
        End If
        If strLanguage = "French" Then
            lblGameVersion.Text = "Version du jeu:  " & linesGame
        End If
        If strLanguage = "Spanish" Then
            lblGameVersion.Text = "Versión del juego:  " & linesGame
        End If
    End Sub

    ''' <summary>
    ''' Used by every extraction loop to reject archive entries that would resolve outside their
    ''' target folder. Both paths are made absolute, and the base gets a trailing separator so a
    ''' sibling folder with a longer name cannot pass the prefix test. The comparison ignores case,
    ''' matching Windows path rules. For example, with base "C:\app\" an entry "..\x.txt" resolves
    ''' to "C:\x.txt" and fails, while "sub\a.txt" resolves to "C:\app\sub\a.txt" and passes.
    ''' </summary>
    Private Shared Function IsWithinFolder(baseFolder As String, destinationPath As String) As Boolean
        Dim fullBase As String = Path.GetFullPath(baseFolder)
        ' Without the trailing separator, "C:\app" would also accept "C:\apple\file.txt".
        If Not fullBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then fullBase &= Path.DirectorySeparatorChar
        Dim fullDestination As String = Path.GetFullPath(destinationPath)
        ' A plain prefix test is enough because GetFullPath has already resolved every ".."
        ' segment in the destination.
        Return fullDestination.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
    End Function
End Class
