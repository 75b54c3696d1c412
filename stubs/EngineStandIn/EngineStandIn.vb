' Stand-in for the game engine's programs (PCrepair.exe, ComputerBuilder.exe, LevelEditor.exe,
' CRSPrototype\CRSPrototype.exe, mini_addhardware.exe, mini_addwe.exe), which are not part of this
' project. The build copies this one program under each of those names. When started it appends one
' line to engine_standin.log in the working directory: the name it was started as, then the first
' line of each input the engine reads that the launcher wrote before starting it. Then it exits 0.
Imports System.IO

Module EngineStandIn

    Private ReadOnly Inputs As String() = {
        "accounts\level.txt",
        "accounts\profile_default.txt",
        "meshes\interactive\ENGINEactiveGroup.txt",
        "meshes\interactive_we\ENGINEactiveGroupWE.txt"}

    Function Main() As Integer
        Dim name As String = Path.GetFileName(Reflection.Assembly.GetEntryAssembly().Location)
        Dim line As String = name
        For Each inputFile In Inputs
            Dim local As String = inputFile.Replace("\"c, Path.DirectorySeparatorChar)
            If File.Exists(local) Then
                Dim lines = File.ReadAllLines(local)
                line &= " | " & inputFile & "=" & If(lines.Length > 0, lines(0), "")
            End If
        Next
        File.AppendAllText("engine_standin.log", line & Environment.NewLine)
        Return 0
    End Function

End Module
