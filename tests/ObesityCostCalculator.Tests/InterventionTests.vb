''' <summary>
''' frmOutput's intervention module, opened through the wizard, as the boxes are typed into and left.
''' </summary>
Public Class InterventionTests

    ''' <summary>
    ''' The output form left open by the wizard run in the constructor; each test types into its
    ''' boxes and reads its results.
    ''' </summary>
    Private frm As frmOutput

    Public Sub New()
        ' LoadData resets the inputs first, so every test starts from the same state and nothing
        ' is carried over from an earlier test.
        LoadData()
        Using dlg As New Dialogs
            ' EnterAll runs the whole wizard: industry 3, state 5, counts of 50, 20 and 10 obese
            ' and 100 overweight out of 500, and $15/$20 wages with 60% of employees on benefits.
            ' Any messages it raises are caught by the surrounding Dialogs scope.
            WizardTests.EnterAll()
        End Using
        ' DefInstance is read only after the wizard, because frmWageBen's last Save is what opens
        ' frmOutput.
        frm = frmOutput.DefInstance
    End Sub

    <Fact>
    Public Sub TwoScenarios_AreRecalculatedAsEachBoxIsLeft()
        Using dlg As New Dialogs
            ' Scenario 1: obese 1 at 40%, $200 then $100 for 3 years, 10 lbs for 5 years, in total.
            frm.cboTargetPop1.SelectedIndex = 2
            ' Enter types the value and leaves the box, and leaving is what makes the scenario
            ' recalculate. Setting Text alone would not show the recalculation this test checks.
            Enter(frm.txtPartRate1, "40")
            Enter(frm.txtIntnCost1_1, "200")
            Enter(frm.txtIntnCost1_2, "100")
            Enter(frm.txtYrsCost1, "3")
            Enter(frm.txtWtLoss1_1, "10")
            Enter(frm.txtWtLoss1_2, "10")
            Enter(frm.txtYrsEffect1, "5")
            frm.cboCBAUnit1.SelectedIndex = 1
            ' Scenario 2: all at 50%, 5% of weight, a 20% copay and a work day lost in year 1.
            frm.chkWtLoss2.Checked = False
            Enter(frm.txtWtLossPct2_1, "5")
            Enter(frm.txtWtLossPct2_2, "5")
            Enter(frm.txtIntnCost2_1, "300")
            Enter(frm.txtIntnCopay2, "20")
            Enter(frm.txtWorkDaysLost2_1, "1")
            ' Every value above is within its bounds, so no message should have been shown.
            Assert.Empty(dlg.Seen)
        End Using
        ' 40% of the 50 obese 1 employees gives 20 participants.
        Assert.Equal("20", frm.txtNumParts1.Text)
        ' 20 participants * $200 in year 1 and * $100 after.
        Assert.Equal("$4,000", frm.txtIntnCostIntnOnly1_1.Text)
        Assert.Equal("$2,000", frm.txtIntnCostIntnOnly1_2.Text)
        Assert.StartsWith("Yes", frm.txtROIMed1.Text)
        ' Rates are stored divided by 100, so 40 becomes 0.4. Row 1, column 1 of each input table
        ' holds the value.
        Assert.Equal(0.4, CDbl(dsObesity.Tables("InScen1IntnPartRate").Rows(1)(1)), 5)
        ' The year 1 loss of 10 is stored as 0.1.
        Assert.Equal(0.1, CDbl(dsObesity.Tables("InScen1IntnWgtNumberLoss_Yr1").Rows(1)(1)), 5)
        Assert.Equal(3, dsObesity.Tables("InScen1IntnYrsCosts").Rows(1)(1))
        Assert.Equal(2, dsObesity.Tables("InScen1IntnTargetPop").Rows(1)(1))
        ' $300 less the 20% copay per participant; work loss adds a day's compensation.
        Assert.Equal("90", frm.txtNumParts2.Text)
        ' $300 less the 20% copay is $240.
        Assert.Equal("$240", frm.txtIntnCostIntnOnly2_1.Text)
        Assert.True(CDbl(frm.txtIntnCostAll2_1.Text) > 240)
        Assert.Equal("Percent", dsObesity.Tables("InScen2IntnWgtMeasure").Rows(1)(1))
        Assert.False(frm.txtWtLoss2_1.Enabled)
        Assert.True(frm.txtWtLossPct2_1.Enabled)
        ' Savings with work loss exceed medical savings alone.
        Assert.True(CDbl(frm.txtIntnSaveAll2_1.Text.Split(" "c)(0)) > CDbl(frm.txtIntnSaveMed2_1.Text.Split(" "c)(0)))
        ' Keeps scenario 1's medical saving in pounds so it can be compared after the unit switch.
        Dim sLbs As String = frm.txtIntnSaveMed1_1.Text
        ' Switching to kgs makes the entered 10 count as kilograms, a larger loss, so the saving
        ' must grow. The unit is shared by both scenarios' labels.
        frm.cboWtLossUnit.SelectedIndex = 1
        Assert.Equal("kgs", dsObesity.Tables("InIntnWgtUnit").Rows(1)(1))
        Assert.Equal("kgs", frm.lblWtLossUnit2_2.Text)
        ' Only the number before the first space is compared, because the box also shows text
        ' after it.
        Assert.True(CDbl(frm.txtIntnSaveMed1_1.Text.Split(" "c)(0)) > CDbl(sLbs.Split(" "c)(0)))
    End Sub

    <Fact>
    Public Sub NumberBoxes_RefuseLetters_AndListBoxesRefuseTyping()
        ' Refused reports whether the form swallowed the typed key: letters are refused in a
        ' number box and digits pass.
        Assert.True(Refused(frm.txtPartRate1, "a"c))
        Assert.False(Refused(frm.txtPartRate1, "7"c))
        ' A box that already holds a decimal point refuses a second one, while commas are still
        ' let through.
        frm.txtIntnCost1_1.Text = "1.5"
        Assert.True(Refused(frm.txtIntnCost1_1, "."c))
        Assert.False(Refused(frm.txtIntnCost1_1, ","c))
        ' The target-population list takes no typing, but the scenario name box accepts free text.
        Assert.True(Refused(frm.cboTargetPop1, "x"c))
        Assert.False(Refused(frm.cboScenName1, "x"c))
    End Sub

    <Fact>
    Public Sub EmptiedBox_AsksForAllCells_AndBoundsAreKept()
        Using dlg As New Dialogs
            ' Emptying a box shows the "fill in all cells" message (Seen 0) rather than
            ' recalculating.
            Enter(frm.txtYrsCost2, "")
            ' 25 is over the 20-year limit, so the box is set back to 20 (Seen 1).
            Enter(frm.txtYrsCost2, "25")
            ' A 9% discount rate is over its limit, so it is cut to 8. This raises the third
            ' message.
            Enter(frm.txtDiscountRate, "9")
            Assert.StartsWith("Need more information: You must fill in all cells with values before the calculations for Scenario 2", dlg.Seen(0))
            ' The text is compared from the first colon on, so only the message after the title is
            ' checked.
            Assert.StartsWith(": This value must be no more than 20.", dlg.Seen(1).Substring(dlg.Seen(1).IndexOf(":")))
            Assert.Equal(3, dlg.Seen.Count)
        End Using
        Assert.Equal("20", frm.txtYrsCost2.Text)
        Assert.Equal("8", frm.txtDiscountRate.Text)
        ' The stored discount rate is the kept value divided by 100: 8 becomes 0.08.
        Assert.Equal(0.08, CDbl(dsObesity.Tables("InDiscountRate").Rows(1)(1)), 5)
    End Sub

    <Fact>
    Public Sub NoParticipants_ShowsNa_AndWarnsOnlyOnceTheTabIsOpen()
        Using dlg As New Dialogs
            ' Target population is all 180 employees. 0.1% of 180 is 0.18, which gives zero
            ' participants, so savings show n/a.
            Enter(frm.txtPartRate1, "0.1")
            Assert.Equal("n/a", frm.txtIntnSaveMed1_1.Text)
            ' No warning is shown while the intervention tab is not selected.
            Assert.Empty(dlg.Seen)
            frm.tabOutput.SelectedTab = frm.tpgIntn
            ' With the tab open, 0.2% of 180 (0.36) again gives zero participants, and this time
            ' the warning is shown.
            Enter(frm.txtPartRate1, "0.2")
            Assert.StartsWith("Zero participants warning", dlg.Seen(0))
        End Using
        Assert.Equal("n/a", frm.txtROIAll1.Text)
    End Sub

    <Fact>
    Public Sub ResetScenario_PutsOnlyThatScenarioBack()
        Using dlg As New Dialogs
            frm.cboScenName1.Text = "Walking club"
            ' Scenario 2 is given its own changes so the test can show that Reset 1 leaves them
            ' alone.
            frm.cboScenName2.SelectedIndex = 0
            Enter(frm.txtPartRate1, "80")
            frm.cboTargetPop1.SelectedIndex = 3
            Enter(frm.txtPartRate2, "70")
            frm.tabOutput.SelectedTab = frm.tpgIntn
            ' Reset 1 puts scenario 1 back to 50%, target index 0 and the name "Scenario 1", on
            ' screen and in the data set alike.
            frm.btnReset1.PerformClick()
            Assert.Empty(dlg.Seen)
        End Using
        Assert.Equal("50", frm.txtPartRate1.Text)
        Assert.Equal(0, frm.cboTargetPop1.SelectedIndex)
        Assert.Equal("Scenario 1", frm.cboScenName1.Text)
        Assert.Equal(0.5, CDbl(dsObesity.Tables("InScen1IntnPartRate").Rows(1)(1)), 5)
        Assert.Equal(0, dsObesity.Tables("InScen1IntnTargetPop").Rows(1)(1))
        ' The default 50% of all 180 employees gives 90 participants again.
        Assert.Equal("90", frm.txtNumParts1.Text)
        Assert.Equal("70", frm.txtPartRate2.Text)
        Assert.Equal(0.7, CDbl(dsObesity.Tables("InScen2IntnPartRate").Rows(1)(1)), 5)
    End Sub

    <Fact>
    Public Sub EnteredValues_AreShownAgainAfterBackAndForward()
        Using dlg As New Dialogs
            frm.cboScenName2.SelectedIndex = 0
            Enter(frm.txtPartRate2, "30")
            Enter(frm.txtWtLoss2_1, "12")
            Enter(frm.txtWorkDaysLost2_2, "0.5")
            frm.cboCostUnit2.SelectedIndex = 1
            ' Closing the output form and saving frmWageBen again reopens it. The boxes must then
            ' be refilled from the stored inputs, not from the old form.
            frm.Close()
            frmWageBen.DefInstance.Show()
            frmWageBen.DefInstance.btnSave.PerformClick()
            Assert.Empty(dlg.Seen)
        End Using
        ' The form was closed, so DefInstance is read again to get the reopened one.
        frm = frmOutput.DefInstance
        Assert.Equal("30", frm.txtPartRate2.Text)
        Assert.Equal("12", frm.txtWtLoss2_1.Text)
        Assert.Equal("0.5", frm.txtWorkDaysLost2_2.Text)
        Assert.Equal(1, frm.cboCostUnit2.SelectedIndex)
        ' Index 0 of the scenario name list is "Scenario 1", and the chosen name survives the
        ' round trip.
        Assert.Equal("Scenario 1", frm.cboScenName2.Text)
    End Sub

End Class
