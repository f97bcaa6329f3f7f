''' <summary>
''' Input information from the switchboard through frmIndustry, frmState, frmCounts and frmWageBen
''' to frmOutput, with counts and wages entered by hand and with Don't Know.
''' </summary>
Public Class WizardTests

    Public Sub New()
        ' LoadData gives each test a fresh set of inputs.
        LoadData()
    End Sub

    ''' <summary>Industry 3 and state 5, then frmCounts is on screen.</summary>
    Friend Shared Sub PickIndustryAndState()
        frmSwitchboard.DefInstance.Show()
        frmSwitchboard.DefInstance.btnInput.PerformClick()
        ' Save stays disabled until an industry is picked.
        Assert.False(frmIndustry.DefInstance.btnSave.Enabled)
        frmIndustry.DefInstance.lstIndustries.SelectedIndex = 3
        frmIndustry.DefInstance.btnSave.PerformClick()
        ' Saving frmIndustry has opened frmState, which in turn leads to frmCounts.
        frmState.DefInstance.lstStates.SelectedIndex = 5
        frmState.DefInstance.btnSave.PerformClick()
        Assert.NotNull(Shown("frmCounts"))
    End Sub

    ''' <summary>Total counts 50, 20, 10 obese 1-3 and 100 overweight of 500 employees.</summary>
    Friend Shared Sub EnterCounts()
        With frmCounts.DefInstance
            ' Index 1 means totals are entered by hand; 180 of the 500 employees are obese or
            ' overweight.
            .lstOCOption.SelectedIndex = 1
            Enter(.txtOCCount_Ob1_1, "50")
            Enter(.txtOCCount_Ob2_1, "20")
            Enter(.txtOCCount_Ob3_1, "10")
            Enter(.txtOCCount_OW_1, "100")
            Enter(.txtECCountEmpty, "500")
            .btnSave.PerformClick()
        End With
    End Sub

    ''' <summary>Total wages $15 without and $20 with benefits, 60% with benefits.</summary>
    Friend Shared Sub EnterWages()
        With frmWageBen.DefInstance
            ' Index 1 means wages and the benefits share are entered by hand; saving opens
            ' frmOutput.
            .lstHWOption.SelectedIndex = 1
            .lstPBOption.SelectedIndex = 1
            Enter(.txtHWReportCount1a, "15")
            Enter(.txtHWReportCount1b, "20")
            Enter(.txtPBReportCount1, "60")
            .btnSave.PerformClick()
        End With
    End Sub

    Friend Shared Sub EnterAll()
        ' The order matters, because each Save opens the next form that the following step fills
        ' in.
        PickIndustryAndState()
        EnterCounts()
        EnterWages()
    End Sub

    <Fact>
    Public Sub EnteredCountsAndWages_ReachTheCostTable()
        Using dlg As New Dialogs
            EnterAll()
            Assert.Empty(dlg.Seen)
        End Using
        Assert.Equal(3, dsObesity.Tables("InIndustry").Rows(1)(1))
        Assert.Equal(5, dsObesity.Tables("InState").Rows(1)(1))
        Dim frm As frmOutput = frmOutput.DefInstance
        Assert.True(frm.Visible)
        ' Medical: employees with benefits (60%) times the cost per head, e.g. obese 1: 30 * 900.
        Dim med As ListViewItem = frm.lvwCosts.Items(0)
        ' Columns are overweight, obese 1-3 and total: 60 * 350, 30 * 900, 12 * 1,700 and 6 *
        ' 2,900.
        Assert.Equal({"$21,000", "$27,000", "$20,400", "$17,400", "$85,800"}, {med.SubItems(1).Text, med.SubItems(2).Text, med.SubItems(3).Text, med.SubItems(4).Text, med.SubItems(5).Text})
        ' Work loss for obese 1: 50 * 1.5 days * 8 hours * (0.4 * 15 + 0.6 * (20 + 6.60)) = 13,176.
        Assert.Equal("$13,200", frm.lvwCosts.Items(3).SubItems(2).Text)
        ' Both scenarios default to 50% of all 180 employees.
        Assert.Equal("90", frm.txtNumParts1.Text)
        Assert.Equal("90", frm.txtNumParts2.Text)
    End Sub

    <Fact>
    Public Sub WorkLossShares_AreSharesOfDollars_NotOfDays()
        Using dlg As New Dialogs
            PickIndustryAndState()
            With frmCounts.DefInstance
                ' Index 2 enters counts by sex, with 50 obese 1 men and 50 overweight women.
                .lstOCOption.SelectedIndex = 2
                Enter(.txtOCCount_Ob1_1, "50")
                Enter(.txtOCCount_OW_2, "50")
                Enter(.txtECCountEmpty, "500")
                .btnSave.PerformClick()
            End With
            With frmWageBen.DefInstance
                ' Index 2 enters wages by sex, with the women's pay at three times the men's.
                .lstHWOption.SelectedIndex = 2
                .lstPBOption.SelectedIndex = 1
                Enter(.txtHWReportCount1a, "10")
                Enter(.txtHWReportCount1b, "10")
                Enter(.txtHWReportCount2a, "30")
                Enter(.txtHWReportCount2b, "30")
                Enter(.txtPBReportCount1, "60")
                .btnSave.PerformClick()
            End With
            Assert.Empty(dlg.Seen)
        End Using
        ' 25 overweight women's days at three times the men's pay cost what 75 obese 1 men's days do.
        Dim shares As ListViewItem = frmOutput.DefInstance.lvwCosts.Items(4)
        ' Item 5 holds days and item 4 holds the shares of cost.
        Assert.Equal("  25 days", frmOutput.DefInstance.lvwCosts.Items(5).SubItems(1).Text)
        Assert.Equal({"[50%]", "[50%]", "[0%]", "[0%]"}, {shares.SubItems(1).Text, shares.SubItems(2).Text, shares.SubItems(3).Text, shares.SubItems(4).Text})
    End Sub

    <Fact>
    Public Sub DontKnowCounts_AreEstimatedFromIndustryOrStatePrevalence()
        Using dlg As New Dialogs
            PickIndustryAndState()
            With frmCounts.DefInstance
                ' Index 0 is Don't Know for both counts: the obese and overweight counts are
                ' estimated from the employee count.
                .lstOCOption.SelectedIndex = 0
                .lstECOption.SelectedIndex = 0
                Enter(.txtECCount1, "1000")
                ' Industry prevalence gives 170 obese 1 and 350 overweight per 1,000 employees.
                Assert.Equal("170", .txtOCCount_Ob1_1.Text)
                Assert.Equal("350", .txtOCCount_OW_1.Text)
                ' Switching to state prevalence recalculates the box at once, to 190.
                .optbtnState.Checked = True
                Assert.Equal("190", .txtOCCount_Ob1_1.Text)
                .btnSave.PerformClick()
            End With
            Assert.Empty(dlg.Seen)
        End Using
        ' The chosen source is stored along with the estimated counts.
        Assert.Equal("State", dsObesity.Tables("InPrevSource").Rows(1)(1))
        Assert.Equal(190L, dsObesity.Tables("InCountTotal_Ob1").Rows(1)(1))
        Assert.Equal(1000L, dsObesity.Tables("InEmpCountTotal").Rows(1)(1))
        Assert.NotNull(Shown("frmWageBen"))
    End Sub

    <Fact>
    Public Sub DontKnowWages_UseTheIndustryAverages()
        Using dlg As New Dialogs
            PickIndustryAndState()
            EnterCounts()
            With frmWageBen.DefInstance
                .lstHWOption.SelectedIndex = 0
                ' Index 0 is Don't Know for wages and for the benefits share.
                .lstPBOption.SelectedIndex = 0
                ' 20.00 * 1.1141 from TableHourlyWageWtdAvg; 0.6 of employees with benefits.
                Assert.Equal("22.28", .txtHWReportCount1a.Text)
                Assert.Equal("60", .txtPBReportCount1.Text)
                .btnSave.PerformClick()
            End With
            Assert.Empty(dlg.Seen)
        End Using
        ' The Don't Know pick is stored as 0, and the default wage is stored with it.
        Assert.Equal(0, dsObesity.Tables("InHourlyWagePick").Rows(1)(1))
        Assert.Equal(22.28, CDbl(dsObesity.Tables("InHourlyWagesNoBens").Rows(1)(1)), 2)
        Assert.True(frmOutput.DefInstance.Visible)
    End Sub

    <Fact>
    Public Sub BackAndReturnToMain_KeepWhatWasStored()
        Using dlg As New Dialogs
            EnterAll()
            frmOutput.DefInstance.Close()
            frmWageBen.DefInstance.Show()
            ' Reopened, frmWageBen shows the stored $15 with two decimals.
            Assert.Equal("15.00", frmWageBen.DefInstance.txtHWReportCount1a.Text)
            ' Each Back shows the earlier form with its stored entries, so no input is re-entered.
            frmWageBen.DefInstance.btnBack.PerformClick()
            Assert.Equal("50", frmCounts.DefInstance.txtOCCount_Ob1_1.Text)
            Assert.Equal("500", frmCounts.DefInstance.txtECCountEmpty.Text)
            frmCounts.DefInstance.btnBack.PerformClick()
            Assert.Equal(5, frmState.DefInstance.lstStates.SelectedIndex)
            frmState.DefInstance.btnCancel.PerformClick()
            Assert.Equal(3, frmIndustry.DefInstance.lstIndustries.SelectedIndex)
            frmIndustry.DefInstance.btnReturnToMain.PerformClick()
            Assert.NotNull(Shown("frmSwitchboard"))
            ' Moving back through the forms raises no message.
            Assert.Empty(dlg.Seen)
        End Using
    End Sub

End Class
