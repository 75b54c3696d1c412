Imports System.Diagnostics
Imports System.IO.Compression
Imports Start_Computer_Repair_Simulator

''' <summary>
''' Support codes and Check for Updates against the vendor-server stand-in (stubs/vendor-server.sh, run as
''' root: port 443 and /etc/hosts). Each test serves only what it writes into its own folder.
''' </summary>
Public Class SupportTests
    Inherits GameFolderTest

    ''' <summary>
    ''' On the served site each support code has its own folder under this path, holding a
    ''' support.zip.
    ''' </summary>
    Private Const SupportUrl As String = "log/update_official/SpecialCodes/Support_Stuff/"
    ''' <summary>
    ''' Files to serve sit in a sibling of the game folder, so the launcher's working folder only
    ''' gains what it downloads.
    ''' </summary>
    Private ReadOnly served As String = GameDir & "-served"

    Private Sub ServeFile(urlPath As String, content As Byte())
        ' The URL path maps straight onto a file under the served folder, e.g.
        ' releases/update/update.zip.
        Dim target As String = Path.Combine(served, urlPath)
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        File.WriteAllBytes(target, content)
    End Sub

    ''' <summary>A zip file holding one text file.</summary>
    Private Shared Function ZipOf(name As String, text As String) As Byte()
        ' The archive writes its central directory only when disposed, so ToArray runs after the
        ' inner Using blocks close.
        Using ms As New MemoryStream()
            Using zip As New ZipArchive(ms, ZipArchiveMode.Create)
                Using w As New StreamWriter(zip.CreateEntry(name).Open())
                    w.WriteLine(text)
                End Using
            End Using
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>Runs stubs/vendor-server.sh start (serving what ServeFile wrote) or stop.</summary>
    Private Sub Server(verb As String)
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the output folder to the first ancestor holding stubs/vendor-server.sh.
        Do Until File.Exists(Path.Combine(dir, "stubs", "vendor-server.sh"))
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Directory.CreateDirectory(served)
        Dim p = Process.Start("bash", """" & Path.Combine(dir, "stubs", "vendor-server.sh") & """ " & verb & " """ & served & """")
        p.WaitForExit()
        ' A non-zero exit from the script fails the test at once.
        Assert.Equal(0, p.ExitCode)
    End Sub

    Public Overrides Sub Dispose()
        ' Stopping runs Server, which creates the served folder, so the delete below finds it even
        ' in tests that served nothing.
        Server("stop")
        Directory.Delete(served, True)
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub SupportCodeWithNothingServedSaysSo()
        ' The server runs but serves no support.zip, so the download fails and the form stays
        ' open.
        Server("start")
        StartLauncher().btnSupport.PerformClick()
        Dim codes = OpenForm(Of formSpecialCodes)()
        codes.txtCode.Text = "101"
        Assert.Equal({"File support.zip is currently being used by another program or has been cancelled!"},
                     WithDialogs(Sub() codes.btnSubmit.PerformClick()))
        Assert.False(codes.IsDisposed)
    End Sub

    <Fact>
    Public Sub UnknownSupportCodeDidNotExist()
        ' No server is started; the unknown code is answered without one.
        StartLauncher().btnSupport.PerformClick()
        Dim codes = OpenForm(Of formSpecialCodes)()
        codes.txtCode.Text = "106"
        Assert.Equal({"That code didn't exist!"}, WithDialogs(Sub() codes.btnSubmit.PerformClick()))
    End Sub

    <Theory>
    <InlineData("patch", "patch")>
    <InlineData("updater", "updater")>
    <InlineData("game_update", "game_update")>
    <InlineData("101", "1")>
    <InlineData("102", "2")>
    <InlineData("103", "3")>
    <InlineData("104", "4")>
    <InlineData("105", "5")>
    <InlineData("9000", "9000")>
    <InlineData("9001", "9001")>
    <InlineData("9002", "9002")>
    <InlineData("9003", "9003")>
    <InlineData("9004", "9004")>
    <InlineData("9005", "9005")>
    Public Sub EachCodeDownloadsFromItsOwnFolder(code As String, folder As String)
        ' Every folder gets a zip whose folder.txt names that folder, so the unpacked text shows
        ' which one a code fetched; codes 101 to 105 map to folders 1 to 5.
        For Each f In {"patch", "updater", "game_update", "1", "2", "3", "4", "5", "9000", "9001", "9002", "9003", "9004", "9005"}
            ServeFile(SupportUrl & f & "/support.zip", ZipOf("folder.txt", f))
        Next
        Server("start")
        ' init.chs is written directly and the codes form is shown by itself, without the main
        ' window.
        WriteLine1("init.chs", "launcher initialized")
        Dim codes As formSpecialCodes = Forms.formSpecialCodes
        codes.Show()
        codes.txtCode.Text = code
        Assert.Empty(WithDialogs(Sub() codes.btnSubmit.PerformClick()))
        Assert.Equal(folder, Line1("folder.txt"))
        ' The downloaded zip is removed after unpacking.
        Assert.False(File.Exists(GamePath("support.zip")))
        Assert.True(codes.IsDisposed)
        ' Only code 9005 leaves the main window open afterwards.
        Assert.Equal(code = "9005", OpenForm(Of formLogin)() IsNot Nothing)
    End Sub

    <Fact>
    Public Sub CheckForUpdatesSameVersionIsLatest()
        WriteLine1("textGameVersion.txt", "1.4")
        ServeFile("releases/update/updGameVersion.txt", Text.Encoding.ASCII.GetBytes("1.4" & vbLf))
        Server("start")
        Dim login = StartLauncher()
        ' With equal local and served versions, the only message is that the software is up to
        ' date.
        Assert.Equal({"The software is already at the latest version."}, WithDialogs(Sub() login.Button9.PerformClick()))
    End Sub

    <Fact>
    Public Sub CheckForUpdatesNewerVersionYesUpdates()
        WriteLine1("textGameVersion.txt", "1.4")
        ServeFile("releases/update/updGameVersion.txt", Text.Encoding.ASCII.GetBytes("1.5" & vbLf))
        ' The update zip holds a newer version file that unpacks over the local one.
        ServeFile("releases/update/update.zip", ZipOf("textGameVersion.txt", "1.5"))
        Server("start")
        Dim login = StartLauncher()
        ' Every prompt is answered Yes.
        WithDialogs(Sub() login.Button9.PerformClick(), Sub(text, f) f.DialogResult = DialogResult.Yes)
        Assert.Equal("1.5", Line1("textGameVersion.txt"))
        Assert.Equal("Game Version:  1.5", login.lblGameVersion.Text)
        Assert.False(File.Exists(GamePath("update.zip")))
    End Sub

    <Fact>
    Public Sub CheckForUpdatesWithoutServerSaysError()
        ' No server is started, so the version request fails.
        Dim login = StartLauncher()
        Assert.Equal({"Error checking for update, please check your internet connection."},
                     WithDialogs(Sub() login.Button9.PerformClick()))
    End Sub

    ''' <summary>The compare is plain inequality: an older served version is offered too; No changes nothing.</summary>
    <Fact>
    Public Sub CheckForUpdatesOffersAnyOtherVersion()
        WriteLine1("textGameVersion.txt", "1.4")
        ServeFile("releases/update/updGameVersion.txt", Text.Encoding.ASCII.GetBytes("1.3" & vbLf))
        Server("start")
        Dim login = StartLauncher()
        ' Answering No leaves the local version file at 1.4.
        Dim seen = WithDialogs(Sub() login.Button9.PerformClick(), Sub(text, f) f.DialogResult = DialogResult.No)
        Assert.StartsWith("An update has been found", seen.Single())
        Assert.Equal("1.4", Line1("textGameVersion.txt"))
    End Sub
End Class
