' Lets the user pick one of three profiles, then reads ten slot name files from that profile's
' folder under the custom worlds directory and lists them in a label as Map #1 to Map #10.
' Choosing a profile unlocks the rest of the form, because the map and output choosers are enabled
' and the convert button is shown only after all ten reads succeed. Choosing a map then moves a
' pointer picture to a fixed height on the form for that map. The btnSaveMDL button closes the
' form.
Imports System.IO

Partial Public Class formModConvertLevel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectedIndex 0, 1 or 2 selects the profile1, profile2 or profile3 folder, and WithEvents
    ''' lets the Handles clause below attach the change handler.
    ''' </summary>
    Friend WithEvents txtPlayer As System.Windows.Forms.ComboBox
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    ''' <summary>
    ''' Index 0 to 9 picks one of the ten listed maps and sets the pointer's height. It is enabled
    ''' only after a profile's names load.
    ''' </summary>
    Friend WithEvents txtLevelEditorMap As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Enabled in the same step as the map chooser, once a profile's names load.
    ''' </summary>
    Friend WithEvents txtGameLevelOutput As System.Windows.Forms.ComboBox
    Friend WithEvents lblLevelNames As System.Windows.Forms.Label
    ''' <summary>
    ''' Moved up and down by the map chooser handler, which sets only its Top.
    ''' </summary>
    Friend WithEvents picPointer As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Declares the Windows Sleep function, which blocks the calling thread for the given
    ''' milliseconds. Called on the form's thread, it would freeze the form for that long.
    ''' </summary>
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Reads the chosen profile's ten names inside one Try, builds the label text, and only then
    ''' unlocks the rest of the form. With an index outside 0 to 2, such as -1 when the selection is
    ''' cleared, no branch runs and txtNames stays Nothing. The controls are still enabled and the
    ''' label gets an empty text.
    ''' </summary>
    Private Sub txtPlayer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtPlayer.SelectedIndexChanged
        Dim Map1Name As String
        Dim Map2Name As String
        Dim Map3Name As String
        Dim Map4Name As String
        Dim Map5Name As String
        Dim Map6Name As String
        Dim Map7Name As String
        Dim Map8Name As String
        Dim Map9Name As String
        Dim Map10Name As String
        Dim txtNames As String
        Try
            If txtPlayer.SelectedIndex = 0 Then
                ' ReadAllLines resolves this relative path against the working directory, and
                ' only the first line is kept. An empty file yields an empty array, so (0)
                ' throws, and a missing file throws as well; the Catch below reports either.
                Map1Name = File.ReadAllLines(".\custom\worlds\profile1\slot1Name.txt")(0)
                Map2Name = File.ReadAllLines(".\custom\worlds\profile1\slot2Name.txt")(0)
                Map3Name = File.ReadAllLines(".\custom\worlds\profile1\slot3Name.txt")(0)
                Map4Name = File.ReadAllLines(".\custom\worlds\profile1\slot4Name.txt")(0)
                Map5Name = File.ReadAllLines(".\custom\worlds\profile1\slot5Name.txt")(0)
                Map6Name = File.ReadAllLines(".\custom\worlds\profile1\slot6Name.txt")(0)
                Map7Name = File.ReadAllLines(".\custom\worlds\profile1\slot7Name.txt")(0)
                Map8Name = File.ReadAllLines(".\custom\worlds\profile1\slot8Name.txt")(0)
                Map9Name = File.ReadAllLines(".\custom\worlds\profile1\slot9Name.txt")(0)
                Map10Name = File.ReadAllLines(".\custom\worlds\profile1\slot10Name.txt")(0)

                ' Each entry is a fixed prefix plus that slot's first line. If slot1Name.txt
                ' starts with Castle, the first line reads "Map #1:  Castle", and lines are joined
                ' by vbNewLine with none after Map #10.
                txtNames = "Map #1:  " & Map1Name & vbNewLine &
                    "Map #2:  " & Map2Name & vbNewLine &
                    "Map #3:  " & Map3Name & vbNewLine &
                    "Map #4:  " & Map4Name & vbNewLine &
                    "Map #5:  " & Map5Name & vbNewLine &
                    "Map #6:  " & Map6Name & vbNewLine &
                    "Map #7:  " & Map7Name & vbNewLine &
                    "Map #8:  " & Map8Name & vbNewLine &
                    "Map #9:  " & Map9Name & vbNewLine &
                    "Map #10:  " & Map10Name
            End If
            ' Repeats the reads above from the profile2 folder. The separate If blocks never
            ' overlap, because one SelectedIndex matches at most one of them.
            If txtPlayer.SelectedIndex = 1 Then
                Map1Name = File.ReadAllLines(".\custom\worlds\profile2\slot1Name.txt")(0)
                Map2Name = File.ReadAllLines(".\custom\worlds\profile2\slot2Name.txt")(0)
                Map3Name = File.ReadAllLines(".\custom\worlds\profile2\slot3Name.txt")(0)
                Map4Name = File.ReadAllLines(".\custom\worlds\profile2\slot4Name.txt")(0)
                Map5Name = File.ReadAllLines(".\custom\worlds\profile2\slot5Name.txt")(0)
                Map6Name = File.ReadAllLines(".\custom\worlds\profile2\slot6Name.txt")(0)
                Map7Name = File.ReadAllLines(".\custom\worlds\profile2\slot7Name.txt")(0)
                Map8Name = File.ReadAllLines(".\custom\worlds\profile2\slot8Name.txt")(0)
                Map9Name = File.ReadAllLines(".\custom\worlds\profile2\slot9Name.txt")(0)
                Map10Name = File.ReadAllLines(".\custom\worlds\profile2\slot10Name.txt")(0)


                txtNames = "Map #1:  " & Map1Name & vbNewLine &
                    "Map #2:  " & Map2Name & vbNewLine &
                    "Map #3:  " & Map3Name & vbNewLine &
                    "Map #4:  " & Map4Name & vbNewLine &
                    "Map #5:  " & Map5Name & vbNewLine &
                    "Map #6:  " & Map6Name & vbNewLine &
                    "Map #7:  " & Map7Name & vbNewLine &
                    "Map #8:  " & Map8Name & vbNewLine &
                    "Map #9:  " & Map9Name & vbNewLine &
                    "Map #10:  " & Map10Name
            End If
            ' Index 2 reads the profile3 folder and is the last index handled, so a fourth entry
            ' in txtPlayer would fall into the no-branch case.
            If txtPlayer.SelectedIndex = 2 Then
                Map1Name = File.ReadAllLines(".\custom\worlds\profile3\slot1Name.txt")(0)
                Map2Name = File.ReadAllLines(".\custom\worlds\profile3\slot2Name.txt")(0)
                Map3Name = File.ReadAllLines(".\custom\worlds\profile3\slot3Name.txt")(0)
                Map4Name = File.ReadAllLines(".\custom\worlds\profile3\slot4Name.txt")(0)
                Map5Name = File.ReadAllLines(".\custom\worlds\profile3\slot5Name.txt")(0)
                Map6Name = File.ReadAllLines(".\custom\worlds\profile3\slot6Name.txt")(0)
                Map7Name = File.ReadAllLines(".\custom\worlds\profile3\slot7Name.txt")(0)
                Map8Name = File.ReadAllLines(".\custom\worlds\profile3\slot8Name.txt")(0)
                Map9Name = File.ReadAllLines(".\custom\worlds\profile3\slot9Name.txt")(0)
                Map10Name = File.ReadAllLines(".\custom\worlds\profile3\slot10Name.txt")(0)


                txtNames = "Map #1:  " & Map1Name & vbNewLine &
                    "Map #2:  " & Map2Name & vbNewLine &
                    "Map #3:  " & Map3Name & vbNewLine &
                    "Map #4:  " & Map4Name & vbNewLine &
                    "Map #5:  " & Map5Name & vbNewLine &
                    "Map #6:  " & Map6Name & vbNewLine &
                    "Map #7:  " & Map7Name & vbNewLine &
                    "Map #8:  " & Map8Name & vbNewLine &
                    "Map #9:  " & Map9Name & vbNewLine &
                    "Map #10:  " & Map10Name
            End If
        Catch ex As Exception
            ' If an earlier profile loaded fine, its enabled controls stay enabled and the label
            ' keeps that earlier profile's names. The list can then differ from the profile now
            ' shown in txtPlayer.
            MsgBox("The selected world could not be read: " & ex.Message)
            Exit Sub
        End Try
        ' These lines run only after all ten reads succeed, so a missing or empty slot file shows
        ' a message and leaves the map and output choices disabled and the convert button hidden.
        txtLevelEditorMap.Enabled = True
        txtGameLevelOutput.Enabled = True
        btnConvert.Visible = True
        lblLevelNames.Text = txtNames

    End Sub

    ''' <summary>
    ''' Each index 0 to 9 sets a fixed Top in pixels, rising by about 20 per step. For example,
    ''' index 3 gives 214 and index 4 gives 235. Any other index, including -1, leaves the pointer
    ''' where it was.
    ''' </summary>
    Private Sub txtLevelEditorMap_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtLevelEditorMap.SelectedIndexChanged
        If txtLevelEditorMap.SelectedIndex = 0 Then
            picPointer.Top = 154
        End If
        If txtLevelEditorMap.SelectedIndex = 1 Then
            picPointer.Top = 174
        End If
        If txtLevelEditorMap.SelectedIndex = 2 Then
            picPointer.Top = 194
        End If
        If txtLevelEditorMap.SelectedIndex = 3 Then
            picPointer.Top = 214
        End If
        If txtLevelEditorMap.SelectedIndex = 4 Then
            picPointer.Top = 235
        End If
        If txtLevelEditorMap.SelectedIndex = 5 Then
            picPointer.Top = 254
        End If
        If txtLevelEditorMap.SelectedIndex = 6 Then
            picPointer.Top = 275
        End If
        If txtLevelEditorMap.SelectedIndex = 7 Then
            picPointer.Top = 295
        End If
        If txtLevelEditorMap.SelectedIndex = 8 Then
            picPointer.Top = 314
        End If
        If txtLevelEditorMap.SelectedIndex = 9 Then
            picPointer.Top = 335
        End If
    End Sub

    ''' <summary>
    ''' Only closes the form, and this handler writes no file itself.
    ''' </summary>
    Private Sub btnSaveMDL_Click(sender As Object, e As EventArgs) Handles btnSaveMDL.Click
        Me.Close()
    End Sub

End Class
