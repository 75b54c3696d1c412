Imports System.Diagnostics
Imports System.Reflection
Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base class of every test: each test runs in a fresh copy of the game folder (the launcher's
''' build output, copied into this project's output as game\) as the working directory, and all
''' forms the test opened are disposed afterwards.
''' </summary>
Public MustInherit Class GameFolderTest
    Implements IDisposable

    Protected ReadOnly GameDir As String
    Private ReadOnly oldDir As String

    Protected Sub New()
        oldDir = Environment.CurrentDirectory
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "game")
        GameDir = Path.Combine(Path.GetTempPath(), "crs-test-" & Guid.NewGuid().ToString("N"))
        CopyTree(source, GameDir)
        Environment.CurrentDirectory = GameDir
    End Sub

    Private Shared Sub CopyTree(source As String, target As String)
        Directory.CreateDirectory(target)
        For Each f In Directory.GetFiles(source)
            File.Copy(f, Path.Combine(target, Path.GetFileName(f)), True)
        Next
        For Each d In Directory.GetDirectories(source)
            CopyTree(d, Path.Combine(target, Path.GetFileName(d)))
        Next
    End Sub

    ''' <summary>A file of the game folder, by its path as the launcher writes it (backslashes allowed).</summary>
    Protected Function GamePath(relative As String) As String
        Return Path.Combine(GameDir, relative.Replace("\", "/").TrimStart("."c, "/"c))
    End Function

    Protected Function Line1(relative As String) As String
        Return File.ReadAllLines(GamePath(relative))(0)
    End Function

    Protected Sub WriteLine1(relative As String, value As String)
        Directory.CreateDirectory(Path.GetDirectoryName(GamePath(relative)))
        File.WriteAllText(GamePath(relative), value & Environment.NewLine)
    End Sub

    ''' <summary>A start after the first one (init.chs exists, so the main window shows at once).</summary>
    Protected Function StartLauncher() As Start_Computer_Repair_Simulator.formLogin
        WriteLine1("init.chs", "launcher initialized")
        Dim login As Start_Computer_Repair_Simulator.formLogin = Forms.formLogin
        login.Show()
        Pump(500)
        Return login
    End Function

    ''' <summary>formLogin → Mods → I accept: the Add Hardware hub, as the user gets there.</summary>
    Protected Function OpenModsHub() As Start_Computer_Repair_Simulator.formModsAHW
        StartLauncher().btnMods.PerformClick()
        Pump(100)
        OpenForm(Of Start_Computer_Repair_Simulator.formModWarning)().btnAccept.PerformClick()
        Pump(100)
        Return OpenForm(Of Start_Computer_Repair_Simulator.formModsAHW)()
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseAll()
        Environment.CurrentDirectory = oldDir
        Try
            Directory.Delete(GameDir, True)
        Catch
        End Try
    End Sub
End Class

''' <summary>
''' Entry point of this assembly when a test starts it as a child process: shows a form of the program in
''' the given working folder and ticks or clicks the named controls in turn. Used for jobs that end the process (End).
''' Exit code 3 means the click did not end the process.
''' </summary>
Public Module ChildProcess
    Public Function Main(args As String()) As Integer
        Environment.CurrentDirectory = args(0)
        Dim f As Form = CType(CallByName(Forms, args(1), CallType.Get), Form)
        f.Show()
        Pump(800)
        For Each name In args.Skip(2)
            Dim c As Control = f.Controls.Find(name, True)(0)
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = True Else CType(c, Button).PerformClick()
        Next
        Pump(3000)
        Return 3
    End Function

    ''' <summary>Runs ChildProcess.Main in a child process and returns its exit code.</summary>
    Public Function ClickInChild(workDir As String, formName As String, ParamArray controlNames As String()) As Integer
        Dim psi As New ProcessStartInfo("mono", """" & GetType(ChildProcess).Assembly.Location & """ """ & workDir & """ " & formName & " " & String.Join(" ", controlNames))
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            If Not p.WaitForExit(60000) Then
                p.Kill()
                Return -1
            End If
            Return p.ExitCode
        End Using
    End Function
End Module

''' <summary>Helpers that drive the real forms the way a user does.</summary>
Public Module Ui

    ''' <summary>The program's default form instances (My.Forms).</summary>
    Public ReadOnly Property Forms As Object
        Get
            Return Start_Computer_Repair_Simulator.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Lets the message loop run for the given time, so that timers tick.</summary>
    Public Sub Pump(Optional milliseconds As Integer = 300)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>A control of a form (or of a container) by its name, at any depth.</summary>
    Public Function Ctl(Of T As Control)(parent As Control, name As String) As T
        Return DirectCast(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>An open (shown, not disposed) form of the given type, or Nothing.</summary>
    Public Function OpenForm(Of T As Form)() As T
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T AndAlso Not f.IsDisposed AndAlso f.Visible Then Return DirectCast(f, T)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs an action that may show modal message boxes or dialogs; each one that opens is handed to
    ''' answer (its text and the dialog form; answer closes it, e.g. by setting DialogResult). Returns the
    ''' texts of the message boxes seen. With no answer a message box is closed with OK.
    ''' </summary>
    Public Function WithDialogs(action As Action, Optional answer As Action(Of String, Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                        handled.Add(f)
                        Dim text As String = DialogText(f)
                        seen.Add(text)
                        ' Answered from a posted message, so that this tick returns and the timer
                        ' also catches a dialog that the answer itself opens.
                        Dim dialog As Form = f
                        If answer IsNot Nothing Then
                            dialog.BeginInvoke(Sub() answer(text, dialog))
                        Else
                            dialog.DialogResult = DialogResult.OK
                        End If
                    End If
                Next
            End Sub
        t.Start()
        Try
            action()
            Pump(200)
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>The message of a message box form (Mono keeps it in a private field), else the form's caption.</summary>
    Public Function DialogText(f As Form) As String
        For Each fi In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If fi.FieldType Is GetType(String) AndAlso fi.Name.ToLower().Contains("text") Then
                Dim v = TryCast(fi.GetValue(f), String)
                If Not String.IsNullOrEmpty(v) Then Return v
            End If
        Next
        Return f.Text
    End Function

    ''' <summary>Answers an open/save file dialog form (Mono's) with a full file path, as a user types it and clicks Open/Save.</summary>
    Public Sub ChooseFile(dialog As Form, fullPath As String)
        Dim all As New List(Of Control)
        Dim walk As Action(Of Control) = Nothing
        walk = Sub(c)
                   all.Add(c)
                   For Each child As Control In c.Controls
                       walk(child)
                   Next
               End Sub
        walk(dialog)
        Dim nameBox = all.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList AndAlso Not c.Text.Contains("("))
        Dim okButton = all.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save")
        ' Mono's dialog refuses any name while the folder it shows no longer exists, so it is first
        ' sent to the root (a folder without pictures: its thumbnail thread outlives the dialog).
        nameBox.Text = Path.GetPathRoot(fullPath)
        okButton.PerformClick()
        Pump(100)
        nameBox.Text = fullPath
        okButton.PerformClick()
    End Sub

    ''' <summary>Disposes every form of the program, shown or not, so the next test starts clean.</summary>
    Public Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            Try
                f.Dispose()
            Catch
            End Try
        Next
        Dim myForms As Object = Forms
        For Each fi In myForms.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If GetType(Form).IsAssignableFrom(fi.FieldType) Then
                Dim f = TryCast(fi.GetValue(myForms), Form)
                If f IsNot Nothing Then
                    Try
                        f.Dispose()
                    Catch
                    End Try
                    fi.SetValue(myForms, Nothing)
                End If
            End If
        Next
        Pump(50)
    End Sub
End Module
