''' <summary>
''' The screens the switchboard leads to, opened as the program opens them.
''' </summary>
Public Class NavigationTests

    Public Sub New()
        ' LoadData gives each test a fresh set of inputs.
        LoadData()
    End Sub

    <Fact>
    Public Sub Welcome_Continue_ShowsSwitchboard()
        Dim frm As New frmWelcome
        ' frmMain is pointed at the welcome form before it is shown.
        frmMain = frm
        frm.Show()
        Assert.Equal("Version " & GetAppVersion(), frm.lblVersion.Text)
        frm.btnContinue.PerformClick()
        Assert.False(frm.Visible)
        Assert.NotNull(Shown("frmSwitchboard"))
    End Sub

    <Fact>
    Public Sub Start_WithAnUnreadableDataFile_SaysSoAndStops()
        Dim sEnc As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "ObesityCostCalculatorData.enc")
        Dim bWelcome As Boolean = False
        ' Writes a 64-byte file that is not valid data where Main looks for the data file.
        File.WriteAllBytes(sEnc, New Byte(63) {})
        ' dsObesity is cleared so Main starts with no data loaded.
        dsObesity = Nothing
        Using dlg As New Dialogs("OK"), tmr As New Timer With {.Interval = 100}
            ' Ends the program's message loop if it gets as far as the welcome window.
            AddHandler tmr.Tick, Sub()
                                     If Shown("frmWelcome") IsNot Nothing Then
                                         bWelcome = True
                                         Shown("frmWelcome").Close()
                                     End If
                                 End Sub
            tmr.Start()
            Try
                Util.Main()
            Finally
                ' Finally removes the file even when Main throws, so later starts are not
                ' affected.
                File.Delete(sEnc)
            End Try
            Assert.Equal({"File Error: Unable to load data files"}, dlg.Seen)
        End Using
        ' The start must stop at the file error without reaching the welcome window.
        Assert.False(bWelcome)
    End Sub

    <Fact>
    Public Sub Intro_OpensFromSwitchboard_AndReturns()
        frmSwitchboard.DefInstance.Show()
        frmSwitchboard.DefInstance.btnViewIntro.PerformClick()
        Assert.NotNull(Shown("frmIntro"))
        ' The switchboard is hidden while the intro shows and comes back when the intro returns.
        Assert.Null(Shown("frmSwitchboard"))
        frmIntro.DefInstance.btnReturnToMain.PerformClick()
        Assert.Null(Shown("frmIntro"))
        Assert.NotNull(Shown("frmSwitchboard"))
    End Sub

End Class
