Imports System.IO
Public Class formModConvertLevelShowLevels
    Public sourcePath As String = Nothing

    ''' <summary>
    ''' Closes the form and does nothing else: no file is written here and none of the names that
    ''' were read are kept anywhere outside the labels.
    ''' </summary>
    Private Sub btnSaveMDL_Click(sender As Object, e As EventArgs) Handles btnSaveMDL.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Starts the one-shot timer instead of reading files here, so the 100 reads happen on a later
    ''' Tick, after Load has returned. The wait before that Tick is whatever Interval the designer
    ''' gives Timer1. Because the timer is enabled only here, the listing is built once per Load.
    ''' </summary>
    Private Sub formModConvertLevelShowLevels_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Win32 Sleep import, which blocks the calling thread for dwMilliseconds milliseconds. Called
    ''' from any handler on this form, it would stop painting and input for that long, because all
    ''' of the form's code runs on the UI thread.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    ''' <summary>
    ''' Builds the four label texts from disk. Each step reads one whole file with
    ''' File.ReadAllLines, takes element 0 as the map name, and appends "Map #n:  ", the name and
    ''' vbNewLine to the label for that block of 25. Nothing is caught, so the handler ends at the
    ''' first map whose file is missing, whose folder is missing, or whose file is empty
    ''' (ReadAllLines then returns a zero-length array and index 0 throws).
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Turned off before anything else so the handler runs only once per enable; left on, each
        ' Interval would re-read all 100 files. Because the timer is already off before any read,
        ' an exception part way through is not repeated on the next tick either.
        Timer1.Enabled = False

        ' The ".\" prefix resolves against the process's current working directory, which is not
        ' necessarily the folder holding the executable, so starting the program from another
        ' directory makes this first read fail. Only the first line counts: ReadAllLines still
        ' reads the whole file and splits it on CR, LF or CRLF, so a file holding "Alpha" followed
        ' by notes shows just "Alpha".
        Dim level1Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level1Name" & ".txt")
        ' Plain assignment here, not &=, clears whatever text the label had before the first entry
        ' is added. With a first line of "Alpha", the label becomes "Map #1:  " & "Alpha" & CRLF,
        ' with two spaces after the colon. Every entry ends in a newline, so the finished label
        ' text also ends with one.
        lblLevelNames.Text = "Map #1:  " & level1Name(0) & vbNewLine
        Dim level2Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level2Name" & ".txt")
        ' From here on, each map appends to the same label with &=, so the order of these pairs
        ' sets the order of lines on screen. The "Map #n" text is a literal, so reordering the
        ' reads would not renumber the lines.
        lblLevelNames.Text &= "Map #2:  " & level2Name(0) & vbNewLine
        Dim level3Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level3Name" & ".txt")
        lblLevelNames.Text &= "Map #3:  " & level3Name(0) & vbNewLine
        Dim level4Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level4Name" & ".txt")
        lblLevelNames.Text &= "Map #4:  " & level4Name(0) & vbNewLine
        Dim level5Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level5Name" & ".txt")
        ' The number in the file name and the number in the "Map #" text are typed out separately
        ' in each pair; they match throughout, so map 5's line shows the first line of
        ' level5Name.txt.
        lblLevelNames.Text &= "Map #5:  " & level5Name(0) & vbNewLine
        Dim level6Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level6Name" & ".txt")
        lblLevelNames.Text &= "Map #6:  " & level6Name(0) & vbNewLine
        Dim level7Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level7Name" & ".txt")
        lblLevelNames.Text &= "Map #7:  " & level7Name(0) & vbNewLine
        Dim level8Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level8Name" & ".txt")
        lblLevelNames.Text &= "Map #8:  " & level8Name(0) & vbNewLine
        Dim level9Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level9Name" & ".txt")
        lblLevelNames.Text &= "Map #9:  " & level9Name(0) & vbNewLine
        Dim level10Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level10Name" & ".txt")
        lblLevelNames.Text &= "Map #10:  " & level10Name(0) & vbNewLine
        Dim level11Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level11Name" & ".txt")
        lblLevelNames.Text &= "Map #11:  " & level11Name(0) & vbNewLine
        Dim level12Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level12Name" & ".txt")
        lblLevelNames.Text &= "Map #12:  " & level12Name(0) & vbNewLine
        Dim level13Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level13Name" & ".txt")
        ' A blank first line is not an error: ReadAllLines returns it as an empty string, and the
        ' entry shows as "Map #13:  " with nothing after it.
        lblLevelNames.Text &= "Map #13:  " & level13Name(0) & vbNewLine
        Dim level14Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level14Name" & ".txt")
        lblLevelNames.Text &= "Map #14:  " & level14Name(0) & vbNewLine
        Dim level15Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level15Name" & ".txt")
        lblLevelNames.Text &= "Map #15:  " & level15Name(0) & vbNewLine
        Dim level16Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level16Name" & ".txt")
        lblLevelNames.Text &= "Map #16:  " & level16Name(0) & vbNewLine
        Dim level17Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level17Name" & ".txt")
        lblLevelNames.Text &= "Map #17:  " & level17Name(0) & vbNewLine
        Dim level18Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level18Name" & ".txt")
        lblLevelNames.Text &= "Map #18:  " & level18Name(0) & vbNewLine
        Dim level19Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level19Name" & ".txt")
        lblLevelNames.Text &= "Map #19:  " & level19Name(0) & vbNewLine
        Dim level20Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level20Name" & ".txt")
        lblLevelNames.Text &= "Map #20:  " & level20Name(0) & vbNewLine
        Dim level21Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level21Name" & ".txt")
        lblLevelNames.Text &= "Map #21:  " & level21Name(0) & vbNewLine
        Dim level22Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level22Name" & ".txt")
        lblLevelNames.Text &= "Map #22:  " & level22Name(0) & vbNewLine
        Dim level23Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level23Name" & ".txt")
        lblLevelNames.Text &= "Map #23:  " & level23Name(0) & vbNewLine
        Dim level24Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level24Name" & ".txt")
        lblLevelNames.Text &= "Map #24:  " & level24Name(0) & vbNewLine
        Dim level25Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level25Name" & ".txt")
        lblLevelNames.Text &= "Map #25:  " & level25Name(0) & vbNewLine
        Dim level26Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level26Name" & ".txt")
        ' Map 26 starts the second label with plain assignment, which gives the four blocks 1–25,
        ' 26–50, 51–75 and 76–100. Moving the = to another map moves the split between labels.
        ' Using &= here instead would keep any earlier text in lblLevelNames1 ahead of map 26.
        lblLevelNames1.Text = "Map #26:  " & level26Name(0) & vbNewLine
        Dim level27Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level27Name" & ".txt")
        lblLevelNames1.Text &= "Map #27:  " & level27Name(0) & vbNewLine
        Dim level28Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level28Name" & ".txt")
        lblLevelNames1.Text &= "Map #28:  " & level28Name(0) & vbNewLine
        Dim level29Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level29Name" & ".txt")
        lblLevelNames1.Text &= "Map #29:  " & level29Name(0) & vbNewLine
        Dim level30Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level30Name" & ".txt")
        lblLevelNames1.Text &= "Map #30:  " & level30Name(0) & vbNewLine
        Dim level31Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level31Name" & ".txt")
        lblLevelNames1.Text &= "Map #31:  " & level31Name(0) & vbNewLine
        Dim level32Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level32Name" & ".txt")
        lblLevelNames1.Text &= "Map #32:  " & level32Name(0) & vbNewLine
        Dim level33Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level33Name" & ".txt")
        lblLevelNames1.Text &= "Map #33:  " & level33Name(0) & vbNewLine
        Dim level34Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level34Name" & ".txt")
        lblLevelNames1.Text &= "Map #34:  " & level34Name(0) & vbNewLine
        Dim level35Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level35Name" & ".txt")
        lblLevelNames1.Text &= "Map #35:  " & level35Name(0) & vbNewLine
        Dim level36Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level36Name" & ".txt")
        lblLevelNames1.Text &= "Map #36:  " & level36Name(0) & vbNewLine
        Dim level37Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level37Name" & ".txt")
        lblLevelNames1.Text &= "Map #37:  " & level37Name(0) & vbNewLine
        Dim level38Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level38Name" & ".txt")
        lblLevelNames1.Text &= "Map #38:  " & level38Name(0) & vbNewLine
        ' If this read throws, maps 26 to 38 stay in lblLevelNames1, while lblLevelNames2 and
        ' lblLevelNames3 keep whatever text they had before the Tick, because nothing after the
        ' failing line runs.
        Dim level39Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level39Name" & ".txt")
        lblLevelNames1.Text &= "Map #39:  " & level39Name(0) & vbNewLine
        Dim level40Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level40Name" & ".txt")
        lblLevelNames1.Text &= "Map #40:  " & level40Name(0) & vbNewLine
        Dim level41Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level41Name" & ".txt")
        lblLevelNames1.Text &= "Map #41:  " & level41Name(0) & vbNewLine
        Dim level42Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level42Name" & ".txt")
        lblLevelNames1.Text &= "Map #42:  " & level42Name(0) & vbNewLine
        Dim level43Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level43Name" & ".txt")
        lblLevelNames1.Text &= "Map #43:  " & level43Name(0) & vbNewLine
        Dim level44Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level44Name" & ".txt")
        lblLevelNames1.Text &= "Map #44:  " & level44Name(0) & vbNewLine
        Dim level45Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level45Name" & ".txt")
        lblLevelNames1.Text &= "Map #45:  " & level45Name(0) & vbNewLine
        Dim level46Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level46Name" & ".txt")
        lblLevelNames1.Text &= "Map #46:  " & level46Name(0) & vbNewLine
        Dim level47Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level47Name" & ".txt")
        lblLevelNames1.Text &= "Map #47:  " & level47Name(0) & vbNewLine
        Dim level48Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level48Name" & ".txt")
        lblLevelNames1.Text &= "Map #48:  " & level48Name(0) & vbNewLine
        Dim level49Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level49Name" & ".txt")
        lblLevelNames1.Text &= "Map #49:  " & level49Name(0) & vbNewLine
        Dim level50Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level50Name" & ".txt")
        lblLevelNames1.Text &= "Map #50:  " & level50Name(0) & vbNewLine
        Dim level51Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level51Name" & ".txt")
        ' Third block: map 51 resets lblLevelNames2 with plain assignment, the same way map 26
        ' reset lblLevelNames1.
        lblLevelNames2.Text = "Map #51:  " & level51Name(0) & vbNewLine
        Dim level52Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level52Name" & ".txt")
        lblLevelNames2.Text &= "Map #52:  " & level52Name(0) & vbNewLine
        Dim level53Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level53Name" & ".txt")
        lblLevelNames2.Text &= "Map #53:  " & level53Name(0) & vbNewLine
        Dim level54Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level54Name" & ".txt")
        lblLevelNames2.Text &= "Map #54:  " & level54Name(0) & vbNewLine
        Dim level55Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level55Name" & ".txt")
        lblLevelNames2.Text &= "Map #55:  " & level55Name(0) & vbNewLine
        Dim level56Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level56Name" & ".txt")
        lblLevelNames2.Text &= "Map #56:  " & level56Name(0) & vbNewLine
        Dim level57Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level57Name" & ".txt")
        lblLevelNames2.Text &= "Map #57:  " & level57Name(0) & vbNewLine
        Dim level58Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level58Name" & ".txt")
        lblLevelNames2.Text &= "Map #58:  " & level58Name(0) & vbNewLine
        Dim level59Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level59Name" & ".txt")
        lblLevelNames2.Text &= "Map #59:  " & level59Name(0) & vbNewLine
        Dim level60Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level60Name" & ".txt")
        lblLevelNames2.Text &= "Map #60:  " & level60Name(0) & vbNewLine
        Dim level61Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level61Name" & ".txt")
        lblLevelNames2.Text &= "Map #61:  " & level61Name(0) & vbNewLine
        Dim level62Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level62Name" & ".txt")
        lblLevelNames2.Text &= "Map #62:  " & level62Name(0) & vbNewLine
        Dim level63Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level63Name" & ".txt")
        lblLevelNames2.Text &= "Map #63:  " & level63Name(0) & vbNewLine
        ' Every read blocks the UI thread until it finishes, so the form does not respond to input
        ' while these files are being read. The labels show their final text once the handler
        ' returns and the message loop repaints them.
        Dim level64Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level64Name" & ".txt")
        lblLevelNames2.Text &= "Map #64:  " & level64Name(0) & vbNewLine
        Dim level65Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level65Name" & ".txt")
        lblLevelNames2.Text &= "Map #65:  " & level65Name(0) & vbNewLine
        Dim level66Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level66Name" & ".txt")
        lblLevelNames2.Text &= "Map #66:  " & level66Name(0) & vbNewLine
        Dim level67Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level67Name" & ".txt")
        lblLevelNames2.Text &= "Map #67:  " & level67Name(0) & vbNewLine
        Dim level68Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level68Name" & ".txt")
        lblLevelNames2.Text &= "Map #68:  " & level68Name(0) & vbNewLine
        Dim level69Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level69Name" & ".txt")
        lblLevelNames2.Text &= "Map #69:  " & level69Name(0) & vbNewLine
        Dim level70Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level70Name" & ".txt")
        lblLevelNames2.Text &= "Map #70:  " & level70Name(0) & vbNewLine
        Dim level71Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level71Name" & ".txt")
        lblLevelNames2.Text &= "Map #71:  " & level71Name(0) & vbNewLine
        Dim level72Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level72Name" & ".txt")
        lblLevelNames2.Text &= "Map #72:  " & level72Name(0) & vbNewLine
        Dim level73Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level73Name" & ".txt")
        lblLevelNames2.Text &= "Map #73:  " & level73Name(0) & vbNewLine
        Dim level74Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level74Name" & ".txt")
        lblLevelNames2.Text &= "Map #74:  " & level74Name(0) & vbNewLine
        Dim level75Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level75Name" & ".txt")
        lblLevelNames2.Text &= "Map #75:  " & level75Name(0) & vbNewLine
        Dim level76Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level76Name" & ".txt")
        ' Fourth and last block, maps 76 to 100, starts by resetting lblLevelNames3 with plain
        ' assignment.
        lblLevelNames3.Text = "Map #76:  " & level76Name(0) & vbNewLine
        Dim level77Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level77Name" & ".txt")
        lblLevelNames3.Text &= "Map #77:  " & level77Name(0) & vbNewLine
        Dim level78Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level78Name" & ".txt")
        lblLevelNames3.Text &= "Map #78:  " & level78Name(0) & vbNewLine
        Dim level79Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level79Name" & ".txt")
        lblLevelNames3.Text &= "Map #79:  " & level79Name(0) & vbNewLine
        Dim level80Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level80Name" & ".txt")
        lblLevelNames3.Text &= "Map #80:  " & level80Name(0) & vbNewLine
        Dim level81Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level81Name" & ".txt")
        lblLevelNames3.Text &= "Map #81:  " & level81Name(0) & vbNewLine
        Dim level82Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level82Name" & ".txt")
        lblLevelNames3.Text &= "Map #82:  " & level82Name(0) & vbNewLine
        Dim level83Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level83Name" & ".txt")
        lblLevelNames3.Text &= "Map #83:  " & level83Name(0) & vbNewLine
        Dim level84Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level84Name" & ".txt")
        lblLevelNames3.Text &= "Map #84:  " & level84Name(0) & vbNewLine
        Dim level85Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level85Name" & ".txt")
        lblLevelNames3.Text &= "Map #85:  " & level85Name(0) & vbNewLine
        Dim level86Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level86Name" & ".txt")
        lblLevelNames3.Text &= "Map #86:  " & level86Name(0) & vbNewLine
        Dim level87Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level87Name" & ".txt")
        lblLevelNames3.Text &= "Map #87:  " & level87Name(0) & vbNewLine
        Dim level88Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level88Name" & ".txt")
        lblLevelNames3.Text &= "Map #88:  " & level88Name(0) & vbNewLine
        Dim level89Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level89Name" & ".txt")
        lblLevelNames3.Text &= "Map #89:  " & level89Name(0) & vbNewLine
        Dim level90Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level90Name" & ".txt")
        lblLevelNames3.Text &= "Map #90:  " & level90Name(0) & vbNewLine
        Dim level91Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level91Name" & ".txt")
        lblLevelNames3.Text &= "Map #91:  " & level91Name(0) & vbNewLine
        Dim level92Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level92Name" & ".txt")
        lblLevelNames3.Text &= "Map #92:  " & level92Name(0) & vbNewLine
        Dim level93Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level93Name" & ".txt")
        lblLevelNames3.Text &= "Map #93:  " & level93Name(0) & vbNewLine
        Dim level94Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level94Name" & ".txt")
        lblLevelNames3.Text &= "Map #94:  " & level94Name(0) & vbNewLine
        Dim level95Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level95Name" & ".txt")
        lblLevelNames3.Text &= "Map #95:  " & level95Name(0) & vbNewLine
        Dim level96Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level96Name" & ".txt")
        lblLevelNames3.Text &= "Map #96:  " & level96Name(0) & vbNewLine
        Dim level97Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level97Name" & ".txt")
        lblLevelNames3.Text &= "Map #97:  " & level97Name(0) & vbNewLine
        Dim level98Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level98Name" & ".txt")
        lblLevelNames3.Text &= "Map #98:  " & level98Name(0) & vbNewLine
        Dim level99Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level99Name" & ".txt")
        lblLevelNames3.Text &= "Map #99:  " & level99Name(0) & vbNewLine
        ' The list stops at map 100 because there is no loop or directory scan; a level101Name.txt
        ' in the folder is never read. Adding a map means adding another read-and-append pair and
        ' choosing which label it goes in.
        Dim level100Name = System.IO.File.ReadAllLines(".\custom\worlds\scenarios\" & "level100Name" & ".txt")
        lblLevelNames3.Text &= "Map #100:  " & level100Name(0) & vbNewLine
    End Sub


End Class
