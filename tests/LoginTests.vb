Imports Start_Computer_Repair_Simulator

Public Class LoginTests
    Inherits GameFolderTest

    <Fact>
    Public Sub FirstRunShowsAgreementThenMainWindow()
        Dim login As formLogin = Forms.formLogin
        login.Show()
        Pump(500)
        Assert.True(File.Exists(GamePath("init.chs")))
        Dim agreement = OpenForm(Of formAgreement)()
        Assert.NotNull(agreement)
        Assert.False(login.Visible)
    End Sub
End Class
