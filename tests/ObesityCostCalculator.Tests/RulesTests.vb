''' <summary>
''' The rules the jobs rest on: frmCounts' and frmWageBen's checks and help, and the cost sums.
''' </summary>
Public Class RulesTests

    Public Sub New()
        LoadData()
    End Sub

    <Fact>
    Public Sub Counts_RefusesZeroCounts_AndFewerEmployeesThanCounted()
        Using dlg As New Dialogs
            WizardTests.PickIndustryAndState()
            With frmCounts.DefInstance
                ' Index 1 means totals are entered by hand.
                .lstOCOption.SelectedIndex = 1
                Enter(.txtECCountEmpty, "500")
                ' With all obese and overweight counts at 0, Save is refused (Seen 0).
                .btnSave.PerformClick()
                Enter(.txtOCCount_Ob1_1, "400")
                Enter(.txtOCCount_OW_1, "200")
                ' 400 + 200 = 600 counted against 500 employees is refused (Seen 1), so frmCounts
                ' stays open.
                .btnSave.PerformClick()
            End With
            Assert.StartsWith("Error!: You entered 0 (zero) obese or overweight employees.", dlg.Seen(0))
            Assert.StartsWith("Error!: You entered fewer total employees than obese or overweight employees.", dlg.Seen(1))
        End Using
        Assert.NotNull(Shown("frmCounts"))
        ' Refused saves store nothing, so the obese 1 total is still 0.
        Assert.Equal(0L, dsObesity.Tables("InCountTotal_Ob1").Rows(1)(1))
    End Sub

    <Fact>
    Public Sub WageBen_ZeroWageAsksFirst_AndHelpButtonsOpenTheirWindows()
        ' "OK" closes the benefits multiplier message and "No" declines saving with a $0 wage.
        Using dlg As New Dialogs("OK", "No")
            WizardTests.PickIndustryAndState()
            WizardTests.EnterCounts()
            With frmWageBen.DefInstance
                ' Index 0 fills in default wages, which is what this help topic explains.
                .lstHWOption.SelectedIndex = 0
                .btnHelpWageNums.PerformClick()
                Dim help As frmHelp = Shown("frmHelp")
                Assert.Equal("Hourly wages and benefits default values", help.lblTopic.Text)
                Assert.True(help.txtText.ReadOnly)
                help.btnClose.PerformClick()
                Assert.Null(Shown("frmHelp"))
                .btnBenMultHelp.PerformClick()
                Assert.StartsWith("What is a benefits multiplier?", dlg.Seen(0))
                ' Switching to wages by hand with nothing typed leaves a $0 wage, which Save warns
                ' about.
                .lstHWOption.SelectedIndex = 1
                .lstPBOption.SelectedIndex = 1
                .btnSave.PerformClick()
                Assert.StartsWith("Warning!: At least one of the entries for hourly wage is equal to $0.", dlg.Seen(1))
                ' After "No" the form stays open.
                Assert.NotNull(Shown("frmWageBen"))
            End With
        End Using
    End Sub

    <Fact>
    Public Sub CostSums_CountOnlyEmployeesWithBenefitsForMedicalCosts()
        ' In t, rows 2 and 3 hold the obese 2 counts of males and females.
        Dim t As DataTable = dsObesity.Tables("InCounts_Ob2")
        ' These picks choose count, benefits-percent and wage options directly in the data set,
        ' without going through the forms.
        dsObesity.Tables("InObeseCountPick").Rows(1)(1) = 2
        dsObesity.Tables("InBenefitsPercentPick").Rows(1)(1) = 1
        dsObesity.Tables("InHourlyWagePick").Rows(1)(1) = 2
        dsObesity.Tables("InBenefitsPercents").Rows(1)(1) = 50
        t.Rows(2)(1) = 40L
        t.Rows(3)(1) = 21L
        ' Males 20 and females CLng(10.5) = 10 with benefits, at 1,700 each.
        Assert.Equal(51000, MedCost(dsObesity.Tables("TableMedCosts_Ob2"), "Ob2"))
        dsObesity.Tables("InHourlyWagesNoBens").Rows(2)(1) = 10
        dsObesity.Tables("InBensHourlyWages").Rows(2)(1) = 20
        dsObesity.Tables("InBensBens").Rows(2)(1) = 10
        ' Males only: 40 * 3 days * 8 hours * (0.5 * 10 + 0.5 * 30).
        Assert.Equal(19200, WorkLossCost(t, dsObesity.Tables("TableWorkLoss_Ob2")))
        ' Days count both sexes, 40 * 3 + 21 * 3 = 183. Only row 2's wages were set, which is why
        ' the cost above is for males only.
        Assert.Equal(183, WorkLossDays(t, dsObesity.Tables("TableWorkLoss_Ob2")))
    End Sub

End Class
