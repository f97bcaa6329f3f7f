' Works out, for a weight-loss intervention, how many employees take part, what each year costs,
' what moving participants down a BMI grid saves, and in which year the discounted running balance
' breaks even or turns negative. CalcROIMed and CalcROIAll run a loop over the years. Each year
' they subtract CalcIntnImplCosts or CalcIntnAllCosts from CalcIntnSaveMed or CalcIntnSaveAll.
' Those functions in turn call CalcNumParticipants, CalcComorbidPrev and the row pickers
' ObeseCountCats and ObeseCountCatsPB. All of them read the shared dsObesity tables and the
' form-level BMI group counts, so these must be loaded before any call. Every function except
' CalcComorbidPrev catches its own errors, shows them in a message box and returns whatever result
' it had assigned, or its type's default.
Partial Friend Class frmOutput

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds up each year's medical saving less the implementation cost, discounted to year 1, for
    ''' at most 21 years. It then reports whether and when the balance changes sign. Savings and
    ''' costs are both asked for in the same nCBAUnit, so the balance is per participant when
    ''' nCBAUnit is 0 and for the whole group otherwise. The result is display text: "No", "Yes (All
    ''' years)", or a break-even or run-out time with one decimal.
    ''' </summary>
    Private Function CalcROIMed(ByVal nIntnCopayDollars As Integer, ByVal nIntnCopay As Integer, ByVal nTargetPop As Integer, ByVal nIntnCost_1 As Integer, ByVal nIntnCost_2 As Integer, ByVal strWtLossForm As String, ByVal sngWtLoss1 As Single, ByVal sngWtLoss2 As Single, ByVal sngEnteredPartRate As Single, ByVal rngTargetPopCosts As Object, ByVal nYrsCost As Integer, ByVal nYrsEffect As Integer, ByVal nCBAUnit As Integer, ByVal nCostUnit As Integer, ByVal nScenario As Integer) As String

        Dim lPrevSum As Long
        Dim lSum As Long
        Dim nYr As Integer
        Dim ROIMed As Boolean
        Dim nIntnCost1 As Integer
        Dim sngWtLoss As Single
        Dim sngDR As Single

        On Error GoTo ErrorHandler

        nYr = 0
        ' CInt rounds the rate to a whole percent before dividing, so 3.6 becomes 4 and gives
        ' 0.04; text that is not a number raises an error that goes to ErrorHandler.
        sngDR = CInt(txtDiscountRate.Text) / 100
        lSum = 0
        lPrevSum = 0
        ' With no cost in year 1 or in later years, any saving is pure gain, so the loop is
        ' skipped; the test adds the two costs, so costs of opposite sign that cancel out also end
        ' here.
        If (nIntnCost_1 + nIntnCost_2) = 0 Then
            CalcROIMed = "Yes (All years)"
            Exit Function
        End If
        ' ROIMed records whether year 1 alone already pays off; it decides which stop condition
        ' applies and whether the time is reported as "until" or "after".
        ROIMed = False

        ' The loop stops in one of three ways. The sum turns non-negative after a negative first
        ' year (break-even). The sum falls to zero or below after a non-negative first year
        ' (savings run out). Or year 21 is reached. The nYr > 1 test keeps the starting zero sum
        ' from ending the loop before year 1 is counted.
        Do While Not (((lSum >= 0) And (ROIMed = False) And (nYr > 1)) Or ((lSum <= 0) And (ROIMed = True)) Or (nYr = 21))
            nYr = nYr + 1

            ' The sum before this year is kept so that the exit can interpolate between the two
            ' year ends.
            lPrevSum = lSum

            ' Year 1 carries nIntnCost_1, years 2 to nYrsCost carry nIntnCost_2, and later years
            ' carry nothing; with nYrsCost of 1 only year 1 is charged.
            If nYr = 1 Then
                nIntnCost1 = nIntnCost_1
            ElseIf nYr <= nYrsCost Then
                nIntnCost1 = nIntnCost_2
            Else
                nIntnCost1 = 0
            End If

            ' Weight loss follows its own span, nYrsEffect, apart from the cost years, so savings
            ' can outlast the costs or stop before them.
            If nYr = 1 Then
                sngWtLoss = sngWtLoss1
            ElseIf nYr <= nYrsEffect Then
                sngWtLoss = sngWtLoss2
            Else
                sngWtLoss = 0
            End If

            ' Dividing by (1 + rate)^(year - 1) leaves year 1 undiscounted; at 3 percent, year 3's
            ' net is divided by 1.0609. CLng rounds the whole running sum every year, so fractions
            ' of a unit do not carry over.
            lSum = CLng(lSum + ((CalcIntnSaveMed(nTargetPop, sngEnteredPartRate, nIntnCopayDollars, rngTargetPopCosts, nCBAUnit, strWtLossForm, sngWtLoss, "Number") - CalcIntnImplCosts(nTargetPop, sngEnteredPartRate, nIntnCost1, nIntnCopay, nCBAUnit, nCostUnit)) / (1 + sngDR) ^ (nYr - 1)))
            ' Only year 1 can set the flag, and a later year that lifts the sum to zero or above
            ' ends the loop as a break-even. A year-1 sum of exactly 0 sets the flag and at once
            ' meets the run-out condition.
            If (nYr = 1) And (lSum >= 0) Then ROIMed = True
        Loop

        ' Reaching year 21 means no sign change was found in years 1 to 20, so the answer rests on
        ' year 1 alone; a change that first shows in year 21 is reported the same way.
        If nYr = 21 Then
            If ROIMed Then
                CalcROIMed = "Yes (All years)"
            Else
                CalcROIMed = "No"
            End If
        Else
            If ROIMed Then
                ' The difference can only be zero when year 1 ends at exactly 0 after a start of
                ' 0; the whole year count, 0.0, is shown instead of dividing by zero.
                If (lPrevSum - lSum) <> 0 Then
                    ' Linear interpolation inside the last year: 200 left after year 4 and -200
                    ' after year 5 gives 4 + 200/400, shown as "until 4.5 yrs".
                    CalcROIMed = "Yes (until " & FormatNumber(nYr - 1 + lPrevSum / (lPrevSum - lSum), 1, TriState.True, TriState.UseDefault, TriState.UseDefault) & " yrs)"
                Else
                    CalcROIMed = "Yes (until " & FormatNumber(nYr - 1, 1, TriState.True, TriState.UseDefault, TriState.UseDefault) & " yrs)"
                End If
            Else
                ' Here the previous sum is always negative and the current one is not, so the
                ' difference is non-zero. For example, -300 after year 3 and +200 after year 4
                ' gives 3 + 300/500, shown as "after 3.6 yrs".
                If (lPrevSum - lSum) <> 0 Then
                    CalcROIMed = "Yes (after " & FormatNumber(nYr - 1 + lPrevSum / (lPrevSum - lSum), 1, TriState.True, TriState.UseDefault, TriState.UseDefault) & " yrs)"
                Else
                    CalcROIMed = "Yes (after " & FormatNumber(nYr - 1, 1, TriState.True, TriState.UseDefault, TriState.UseDefault) & " yrs)"
                End If
            End If
        End If

        Exit Function

ErrorHandler:
        ' On any error the message is shown and the function returns Nothing, as no result is
        ' assigned before the failing step.
        MessageBox.Show(Err.Description, "CalcROIMed Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function

    End Function
    ''' <summary>
    ''' Uses the same year loop, stop rules and text results as CalcROIMed. The yearly net is
    ''' CalcIntnSaveAll less CalcIntnAllCosts, so lost work counts as a cost and saved work days as
    ''' a gain.
    ''' </summary>
    Private Function CalcROIAll(ByVal nIntnCopayDollars As Integer, ByVal nIntnCopay As Integer, ByVal nTargetPop As Integer, ByVal nIntnCost_1 As Integer, ByVal nIntnCost_2 As Integer, ByVal sngWorkLoss_1 As Single, ByVal sngWorkLoss_2 As Single, ByVal strWtLossForm As String, ByVal sngWtLoss1 As Single, ByVal sngWtLoss2 As Single, ByVal sngEnteredPartRate As Single, ByVal rngTargetPopCosts As Object, ByVal nYrsCost As Integer, ByVal nYrsEffect As Integer, ByVal nCBAUnit As Integer, ByVal nCostUnit As Integer, ByVal nScenario As Integer) As String

        Dim lPrevSum As Long
        Dim lSum As Long
        Dim nYr As Integer
        Dim ROIAll As Boolean
        Dim nIntnCost1 As Integer
        Dim sngWorkLoss As Single
        Dim sngWtLoss As Single
        Dim sngDR As Single

        On Error GoTo ErrorHandler

        nYr = 0
        sngDR = CInt(txtDiscountRate.Text) / 100
        lSum = 0
        lPrevSum = 0
        sngWtLoss = 0
        ' The early "all years" answer needs the year-1 and later work losses to sum to zero
        ' together with the costs.
        If (nIntnCost_1 + nIntnCost_2) + sngWorkLoss_1 + sngWorkLoss_2 = 0 Then
            CalcROIAll = "Yes (All years)"
            Exit Function
        End If

        ' ROIAll is not assigned before the first test; like any Boolean local it starts False.
        Do While Not (((lSum >= 0) And (ROIAll = False) And (nYr > 1)) Or ((lSum <= 0) And (ROIAll = True)) Or (nYr = 21))
            nYr = nYr + 1

            lPrevSum = lSum

            ' Lost work is tied to the cost years (nYrsCost), not to the effect years, so it is
            ' charged only while the intervention is paid for.
            If nYr = 1 Then
                nIntnCost1 = nIntnCost_1
                sngWorkLoss = sngWorkLoss_1
            ElseIf nYr <= nYrsCost Then
                nIntnCost1 = nIntnCost_2
                sngWorkLoss = sngWorkLoss_2
            Else
                nIntnCost1 = 0
                sngWorkLoss = 0
            End If

            If nYr = 1 Then
                sngWtLoss = sngWtLoss1
            ElseIf nYr <= nYrsEffect Then
                sngWtLoss = sngWtLoss2
            Else
                sngWtLoss = 0
            End If

            ' Same discounting and yearly CLng rounding of the running sum as in CalcROIMed.
            lSum = CLng(lSum + (CalcIntnSaveAll(nTargetPop, sngEnteredPartRate, nIntnCopayDollars, rngTargetPopCosts, nCBAUnit, strWtLossForm, sngWtLoss, "Number") - CalcIntnAllCosts(nTargetPop, sngEnteredPartRate, nIntnCost1, nIntnCopay, sngWorkLoss, nCBAUnit, nCostUnit)) / (1 + sngDR) ^ (nYr - 1))
            If (nYr = 1) And (lSum >= 0) Then ROIAll = True
        Loop

        If nYr = 21 Then
            If ROIAll Then
                CalcROIAll = "Yes (All years)"
            Else
                CalcROIAll = "No"
            End If
        Else
            If ROIAll Then
                If (lPrevSum - lSum) <> 0 Then
                    CalcROIAll = "Yes (until " & FormatNumber(nYr - 1 + lPrevSum / (lPrevSum - lSum), 1, TriState.True, TriState.UseDefault, TriState.UseDefault) & " yrs)"
                Else
                    CalcROIAll = "Yes (until " & FormatNumber(nYr - 1, 1, TriState.True, TriState.UseDefault, TriState.UseDefault) & " yrs)"
                End If
            Else
                If (lPrevSum - lSum) <> 0 Then
                    CalcROIAll = "Yes (after " & FormatNumber(nYr - 1 + lPrevSum / (lPrevSum - lSum), 1, TriState.True, TriState.UseDefault, TriState.UseDefault) & " yrs)"
                Else
                    CalcROIAll = "Yes (after " & FormatNumber(nYr - 1, 1, TriState.True, TriState.UseDefault, TriState.UseDefault) & " yrs)"
                End If
            End If
        End If

        Exit Function

ErrorHandler:
        MessageBox.Show(Err.Description, "CalcROIAll Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function

    End Function
    ''' <summary>
    ''' Returns the expected number of participants: the size of the target group times the entered
    ''' rate in percent. For example, target 0 with 400 counted in the three _Ob groups and 600 in
    ''' _OW, at 25 percent, gives 1000 × 0.25 = 250.
    ''' </summary>
    Private Function CalcNumParticipants(ByVal nTargetPop As Integer, ByVal sngEnteredPartRate As Single, Optional ByVal nIntnCopay As Integer = 0) As Integer

        Dim lObeseTotal As Long
        Dim nIndustry As Integer
        Dim sngParticipants As Single

        On Error GoTo ErrorHandler

        lObeseTotal = lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3

        ' The stored industry choice is shifted by one to give the row index used in the industry
        ' prevalence tables.
        nIndustry = CInt(dsObesity.Tables("InIndustry").Rows(1).Item(1) + 1)

        ' Targets 0 to 5 are whole BMI groups: 0 is lObeseTotal plus the _OW count, 1 is
        ' lObeseTotal, 2 to 4 are one _Ob count each, and 5 is the _OW count alone.
        If nTargetPop <= 5 Then
            If nTargetPop = 0 Then
                sngParticipants = lObeseTotal + lObeseCountTotal_OW
            ElseIf nTargetPop = 1 Then
                sngParticipants = lObeseTotal
            ElseIf nTargetPop = 2 Then
                sngParticipants = lObeseCountTotal_Ob1
            ElseIf nTargetPop = 3 Then
                sngParticipants = lObeseCountTotal_Ob2
            ElseIf nTargetPop = 4 Then
                sngParticipants = lObeseCountTotal_Ob3
            Else
                sngParticipants = lObeseCountTotal_OW
            End If
        ElseIf nTargetPop < 10 Then
            ' Targets 6 to 9 scale the sum of the three _Ob counts by the industry prevalence that
            ' CalcComorbidPrev returns.
            sngParticipants = CalcComorbidPrev(nTargetPop) * lObeseTotal
        Else
            ' Any target from 10 up applies the industry prevalence to the _Ob2 count only and
            ' adds the whole _Ob3 count, which matches how CalcIntnSaveMed treats BMI 40 and over
            ' for target 10.
            sngParticipants = CSng((dsObesity.Tables("TablePrev_Industry_SEOthers").Rows(nIndustry).Item(1) * lObeseCountTotal_Ob2) + lObeseCountTotal_Ob3)
        End If

        Dim sngPartRate As Single = sngEnteredPartRate / 100

        ' CInt rounds to the nearest whole participant, with halves going to the even number, and
        ' overflows beyond Integer range.
        CalcNumParticipants = CInt(sngParticipants * sngPartRate)

        Exit Function

ErrorHandler:
        ' After an error the result is 0, which the cost functions treat as having no
        ' participants.
        MessageBox.Show(Err.Description, "CalcNumParticipants Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function
    End Function

    ''' <summary>
    ''' Returns the programme cost after the copay share: per participant when nCBAUnit is 0, and
    ''' for all participants otherwise. When nCostUnit is 0, nIntnCost is already per participant;
    ''' any other value makes it a total to spread over CalcNumParticipants. Example: 50000 over 250
    ''' participants is 200 each; a 20 percent copay leaves 160, or 40000 in total.
    ''' </summary>
    Private Function CalcIntnImplCosts(ByVal nTargetPop As Integer, ByVal sngEnteredPartRate As Single, ByVal nIntnCost As Integer, ByVal nIntnCopay As Integer, ByVal nCBAUnit As Integer, ByVal nCostUnit As Integer) As Long

        Dim sngPerPartCost As Single

        On Error GoTo ErrorHandler

        If nCostUnit = 0 Then
            sngPerPartCost = nIntnCost
        Else
            If CalcNumParticipants(nTargetPop, sngEnteredPartRate) > 0 Then
                sngPerPartCost = nIntnCost / CalcNumParticipants(nTargetPop, sngEnteredPartRate)
            Else
                ' With no participants the total cannot be spread, so the whole amount is used as
                ' the per-participant cost and the user is warned; the run goes on with that
                ' figure.
                sngPerPartCost = nIntnCost
                MsgBox("You must have more than 0 participants to calculate the intervention costs.  Please reset your parameters so that you have more participants.", MsgBoxStyle.Critical, "CalcIntnImplCosts Error")
            End If
        End If

        If nCBAUnit = 0 Then
            ' nIntnCopay is a percent, and (1 - copay / 100) is the share left to pay after the
            ' copay.
            CalcIntnImplCosts = CLng(sngPerPartCost * (1 - (nIntnCopay / 100)))
        Else
            ' The total multiplies the net cost by the same participant count used to spread it.
            ' With nCostUnit set, the total is therefore the entered cost less the copay share,
            ' give or take rounding: 250 × 160 = 40000.
            CalcIntnImplCosts = CLng(CalcNumParticipants(nTargetPop, sngEnteredPartRate, CInt(sngPerPartCost * nIntnCopay / 100)) * sngPerPartCost * (1 - nIntnCopay / 100))
        End If

        Exit Function

ErrorHandler:
        MessageBox.Show(Err.Description, "CalcIntnImplCosts Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function

    End Function
    ''' <summary>
    ''' Adds the value of lost work to the implementation cost. sngWorkLoss is multiplied by 8 hours
    ''' at the target group's average hourly compensation. That average is weighted over nine
    ''' categories whose sizes come from the count tables.
    ''' </summary>
    Private Function CalcIntnAllCosts(ByVal nTargetPop As Integer, ByVal sngEnteredPartRate As Single, ByVal nIntnCost As Integer, ByVal nIntnCopay As Integer, ByVal sngWorkLoss As Single, ByVal nCBAUnit As Integer, ByVal nCostUnit As Integer) As Long

        'Inputs: Range Intervention Cost (dollars), Range Worker's Lost Work (hours)
        'Outputs: Range Result (dollars)
        Dim i As Integer
        Dim rngIndivInputsNoBen As DataTable
        Dim rngIndivInputsWagesBen As DataTable
        Dim rngIndivInputsBens As DataTable
        Dim rngIndivInputsPerBen As DataTable
        Dim lTotalWork As Long
        ' The arrays run from 0 to 9 but are filled and read only from 1 to 9, so index 0 stays 0.
        Dim lObeseCount_i(9) As Long
        Dim lTotalCount As Long
        Dim sngPerPartCost As Single
        Dim sngWorkLoss_i(9) As Double
        Dim dblWorkLossAvg As Double

        On Error GoTo ErrorHandler

        rngIndivInputsNoBen = dsObesity.Tables("InHourlyWagesNoBens")
        rngIndivInputsWagesBen = dsObesity.Tables("InBensHourlyWages")
        rngIndivInputsBens = dsObesity.Tables("InBensBens")
        rngIndivInputsPerBen = dsObesity.Tables("InBenefitsPercents")

        '*** Find number of participants
        lTotalWork = 0
        ' lTotalCount is the divisor of the category weights below; targets 6 and up use
        ' lEmpCountTotal in place of the BMI group sums.
        lTotalCount = 0

        If nTargetPop = 0 Or nTargetPop = 1 Or nTargetPop = 2 Then
            lTotalCount = lTotalCount + lObeseCountTotal_Ob1
        End If
        If nTargetPop = 0 Or nTargetPop = 1 Or nTargetPop = 3 Then
            lTotalCount = lTotalCount + lObeseCountTotal_Ob2
        End If
        If nTargetPop = 0 Or nTargetPop = 1 Or nTargetPop = 4 Then
            lTotalCount = lTotalCount + lObeseCountTotal_Ob3
        End If
        If nTargetPop = 0 Or nTargetPop = 5 Then
            lTotalCount = lTotalCount + lObeseCountTotal_OW
        End If
        If nTargetPop >= 6 Then
            lTotalCount = lEmpCountTotal
        End If

        '*** Find total lost work (hours)
        '*** Find number of participants for each BMI category
        For i = 1 To 9
            lObeseCount_i(i) = 0
            ' Each category count adds the table rows of the same BMI groups that lTotalCount
            ' added, so for targets 0 to 5 the weights sum to 1 when the count tables agree with
            ' the totals.
            If nTargetPop < 6 Then
                If nTargetPop = 0 Or nTargetPop = 1 Or nTargetPop = 2 Then
                    lObeseCount_i(i) = CType(dsObesity.Tables("InCounts_Ob1").Rows(i).Item(1), Long)
                End If
                If (nTargetPop = 0 Or nTargetPop = 1 Or nTargetPop = 3) Then
                    lObeseCount_i(i) = CLng(lObeseCount_i(i) + dsObesity.Tables("InCounts_Ob2").Rows(i).Item(1))
                End If
                If (nTargetPop = 0 Or nTargetPop = 1 Or nTargetPop = 4) Then
                    lObeseCount_i(i) = CLng(lObeseCount_i(i) + dsObesity.Tables("InCounts_Ob3").Rows(i).Item(1))
                End If
                If (nTargetPop = 0 Or nTargetPop = 5) Then
                    lObeseCount_i(i) = CLng(lObeseCount_i(i) + dsObesity.Tables("InCounts_OW").Rows(i).Item(1))
                End If
            Else
                lObeseCount_i(i) = CType(dsObesity.Tables("InEmpCounts").Rows(i).Item(1), Long)
            End If
            ' Hourly compensation for category i: the share with benefits earns wage plus
            ' benefits, and the rest earns the no-benefits wage. Example: 60 percent at 20 + 8 and
            ' 40 percent at 22 gives 0.6 × 28 + 0.4 × 22 = 25.6.
            sngWorkLoss_i(i) = CType(ObeseCountCatsPB(i, rngIndivInputsPerBen) / 100 * (ObeseCountCats(i, rngIndivInputsWagesBen) + ObeseCountCats(i, rngIndivInputsBens)) + (1 - ObeseCountCatsPB(i, rngIndivInputsPerBen) / 100) * ObeseCountCats(i, rngIndivInputsNoBen), Double)

        Next i

        ' A zero total would divide by zero, so an empty target group gets no work-loss cost.
        If lTotalCount > 0 Then
            For i = 1 To 9
                ' dblWorkLossAvg starts at 0 like any Double local, and each category adds its
                ' compensation times its share of lTotalCount.
                dblWorkLossAvg = CType(dblWorkLossAvg + (sngWorkLoss_i(i) * (lObeseCount_i(i) / lTotalCount)), Double)
            Next i
            ' Example: 2 days at an average of 25 per hour gives 2 × 25 × 8 = 400, rounded by
            ' CLng.
            lTotalWork = CLng(sngWorkLoss * dblWorkLossAvg * 8)
        Else
            lTotalWork = 0
        End If

        ' Spreads the cost the same way as CalcIntnImplCosts, with the same zero-participant
        ' fallback and the same message title.
        If nCostUnit = 0 Then
            sngPerPartCost = nIntnCost
        Else
            If CalcNumParticipants(nTargetPop, sngEnteredPartRate) > 0 Then
                sngPerPartCost = nIntnCost / CalcNumParticipants(nTargetPop, sngEnteredPartRate)
            Else
                sngPerPartCost = nIntnCost
                MsgBox("You must have more than 0 participants to calculate the intervention costs.  Please reset your parameters so that you have more participants.", MsgBoxStyle.Critical, "CalcIntnImplCosts Error")
            End If
        End If

        If nCBAUnit = 0 Then
            CalcIntnAllCosts = CLng(sngPerPartCost * (1 - (nIntnCopay / 100)) + lTotalWork)
        Else
            ' The work-loss value is added per participant before multiplying by the count, so the
            ' copay does not reduce it. Example: a net cost of 160 plus 400 of lost work for 250
            ' participants gives 140000.
            CalcIntnAllCosts = CLng(CalcNumParticipants(nTargetPop, sngEnteredPartRate, CInt(sngPerPartCost * nIntnCopay / 100)) * (sngPerPartCost * (1 - nIntnCopay / 100) + lTotalWork))
        End If

        Exit Function

ErrorHandler:
        MessageBox.Show(Err.Description, "CalcIntnAllCosts Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function
    End Function

    ''' <summary>
    ''' Reads the value for category i (1 to 9) from a wage or benefit table whose rows may be
    ''' grouped more coarsely than the counts. nObeseCountPick is the grouping of the counts and the
    ''' table's pick cell is the grouping of this table. When they match, or the pick is 0, row i is
    ''' read directly; otherwise several categories share one row. Any combination that no branch
    ''' covers returns 0.
    ''' </summary>
    Private Function ObeseCountCats(ByVal i As Integer, ByVal rngCurrentRange As Object) As Double

        Dim rngOutputs As DataTable
        Dim nPicked As Integer

        On Error GoTo ErrorHandler

        rngOutputs = CType(rngCurrentRange, DataTable)

        ' Rows is zero-based, so Rows(1) is the second row of the pick table; its column 1 holds
        ' the grouping code for the wage tables.
        nPicked = CInt(dsObesity.Tables("InHourlyWagePick").Rows(1).Item(1))

        If nObeseCountPick = nPicked Or nPicked = 0 Then
            ObeseCountCats = CType(rngOutputs.Rows(i).Item(1), Double)
        End If
        ' Under count grouping 2 with table grouping 1, categories 2 and 3 both take row 1, and
        ' the other categories get 0.
        If nObeseCountPick = 2 And nPicked = 1 And (i = 2 Or i = 3) Then
            ObeseCountCats = CType(rngOutputs.Rows(1).Item(1), Double)
        End If
        If nObeseCountPick = 3 And nPicked = 1 And (i = 4 Or i = 5) Then
            ObeseCountCats = CType(rngOutputs.Rows(1).Item(1), Double)
        End If
        ' Under count grouping 4, grouping 1 gives row 1 to every category. Grouping 2 gives row 2
        ' to categories 6 and 7 and row 3 to 8 and 9. Grouping 3 gives row 4 to 6 and 8 and row 5
        ' to 7 and 9. Categories 1 to 5 get 0 under groupings 2 and 3.
        If nObeseCountPick = 4 Then
            If nPicked = 1 Then
                ObeseCountCats = CType(rngOutputs.Rows(1).Item(1), Double)
            End If
            If nPicked = 2 And (i = 6 Or i = 7) Then
                ObeseCountCats = CType(rngOutputs.Rows(2).Item(1), Double)
            End If
            If nPicked = 2 And (i = 8 Or i = 9) Then
                ObeseCountCats = CType(rngOutputs.Rows(3).Item(1), Double)
            End If
            If nPicked = 3 And (i = 6 Or i = 8) Then
                ObeseCountCats = CType(rngOutputs.Rows(4).Item(1), Double)
            End If
            If nPicked = 3 And (i = 7 Or i = 9) Then
                ObeseCountCats = CType(rngOutputs.Rows(5).Item(1), Double)
            End If
        End If
        Exit Function

ErrorHandler:
        ' After an error the result is 0, which enters the compensation average as a zero value
        ' for that category.
        MessageBox.Show(Err.Description, "ObeseCountCats Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function
    End Function
    ''' <summary>
    ''' Uses the same row mapping as ObeseCountCats, but the grouping code comes from the
    ''' benefits-percent pick table, so wages and benefit percents can be grouped differently.
    ''' </summary>
    Private Function ObeseCountCatsPB(ByVal i As Integer, ByVal rngCurrentRange As Object) As Double

        Dim rngOutputs As DataTable
        Dim nPicked As Integer

        On Error GoTo ErrorHandler

        rngOutputs = CType(rngCurrentRange, DataTable)

        nPicked = CInt(dsObesity.Tables("InBenefitsPercentPick").Rows(1).Item(1))

        If nObeseCountPick = nPicked Or nPicked = 0 Then
            ObeseCountCatsPB = CType(rngOutputs.Rows(i).Item(1), Double)
        End If
        If nObeseCountPick = 2 And nPicked = 1 And (i = 2 Or i = 3) Then
            ObeseCountCatsPB = CType(rngOutputs.Rows(1).Item(1), Double)
        End If
        If nObeseCountPick = 3 And nPicked = 1 And (i = 4 Or i = 5) Then
            ObeseCountCatsPB = CType(rngOutputs.Rows(1).Item(1), Double)
        End If
        If nObeseCountPick = 4 Then
            If nPicked = 1 Then
                ObeseCountCatsPB = CType(rngOutputs.Rows(1).Item(1), Double)
            End If
            If nPicked = 2 And (i = 6 Or i = 7) Then
                ObeseCountCatsPB = CType(rngOutputs.Rows(2).Item(1), Double)
            End If
            If nPicked = 2 And (i = 8 Or i = 9) Then
                ObeseCountCatsPB = CType(rngOutputs.Rows(3).Item(1), Double)
            End If
            If nPicked = 3 And (i = 6 Or i = 8) Then
                ObeseCountCatsPB = CType(rngOutputs.Rows(4).Item(1), Double)
            End If
            If nPicked = 3 And (i = 7 Or i = 9) Then
                ObeseCountCatsPB = CType(rngOutputs.Rows(5).Item(1), Double)
            End If
        End If
        Exit Function

ErrorHandler:
        MessageBox.Show(Err.Description, "ObeseCountCatsPB Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function
    End Function

    ''' <summary>
    ''' Returns the industry prevalence for targets 6 to 10 and 1 for any other target, so whole BMI
    ''' groups are not scaled. It has no error handler of its own, so a failed table read raises
    ''' into the calling function's handler.
    ''' </summary>
    Private Function CalcComorbidPrev(ByVal nTargetPop As Integer) As Single

        Dim nIndustry As Integer

        ' Same industry row shift as in CalcNumParticipants.
        nIndustry = CInt(dsObesity.Tables("InIndustry").Rows(1).Item(1) + 1)
        If nTargetPop = 6 Then
            CalcComorbidPrev = CType(dsObesity.Tables("TablePrev_Industry_ObDiab").Rows(nIndustry).Item(1), Single)
        ElseIf nTargetPop = 7 Then
            CalcComorbidPrev = CType(dsObesity.Tables("TablePrev_Industry_ObChol").Rows(nIndustry).Item(1), Single)
        ElseIf nTargetPop = 8 Then
            CalcComorbidPrev = CType(dsObesity.Tables("TablePrev_Industry_ObMeta").Rows(nIndustry).Item(1), Single)
        ElseIf nTargetPop = 9 Then
            CalcComorbidPrev = CType(dsObesity.Tables("TablePrev_Industry_ObHyp").Rows(nIndustry).Item(1), Single)
        ElseIf nTargetPop = 10 Then
            CalcComorbidPrev = CType(dsObesity.Tables("TablePrev_Industry_SEOthers").Rows(nIndustry).Item(1), Single)
        Else
            CalcComorbidPrev = 1
        End If

    End Function

    ''' <summary>
    ''' Models how far participants move down a 65-point BMI grid and prices that move. Each
    ''' taking-part point gets a head count: its share of its band's table weights times the band
    ''' size, prevalence and participation rate. That count is shifted down by the weight loss, and
    ''' the average cost per participant is taken before and after the shift. The difference, scaled
    ''' by sngPercentBenefitsOverall, is returned per participant or in total by nCBAUnit. With any
    ''' strNumPct other than "Number", it is instead the saving in hundredths of a percent of the
    ''' cost before.
    ''' </summary>
    Private Function CalcIntnSaveMed(ByVal nTargetPop As Integer, ByVal sngEnteredPartRate As Single, ByVal nIntnCopayDollars As Integer, ByVal rngTargetPopCosts As Object, ByVal nCBAUnit As Integer, ByVal strWtLossForm As String, ByVal sngWtLoss As Single, Optional ByVal strNumPct As String = "Number") As Long

        Dim sngActualCost As Double
        Dim sngActualBenCost As Double
        Dim rng1d As DataTable
        Dim rngIndivInputs As DataTable
        Dim ValueTotal As Double
        Dim i As Integer
        Dim sngPartNums(64, 3) As Single
        Dim sngRowTotals(3) As Single
        Dim sngComorbidPrev As Single
        Dim BenNum(64) As Double
        Dim NonDM(64) As Double
        Dim ValueW(64) As Double
        Dim ValueA(64) As Double
        Dim MeanCost(64) As Single
        Dim sngWtLossBMI(64) As Single
        Dim ValueW_finalcost(64) As Single
        Dim sngEnteredCost(64) As Single
        Dim nPartZero(64) As Integer
        Dim sngLostWtBMI(64) As Single
        Dim sngBMI(64) As Single
        Dim nCategory As Integer
        Dim rngExSheet As DataTable

        On Error GoTo ErrorHandler

        sngComorbidPrev = CalcComorbidPrev(nTargetPop)

        rng1d = CType(rngTargetPopCosts, DataTable)
        ' Row nTargetPop + 1 of this list gives the target's BMI range, with column 2 included and
        ' column 3 excluded.
        rngIndivInputs = dsObesity.Tables("ListIntnTargetPops")

        ' For target 10, points at BMI 40 and over take their weights and costs from TableIntn_All
        ' instead of the passed table.
        If nTargetPop = 10 Then
            rngExSheet = dsObesity.Tables("TableIntn_All")
        End If

        sngActualCost = 0

        For nCategory = 0 To 3
            sngRowTotals(nCategory) = 0
        Next nCategory

        For i = 0 To 64
            ' Point i is BMI 18 + 0.5i, so the grid runs from 18.0 to 50.0 and the index is (BMI −
            ' 18) × 2; the bands are 0 below 30, 1 from 30, 2 from 35 and 3 from 40.
            sngBMI(i) = 18 + (i * 0.5)
            If sngBMI(i) < 30 Then
                nCategory = 0
            ElseIf sngBMI(i) < 35 Then
                nCategory = 1
            ElseIf sngBMI(i) < 40 Then
                nCategory = 2
            Else
                nCategory = 3
            End If
            sngLostWtBMI(i) = 0
            ' A point takes part only inside the target's range and in a band with a non-zero
            ' count; BMI under 25 never qualifies, since no band test covers it.
            If sngBMI(i) >= rngIndivInputs.Rows(nTargetPop + 1).Item(2) And sngBMI(i) < rngIndivInputs.Rows(nTargetPop + 1).Item(3) And (((sngBMI(i) >= 25 And sngBMI(i) < 30) And lObeseCountTotal_OW > 0) Or ((sngBMI(i) >= 30 And sngBMI(i) < 35) And lObeseCountTotal_Ob1 > 0) Or ((sngBMI(i) >= 35 And sngBMI(i) < 40) And lObeseCountTotal_Ob2 > 0) Or (sngBMI(i) >= 40 And lObeseCountTotal_Ob3 > 0)) Then
                nPartZero(i) = 1
                If strWtLossForm = "lbs" Then
                    ' Weight loss becomes BMI points rounded down to half points: every 3.2 lbs or
                    ' 1.45 kg is half a point, so 10 lbs gives Int(3.125) × 0.5 = 1.5.
                    sngLostWtBMI(i) = CSng(Int(sngWtLoss / 3.2) * 0.5)
                ElseIf strWtLossForm = "kgs" Then
                    sngLostWtBMI(i) = CSng(Int(sngWtLoss / 1.45) * 0.5)
                Else
                    ' Any other form is a percent of body weight, which is the same percent of
                    ' BMI: 5 percent at BMI 32 is 1.6, rounded down to 1.5.
                    sngLostWtBMI(i) = CSng(Int((sngWtLoss / 100) * sngBMI(i) * 2) * 0.5)
                End If
            Else
                nPartZero(i) = 0
            End If
            ' Only taking-part points add to the band totals, which later turn each point's weight
            ' into a share of its band.
            If nTargetPop <> 10 Then
                If nPartZero(i) = 1 Then
                    sngPartNums(i, nCategory) = CType(rng1d.Rows(i + 1).Item(1), Single)
                    sngRowTotals(nCategory) = sngRowTotals(nCategory) + sngPartNums(i, nCategory)
                Else
                    sngPartNums(i, nCategory) = 0
                End If
                sngEnteredCost(i) = CType(rng1d.Rows(i + 1).Item(2), Single)
            Else
                If sngBMI(i) < 40 Then
                    If nPartZero(i) = 1 Then
                        sngPartNums(i, nCategory) = CType(rng1d.Rows(i + 1).Item(1), Single)
                        sngRowTotals(nCategory) = sngRowTotals(nCategory) + sngPartNums(i, nCategory)
                    Else
                        sngPartNums(i, nCategory) = 0
                    End If
                    sngEnteredCost(i) = CType(rng1d.Rows(i + 1).Item(2), Single)
                Else
                    If nPartZero(i) = 1 Then
                        sngPartNums(i, nCategory) = CType(rngExSheet.Rows(i + 1).Item(1), Single)
                        sngRowTotals(nCategory) = sngRowTotals(nCategory) + sngPartNums(i, nCategory)
                    Else
                        sngPartNums(i, nCategory) = 0
                    End If
                    sngEnteredCost(i) = CType(rngExSheet.Rows(i + 1).Item(2), Single)
                End If
                ' For target 10 these two cost columns price the shifted counts: the first for
                ' people who start below BMI 40, the second for those who start at 40 or over.
                sngWtLossBMI(i) = CType(rng1d.Rows(i + 1).Item(2), Single)
                ValueW_finalcost(i) = CType(rngExSheet.Rows(i + 1).Item(2), Single)
            End If
            NonDM(i) = 0
            ValueW(i) = 0
            ValueA(i) = 0
        Next i

        For i = 0 To 64
            'Obese People Costs for NonDM comorbidities
            If sngBMI(i) < 30 And sngRowTotals(0) > 0 Then
                ' Example: a weight of 30 out of a band total of 120, a band count of 400,
                ' prevalence 1 and a rate of 25 give 0.25 × 400 × 0.25 = 25 people. A point in a
                ' band whose total is 0 keeps a BenNum of 0, because its weight sits only in its
                ' own band's column.
                BenNum(i) = sngPartNums(i, 0) / sngRowTotals(0) * CSng(lObeseCountTotal_OW) * CSng(sngComorbidPrev) * sngEnteredPartRate / 100
            ElseIf sngBMI(i) < 35 And sngRowTotals(1) > 0 Then
                BenNum(i) = sngPartNums(i, 1) / sngRowTotals(1) * CSng(lObeseCountTotal_Ob1) * CSng(sngComorbidPrev) * sngEnteredPartRate / 100
            ElseIf sngBMI(i) < 40 And sngRowTotals(2) > 0 Then
                BenNum(i) = sngPartNums(i, 2) / sngRowTotals(2) * CSng(lObeseCountTotal_Ob2) * CSng(sngComorbidPrev) * sngEnteredPartRate / 100
            ElseIf sngRowTotals(3) > 0 Then
                ' In band 3 the prevalence is skipped for target 10, matching CalcNumParticipants,
                ' which takes the whole _Ob3 count for that target.
                BenNum(i) = sngPartNums(i, 3) / sngRowTotals(3) * CSng(lObeseCountTotal_Ob3) * sngEnteredPartRate / 100
                If nTargetPop <> 10 Then
                    BenNum(i) = BenNum(i) * CSng(sngComorbidPrev)
                End If
            End If
            ' ValueTotal is the number of participants modelled, and it divides every cost sum
            ' below.
            ValueTotal = ValueTotal + BenNum(i)
        Next i

        For i = 0 To 64
            If nTargetPop <> 10 Then
                ' The head count moves to the index of the lowered BMI, which is i minus twice the
                ' loss in points; a loss below BMI 18 is held at index 0. Example: BMI 33 (index
                ' 30) losing 1.5 lands at index 27, which is BMI 31.5.
                If (sngBMI(i) - sngLostWtBMI(i) - 18) * 2 >= 0 Then
                    NonDM(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) = NonDM(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) + BenNum(i)
                Else
                    NonDM(0) = NonDM(0) + BenNum(i)
                End If

            Else
                ' Target 10 also keeps the moved counts apart by their starting side of BMI 40,
                ' for the two cost sources.
                If sngBMI(i) < 40 Then
                    If (sngBMI(i) - sngLostWtBMI(i) - 18) * 2 >= 0 Then
                        NonDM(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) = NonDM(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) + BenNum(i)
                        ValueW(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) = ValueW(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) + BenNum(i)
                    Else
                        NonDM(0) = (NonDM(0) + BenNum(i))
                        ValueW(0) = (ValueW(0) + BenNum(i))
                    End If
                Else
                    If (sngBMI(i) - sngLostWtBMI(i) - 18) * 2 >= 0 Then
                        NonDM(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) = NonDM(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) + BenNum(i)
                        ValueA(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) = ValueA(CInt((sngBMI(i) - sngLostWtBMI(i) - 18) * 2)) + BenNum(i)
                    Else
                        NonDM(0) = (NonDM(0) + BenNum(i))
                        ValueA(0) = (ValueA(0) + BenNum(i))
                    End If
                End If
            End If
        Next i

        If ValueTotal > 0 Then 'If there are no Obese people, there's nothing to calculate

            For i = 0 To 64

                ' Average cost per participant before the loss, with each person priced at their
                ' original point.
                sngActualCost = sngActualCost + BenNum(i) * sngEnteredCost(i) / ValueTotal

                If nTargetPop <> 10 Then
                    ' After the loss, each moved count is priced at the cost of its new point.
                    sngActualBenCost = sngActualBenCost + NonDM(i) * sngEnteredCost(i) / ValueTotal
                Else
                    sngActualBenCost = sngActualBenCost + (ValueW(i) * sngWtLossBMI(i) + ValueA(i) * ValueW_finalcost(i)) / ValueTotal
                End If

            Next i

            If strNumPct = "Number" Then
                If nCBAUnit = 0 Then
                    ' Both averages are per participant, so with nCBAUnit 0 the saving is per
                    ' participant; otherwise CalcNumParticipants scales it to the whole group.
                    CalcIntnSaveMed = CLng(sngPercentBenefitsOverall * (sngActualCost - sngActualBenCost))
                Else
                    CalcIntnSaveMed = CLng(CalcNumParticipants(nTargetPop, sngEnteredPartRate, nIntnCopayDollars) * sngPercentBenefitsOverall * (sngActualCost - sngActualBenCost))
                End If
            Else
                ' The formula is 10000 × (before − after) / before, so a cost of 5000 falling to
                ' 4600 gives 800, which is 8.00 percent.
                CalcIntnSaveMed = CLng(10000 * (sngActualCost - sngActualBenCost) / sngActualCost)
            End If
        Else
            ' With nobody modelled, the saving is 0 instead of a division by zero.
            CalcIntnSaveMed = 0
        End If

        Exit Function

ErrorHandler:
        MessageBox.Show(Err.Description, "CalcIntnSaveMed Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function
    End Function

    ''' <summary>
    ''' Medical plus work-loss savings. The medical part is CalcIntnSaveMed's for the same
    ''' arguments; the work-loss part moves the same participants down the same BMI grid and values
    ''' the work days lost at each point (column 3 of the table) at what CalcIntnAllCosts charges for
    ''' a lost work day. "Number" gives money, per participant or in total by nCBAUnit; otherwise
    ''' the saving is in hundredths of a percent of the medical plus work-loss cost before the loss.
    ''' </summary>
    Private Function CalcIntnSaveAll(ByVal nTargetPop As Integer, ByVal sngEnteredPartRate As Single, ByVal nIntnCopayDollars As Integer, ByVal rngTargetPopCosts As Object, ByVal nCBAUnit As Integer, ByVal strWtLossForm As String, ByVal sngWtLoss As Single, Optional ByVal strNumPct As String = "Number") As Long

        Dim rng1d As DataTable
        Dim rngIndivInputs As DataTable
        Dim i As Integer
        Dim nMoved As Integer
        Dim sngBMI(64) As Single
        Dim nCategory(64) As Integer
        Dim sngPartNums(64) As Single
        Dim sngRowTotals(3) As Single
        Dim lBandCounts(3) As Long
        Dim sngComorbidPrev As Single
        Dim sngLostWtBMI As Single
        Dim BenNum As Double
        Dim ValueTotal As Double
        Dim dblMedBefore As Double
        Dim dblDaysBefore As Double
        Dim dblDaysAfter As Double
        Dim dblDayValue As Double
        Dim dblWorkSave As Double
        Dim dblCostBefore As Double

        On Error GoTo ErrorHandler

        rng1d = CType(rngTargetPopCosts, DataTable)
        rngIndivInputs = dsObesity.Tables("ListIntnTargetPops")
        sngComorbidPrev = CalcComorbidPrev(nTargetPop)
        ' lBandCounts is indexed by band, so each band size lines up with nCategory.
        lBandCounts(0) = lObeseCountTotal_OW
        lBandCounts(1) = lObeseCountTotal_Ob1
        lBandCounts(2) = lObeseCountTotal_Ob2
        lBandCounts(3) = lObeseCountTotal_Ob3

        ' The same points take part as in CalcIntnSaveMed: inside the target's BMI range, 25 or
        ' over, and in a BMI group that has staff.
        For i = 0 To 64
            sngBMI(i) = 18 + (i * 0.5)
            If sngBMI(i) < 30 Then
                nCategory(i) = 0
            ElseIf sngBMI(i) < 35 Then
                nCategory(i) = 1
            ElseIf sngBMI(i) < 40 Then
                nCategory(i) = 2
            Else
                nCategory(i) = 3
            End If
            If sngBMI(i) >= rngIndivInputs.Rows(nTargetPop + 1).Item(2) And sngBMI(i) < rngIndivInputs.Rows(nTargetPop + 1).Item(3) And sngBMI(i) >= 25 And lBandCounts(nCategory(i)) > 0 Then
                sngPartNums(i) = CType(rng1d.Rows(i + 1).Item(1), Single)
                sngRowTotals(nCategory(i)) = sngRowTotals(nCategory(i)) + sngPartNums(i)
            End If
        Next i

        For i = 0 To 64
            If sngPartNums(i) > 0 Then
                ' Head count as in CalcIntnSaveMed. It is computed only for points that took a
                ' weight, which also keeps a zero band total out of the division.
                BenNum = sngPartNums(i) / sngRowTotals(nCategory(i)) * lBandCounts(nCategory(i)) * sngEnteredPartRate / 100
                ' Target 10 takes every member at BMI 40 and over, as CalcIntnSaveMed does.
                If Not (nTargetPop = 10 And nCategory(i) = 3) Then BenNum = BenNum * sngComorbidPrev
                If strWtLossForm = "lbs" Then
                    sngLostWtBMI = CSng(Int(sngWtLoss / 3.2) * 0.5)
                ElseIf strWtLossForm = "kgs" Then
                    sngLostWtBMI = CSng(Int(sngWtLoss / 1.45) * 0.5)
                Else
                    sngLostWtBMI = CSng(Int((sngWtLoss / 100) * sngBMI(i) * 2) * 0.5)
                End If
                ' nMoved is the grid index after the loss, held at 0 for losses that would go
                ' below BMI 18.
                nMoved = CInt((sngBMI(i) - sngLostWtBMI - 18) * 2)
                If nMoved < 0 Then nMoved = 0
                ValueTotal = ValueTotal + BenNum
                ' The before sums read the starting row, and the after sum reads the moved row; a
                ' loss too small to change the row saves no work days.
                dblMedBefore = dblMedBefore + BenNum * rng1d.Rows(i + 1).Item(2)
                dblDaysBefore = dblDaysBefore + BenNum * rng1d.Rows(i + 1).Item(3)
                dblDaysAfter = dblDaysAfter + BenNum * rng1d.Rows(nMoved + 1).Item(3)
            End If
        Next i

        If ValueTotal > 0 Then
            ' A lost day is valued as CalcIntnAllCosts values it, 8 hours of the participants'
            ' weighted hourly compensation; 100 days are asked for so that the cents are kept.
            dblDayValue = CalcIntnAllCosts(nTargetPop, sngEnteredPartRate, 0, 0, 100, 0, 0) / 100
            ' Work saving per participant is the value of a day times the average drop in days.
            ' Asking for 100 days keeps the cents: an average of 25.3719 per hour gives
            ' CLng(20297.52) = 20298 for 100 days, so a day is worth 202.98 rather than 203.
            dblWorkSave = dblDayValue * (dblDaysBefore - dblDaysAfter) / ValueTotal
            If strNumPct = "Number" Then
                If nCBAUnit <> 0 Then
                    dblWorkSave = CalcNumParticipants(nTargetPop, sngEnteredPartRate, nIntnCopayDollars) * dblWorkSave
                End If
                ' CalcIntnSaveMed applies nCBAUnit itself, so both parts are on the same basis
                ' before they are added.
                CalcIntnSaveAll = CLng(CalcIntnSaveMed(nTargetPop, sngEnteredPartRate, nIntnCopayDollars, rng1d, nCBAUnit, strWtLossForm, sngWtLoss, "Number") + dblWorkSave)
            Else
                ' Per participant: the saving over the medical cost borne for employees with
                ' benefits plus the value of the days lost, both before the loss.
                dblCostBefore = (sngPercentBenefitsOverall * dblMedBefore + dblDayValue * dblDaysBefore) / ValueTotal
                If dblCostBefore > 0 Then
                    ' nCBAUnit 0 is forced here so that the medical part stays per participant,
                    ' like dblWorkSave and dblCostBefore. A cost before of 0 or less leaves the
                    ' result at its default of 0.
                    CalcIntnSaveAll = CLng(10000 * (CalcIntnSaveMed(nTargetPop, sngEnteredPartRate, nIntnCopayDollars, rng1d, 0, strWtLossForm, sngWtLoss, "Number") + dblWorkSave) / dblCostBefore)
                End If
            End If
        Else
            CalcIntnSaveAll = 0
        End If

        Exit Function

ErrorHandler:
        MessageBox.Show(Err.Description, "CalcIntnSaveAll Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function
    End Function

End Class
