''' <summary>
''' Works as a navigation menu: each click handler opens one other form through its Visual Basic
''' default instance, calling Show, which does not block, so this menu stays open behind it. Two
''' handlers leave the menu instead: btnBack goes back to formLogin and Button14 moves on to
''' formModsWE. Both show the next form first and then dispose this one. The handlers share no state
''' and can be clicked in any order.
''' </summary>
Public Class formModsAHW
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        formLogin.Show()
        ' Disposing rather than hiding frees this form's controls. Because formModsAHW is used
        ' through its default instance, the next reference to it, for example from formLogin, gets
        ' a fresh form with none of this one's state.
        Me.Dispose()
    End Sub

    Private Sub formMods_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub btnComputerCase_Click(sender As Object, e As EventArgs) Handles btnComputerCase.Click
        ' Show is not modal, so clicking this button twice does not open two windows. Both clicks
        ' reach the same default instance of formModPCcase, and the second call only shows that
        ' one form again.
        formModPCcase.Show()
    End Sub

    Private Sub btnComputerPowerSupply_Click(sender As Object, e As EventArgs) Handles btnComputerPowerSupply.Click
        formModDTPS.Show()
    End Sub

    Private Sub btnComputerMotherboard_Click(sender As Object, e As EventArgs) Handles btnComputerMotherboard.Click
        formModsMotherboard.Show()
    End Sub

    Private Sub btnComputerCPU_Click(sender As Object, e As EventArgs) Handles btnComputerCPU.Click
        ' Each hardware button from here on follows the same pattern. It shows its target form and
        ' leaves this menu open, so several target forms can be open side by side.
        formModCPU.Show()
    End Sub

    Private Sub btnComputerRam_Click(sender As Object, e As EventArgs) Handles btnComputerRam.Click
        formModRAM.Show()
    End Sub

    Private Sub btnComputerVideoCard_Click(sender As Object, e As EventArgs) Handles btnComputerVideoCard.Click
        formModVC.Show()
    End Sub

    Private Sub btnComputerHarddrive_Click(sender As Object, e As EventArgs) Handles btnComputerHarddrive.Click
        formModHD.Show()
    End Sub

    Private Sub btnComputerCDDVD_Click(sender As Object, e As EventArgs) Handles btnComputerCDDVD.Click
        formModCD.Show()
    End Sub

    Private Sub btnComputerCPUAirCooling_Click(sender As Object, e As EventArgs) Handles btnComputerCPUAirCooling.Click
        formModAircooled.Show()
    End Sub

    Private Sub btnComputerWaterCooling_Click(sender As Object, e As EventArgs) Handles btnComputerWaterCooling.Click
        formModWatercool.Show()
    End Sub

    ''' <summary>
    ''' Button13 keeps its designer name, but it is wired only to formModCaseSidePanel. Any change
    ''' here must keep the Handles clause and the target form in step.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        formModCaseSidePanel.Show()
    End Sub

    Private Sub btnComputerScrewsBolts_Click(sender As Object, e As EventArgs) Handles btnComputerScrewsBolts.Click
        formModThreads.Show()
    End Sub

    Private Sub btnComputerPCIcards_Click(sender As Object, e As EventArgs) Handles btnComputerPCIcards.Click
        formModPCIcards.Show()
    End Sub

    Private Sub btnKeyboard_Click(sender As Object, e As EventArgs) Handles btnKeyboard.Click
        formModPeripherals.Show()
    End Sub

    Private Sub btnComputerComplete_Click(sender As Object, e As EventArgs) Handles btnComputerComplete.Click
        formModComputerFull.Show()
    End Sub

    Private Sub btnLaptopFull_Click(sender As Object, e As EventArgs) Handles btnLaptopFull.Click
        formModLaptop.Show()
    End Sub

    Private Sub btnITServer_Click(sender As Object, e As EventArgs) Handles btnITServer.Click
        formModServer.Show()
    End Sub

    ''' <summary>
    ''' Button2 opens formModTool. With generic designer names, the Handles clause is the only link
    ''' between the on-screen button and its target form.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        formModTool.Show()
    End Sub

    Private Sub btnITracks_Click(sender As Object, e As EventArgs) Handles btnITracks.Click
        formModRack.Show()
    End Sub

    Private Sub btnITpdu_Click(sender As Object, e As EventArgs) Handles btnITpdu.Click
        formModPDU.Show()
    End Sub

    Private Sub btnUPSunit_Click(sender As Object, e As EventArgs) Handles btnUPSunit.Click
        formModUPS.Show()
    End Sub

    Private Sub btnNetworkSwitch_Click(sender As Object, e As EventArgs) Handles btnNetworkSwitch.Click
        formModNetwork.Show()
    End Sub

    Private Sub btnKVM_Click(sender As Object, e As EventArgs) Handles btnKVM.Click
        formModKVM.Show()
    End Sub

    Private Sub btnDisplays_Click(sender As Object, e As EventArgs) Handles btnDisplays.Click
        formModDisplay.Show()
    End Sub

    Private Sub btnCATxCable_Click(sender As Object, e As EventArgs) Handles btnCATxCable.Click
        formModCatxcable.Show()
    End Sub

    Private Sub btnFiberOptic_Click(sender As Object, e As EventArgs) Handles btnFiberOptic.Click
        formModFibercable.Show()
    End Sub

    Private Sub btnKVMTray_Click(sender As Object, e As EventArgs) Handles btnKVMTray.Click
        formModKVMTray.Show()
    End Sub

    Private Sub btnMediaConverter_Click(sender As Object, e As EventArgs) Handles btnMediaConverter.Click
        formModMediaconverters.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        formModAV.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        formModMobile.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        formModSoftware.Show()
    End Sub

    Private Sub btnCellPhone_Click(sender As Object, e As EventArgs) Handles btnCellPhone.Click
        ' btnCellPhone shows formModChassis. The target is fixed by this line, not by the button's
        ' name.
        formModChassis.Show()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        formModPowerSupply.Show()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        formModPCB.Show()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        formModComponents.Show()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        ' The target's default instance is called formMODCerts, with this exact casing. Visual
        ' Basic ignores case in names, so it resolves the same as any other spelling.
        formMODCerts.Show()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        formModSilkscreen.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        formModCables.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        formModRackmounting.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        formModAccessory.Show()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' formModsWE is shown before this menu is disposed, so the user always has an open window
        ' while control passes from one menu to the other.
        formModsWE.Show()
        ' As with btnBack, disposing here means that coming back to formModsAHW later builds a new
        ' instance, and its Load handler runs again.
        Me.Dispose()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Button16 opens formModConvertLevel without closing the menu, so the user can return here
        ' once that form is done.
        formModConvertLevel.Show()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Button15 opens formModUpdateLoadingGraphics in the same non-blocking way as the other
        ' tool buttons near the end of this menu.
        formModUpdateLoadingGraphics.Show()
    End Sub

    Private Sub butSync_Click(sender As Object, e As EventArgs)

    End Sub
End Class
