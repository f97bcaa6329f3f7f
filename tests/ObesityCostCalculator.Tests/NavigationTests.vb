''' <summary>
''' The screens the switchboard leads to, opened as the program opens them.
''' </summary>
Public Class NavigationTests

    Public Sub New()
        LoadData()
    End Sub

    <Fact>
    Public Sub Welcome_Continue_ShowsSwitchboard()
        Dim frm As New frmWelcome
        frmMain = frm
        frm.Show()
        Assert.Equal("Version " & GetAppVersion(), frm.lblVersion.Text)
        frm.btnContinue.PerformClick()
        Assert.False(frm.Visible)
        Assert.NotNull(Shown("frmSwitchboard"))
    End Sub

    <Fact>
    Public Sub Intro_OpensFromSwitchboard_AndReturns()
        frmSwitchboard.DefInstance.Show()
        frmSwitchboard.DefInstance.btnViewIntro.PerformClick()
        Assert.NotNull(Shown("frmIntro"))
        Assert.Null(Shown("frmSwitchboard"))
        frmIntro.DefInstance.btnReturnToMain.PerformClick()
        Assert.Null(Shown("frmIntro"))
        Assert.NotNull(Shown("frmSwitchboard"))
    End Sub

End Class
