' Handles the intervention-input side of frmOutput for two scenarios: it filters keystrokes,
' writes each edited value into its "In…" table of dsObesity, and then recalculates that scenario.
' UpdateIntnCalcs is the one place results are produced. It checks that the scenario's boxes are
' numeric, derives the all-years cost and copay dollars, and picks the weight-loss measure. It
' then fills the cost, savings and ROI boxes from the Calc functions, or writes "n/a" when the
' participant count is zero. Two shared flags control the flow: while bFullyLoaded is False the
' handlers neither store nor recalculate, and bBenTabLoaded, set once the intervention tab is
' opened, turns on the zero-participant warnings. Every handler stores its value first and
' recalculates afterward, so the dataset and the result boxes stay in step.
Option Strict Off
Option Explicit On 
Partial Friend Class frmOutput
	Inherits System.Windows.Forms.Form
	
	
    ''' <summary>
    ''' Recalculates one scenario's results from its boxes. It returns False when a box is not
    ''' numeric, when the participant count is zero, or when a runtime error occurs. It does nothing
    ''' and returns True while bFullyLoaded is False, and also for a scenario number other than 1 or
    ''' 2.
    ''' </summary>
    Private Function UpdateIntnCalcs(ByVal nScenario As Integer) As Boolean
        On Error GoTo ErrHandler
        ' lIntnCostAllYrs is whole-dollar cost over every cost year; nIntnCopayDollars is the
        ' copay share of it, passed to the participant and savings calculations.
        Dim lIntnCostAllYrs As Long, nIntnCopayDollars As Integer
        ' fWtLoss(0) is the first-year weight loss and fWtLoss(1) the value for the following
        ' years, in whichever measure the check box selects.
        Dim strWtLossUnit As String, fWtLoss(1) As Single

        ' The default is True, so the early-out paths (not loaded, unknown scenario) report
        ' success.
        UpdateIntnCalcs = True

        If bFullyLoaded = True Then

            Select Case nScenario
                Case 1:
                    ' All thirteen boxes are tested, including the weight-loss pair not in use.
                    ' IsNumeric rejects empty text, so any blank box jumps to NotReadyToCalc
                    ' before any conversion can fail.
                    If Not IsNumeric(txtDiscountRate.Text) Or Not IsNumeric(txtPartRate1.Text) Or _
                            Not IsNumeric(txtYrsEffect1.Text) Or Not IsNumeric(txtYrsCost1.Text) Or _
                            Not IsNumeric(txtIntnCost1_1.Text) Or Not IsNumeric(txtIntnCost1_2.Text) Or _
                            Not IsNumeric(txtIntnCopay1.Text) Or Not IsNumeric(txtWorkDaysLost1_1.Text) Or _
                            Not IsNumeric(txtWorkDaysLost1_2.Text) Or Not IsNumeric(txtWtLoss1_1.Text) Or _
                            Not IsNumeric(txtWtLoss1_2.Text) Or Not IsNumeric(txtWtLossPct1_1.Text) Or _
                            Not IsNumeric(txtWtLossPct1_2.Text) Then
                        GoTo NotReadyToCalc
                    End If

                    ' The first year is charged at its own cost and each further cost year at the
                    ' second cost. For example, 200, 50 and 3 years give 200 + 50 × 2 = 300, while
                    ' 1 year gives 200. The Double result is rounded into a Long.
                    lIntnCostAllYrs = (CDbl(txtIntnCost1_1.Text) + CDbl(txtIntnCost1_2.Text) * (CDbl(txtYrsCost1.Text) - 1))
                    ' The copay is a percentage of the all-years cost: 10 percent of 300 gives
                    ' CInt(0.1 × 300) = 30 dollars. A result beyond the Integer range raises an
                    ' error that ends in ErrHandler.
                    nIntnCopayDollars = CInt((CDbl(txtIntnCopay1.Text) / 100) * lIntnCostAllYrs)
                    ' When checked, the absolute boxes are used in the unit chosen in
                    ' cboWtLossUnit, which both scenarios share. Otherwise the percentage boxes
                    ' are used with the unit "pct".
                    If chkWtLoss1.CheckState = System.Windows.Forms.CheckState.Checked Then
                        strWtLossUnit = cboWtLossUnit.Text
                        fWtLoss(0) = CSng(txtWtLoss1_1.Text)
                        fWtLoss(1) = CSng(txtWtLoss1_2.Text)
                    Else
                        strWtLossUnit = "pct"
                        fWtLoss(0) = CSng(txtWtLossPct1_1.Text)
                        fWtLoss(1) = CSng(txtWtLossPct1_2.Text)
                    End If
                    ' Runs on every recalculation, so the enabled boxes and the stored weight
                    ' measure always follow the check box.
                    Call UpdateWtLossOptions(1)
                ' Mirrors scenario 1 with the scenario-2 boxes and check box.
                Case 2
                    If Not IsNumeric(txtDiscountRate.Text) Or Not IsNumeric(txtPartRate2.Text) Or _
                            Not IsNumeric(txtYrsEffect2.Text) Or Not IsNumeric(txtYrsCost2.Text) Or _
                            Not IsNumeric(txtIntnCost2_1.Text) Or Not IsNumeric(txtIntnCost2_2.Text) Or _
                            Not IsNumeric(txtIntnCopay2.Text) Or Not IsNumeric(txtWorkDaysLost2_1.Text) Or _
                            Not IsNumeric(txtWorkDaysLost2_2.Text) Or Not IsNumeric(txtWtLoss2_1.Text) Or _
                            Not IsNumeric(txtWtLoss2_2.Text) Or Not IsNumeric(txtWtLossPct2_1.Text) Or _
                            Not IsNumeric(txtWtLossPct2_2.Text) Then
                        GoTo NotReadyToCalc
                    End If

                    lIntnCostAllYrs = (CDbl(txtIntnCost2_1.Text) + CDbl(txtIntnCost2_2.Text) * (CDbl(txtYrsCost2.Text) - 1))
                    nIntnCopayDollars = CInt((CDbl(txtIntnCopay2.Text) / 100) * lIntnCostAllYrs)
                    If chkWtLoss2.CheckState = System.Windows.Forms.CheckState.Checked Then
                        strWtLossUnit = cboWtLossUnit.Text
                        fWtLoss(0) = CSng(txtWtLoss2_1.Text)
                        fWtLoss(1) = CSng(txtWtLoss2_2.Text)
                    Else
                        strWtLossUnit = "pct"
                        fWtLoss(0) = CSng(txtWtLossPct2_1.Text)
                        fWtLoss(1) = CSng(txtWtLossPct2_2.Text)
                    End If
                    Call UpdateWtLossOptions(2)
            End Select

            ' A second Select so that outputs are written only after every input has been
            ' validated and converted above.
            Select Case nScenario
                Case 1:
                    ' Shown with no decimals. The same call is repeated below to decide between
                    ' real results and "n/a".
                    txtNumParts1.Text = FormatNumber(CalcNumParticipants(cboTargetPop1.SelectedIndex, CSng(txtPartRate1.Text), nIntnCopayDollars), 0, TriState.True)

                    If CalcNumParticipants(cboTargetPop1.SelectedIndex, CSng(txtPartRate1.Text), nIntnCopayDollars) <> 0 Then
                        'intervention costs in INTN COST TAB
                        txtIntnCostIntnOnly1_1.Text = FormatCurrency(AutoRnd(CalcIntnImplCosts(cboTargetPop1.SelectedIndex, _
                                CSng(txtPartRate1.Text), CInt(txtIntnCost1_1.Text), CInt(txtIntnCopay1.Text), _
                                cboCBAUnit1.SelectedIndex, cboCostUnit1.SelectedIndex)), 0, TriState.True, TriState.True)
                        ' The second cost box applies only when costs run past the first year.
                        ' With one cost year, the later-years cost shows $0.
                        If CInt(txtYrsCost1.Text) > 1 Then
                            txtIntnCostIntnOnly1_2.Text = FormatCurrency(AutoRnd(CalcIntnImplCosts(cboTargetPop1.SelectedIndex, _
                                       CSng(txtPartRate1.Text), CInt(txtIntnCost1_2.Text), CInt(txtIntnCopay1.Text), _
                                       cboCBAUnit1.SelectedIndex, cboCostUnit1.SelectedIndex)), 0, TriState.True, TriState.True)
                        Else
                            txtIntnCostIntnOnly1_2.Text = FormatCurrency(0, 0, TriState.True, TriState.True)
                        End If
                        ' Unlike the implementation-only cost, this also takes the year's work
                        ' days lost. Both cost calls pass the copay as the entered percentage, not
                        ' as nIntnCopayDollars.
                        txtIntnCostAll1_1.Text = FormatCurrency(AutoRnd(CalcIntnAllCosts(cboTargetPop1.SelectedIndex, _
                                CSng(txtPartRate1.Text), CInt(txtIntnCost1_1.Text), CInt(txtIntnCopay1.Text), _
                                CSng(txtWorkDaysLost1_1.Text), cboCBAUnit1.SelectedIndex, cboCostUnit1.SelectedIndex)), 0, TriState.True, TriState.True)
                        ' Same one-year test as the implementation cost above.
                        If CInt(txtYrsCost1.Text) > 1 Then
                            txtIntnCostAll1_2.Text = FormatCurrency(AutoRnd(CalcIntnAllCosts(cboTargetPop1.SelectedIndex, _
                                       CSng(txtPartRate1.Text), CInt(txtIntnCost1_2.Text), CInt(txtIntnCopay1.Text), _
                                       CSng(txtWorkDaysLost1_2.Text), cboCBAUnit1.SelectedIndex, cboCostUnit1.SelectedIndex)), 0, TriState.True, TriState.True)
                        Else
                            txtIntnCostAll1_2.Text = FormatCurrency(0, 0, TriState.True, TriState.True)
                        End If

                        'medical savings in INTERVENTION OUTCOMES TAB
                        txtIntnSaveMed1_1.Text = FormatCurrency(AutoRnd(CalcIntnSaveMed(cboTargetPop1.SelectedIndex, _
                                 CSng(txtPartRate1.Text), nIntnCopayDollars, dtIntnCosts1, cboCBAUnit1.SelectedIndex, strWtLossUnit, fWtLoss(0), "Number")), 0, TriState.True, TriState.True) & _
                                 " (" & FormatNumber(CalcIntnSaveMed(cboTargetPop1.SelectedIndex, _
                                 CSng(txtPartRate1.Text), nIntnCopayDollars, dtIntnCosts1, cboCBAUnit1.SelectedIndex, strWtLossUnit, fWtLoss(0), "Percent") / 100, -1, TriState.True, TriState.False) & "%)"
                        ' Later-year savings use fWtLoss(1) and depend on the years of effect, not
                        ' the years of cost.
                        If CInt(txtYrsEffect1.Text) > 1 Then
                            ' Each savings box shows the "Number" result as rounded currency, then
                            ' the "Percent" result divided by 100 in parentheses with the locale's
                            ' default decimals. A Percent result of 1250 shows as "(12.50%)" under
                            ' two default digits.
                            txtIntnSaveMed1_2.Text = FormatCurrency(AutoRnd(CalcIntnSaveMed(cboTargetPop1.SelectedIndex, _
                                     CSng(txtPartRate1.Text), nIntnCopayDollars, dtIntnCosts1, cboCBAUnit1.SelectedIndex, strWtLossUnit, fWtLoss(1), "Number")), 0, TriState.True, TriState.True) & _
                                     " (" & FormatNumber(CalcIntnSaveMed(cboTargetPop1.SelectedIndex, _
                                     CSng(txtPartRate1.Text), nIntnCopayDollars, dtIntnCosts1, cboCBAUnit1.SelectedIndex, strWtLossUnit, fWtLoss(1), "Percent") / 100, -1, TriState.True, TriState.False) & "%)"
                        Else
                            ' With a single year of effect, the later-years savings are $0.
                            txtIntnSaveMed1_2.Text = FormatCurrency(0, 0, TriState.True, TriState.True)
                        End If
                        ' Same layout as the medical savings, using CalcIntnSaveAll with the
                        ' first-year weight loss.
                        txtIntnSaveAll1_1.Text = FormatCurrency(AutoRnd(CalcIntnSaveAll(cboTargetPop1.SelectedIndex, _
                             CSng(txtPartRate1.Text), nIntnCopayDollars, dtIntnCosts1, cboCBAUnit1.SelectedIndex, strWtLossUnit, fWtLoss(0), "Number")), 0, TriState.True, TriState.True) & _
                             " (" & FormatNumber(CalcIntnSaveAll(cboTargetPop1.SelectedIndex, _
                             CSng(txtPartRate1.Text), nIntnCopayDollars, dtIntnCosts1, cboCBAUnit1.SelectedIndex, strWtLossUnit, fWtLoss(0), "Percent") / 100, -1, TriState.True, TriState.False) & "%)"
                        ' Same years-of-effect test as the medical savings.
                        If CInt(txtYrsEffect1.Text) > 1 Then
                            txtIntnSaveAll1_2.Text = FormatCurrency(AutoRnd(CalcIntnSaveAll(cboTargetPop1.SelectedIndex, _
                                 CSng(txtPartRate1.Text), nIntnCopayDollars, dtIntnCosts1, cboCBAUnit1.SelectedIndex, strWtLossUnit, fWtLoss(1), "Number")), 0, TriState.True, TriState.True) & _
                                 " (" & FormatNumber(CalcIntnSaveAll(cboTargetPop1.SelectedIndex, _
                                 CSng(txtPartRate1.Text), nIntnCopayDollars, dtIntnCosts1, cboCBAUnit1.SelectedIndex, strWtLossUnit, fWtLoss(1), "Percent") / 100, -1, TriState.True, TriState.False) & "%)"
                        Else
                            txtIntnSaveAll1_2.Text = FormatCurrency(0, 0, TriState.True, TriState.True)
                        End If
                        'ROI totals in INTERVENTION OUTCOMES TAB
                        txtROIMed1.Text = CalcROIMed(nIntnCopayDollars, CInt(txtIntnCopay1.Text), _
                                cboTargetPop1.SelectedIndex, CInt(txtIntnCost1_1.Text), CInt(txtIntnCost1_2.Text), _
                                strWtLossUnit, fWtLoss(0), fWtLoss(1), CSng(txtPartRate1.Text), dtIntnCosts1, _
                                CInt(txtYrsCost1.Text), CInt(txtYrsEffect1.Text), cboCBAUnit1.SelectedIndex, cboCostUnit1.SelectedIndex, nScenario)
                        ' Both ROI results go into their boxes as returned. The all-costs version
                        ' also receives both years' work days lost. Both get the copay in dollars
                        ' and in percent, both cost years, both weight values, both year counts
                        ' and the scenario number.
                        txtROIAll1.Text = CalcROIAll(nIntnCopayDollars, CInt(txtIntnCopay1.Text), _
                                        cboTargetPop1.SelectedIndex, CInt(txtIntnCost1_1.Text), CInt(txtIntnCost1_2.Text), _
                                        CSng(txtWorkDaysLost1_1.Text), CSng(txtWorkDaysLost1_2.Text), strWtLossUnit, fWtLoss(0), fWtLoss(1), CSng(txtPartRate1.Text), dtIntnCosts1, _
                                        CInt(txtYrsCost1.Text), CInt(txtYrsEffect1.Text), cboCBAUnit1.SelectedIndex, cboCostUnit1.SelectedIndex, nScenario)
                    Else
                        ' With zero participants, every cost, savings and ROI box of the scenario
                        ' shows "n/a", while txtNumParts1 keeps showing 0.
                        txtIntnCostIntnOnly1_1.Text = "n/a"
                        txtIntnCostIntnOnly1_2.Text = "n/a"
                        txtIntnCostAll1_1.Text = "n/a"
                        txtIntnCostAll1_2.Text = "n/a"

                        txtIntnSaveMed1_1.Text = "n/a"
                        txtIntnSaveMed1_2.Text = "n/a"
                        txtIntnSaveAll1_1.Text = "n/a"
                        txtIntnSaveAll1_2.Text = "n/a"

                        txtROIMed1.Text = "n/a"
                        txtROIAll1.Text = "n/a"
                        ' Warnings appear only after the intervention tab has been opened, so
                        ' recalculations triggered earlier stay silent.
                        If bBenTabLoaded = True Then
                            ' Below 100 percent the user can still raise the rate, so focus moves
                            ' to the rate box. At 100 percent only the target population can
                            ' change.
                            If CSng(txtPartRate1.Text) < 100 Then
                                MessageBox.Show("Based on the entered participation rate and selected target population, " & _
                                                "the calculator estimates that you will have less than 1 participant " & _
                                                "in this intervention, therefore it cannot calculate total outcomes " & _
                                                "for this scenario.  Only with a higher participation rate will " & _
                                                "you be able to calculate outcomes for this target population.", _
                                                "Zero participants warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                txtPartRate1.Select()
                            Else
                                ' Index 0 is the population the last message names as "All
                                ' overweight and obese". When it is already selected, nothing more
                                ' can be changed, so the message only informs.
                                If cboTargetPop1.SelectedIndex = 0 Then
                                    MessageBox.Show("Based on the population that you defined, the calculator estimates " & _
                                                    "that you will have less than 1 participant in this intervention" & _
                                                    " even with 100% participation, therefore it cannot calculate" & _
                                                    " outcomes for this scenario.", "Zero participants warning", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Else
                                    MessageBox.Show("Based on the population that you defined, the calculator estimates " & _
                                                    "that you will have less than 1 participant in this intervention " & _
                                                    "even with 100% participation, therefore it cannot calculate " & _
                                                    "outcomes for this scenario.  The calculator will change the " & _
                                                    "targeted population to ""All overweight and obese"" so that more " & _
                                                    "potential participants can be included.", "Zero participants warning", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ' This differs from the current index, so
                                    ' IntnCombo_SelectedIndexChanged fires while bFullyLoaded is
                                    ' True. It stores 0 and calls UpdateIntnCalcs(1) again. If
                                    ' that also yields zero participants, the nested call shows
                                    ' the index-0 message and stops, because the index is already
                                    ' 0.
                                    cboTargetPop1.SelectedIndex = 0
                                End If

                            End If

                        End If

                        ' False tells callers the scenario has no results.
                        UpdateIntnCalcs = False
                        Exit Function
                    End If
                ' Same steps as scenario 1, using the scenario-2 boxes and dtIntnCosts2.
                Case 2
                    txtNumParts2.Text = FormatNumber(CalcNumParticipants(cboTargetPop2.SelectedIndex, CSng(txtPartRate2.Text), nIntnCopayDollars), 0, TriState.True)
                    If CalcNumParticipants(cboTargetPop2.SelectedIndex, CSng(txtPartRate2.Text), nIntnCopayDollars) <> "0" Then
                        'intervention costs in INTN COST TAB
                        txtIntnCostIntnOnly2_1.Text = FormatCurrency(AutoRnd(CalcIntnImplCosts(cboTargetPop2.SelectedIndex, _
                                CSng(txtPartRate2.Text), CInt(txtIntnCost2_1.Text), CInt(txtIntnCopay2.Text), _
                                cboCBAUnit2.SelectedIndex, cboCostUnit2.SelectedIndex)), 0, TriState.True, TriState.True)
                        If CInt(txtYrsCost2.Text) > 1 Then
                            txtIntnCostIntnOnly2_2.Text = FormatCurrency(AutoRnd(CalcIntnImplCosts(cboTargetPop2.SelectedIndex, _
                                       CSng(txtPartRate2.Text), CInt(txtIntnCost2_2.Text), CInt(txtIntnCopay2.Text), _
                                       cboCBAUnit2.SelectedIndex, cboCostUnit2.SelectedIndex)), 0, TriState.True, TriState.True)
                        Else
                            txtIntnCostIntnOnly2_2.Text = FormatCurrency(0, 0, TriState.True, TriState.True)
                        End If
                        txtIntnCostAll2_1.Text = FormatCurrency(AutoRnd(CalcIntnAllCosts(cboTargetPop2.SelectedIndex, _
                                CSng(txtPartRate2.Text), CInt(txtIntnCost2_1.Text), CInt(txtIntnCopay2.Text), _
                                CSng(txtWorkDaysLost2_1.Text), cboCBAUnit2.SelectedIndex, cboCostUnit2.SelectedIndex)), 0, TriState.True, TriState.True)
                        If CInt(txtYrsCost2.Text) > 1 Then
                            txtIntnCostAll2_2.Text = FormatCurrency(AutoRnd(CalcIntnAllCosts(cboTargetPop2.SelectedIndex, _
                                       CSng(txtPartRate2.Text), CInt(txtIntnCost2_2.Text), CInt(txtIntnCopay2.Text), _
                                       CSng(txtWorkDaysLost2_2.Text), cboCBAUnit2.SelectedIndex, cboCostUnit2.SelectedIndex)), 0, TriState.True, TriState.True)
                        Else
                            txtIntnCostAll2_2.Text = FormatCurrency(0, 0, TriState.True, TriState.True)
                        End If

                        'medical savings in INTERVENTION OUTCOMES TAB
                        txtIntnSaveMed2_1.Text = FormatCurrency(AutoRnd(CalcIntnSaveMed(cboTargetPop2.SelectedIndex, _
                                 CSng(txtPartRate2.Text), nIntnCopayDollars, dtIntnCosts2, cboCBAUnit2.SelectedIndex, strWtLossUnit, fWtLoss(0), "Number")), 0, TriState.True, TriState.True) & _
                                 " (" & FormatNumber(CalcIntnSaveMed(cboTargetPop2.SelectedIndex, _
                                 CSng(txtPartRate2.Text), nIntnCopayDollars, dtIntnCosts2, cboCBAUnit2.SelectedIndex, strWtLossUnit, fWtLoss(0), "Percent") / 100, -1, TriState.True, TriState.False) & "%)"
                        If CInt(txtYrsEffect2.Text) > 1 Then
                            txtIntnSaveMed2_2.Text = FormatCurrency(AutoRnd(CalcIntnSaveMed(cboTargetPop2.SelectedIndex, _
                                     CSng(txtPartRate2.Text), nIntnCopayDollars, dtIntnCosts2, cboCBAUnit2.SelectedIndex, strWtLossUnit, fWtLoss(1), "Number")), 0, TriState.True, TriState.True) & _
                                     " (" & FormatNumber(CalcIntnSaveMed(cboTargetPop2.SelectedIndex, _
                                     CSng(txtPartRate2.Text), nIntnCopayDollars, dtIntnCosts2, cboCBAUnit2.SelectedIndex, strWtLossUnit, fWtLoss(1), "Percent") / 100, -1, TriState.True, TriState.False) & "%)"
                        Else
                            txtIntnSaveMed2_2.Text = FormatCurrency(0, 0, TriState.True, TriState.True)
                        End If
                        txtIntnSaveAll2_1.Text = FormatCurrency(AutoRnd(CalcIntnSaveAll(cboTargetPop2.SelectedIndex, _
                             CSng(txtPartRate2.Text), nIntnCopayDollars, dtIntnCosts2, cboCBAUnit2.SelectedIndex, strWtLossUnit, fWtLoss(0), "Number")), 0, TriState.True, TriState.True) & _
                             " (" & FormatNumber(CalcIntnSaveAll(cboTargetPop2.SelectedIndex, _
                             CSng(txtPartRate2.Text), nIntnCopayDollars, dtIntnCosts2, cboCBAUnit2.SelectedIndex, strWtLossUnit, fWtLoss(0), "Percent") / 100, -1, TriState.True, TriState.False) & "%)"
                        If CInt(txtYrsEffect2.Text) > 1 Then
                            txtIntnSaveAll2_2.Text = FormatCurrency(AutoRnd(CalcIntnSaveAll(cboTargetPop2.SelectedIndex, _
                                 CSng(txtPartRate2.Text), nIntnCopayDollars, dtIntnCosts2, cboCBAUnit2.SelectedIndex, strWtLossUnit, fWtLoss(1), "Number")), 0, TriState.True, TriState.True) & _
                                 " (" & FormatNumber(CalcIntnSaveAll(cboTargetPop2.SelectedIndex, _
                                 CSng(txtPartRate2.Text), nIntnCopayDollars, dtIntnCosts2, cboCBAUnit2.SelectedIndex, strWtLossUnit, fWtLoss(1), "Percent") / 100, -1, TriState.True, TriState.False) & "%)"
                        Else
                            txtIntnSaveAll2_2.Text = FormatCurrency(0, 0, TriState.True, TriState.True)
                        End If

                        'ROI totals in INTERVENTION OUTCOMES TAB
                        txtROIMed2.Text = CalcROIMed(nIntnCopayDollars, CInt(txtIntnCopay2.Text), _
                                cboTargetPop2.SelectedIndex, CInt(txtIntnCost2_1.Text), CInt(txtIntnCost2_2.Text), _
                                strWtLossUnit, fWtLoss(0), fWtLoss(1), CSng(txtPartRate2.Text), dtIntnCosts2, _
                                CInt(txtYrsCost2.Text), CInt(txtYrsEffect2.Text), cboCBAUnit2.SelectedIndex, cboCostUnit2.SelectedIndex, nScenario)
                        txtROIAll2.Text = CalcROIAll(nIntnCopayDollars, CInt(txtIntnCopay2.Text), _
                                        cboTargetPop2.SelectedIndex, CInt(txtIntnCost2_1.Text), CInt(txtIntnCost2_2.Text), _
                                        CSng(txtWorkDaysLost2_1.Text), CSng(txtWorkDaysLost2_2.Text), strWtLossUnit, fWtLoss(0), fWtLoss(1), CSng(txtPartRate2.Text), dtIntnCosts2, _
                                        CInt(txtYrsCost2.Text), CInt(txtYrsEffect2.Text), cboCBAUnit2.SelectedIndex, cboCostUnit2.SelectedIndex, nScenario)

                    Else
                        txtIntnCostIntnOnly2_1.Text = "n/a"
                        txtIntnCostIntnOnly2_2.Text = "n/a"
                        txtIntnCostAll2_1.Text = "n/a"
                        txtIntnCostAll2_2.Text = "n/a"

                        txtIntnSaveMed2_1.Text = "n/a"
                        txtIntnSaveMed2_2.Text = "n/a"
                        txtIntnSaveAll2_1.Text = "n/a"
                        txtIntnSaveAll2_2.Text = "n/a"

                        txtROIMed2.Text = "n/a"
                        txtROIAll2.Text = "n/a"
                        If bBenTabLoaded = True Then
                            If CSng(txtPartRate2.Text) < 100 Then
                                MessageBox.Show("Based on the entered participation rate and selected target population, " & _
                                                "the calculator estimates that you will have less than 1 participant " & _
                                                "in this intervention, therefore it cannot calculate total outcomes " & _
                                                "for this scenario.  Only with a higher participation rate will " & _
                                                "you be able to calculate outcomes for this target population.", _
                                                "Zero participants warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                txtPartRate2.Select()
                            Else
                                If cboTargetPop2.SelectedIndex = 0 Then
                                    MessageBox.Show("Based on the population that you defined, the calculator estimates " & _
                                                    "that you will have less than 1 participant in this intervention" & _
                                                    " even with 100% participation, therefore it cannot calculate" & _
                                                    " outcomes for this scenario.", "Zero participants warning", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Else
                                    MessageBox.Show("Based on the population that you defined, the calculator estimates " & _
                                                    "that you will have less than 1 participant in this intervention " & _
                                                    "even with 100% participation, therefore it cannot calculate " & _
                                                    "outcomes for this scenario.  The calculator will change the " & _
                                                    "targeted population to ""All overweight and obese"" so that more " & _
                                                    "potential participants can be included.", "Zero participants warning", _
                                                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ' Same re-entry as scenario 1: the index change stores 0 and
                                    ' recalculates scenario 2 once more.
                                    cboTargetPop2.SelectedIndex = 0
                                End If
                            End If

                        End If
                        UpdateIntnCalcs = False
                        Exit Function
                    End If

            End Select

        End If

        ' Without this exit, a successful run would fall into the labels below and show the
        ' missing-input message.
        Exit Function
' Reached only by the GoTo from the numeric checks; the message names the scenario being
' calculated.
NotReadyToCalc:

        MessageBox.Show("You must fill in all cells with values before the calculations for Scenario " & _
                        nScenario & " can be completed.", "Need more information", MessageBoxButtons.OK, _
                        MessageBoxIcon.Exclamation)
        UpdateIntnCalcs = False
        Exit Function
' Any runtime error in the calculation lands here. One example is CInt on a cost such as 40000,
' which exceeds the Integer range. The error is shown and False is returned.
ErrHandler:
        MessageBox.Show(Err.Description, "UpdateIntnCalcs Error " & Err.Number.ToString, _
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        UpdateIntnCalcs = False
        Exit Function
	End Function

    ''' <summary>
    ''' By the scenario's check box, enables the lb/kg boxes and disables the percentage boxes, or
    ''' the reverse, and stores the measure: "Value" when checked, "Percent" otherwise.
    ''' </summary>
    Private Sub UpdateWtLossOptions(ByVal nScenario As Integer)
        Dim bValue As Boolean

        ' Controls are looked up by built names, so nScenario 2 reaches chkWtLoss2, txtWtLoss2_1
        ' and the other scenario-2 boxes.
        bValue = (CType(FindControl(Me, "chkWtLoss" & nScenario), CheckBox).CheckState = System.Windows.Forms.CheckState.Checked)
        FindControl(Me, "txtWtLoss" & nScenario & "_1").Enabled = bValue
        FindControl(Me, "txtWtLoss" & nScenario & "_2").Enabled = bValue
        FindControl(Me, "txtWtLossPct" & nScenario & "_1").Enabled = Not bValue
        FindControl(Me, "txtWtLossPct" & nScenario & "_2").Enabled = Not bValue
        If bValue Then
            ' As everywhere in this file, an In table keeps its value in row 1, column 1.
            dsObesity.Tables("InScen" & nScenario & "IntnWgtMeasure").Rows(1)(1) = "Value"
        Else
            dsObesity.Tables("InScen" & nScenario & "IntnWgtMeasure").Rows(1)(1) = "Percent"
        End If
    End Sub

    ''' <summary>
    ''' Keeps the numeric boxes to digits, one '.' and one ',', and editing keys. Pasted text can
    ''' still contain anything, which is why UpdateIntnCalcs still tests IsNumeric.
    ''' </summary>
    Private Sub DecimalCheck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscountRate.KeyPress, txtIntnCopay1.KeyPress, txtIntnCopay2.KeyPress, txtIntnCost1_1.KeyPress, txtIntnCost1_2.KeyPress, txtIntnCost2_1.KeyPress, txtIntnCost2_2.KeyPress, txtPartRate1.KeyPress, txtPartRate2.KeyPress, txtWorkDaysLost1_1.KeyPress, txtWorkDaysLost1_2.KeyPress, txtWorkDaysLost2_1.KeyPress, txtWorkDaysLost2_2.KeyPress, txtWtLoss1_1.KeyPress, txtWtLoss1_2.KeyPress, txtWtLoss2_1.KeyPress, txtWtLoss2_2.KeyPress, txtWtLossPct1_1.KeyPress, txtWtLossPct1_2.KeyPress, txtWtLossPct2_1.KeyPress, txtWtLossPct2_2.KeyPress, txtYrsCost1.KeyPress, txtYrsCost2.KeyPress, txtYrsEffect1.KeyPress, txtYrsEffect2.KeyPress

        If Char.IsDigit(e.KeyChar) Then Exit Sub
        Select Case Asc(e.KeyChar)

            ' Enter moves focus to the next control as Tab would, which also raises Leave and so
            ' stores the value. The key itself is swallowed.
            Case 13
                SendKeys.Send("{tab}")
                e.Handled = True

            Case Else
                Select Case CStr(e.KeyChar)

                    Case ".", ","
                        ' One '.' and one ',' are allowed each.
                        If CType(sender, TextBox).Text.IndexOf(e.KeyChar) = -1 Then Exit Sub

                    ' Line feed and Tab characters pass through unchanged.
                    Case Chr(10), Chr(9)
                        Exit Sub

                    Case Chr(8), Chr(22), Chr(24), Chr(3)
                        ' Allow BACKSPACE, CTRL+V, CTRL+X, and CTRL+C.
                        Exit Sub

                End Select
                ' Every key not accepted above, such as letters, '-', or a second '.', is
                ' discarded.
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Stores a left box in its In table, in the unit frmOutput_Load reads back (the rates, weight
    ''' losses and copay shown times 100 are stored divided by 100), then recalculates the scenario,
    ''' or both for the discount rate. A value over the bound its label gives is set back to it.
    ''' </summary>
    Private Sub IntnInput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscountRate.Leave, txtIntnCopay1.Leave, txtIntnCopay2.Leave, txtIntnCost1_1.Leave, txtIntnCost1_2.Leave, txtIntnCost2_1.Leave, txtIntnCost2_2.Leave, txtPartRate1.Leave, txtPartRate2.Leave, txtWorkDaysLost1_1.Leave, txtWorkDaysLost1_2.Leave, txtWorkDaysLost2_1.Leave, txtWorkDaysLost2_2.Leave, txtWtLoss1_1.Leave, txtWtLoss1_2.Leave, txtWtLoss2_1.Leave, txtWtLoss2_2.Leave, txtWtLossPct1_1.Leave, txtWtLossPct1_2.Leave, txtWtLossPct2_1.Leave, txtWtLossPct2_2.Leave, txtYrsCost1.Leave, txtYrsCost2.Leave, txtYrsEffect1.Leave, txtYrsEffect2.Leave
        On Error GoTo ErrHandler
        Dim txt As TextBox = CType(sender, TextBox)
        ' txtWtLoss2_1 is the base name "WtLoss", scenario 2, year 1.
        Dim mName As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(txt.Name, "^txt(\D+)(\d)?(?:_(\d))?$")
        Dim sScen As String = mName.Groups(2).Value
        ' dScale 1 stores the value as typed; dMax 0 means no upper bound is enforced.
        Dim sTable As String, dScale As Double = 1, dMax As Double = 0

        Select Case mName.Groups(1).Value
            Case "DiscountRate"
                sTable = "DiscountRate"
                dScale = 100
                dMax = 8
            Case "PartRate"
                sTable = "PartRate"
                dScale = 100
                dMax = 100
            Case "IntnCopay"
                sTable = "Copay"
                dScale = 100
                dMax = 100
            ' Absolute weight loss is scaled like the percentages but has no upper bound.
            Case "WtLoss"
                sTable = "WgtNumberLoss"
                dScale = 100
            Case "WtLossPct"
                sTable = "WgtPctLoss"
                dScale = 100
                dMax = 100
            Case "IntnCost"
                sTable = "Cost"
            Case "WorkDaysLost"
                sTable = "WorkDaysLost"
            Case "YrsCost"
                sTable = "YrsCosts"
                dMax = 20
            ' YrsEffect is the only handled box left for Case Else.
            Case Else
                sTable = "YrsEffect"
                dMax = 20
        End Select
        ' For example, txtDiscountRate stays "DiscountRate" and is stored in InDiscountRate, while
        ' txtYrsCost2 becomes "Scen2IntnYrsCosts".
        If sScen <> "" Then sTable = "Scen" & sScen & "Intn" & sTable
        ' Year boxes add a suffix: txtIntnCost1_2 ends in table InScen1IntnCost_Yr2.
        If mName.Groups(3).Value <> "" Then sTable = sTable & "_Yr" & mName.Groups(3).Value

        ' Non-numeric text is not stored, so the dataset keeps its previous value. The
        ' recalculation below still runs and reports the missing input.
        If IsNumeric(txt.Text) Then
            ' For example, a participation rate of 150 is reset to 100 and stored as 1, and a
            ' discount rate of 9 is reset to 8 and stored as 0.08.
            If dMax > 0 And CDbl(txt.Text) > dMax Then
                MsgBox("This value must be no more than " & dMax & ".")
                txt.Text = CStr(dMax)
            End If
            ' Typing 50 into txtPartRate1 stores 0.5, the same value btnReset_Click writes
            ' alongside the box text "50".
            dsObesity.Tables("In" & sTable).Rows(1)(1) = CDbl(txt.Text) / dScale
        End If

        ' The discount rate has no scenario digit and feeds both scenarios, so both are
        ' recalculated.
        If sScen = "" Then
            UpdateIntnCalcs(1)
            UpdateIntnCalcs(2)
        Else
            UpdateIntnCalcs(CInt(sScen))
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "IntnInput_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Enter moves focus on as Tab would. All other typing is blocked except in the two
    ''' scenario-name boxes, which accept free text.
    ''' </summary>
    Private Sub IntnCombo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboCBAUnit1.KeyPress, cboCBAUnit2.KeyPress, cboCostUnit1.KeyPress, cboCostUnit2.KeyPress, cboScenName1.KeyPress, cboScenName2.KeyPress, cboTargetPop1.KeyPress, cboTargetPop2.KeyPress, cboWtLossUnit.KeyPress
        If Asc(e.KeyChar) = 13 Then
            SendKeys.Send("{tab}")
            e.Handled = True
        ElseIf Not (sender Is cboScenName1 Or sender Is cboScenName2) Then
            ' These boxes take their value from the list only.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Stores a list pick in its In table and recalculates; does nothing while Load fills the boxes.
    ''' The weight-loss check box also recalculates, which switches its scenario's boxes over.
    ''' </summary>
    Private Sub IntnCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCBAUnit1.SelectedIndexChanged, cboCBAUnit2.SelectedIndexChanged, cboCostUnit1.SelectedIndexChanged, cboCostUnit2.SelectedIndexChanged, cboScenName1.SelectedIndexChanged, cboScenName2.SelectedIndexChanged, cboTargetPop1.SelectedIndexChanged, cboTargetPop2.SelectedIndexChanged, cboWtLossUnit.SelectedIndexChanged, chkWtLoss1.CheckedChanged, chkWtLoss2.CheckedChanged
        On Error GoTo ErrHandler
        If Not bFullyLoaded Then Exit Sub
        Dim ctl As Control = CType(sender, Control)
        ' The scenario comes from the last character of the name: cboTargetPop2 and chkWtLoss2
        ' give 2. cboWtLossUnit gives Val("t") = 0, which its own branch never uses.
        Dim nScenario As Integer = Val(Strings.Right(ctl.Name, 1))

        ' The weight unit is shared by both scenarios, so it is stored once, copied to all four
        ' unit labels, and both scenarios are recalculated.
        If sender Is cboWtLossUnit Then
            dsObesity.Tables("InIntnWgtUnit").Rows(1)(1) = cboWtLossUnit.Text
            lblWtLossUnit1_1.Text = cboWtLossUnit.Text
            lblWtLossUnit1_2.Text = cboWtLossUnit.Text
            lblWtLossUnit2_1.Text = cboWtLossUnit.Text
            lblWtLossUnit2_2.Text = cboWtLossUnit.Text
            UpdateIntnCalcs(1)
            UpdateIntnCalcs(2)
        ElseIf ctl.Name.StartsWith("cboScenName") Then
            ' The scenario name is stored as typed or picked, and no recalculation follows.
            dsObesity.Tables("InScen" & nScenario & "Name").Rows(1)(1) = ctl.Text
        Else
            If ctl.Name.StartsWith("cboTargetPop") Then
                ' The three list settings are stored as list positions. A weight-loss check box
                ' matches none of these names and goes straight to the recalculation.
                dsObesity.Tables("InScen" & nScenario & "IntnTargetPop").Rows(1)(1) = CType(sender, ComboBox).SelectedIndex
            ElseIf ctl.Name.StartsWith("cboCostUnit") Then
                dsObesity.Tables("InScen" & nScenario & "IntnCostUnit").Rows(1)(1) = CType(sender, ComboBox).SelectedIndex
            ElseIf ctl.Name.StartsWith("cboCBAUnit") Then
                dsObesity.Tables("InScen" & nScenario & "IntnCBAUnit").Rows(1)(1) = CType(sender, ComboBox).SelectedIndex
            End If
            UpdateIntnCalcs(nScenario)
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "IntnCombo_SelectedIndexChanged Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub tabOutput_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabOutput.SelectedIndexChanged
        ' From now on UpdateIntnCalcs warns when a scenario has no participants.
        If tabOutput.SelectedTab Is tpgIntn Then bBenTabLoaded = True
    End Sub

    ''' <summary>
    ''' Puts one scenario's inputs back to the values Util.ResetModel gives them, in the dataset and
    ''' in the boxes, and its name back to the one the screen opened with; the other stays.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReset1.Click, btnReset2.Click
        On Error GoTo ErrHandler
        ' btnReset1 resets scenario 1 and any other sender resets scenario 2.
        Dim n As Integer = IIf(sender Is btnReset1, 1, 2)
        Dim s As String = "InScen" & n & "Intn"
        Dim sBox As String

        With dsObesity
            ' strScen1NameTemp and strScen2NameTemp hold the names the screen opened with.
            .Tables("InScen" & n & "Name").Rows(1)(1) = IIf(n = 1, strScen1NameTemp, strScen2NameTemp)
            .Tables(s & "TargetPop").Rows(1)(1) = 0
            ' 0.5 is the stored form of the 50 percent shown in the box below, since rates are
            ' kept divided by 100.
            .Tables(s & "PartRate").Rows(1)(1) = 0.5
            ' "Value" matches the check box being set to Checked below, which selects absolute
            ' weight loss.
            .Tables(s & "WgtMeasure").Rows(1)(1) = "Value"
            .Tables(s & "WgtNumberLoss_Yr1").Rows(1)(1) = 0
            .Tables(s & "WgtNumberLoss_Yr2").Rows(1)(1) = 0
            .Tables(s & "WgtPctLoss_Yr1").Rows(1)(1) = 0
            .Tables(s & "WgtPctLoss_Yr2").Rows(1)(1) = 0
            ' Twenty years of effect, matching the "20" put in the box below; costs also get
            ' twenty years.
            .Tables(s & "YrsEffect").Rows(1)(1) = 20
            .Tables(s & "CostUnit").Rows(1)(1) = 0
            .Tables(s & "Cost_Yr1").Rows(1)(1) = 0
            .Tables(s & "Cost_Yr2").Rows(1)(1) = 0
            .Tables(s & "Copay").Rows(1)(1) = 0
            .Tables(s & "WorkDaysLost_Yr1").Rows(1)(1) = 0
            .Tables(s & "WorkDaysLost_Yr2").Rows(1)(1) = 0
            .Tables(s & "YrsCosts").Rows(1)(1) = 20
            .Tables(s & "CBAUnit").Rows(1)(1) = 0
        End With

        ' The boxes are filled as frmOutput_Load fills them, without recalculating on each change.
        bFullyLoaded = False
        ' The name box is set from the value just written to the dataset.
        FindControl(Me, "cboScenName" & n).Text = dsObesity.Tables("InScen" & n & "Name").Rows(1)(1)
        CType(FindControl(Me, "cboTargetPop" & n), ComboBox).SelectedIndex = 0
        CType(FindControl(Me, "cboCostUnit" & n), ComboBox).SelectedIndex = 0
        CType(FindControl(Me, "cboCBAUnit" & n), ComboBox).SelectedIndex = 0
        ' With bFullyLoaded False, this CheckedChanged and the index changes above return at once,
        ' so nothing is stored or recalculated for each change.
        CType(FindControl(Me, "chkWtLoss" & n), CheckBox).CheckState = System.Windows.Forms.CheckState.Checked
        FindControl(Me, "txtPartRate" & n).Text = "50"
        FindControl(Me, "txtIntnCopay" & n).Text = "0"
        FindControl(Me, "txtYrsEffect" & n).Text = "20"
        FindControl(Me, "txtYrsCost" & n).Text = "20"
        ' Both years of the absolute weight, percentage, cost and work-days boxes go to 0,
        ' matching the zeros written to the dataset.
        For Each sBox In New String() {"txtWtLoss", "txtWtLossPct", "txtIntnCost", "txtWorkDaysLost"}
            FindControl(Me, sBox & n & "_1").Text = "0"
            FindControl(Me, sBox & n & "_2").Text = "0"
        Next
        ' Restored before the single recalculation, so UpdateIntnCalcs does not skip it.
        bFullyLoaded = True

        ' This one call also runs UpdateWtLossOptions, which re-enables the absolute weight boxes
        ' to match the Checked box.
        UpdateIntnCalcs(n)
        Exit Sub
ErrHandler:
        ' Restored on failure as well; otherwise every later list or check-box change and every
        ' recalculation would be skipped.
        bFullyLoaded = True
        MessageBox.Show(Err.Description, "btnReset_Click Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
End Class
