Partial Public Class formModConvertLevel
    Inherits System.Windows.Forms.Form

    Private Sub btnConvert_Click(sender As Object, e As EventArgs) Handles btnConvert.Click
        ' Each txtPlayer index selects the profile folder one higher: index 0 reads profile1,
        ' index 1 reads profile2, index 2 reads profile3. Only indexes 0 to 2 stage anything. With
        ' no selection the index is -1, and no staging block runs for -1 or for any index above 2.
        ' The output stage then finds no fresh temp files. Its first copy fails unless an earlier
        ' run left temp files behind, which happens only if that run's deletes stopped early.
        If txtPlayer.SelectedIndex = 0 Then
            ' Each txtLevelEditorMap index selects the slot number one higher, so index 0 reads
            ' the slot1 files. The checks are separate Ifs rather than ElseIf, but SelectedIndex
            ' holds a single value, so at most one slot block runs per click. Indexes 0 to 9 cover
            ' slot1 to slot10. Any other value stages nothing from this profile.
            If txtLevelEditorMap.SelectedIndex = 0 Then
                ' An exception from any copy ends the whole block at that point. Files later in
                ' the list are not staged, and the handler reports the error and skips the output
                ' stage. If slot1Door.txt does not exist, Data through Weather are staged but
                ' Door, Outlet, RainBorder and Scenario are not. The file order here matches the
                ' output list and the delete list below. Because of that, a stop at the same file
                ' in all three lists touches the same set of temp files. Reordering one list but
                ' not the others breaks that match.
                Try
                    ' Passing True lets the copy replace a temp file that already exists. Without
                    ' it, a temp file left by an earlier run that stopped before its deletes would
                    ' make this first copy throw. That would end the block before any file was
                    ' staged.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Data.txt", ".\custom\worlds\tempData.txt", True)
                    ' If slot1Intro.txt is missing, the Catch runs with only tempData.txt
                    ' refreshed from this slot. Cleanup then deletes tempData.txt, and its second
                    ' delete throws on tempIntro.txt unless an older tempIntro.txt is still on
                    ' disk.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    ' A failure on the Light file leaves two fresh temp files, tempData.txt and
                    ' tempIntro.txt. Cleanup's first two deletes remove them, and its third delete
                    ' throws.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Light.txt", ".\custom\worlds\tempLight.txt", True)
                    ' This is the fourth copy. If it stops here, three temp files were staged, and
                    ' none of them reaches a level, because the Catch jumps past every output
                    ' block.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    ' The Name source and temp names differ only in their prefix, slot1 versus
                    ' temp. That holds for every file except the scenario link at the end of the
                    ' list.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Name.txt", ".\custom\worlds\tempName.txt", True)
                    ' PlayerStart is sixth of the thirteen, so a failure here leaves five freshly
                    ' staged temp files for cleanup to remove.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    ' The overwrite flag matters when the handler runs twice in a row for
                    ' different worlds. Each temp file is replaced, so content from the earlier
                    ' world cannot mix into this one once the copy succeeds.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    ' This is the eighth copy. If slot1Water.txt is missing, seven temp files
                    ' exist when cleanup starts. Cleanup removes all seven and then throws on the
                    ' eighth delete.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Water.txt", ".\custom\worlds\tempWater.txt", True)
                    ' After this ninth copy succeeds, nine of the thirteen temp files hold slot1
                    ' data, and only the last four names remain to be refreshed.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    ' When this copy succeeds, any tempDoor.txt left by an earlier run is
                    ' replaced, so the output stage reads this slot's Door content and not stale
                    ' data.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    ' This is the eleventh copy. A failure here stages ten files, and cleanup
                    ' deletes those ten before throwing on tempOutlet.txt.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    ' This is the twelfth copy. If only the scenario link source is missing,
                    ' twelve temp files are staged. Cleanup deletes all twelve, and its thirteenth
                    ' delete is the final statement, so no temp file is left either way.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' The source name ends in ScenarioLink, but the temp name is tempScenario.txt,
                    ' and the output stage writes it as LevelNScenario.txt. Renaming any one of
                    ' these three requires matching changes in the staging lists, the output lists
                    ' and the delete list.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot1ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' MsgBox is modal, so the handler waits here until the user closes the box.
                    ' The temp files staged so far stay on disk in the meantime. The text is a
                    ' fixed prefix followed by ex.Message from whichever copy threw.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' Jumping to the cleanup label skips all twenty-five output blocks. A world
                    ' that could not be fully staged therefore never changes any level file.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 1 reads the profile1 slot2 files. The copy list and the stop-at-first-failure
            ' rule are the same as for slot1.
            If txtLevelEditorMap.SelectedIndex = 1 Then
                ' Worked case: txtPlayer index 0 with txtLevelEditorMap index 1 enters here, and
                ' every read comes from .\custom\worlds\profile1 files whose names start with
                ' slot2.
                Try
                    ' Paths starting with .\ resolve against the process's current directory at
                    ' the moment of the call. Every source, temp and level path in this handler
                    ' therefore moves together if that directory changes.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This last copy in the slot2 list renames the ScenarioLink source to
                    ' tempScenario.txt, in the same way the slot1 block does.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot2ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' This message text is shared by all thirty staging blocks, so it does not
                    ' name the profile or slot being read. Only the appended ex.Message can narrow
                    ' down which file failed.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' As with slot1, control goes straight to cleanup, and no level file is
                    ' written for this click.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 2 reads the profile1 slot3 files. The same thirteen files are staged, in the
            ' same order.
            If txtLevelEditorMap.SelectedIndex = 2 Then
                ' Worked case: the first txtPlayer entry together with the third txtLevelEditorMap
                ' entry, index 2, selects this block. Its first read is profile1\slot3Data.txt.
                Try
                    ' Data is always the first file staged. If this copy fails, no temp file is
                    ' refreshed, and cleanup's first delete meets only whatever tempData.txt an
                    ' earlier run may have left.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' When this scenario link copy returns, all thirteen temp files are fresh from
                    ' slot3 before the output stage reads them.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot3ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' Cleanup does not begin until this box is dismissed, because MsgBox blocks
                    ' the handler.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' The output stage is skipped, so the chosen level keeps exactly the files it
                    ' had before the click.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 3 reads the profile1 slot4 files. The slot number is always the index plus
            ' one.
            If txtLevelEditorMap.SelectedIndex = 3 Then
                ' Selecting the fourth txtLevelEditorMap entry, index 3, with the first txtPlayer
                ' entry reaches this block.
                Try
                    ' If profile1 holds no slot4 files at all, this first copy throws. Nothing is
                    ' staged, and the user sees the read error with no level changed.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the scenario link copy for slot4. Its temp name carries no slot
                    ' number, so it collides on purpose with the names written by every other
                    ' block.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot4ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' This is the same fixed prefix as the other staging errors. The user sees
                    ' which file failed only through ex.Message.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' Leaving here bypasses the output Ifs, which are the only statements that
                    ' write under .\custom\worlds\scenarios.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 4 reads the profile1 slot5 files. A failure here stages only the files before
            ' the failing one.
            If txtLevelEditorMap.SelectedIndex = 4 Then
                ' Worked case: txtLevelEditorMap index 4, the fifth entry, reads the profile1
                ' files prefixed slot5.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the final staging copy for slot5. Once it succeeds, the output stage
                    ' has a complete set of thirteen temp files to copy.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot5ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' Any exception type is caught alike, whether the source is missing or the
                    ' copy cannot complete for another reason.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' Control continues at the cleanup label, so the deletes still run and remove
                    ' what this block managed to stage.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 5 reads the profile1 slot6 files. The temp names do not depend on the slot, so
            ' the output stage cannot tell which slot was staged.
            If txtLevelEditorMap.SelectedIndex = 5 Then
                ' Worked case: the sixth slot entry, index 5, with profile index 0 selects the
                ' profile1 files prefixed slot6.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' Success on this thirteenth copy is what lets the output stage run without
                    ' hitting a missing temp file.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot6ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' Because the handler pauses on this modal box, the partly staged temp files
                    ' can be seen on disk until the user responds.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' The jump happens from inside the Catch, so none of the remaining staging or
                    ' output Ifs are evaluated for this click.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 6 reads the profile1 slot7 files. Each target is overwritten because True is
            ' passed.
            If txtLevelEditorMap.SelectedIndex = 6 Then
                ' Worked case: txtLevelEditorMap index 6, the seventh entry, reads the profile1
                ' files prefixed slot7.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the ScenarioLink copy for slot7. After it, the staging part of the
                    ' handler is complete for this selection.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot7ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' The error text does not distinguish slot7 from any other slot. Only the
                    ' exception message carries the file detail.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' A read failure in this block ends the click's work at cleanup, and no output
                    ' block runs.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 7 reads the profile1 slot8 files. The order matches the delete list at the end
            ' of the handler.
            If txtLevelEditorMap.SelectedIndex = 7 Then
                ' Worked case: the eighth slot entry, index 7, under profile index 0 selects the
                ' profile1 files prefixed slot8.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the last of the thirteen slot8 copies. Its temp target is shared by
                    ' every profile and slot.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot8ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' This report shows for any exception from the slot8 copies. The handler does
                    ' not retry.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' The output stage is bypassed, and cleanup removes the slot8 files staged
                    ' before the failure.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 8 reads the profile1 slot9 files. The block behaves the same way as every
            ' other slot block.
            If txtLevelEditorMap.SelectedIndex = 8 Then
                ' Worked case: txtLevelEditorMap index 8, the ninth entry, reads the profile1
                ' files prefixed slot9.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This final slot9 copy completes the staged set. The output stage then copies
                    ' these files without checking which slot they came from.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot9ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' This is the same read error text as the other twenty-nine staging blocks.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' Control skips every output block and lands at cleanup.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 9 is the last slot index and reads the profile1 slot10 files. A list with more
            ' than ten entries would need another block, because indexes above 9 stage nothing.
            If txtLevelEditorMap.SelectedIndex = 9 Then
                ' Worked case: the tenth slot entry, index 9, selects the profile1 files prefixed
                ' slot10. That gives ten slot blocks, indexes 0 through 9, for this profile.
                Try
                    ' The slot prefix is not zero-padded, so slot10Data.txt and slot1Data.txt
                    ' differ only by the trailing 0 of the number.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the last staging copy under profile1. After it, control leaves the
                    ' profile1 If and meets the profile2 and profile3 Ifs, which do not match
                    ' index 0.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile1\slot10ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' A failure in slot10 is reported with the same wording as slot1, so the two
                    ' cannot be told apart from the message prefix.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' The jump goes to cleanup, so the profile2 and profile3 Ifs and all output
                    ' Ifs are never evaluated.
                    GoTo CleanupTemp

                End Try
            End If
        End If

        ' Index 1 selects profile2. The ten slot blocks below mirror those for profile1, with only
        ' the folder name changed.
        If txtPlayer.SelectedIndex = 1 Then
            ' Index 0 reads the profile2 slot1 files into the same temp names used for profile1.
            ' Staging from another profile replaces those temp files rather than adding to them.
            If txtLevelEditorMap.SelectedIndex = 0 Then
                ' Worked case: the second txtPlayer entry, index 1, with the first
                ' txtLevelEditorMap entry, index 0, enters here.
                Try
                    ' Only the folder segment changes from the matching profile1 block, profile2
                    ' instead of profile1. Targets and order are identical.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the ScenarioLink copy for profile2 slot1. It writes the same
                    ' tempScenario.txt that profile1's blocks write.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot1ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' The message does not say the world came from profile2. The exception text is
                    ' the only detail shown.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' As for profile1, a read failure skips the output stage entirely.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 1 reads the profile2 slot2 files. As in every block, the first failing copy
            ' ends the staging.
            If txtLevelEditorMap.SelectedIndex = 1 Then
                ' Worked case: profile index 1 with slot index 1 reads the profile2 files prefixed
                ' slot2.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' Once this copy returns, all thirteen temp files hold profile2 slot2 data.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot2ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 2 reads the profile2 slot3 files. The slot number is the index plus one.
            If txtLevelEditorMap.SelectedIndex = 2 Then
                ' Worked case: the third slot entry, index 2, under the second profile reads the
                ' profile2 files prefixed slot3.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the scenario link copy for profile2 slot3, staged last as in every
                    ' block.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot3ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 3 reads the profile2 slot4 files. The thirteen copies run in the shared order.
            If txtLevelEditorMap.SelectedIndex = 3 Then
                ' Worked case: profile index 1 with slot index 3 selects the profile2 files
                ' prefixed slot4.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the final copy of the profile2 slot4 list.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot4ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 4 reads the profile2 slot5 files. Existing temp files are replaced.
            If txtLevelEditorMap.SelectedIndex = 4 Then
                ' Worked case: the fifth slot entry, index 4, reads the profile2 files prefixed
                ' slot5.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' With this copy done, the staged set for profile2 slot5 is complete.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot5ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 5 reads the profile2 slot6 files. A missing source file stops the block at
            ' that file.
            If txtLevelEditorMap.SelectedIndex = 5 Then
                ' Worked case: profile index 1 with slot index 5 selects the profile2 files
                ' prefixed slot6.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the last profile2 slot6 copy. A missing ScenarioLink source here
                    ' still leaves the first twelve temp files staged for cleanup to delete.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot6ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 6 reads the profile2 slot7 files. ScenarioLink is again staged as
            ' tempScenario.txt.
            If txtLevelEditorMap.SelectedIndex = 6 Then
                ' Worked case: the seventh slot entry, index 6, under profile index 1 reads the
                ' profile2 files prefixed slot7.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the scenario link copy for profile2 slot7.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot7ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 7 reads the profile2 slot8 files. At most one of these blocks runs per click.
            If txtLevelEditorMap.SelectedIndex = 7 Then
                ' Worked case: slot index 7 reads the profile2 files prefixed slot8.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This completes staging for profile2 slot8. Control then passes the profile3
                    ' If, which does not match index 1.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot8ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 8 reads the profile2 slot9 files. The block follows the same rules as the
            ' blocks for the other slots.
            If txtLevelEditorMap.SelectedIndex = 8 Then
                ' Worked case: slot index 8 under the second profile selects the profile2 files
                ' prefixed slot9.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the final copy for profile2 slot9.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot9ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 9 reads the profile2 slot10 files. It is the highest slot this profile can
            ' stage.
            If txtLevelEditorMap.SelectedIndex = 9 Then
                ' Worked case: slot index 9, the tenth entry, selects the profile2 files prefixed
                ' slot10.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the last staging copy under profile2.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile2\slot10ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' It carries the same text as every other staging failure. Whether profile1, 2
                    ' or 3 was read is not part of the message.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' Control goes to cleanup, and the profile3 If and all output Ifs are passed
                    ' over.
                    GoTo CleanupTemp

                End Try
            End If
        End If

        ' Index 2 selects profile3, the last profile handled. Higher txtPlayer indexes stage
        ' nothing.
        If txtPlayer.SelectedIndex = 2 Then
            ' Index 0 reads the profile3 slot1 files. The temp names are the same ones used by the
            ' other two profiles.
            If txtLevelEditorMap.SelectedIndex = 0 Then
                ' Worked case: the third txtPlayer entry, index 2, with slot index 0 reads the
                ' profile3 files prefixed slot1.
                Try
                    ' Only the folder segment, profile3, separates this list from the profile1 and
                    ' profile2 slot1 lists.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the ScenarioLink copy for profile3 slot1.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot1ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' MsgBox holds the handler here, and cleanup waits for the user to close the
                    ' box.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' A profile3 read failure likewise leaves every level untouched.
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 1 reads the profile3 slot2 files. The block stops at the first copy that
            ' throws.
            If txtLevelEditorMap.SelectedIndex = 1 Then
                ' Worked case: profile index 2 with slot index 1 reads the profile3 files prefixed
                ' slot2.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the last of the thirteen profile3 slot2 copies.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot2ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 2 reads the profile3 slot3 files. The slot number is the index plus one.
            If txtLevelEditorMap.SelectedIndex = 2 Then
                ' Worked case: slot index 2 under the third profile reads the profile3 files
                ' prefixed slot3.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This copy completes the staged set for profile3 slot3.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot3ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 3 reads the profile3 slot4 files. The shared file order is kept.
            If txtLevelEditorMap.SelectedIndex = 3 Then
                ' Worked case: slot index 3 selects the profile3 files prefixed slot4.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the final profile3 slot4 copy.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot4ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 4 reads the profile3 slot5 files. Existing temp files are overwritten.
            If txtLevelEditorMap.SelectedIndex = 4 Then
                ' Worked case: slot index 4, the fifth entry, reads the profile3 files prefixed
                ' slot5.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the ScenarioLink copy for profile3 slot5.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot5ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 5 reads the profile3 slot6 files. The copy list is the same as in every other
            ' block.
            If txtLevelEditorMap.SelectedIndex = 5 Then
                ' Worked case: slot index 5 selects the profile3 files prefixed slot6.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the last copy of the profile3 slot6 list.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot6ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 6 reads the profile3 slot7 files. The block behaves the same way as the blocks
            ' above it.
            If txtLevelEditorMap.SelectedIndex = 6 Then
                ' Worked case: slot index 6 reads the profile3 files prefixed slot7.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This copy completes staging for profile3 slot7.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot7ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 7 reads the profile3 slot8 files. A missing file leaves the later temp files
            ' unstaged.
            If txtLevelEditorMap.SelectedIndex = 7 Then
                ' Worked case: slot index 7 under the third profile selects the profile3 files
                ' prefixed slot8.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the final profile3 slot8 copy.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot8ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 8 reads the profile3 slot9 files. The temp names do not change with the slot.
            If txtLevelEditorMap.SelectedIndex = 8 Then
                ' Worked case: slot index 8 reads the profile3 files prefixed slot9.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the ScenarioLink copy for profile3 slot9.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot9ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    MsgBox("The selected world could not be read: " & ex.Message)
                    GoTo CleanupTemp

                End Try
            End If

            ' Index 9 reads the profile3 slot10 files. It is the last staging block before the
            ' output stage.
            If txtLevelEditorMap.SelectedIndex = 9 Then
                ' Worked case: the highest combination, profile index 2 with slot index 9, reads
                ' the profile3 files prefixed slot10. That makes thirty staging blocks in all,
                ' three profiles times ten slots.
                Try
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Data.txt", ".\custom\worlds\tempData.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Intro.txt", ".\custom\worlds\tempIntro.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Light.txt", ".\custom\worlds\tempLight.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Music.txt", ".\custom\worlds\tempMusic.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Name.txt", ".\custom\worlds\tempName.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10PlayerStart.txt", ".\custom\worlds\tempPlayerStart.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Terrain.txt", ".\custom\worlds\tempTerrain.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Water.txt", ".\custom\worlds\tempWater.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Weather.txt", ".\custom\worlds\tempWeather.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Door.txt", ".\custom\worlds\tempDoor.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10Outlet.txt", ".\custom\worlds\tempOutlet.txt", True)
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10RainBorder.txt", ".\custom\worlds\tempRainBorder.txt", True)
                    ' This is the last staging copy in the handler. If it returns, control leaves
                    ' the profile3 If and reaches the output stage with all thirteen temp files
                    ' fresh.
                    My.Computer.FileSystem.CopyFile(".\custom\worlds\profile3\slot10ScenarioLink.txt", ".\custom\worlds\tempScenario.txt", True)
                Catch ex As Exception
                    ' This is the thirtieth and final copy of the shared read error text.
                    MsgBox("The selected world could not be read: " & ex.Message)
                    ' Like the other twenty-nine staging Catch blocks, this one leaves straight
                    ' for cleanup, so no output block runs after a read error.
                    GoTo CleanupTemp

                End Try
            End If
        End If

        ' The output stage runs after staging unless a staging error was reported. It copies whichever temp files
        ' exist at this moment into the chosen level. Each txtGameLevelOutput index writes the
        ' Level number one higher, so index 0 writes the Level1 files and index 24 writes the
        ' Level25 files. With no selection, or an index above 24, nothing is written, but the temp
        ' files are still deleted below. The checks are separate Ifs on one value, so at most one
        ' level is written per click.
        If txtGameLevelOutput.SelectedIndex = 0 Then
            ' The first copy that throws ends this block, and the level keeps a mix of old and new
            ' files. For example, if tempDoor.txt was never staged, Level1Data through
            ' Level1Weather are replaced, while Level1Door through Level1Scenario keep their
            ' earlier contents. If tempData.txt is absent, nothing in the level changes.
            Try
                ' True replaces an existing level file. Converting twice into the same level
                ' therefore leaves only the second world's files. Without True, the second
                ' conversion would stop at this line.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level1Data.txt", True)
                ' If tempIntro.txt is absent, Level1Data.txt already holds the new world's data,
                ' while Level1Intro.txt and everything after it keep their old content.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level1Intro.txt", True)
                ' The third output copy writes the Light file. The order of copies here follows
                ' the staging order, so the same file kind is third on both sides.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level1Light.txt", True)
                ' A failure on tempMusic.txt leaves three Level1 files replaced and ten unchanged.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level1Music.txt", True)
                ' The Name file is fifth in the output order, just as it is fifth in the staging
                ' order.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level1Name.txt", True)
                ' The PlayerStart target keeps the same suffix as its temp source, with only the
                ' Level1 prefix added.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level1PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level1Terrain.txt", True)
                ' A missing tempWater.txt stops the block after seven Level1 files have been
                ' replaced.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level1Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level1Weather.txt", True)
                ' If the Door file is the first to fail, Level1 ends with nine new files and four
                ' old ones.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level1Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level1Outlet.txt", True)
                ' After this twelfth copy, only the scenario file still differs from the staged
                ' world.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level1RainBorder.txt", True)
                ' The temp file tempScenario.txt becomes LevelNScenario.txt here. The ScenarioLink
                ' source name is not used on the output side.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level1Scenario.txt", True)
            Catch ex As Exception
                ' Unlike the staging Catch, this one has no jump. Control falls through the
                ' remaining output Ifs, none of which match, and reaches cleanup, so the temp
                ' files are still deleted.
                MsgBox("Level 1 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 1 writes the Level2 files. The source list and the stop-at-first-failure rule
        ' match the Level1 block.
        If txtGameLevelOutput.SelectedIndex = 1 Then
            ' Worked case: the second txtGameLevelOutput entry, index 1, writes the Level2 files.
            Try
                ' Targets are named Level, then the level number, then the file kind, as in
                ' Level2Data.txt. The number has no padding.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level2Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level2Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level2Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level2Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level2Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level2PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level2Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level2Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level2Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level2Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level2Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level2RainBorder.txt", True)
                ' This is the scenario target for Level2. If this copy fails, twelve Level2 files
                ' are new and only Level2Scenario.txt is old.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level2Scenario.txt", True)
            Catch ex As Exception
                ' The message includes the level number, so unlike a staging error it tells the
                ' user which level may now be mixed.
                MsgBox("Level 2 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 2 writes the Level3 files. The Level number is always the index plus one.
        If txtGameLevelOutput.SelectedIndex = 2 Then
            ' Worked case: index 2 writes the Level3 files. Every output block reads the same
            ' thirteen temp names, so any staged world can go into any level.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level3Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level3Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level3Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level3Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level3Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level3PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level3Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level3Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level3Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level3Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level3Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level3RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level3Scenario.txt", True)
            Catch ex As Exception
                ' This report is limited to Level3. The temp files are still deleted afterwards by
                ' cleanup.
                MsgBox("Level 3 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 3 writes the Level4 files. Existing files for that level are replaced.
        If txtGameLevelOutput.SelectedIndex = 3 Then
            ' Worked case: index 3 writes the Level4 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level4Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level4Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level4Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level4Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level4Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level4PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level4Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level4Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level4Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level4Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level4Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level4RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level4Scenario.txt", True)
            Catch ex As Exception
                ' After this message, cleanup still runs, so a retry must stage the world again
                ' from its profile folder.
                MsgBox("Level 4 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 4 writes the Level5 files. A failed copy leaves the later Level5 files unchanged.
        If txtGameLevelOutput.SelectedIndex = 4 Then
            ' Worked case: the fifth output entry, index 4, writes the Level5 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level5Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level5Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level5Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level5Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level5Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level5PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level5Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level5Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level5Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level5Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level5Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level5RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level5Scenario.txt", True)
            Catch ex As Exception
                ' The text reports Level 5 whether one file or twelve were replaced before the
                ' failure.
                MsgBox("Level 5 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 5 writes the Level6 files. The thirteen copies run in the shared order.
        If txtGameLevelOutput.SelectedIndex = 5 Then
            ' Worked case: index 5 writes the Level6 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level6Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level6Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level6Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level6Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level6Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level6PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level6Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level6Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level6Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level6Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level6Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level6RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level6Scenario.txt", True)
            Catch ex As Exception
                ' A failure here is reported, then control reaches cleanup by falling through the
                ' remaining output Ifs.
                MsgBox("Level 6 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 6 writes the Level7 files. The block behaves the same way as every other output
        ' block.
        If txtGameLevelOutput.SelectedIndex = 6 Then
            ' Worked case: index 6 writes the Level7 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level7Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level7Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level7Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level7Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level7Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level7PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level7Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level7Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level7Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level7Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level7Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level7RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level7Scenario.txt", True)
            Catch ex As Exception
                ' This message names Level 7. Execution continues past it to cleanup.
                MsgBox("Level 7 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 7 writes the Level8 files. The copies read only the temp files.
        If txtGameLevelOutput.SelectedIndex = 7 Then
            ' Worked case: index 7 writes the Level8 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level8Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level8Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level8Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level8Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level8Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level8PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level8Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level8Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level8Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level8Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level8Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level8RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level8Scenario.txt", True)
            Catch ex As Exception
                ' The Level8 write failure is reported, and no other level is attempted for this
                ' click.
                MsgBox("Level 8 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 8 writes the Level9 files. At most one output block runs per click.
        If txtGameLevelOutput.SelectedIndex = 8 Then
            ' Worked case: index 8 writes the Level9 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level9Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level9Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level9Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level9Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level9Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level9PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level9Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level9Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level9Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level9Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level9Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level9RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level9Scenario.txt", True)
            Catch ex As Exception
                ' This reports a Level9 failure. Cleanup still follows.
                MsgBox("Level 9 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 9 writes the Level10 files. Two-digit level numbers follow the same naming
        ' pattern.
        If txtGameLevelOutput.SelectedIndex = 9 Then
            ' Worked case: index 9 writes the Level10 files, the first level number with two
            ' digits.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level10Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level10Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level10Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level10Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level10Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level10PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level10Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level10Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level10Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level10Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level10Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level10RainBorder.txt", True)
                ' This writes Level10Scenario.txt. The two-digit number sits between Level and the
                ' file kind, with no separator.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level10Scenario.txt", True)
            Catch ex As Exception
                ' This message names Level 10. Control then falls through to cleanup.
                MsgBox("Level 10 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 10 writes the Level11 files. This output list is longer than the slot lists, which
        ' stop at index 9.
        If txtGameLevelOutput.SelectedIndex = 10 Then
            ' Worked case: index 10 writes the Level11 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level11Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level11Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level11Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level11Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level11Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level11PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level11Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level11Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level11Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level11Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level11Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level11RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level11Scenario.txt", True)
            Catch ex As Exception
                ' This reports a Level11 failure with the exception text appended.
                MsgBox("Level 11 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 11 writes the Level12 files. The Level number is the index plus one.
        If txtGameLevelOutput.SelectedIndex = 11 Then
            ' Worked case: index 11 writes the Level12 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level12Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level12Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level12Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level12Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level12Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level12PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level12Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level12Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level12Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level12Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level12Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level12RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level12Scenario.txt", True)
            Catch ex As Exception
                ' This message covers Level 12 only.
                MsgBox("Level 12 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 12 writes the Level13 files. Existing files are overwritten.
        If txtGameLevelOutput.SelectedIndex = 12 Then
            ' Worked case: index 12, the thirteenth output entry, writes the Level13 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level13Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level13Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level13Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level13Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level13Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level13PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level13Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level13Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level13Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level13Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level13Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level13RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level13Scenario.txt", True)
            Catch ex As Exception
                ' This reports a Level13 failure. Any temp files still on disk are removed next by
                ' cleanup.
                MsgBox("Level 13 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 13 writes the Level14 files. The first copy that throws ends the block.
        If txtGameLevelOutput.SelectedIndex = 13 Then
            ' Worked case: index 13 writes the Level14 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level14Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level14Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level14Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level14Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level14Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level14PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level14Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level14Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level14Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level14Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level14Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level14RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level14Scenario.txt", True)
            Catch ex As Exception
                ' This message names Level 14.
                MsgBox("Level 14 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 14 writes the Level15 files. The block follows the same rules as the blocks above
        ' it.
        If txtGameLevelOutput.SelectedIndex = 14 Then
            ' Worked case: index 14 writes the Level15 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level15Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level15Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level15Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level15Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level15Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level15PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level15Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level15Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level15Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level15Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level15Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level15RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level15Scenario.txt", True)
            Catch ex As Exception
                ' This reports a Level15 failure, and control continues to cleanup.
                MsgBox("Level 15 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 15 writes the Level16 files. The scenario file is again written from
        ' tempScenario.txt.
        If txtGameLevelOutput.SelectedIndex = 15 Then
            ' Worked case: index 15 writes the Level16 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level16Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level16Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level16Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level16Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level16Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level16PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level16Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level16Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level16Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level16Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level16Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level16RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level16Scenario.txt", True)
            Catch ex As Exception
                ' This message names Level 16.
                MsgBox("Level 16 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 16 writes the Level17 files. The copies run in the shared file order.
        If txtGameLevelOutput.SelectedIndex = 16 Then
            ' Worked case: index 16 writes the Level17 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level17Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level17Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level17Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level17Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level17Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level17PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level17Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level17Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level17Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level17Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level17Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level17RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level17Scenario.txt", True)
            Catch ex As Exception
                ' This reports a Level17 failure.
                MsgBox("Level 17 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 17 writes the Level18 files. A partly staged world leaves a partly replaced level.
        If txtGameLevelOutput.SelectedIndex = 17 Then
            ' Worked case: index 17 writes the Level18 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level18Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level18Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level18Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level18Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level18Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level18PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level18Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level18Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level18Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level18Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level18Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level18RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level18Scenario.txt", True)
            Catch ex As Exception
                ' This message names Level 18.
                MsgBox("Level 18 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 18 writes the Level19 files. The block behaves the same way as every other output
        ' block.
        If txtGameLevelOutput.SelectedIndex = 18 Then
            ' Worked case: index 18 writes the Level19 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level19Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level19Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level19Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level19Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level19Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level19PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level19Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level19Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level19Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level19Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level19Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level19RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level19Scenario.txt", True)
            Catch ex As Exception
                ' This reports a Level19 failure.
                MsgBox("Level 19 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 19 writes the Level20 files. The Level number is the index plus one.
        If txtGameLevelOutput.SelectedIndex = 19 Then
            ' Worked case: index 19, the twentieth output entry, writes the Level20 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level20Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level20Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level20Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level20Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level20Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level20PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level20Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level20Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level20Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level20Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level20Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level20RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level20Scenario.txt", True)
            Catch ex As Exception
                ' This message names Level 20.
                MsgBox("Level 20 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 20 writes the Level21 files. Existing files are replaced.
        If txtGameLevelOutput.SelectedIndex = 20 Then
            ' Worked case: index 20 writes the Level21 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level21Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level21Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level21Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level21Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level21Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level21PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level21Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level21Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level21Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level21Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level21Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level21RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level21Scenario.txt", True)
            Catch ex As Exception
                ' This reports a Level21 failure.
                MsgBox("Level 21 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 21 writes the Level22 files. The first failure ends the block.
        If txtGameLevelOutput.SelectedIndex = 21 Then
            ' Worked case: index 21 writes the Level22 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level22Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level22Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level22Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level22Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level22Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level22PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level22Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level22Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level22Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level22Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level22Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level22RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level22Scenario.txt", True)
            Catch ex As Exception
                ' This message names Level 22.
                MsgBox("Level 22 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 22 writes the Level23 files. The copies read only the temp files.
        If txtGameLevelOutput.SelectedIndex = 22 Then
            ' Worked case: index 22 writes the Level23 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level23Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level23Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level23Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level23Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level23Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level23PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level23Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level23Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level23Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level23Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level23Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level23RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level23Scenario.txt", True)
            Catch ex As Exception
                ' This reports a Level23 failure.
                MsgBox("Level 23 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 23 writes the Level24 files. The block follows the same rules as the blocks above
        ' it.
        If txtGameLevelOutput.SelectedIndex = 23 Then
            ' Worked case: index 23 writes the Level24 files.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level24Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level24Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level24Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level24Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level24Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level24PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level24Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level24Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level24Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level24Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level24Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level24RainBorder.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level24Scenario.txt", True)
            Catch ex As Exception
                ' This message names Level 24.
                MsgBox("Level 24 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' Index 24 writes the Level25 files and is the highest level handled. Any larger
        ' txtGameLevelOutput index writes nothing.
        If txtGameLevelOutput.SelectedIndex = 24 Then
            ' Worked case: index 24, the twenty-fifth output entry, writes the Level25 files. That
            ' makes twenty-five output blocks for thirty possible sources.
            Try
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempData.txt", ".\custom\worlds\scenarios\Level25Data.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempIntro.txt", ".\custom\worlds\scenarios\Level25Intro.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempLight.txt", ".\custom\worlds\scenarios\Level25Light.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempMusic.txt", ".\custom\worlds\scenarios\Level25Music.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempName.txt", ".\custom\worlds\scenarios\Level25Name.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempPlayerStart.txt", ".\custom\worlds\scenarios\Level25PlayerStart.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempTerrain.txt", ".\custom\worlds\scenarios\Level25Terrain.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWater.txt", ".\custom\worlds\scenarios\Level25Water.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempWeather.txt", ".\custom\worlds\scenarios\Level25Weather.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempDoor.txt", ".\custom\worlds\scenarios\Level25Door.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempOutlet.txt", ".\custom\worlds\scenarios\Level25Outlet.txt", True)
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempRainBorder.txt", ".\custom\worlds\scenarios\Level25RainBorder.txt", True)
                ' This is the last output copy in the handler. After it, or after its Catch,
                ' control reaches the cleanup label.
                My.Computer.FileSystem.CopyFile(".\custom\worlds\tempScenario.txt", ".\custom\worlds\scenarios\Level25Scenario.txt", True)
            Catch ex As Exception
                ' This is the final output error text. Like the other twenty-four, it is followed
                ' by cleanup rather than a jump.
                MsgBox("Level 25 was not fully written and may hold a mix of old and new files: " & ex.Message)

            End Try
        End If

        ' This call runs after every output copy has returned, or directly after a reported
        ' staging error. The deletes must stay below
        ' the output blocks, because those blocks read the temp files. Moving the deletes earlier
        ' would leave the output stage nothing to copy.
CleanupTemp:
        ' Both routes into the label pass through this call first: the fall-through after the
        ' output blocks, and the jumps from the thirty staging Catch blocks. The deletes start
        ' only after it returns.
        Sleep(100)
        ' The first delete that throws ends the cleanup, and the later temp files stay on disk
        ' until a future run overwrites or deletes them. Because the delete order matches the
        ' staging order, a staging stop at one file leads to a delete stop at that same file. For
        ' example, a world without a Door file leaves tempData through tempWeather staged, and the
        ' deletes remove exactly those before stopping at tempDoor.txt.
        Try
            ' DeleteFile throws when the file does not exist. When nothing was staged, this first
            ' delete ends the block, and any earlier leftover temp files after it are not removed.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempData.txt")
            ' This is the second delete. Reaching it means tempData.txt existed. If staging
            ' stopped on the Intro file, this delete throws and the rest stay.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempIntro.txt")
            ' If staging stopped on the Light file, the first two deletes succeed and this one
            ' throws.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempLight.txt")
            ' This is the fourth delete, for tempMusic.txt. After a full staging run it succeeds
            ' like the others.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempMusic.txt")
            ' This removes tempName.txt. If it throws, the last eight temp names are left for a
            ' later run to overwrite or delete.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempName.txt")
            ' This is the sixth delete, the PlayerStart temp file.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempPlayerStart.txt")
            ' This removes tempTerrain.txt. A staging stop on Terrain makes this the delete that
            ' throws.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempTerrain.txt")
            ' This is the eighth delete. It mirrors the eighth staging copy and the eighth output
            ' copy.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempWater.txt")
            ' This removes tempWeather.txt, the last file staged before Door in the worked case
            ' above.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempWeather.txt")
            ' This is the tenth delete. A world with no Door file stops cleanup here, leaving
            ' tempOutlet.txt through tempScenario.txt absent or stale.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempDoor.txt")
            ' This removes tempOutlet.txt, the eleventh name in the shared order.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempOutlet.txt")
            ' This is the twelfth delete. When only the scenario link was missing from the source,
            ' this one still succeeds, and only the final delete can throw.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempRainBorder.txt")
            ' After this line runs, none of the thirteen temp files remain, so the next conversion
            ' starts with no staged data.
            My.Computer.FileSystem.DeleteFile(".\custom\worlds\tempScenario.txt")
        Catch ex As Exception

        End Try

    End Sub


End Class
