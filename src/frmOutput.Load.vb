' Fills the output form when it loads, in three stages. It reads the saved inputs from the
' single-cell tables of dsObesity and echoes them into the lvwInputs list: industry and state,
' employee counts by BMI group and category, hourly compensation, and percent with benefits. It
' then computes medical and work-loss costs per BMI group into lvwCosts, and fills the
' intervention controls for the two scenarios. Category picks of 0 fall back to the obesity-count
' pick, and the benefit-weighted overall percentage is left in a class-level variable. The load
' ends by setting bFullyLoaded and running UpdateIntnCalcs for scenarios 1 and 2, in that order.
Option Strict Off
Option Explicit On
Imports ObesityCostCalculator.Util
Partial Friend Class frmOutput
	Inherits System.Windows.Forms.Form

	Private Sub frmOutput_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any runtime error in the load jumps to ErrHandler, including a bad row index, a DBNull
		' or text cell that cannot be cast, or an out-of-range SelectedIndex. Every step after the
		' failing line is then skipped, including setting bFullyLoaded and the two UpdateIntnCalcs
		' calls.
		On Error GoTo ErrHandler
		
		' In VB.NET every name in a comma list takes the trailing As type, so both of these are
		' Boolean. The same holds for each Long, Integer and Single list below.
		Dim PickByCat, bWageOnly As Boolean
		Dim dtListIndustries, dtListStates As DataTable
		Dim I As Integer
		' The OW, Ob1, Ob2 and Ob3 suffixes match the four high-BMI groups used for the input
		' counts and the output columns.
		Dim lMedCost_OW, lMedCost_Ob1, lMedCost_Ob2, lMedCost_Ob3 As Long
		Dim lWorkLossCost_OW, lWorkLossCost_Ob1, lWorkLossCost_Ob2, lWorkLossCost_Ob3 As Long
		Dim lWorkLossDays_OW, lWorkLossDays_Ob1, lWorkLossDays_Ob2, lWorkLossDays_Ob3 As Long
		Dim lTotalCost_OW, lTotalCost_Ob1, lTotalCost_Ob2, lTotalCost_Ob3 As Long
		' These arrays get their real size later through ReDim. lEmpCountByCat uses index 0 for
		' the total. lHighBMICountByCat uses index 0 for category 1, so the two arrays are offset
		' by one.
		Dim lEmpCountByCat(), lHighBMICountByCat() As Long
		Dim intEmpCountsByBMI() As Integer
		Dim nHourlyWagePick, nEmpCountPick, nPercentBenefitsPick As Integer
		Dim nIndustry, nState As Integer
		Dim nTargetPop1, nTargetPop2, nCBAUnit1, nCBAUnit2 As Integer
		Dim nCostUnit1, nCostUnit2 As Integer
		Dim sngScen1IntnPartRate, sngScen2IntnPartRate As Single
		Dim sngScen1IntnCost_Yr1, sngScen1IntnCost_Yr2, sngScen2IntnCost_Yr1, sngScen2IntnCost_Yr2, sngScen1IntnCopay, sngScen2IntnCopay As Single
		Dim sngScen1IntnWorkDaysLost_Yr1, sngScen1IntnWorkDaysLost_Yr2, sngScen2IntnWorkDaysLost_Yr1, sngScen2IntnWorkDaysLost_Yr2 As Single
		Dim sngScen1IntnWtLossNumber_Yr1, sngScen1IntnWtLossNumber_Yr2, sngScen2IntnWtLossNumber_Yr1, sngScen2IntnWtLossNumber_Yr2 As Single
		Dim sngScen1IntnWtLossPct_Yr1, sngScen1IntnWtLossPct_Yr2, sngScen2IntnWtLossPct_Yr1, sngScen2IntnWtLossPct_Yr2 As Single
		Dim nScen1IntnYrsEffect, nScen2IntnYrsEffect As Integer
		Dim nScen1IntnYrsCosts, nScen2IntnYrsCosts As Integer
		Dim sngIntnDiscountRate As Single
		Dim strIntnWtLossUnit, strScen1Name, strScen2Name As String
		Dim strIntnWtLossMeasure1, strIntnWtLossMeasure2 As String
		
		' An empty value means no source-note row is added under the employee heading.
		Dim ListPrevSource As String
		ListPrevSource = ""
		
		' Every single-value input is read from row 1, column 1 of its table. The industry name
		' for this index is read from row nIndustry + 1 of the list table. The state name is found
		' the same way.
		nIndustry = CInt(dsObesity.Tables("InIndustry").Rows(1)(1))
		' Row nIndustry + 1 is used because row 0 is not a data row. An index of 0 reads row 1.
		dtListIndustries = dsObesity.Tables("ListIndustries")
		
		nState = CInt(dsObesity.Tables("InState").Rows(1)(1))
		dtListStates = dsObesity.Tables("ListStates")
		
		'get which category to display and/or get costs from
		nEmpCountPick = CInt(dsObesity.Tables("InEmpCountPick").Rows(1)(1))
		nHourlyWagePick = CInt(dsObesity.Tables("InHourlyWagePick").Rows(1)(1))
		nPercentBenefitsPick = CInt(dsObesity.Tables("InBenefitsPercentPick").Rows(1)(1))
		
		' These totals and nObeseCountPick are not declared in this method, so the values assigned
		' here outlive the load. Later in this method they are used by the cost rows.
		lEmpCountTotal = CLng(dsObesity.Tables("InEmpCountTotal").Rows(1)(1))
		lObeseCountTotal_Ob1 = CLng(dsObesity.Tables("InCountTotal_Ob1").Rows(1)(1))
		lObeseCountTotal_Ob2 = CLng(dsObesity.Tables("InCountTotal_Ob2").Rows(1)(1))
		lObeseCountTotal_Ob3 = CLng(dsObesity.Tables("InCountTotal_Ob3").Rows(1)(1))
		lObeseCountTotal_OW = CLng(dsObesity.Tables("InCountTotal_OW").Rows(1)(1))
		nObeseCountPick = CInt(dsObesity.Tables("InObeseCountPick").Rows(1)(1))
		
		' With Option Strict Off, the Object cell is converted to String implicitly. A DBNull cell
		' fails here and goes to ErrHandler.
		strScen1Name = dsObesity.Tables("InScen1Name").Rows(1)(1)
		strScen2Name = dsObesity.Tables("InScen2Name").Rows(1)(1)
		nTargetPop1 = CInt(dsObesity.Tables("InScen1IntnTargetPop").Rows(1)(1))
		nTargetPop2 = CInt(dsObesity.Tables("InScen2IntnTargetPop").Rows(1)(1))
		' Rates are stored as fractions, such as 0.25. They are multiplied by 100 only when shown
		' in the text boxes below.
		sngScen1IntnPartRate = CSng(dsObesity.Tables("InScen1IntnPartRate").Rows(1)(1))
		sngScen2IntnPartRate = CSng(dsObesity.Tables("InScen2IntnPartRate").Rows(1)(1))
		strIntnWtLossUnit = dsObesity.Tables("InIntnWgtUnit").Rows(1)(1)
		strIntnWtLossMeasure1 = dsObesity.Tables("InScen1IntnWgtMeasure").Rows(1)(1)
		strIntnWtLossMeasure2 = dsObesity.Tables("InScen2IntnWgtMeasure").Rows(1)(1)
		sngScen1IntnWtLossNumber_Yr1 = CSng(dsObesity.Tables("InScen1IntnWgtNumberLoss_Yr1").Rows(1)(1))
		sngScen1IntnWtLossNumber_Yr2 = CSng(dsObesity.Tables("InScen1IntnWgtNumberLoss_Yr2").Rows(1)(1))
		sngScen2IntnWtLossNumber_Yr1 = CSng(dsObesity.Tables("InScen2IntnWgtNumberLoss_Yr1").Rows(1)(1))
		sngScen2IntnWtLossNumber_Yr2 = CSng(dsObesity.Tables("InScen2IntnWgtNumberLoss_Yr2").Rows(1)(1))
		sngScen1IntnWtLossPct_Yr1 = CSng(dsObesity.Tables("InScen1IntnWgtPctLoss_Yr1").Rows(1)(1))
		sngScen1IntnWtLossPct_Yr2 = CSng(dsObesity.Tables("InScen1IntnWgtPctLoss_Yr2").Rows(1)(1))
		sngScen2IntnWtLossPct_Yr1 = CSng(dsObesity.Tables("InScen2IntnWgtPctLoss_Yr1").Rows(1)(1))
		sngScen2IntnWtLossPct_Yr2 = CSng(dsObesity.Tables("InScen2IntnWgtPctLoss_Yr2").Rows(1)(1))
		nScen1IntnYrsEffect = CInt(dsObesity.Tables("InScen1IntnYrsEffect").Rows(1)(1))
		nScen2IntnYrsEffect = CInt(dsObesity.Tables("InScen2IntnYrsEffect").Rows(1)(1))
		nCostUnit1 = CInt(dsObesity.Tables("InScen1IntnCostUnit").Rows(1)(1))
		nCostUnit2 = CInt(dsObesity.Tables("InScen2IntnCostUnit").Rows(1)(1))
		sngScen1IntnCost_Yr1 = CSng(dsObesity.Tables("InScen1IntnCost_Yr1").Rows(1)(1))
		sngScen1IntnCost_Yr2 = CSng(dsObesity.Tables("InScen1IntnCost_Yr2").Rows(1)(1))
		sngScen2IntnCost_Yr1 = CSng(dsObesity.Tables("InScen2IntnCost_Yr1").Rows(1)(1))
		sngScen2IntnCost_Yr2 = CSng(dsObesity.Tables("InScen2IntnCost_Yr2").Rows(1)(1))
		sngScen1IntnCopay = CSng(dsObesity.Tables("InScen1IntnCopay").Rows(1)(1))
		sngScen2IntnCopay = CSng(dsObesity.Tables("InScen2IntnCopay").Rows(1)(1))
		sngScen1IntnWorkDaysLost_Yr1 = CSng(dsObesity.Tables("InScen1IntnWorkDaysLost_Yr1").Rows(1)(1))
		sngScen1IntnWorkDaysLost_Yr2 = CSng(dsObesity.Tables("InScen1IntnWorkDaysLost_Yr2").Rows(1)(1))
		sngScen2IntnWorkDaysLost_Yr1 = CSng(dsObesity.Tables("InScen2IntnWorkDaysLost_Yr1").Rows(1)(1))
		sngScen2IntnWorkDaysLost_Yr2 = CSng(dsObesity.Tables("InScen2IntnWorkDaysLost_Yr2").Rows(1)(1))
		nScen1IntnYrsCosts = CInt(dsObesity.Tables("InScen1IntnYrsCosts").Rows(1)(1))
		nScen2IntnYrsCosts = CInt(dsObesity.Tables("InScen2IntnYrsCosts").Rows(1)(1))
		sngIntnDiscountRate = CSng(dsObesity.Tables("InDiscountRate").Rows(1)(1))
		nCBAUnit1 = CInt(dsObesity.Tables("InScen1IntnCBAUnit").Rows(1)(1))
		nCBAUnit2 = CInt(dsObesity.Tables("InScen2IntnCBAUnit").Rows(1)(1))
		
		'init dataset -> dataview -> datagrids so that data can both be viewed
		'and can be edited
		
		dtIntnCosts1 = dsObesity.Tables("TableIntn_All")
		' Both fields receive the same DataTable instance from the dataset, so a change made
		' through one is seen through the other.
		dtIntnCosts2 = dsObesity.Tables("TableIntn_All")
		
		'load INPUTS
		'Industry/State
		lvwInputs.BeginUpdate()
		
		' Names of 30 characters or fewer fit on one row. A 45-character name is shown as its
		' first 30 characters plus "-", followed by a second row with a blank label holding the
		' last 15 characters.
		If Len(dtListIndustries.Rows(nIndustry + 1)(1)) < 31 Then
			AddInputItem("Industry", dtListIndustries.Rows(nIndustry + 1)(1), False)
		Else
			AddInputItem("Industry", Strings.Left(dtListIndustries.Rows(nIndustry + 1)(1), 30) & "-", False)
			'Note: editing the code below to wrap around up to 3 data rows is very easy, and involves
			'simply adding a 3rd and 4th data line (ie another VL at the end each 2nd line of the code).
			AddInputItem("", Strings.Right(dtListIndustries.Rows(nIndustry + 1)(1), Len(dtListIndustries.Rows(nIndustry + 1)(1)) - 30), False)
		End If
		AddBlankInputRow()
		
		' State names are shown on one row without the wrapping used for industry names.
		AddInputItem("State", dtListStates.Rows(nState + 1)(1), False)
		AddBlankInputRow()
		
		' A pick of 0 means the high-BMI counts were not entered by their own category. The
		' employee-count category pick is then used instead, and the rows are flagged by category.
		' The source note applies only on this path.
		If nObeseCountPick = 0 Then
			nObeseCountPick = nEmpCountPick
			PickByCat = True
			
			' With Option Strict Off, this compares the Object cell to the string at run time. Any
			' value other than "State" leaves ListPrevSource empty.
			If dsObesity.Tables("InPrevSource").Rows(1)(1) = "State" Then
				ListPrevSource = "(State-specific estimates)"
			End If
		Else
			PickByCat = False
		End If
		
		
		'Employee numbers
		AddInputItem("Number of employees", "BMI <25", "BMI 25-29", "BMI 30-34", "BMI 35-39", "BMI 40+", "Total", False)
		' The note row appears only when the counts came from the category path with
		' state-specific prevalence.
		If ListPrevSource <> "" Then
			AddInputItem(ListPrevSource, "", False)
		End If
		
		AddBlankInputRow()
		
		' Index 0 holds BMI <25, and indexes 1 to 4 hold OW, Ob1, Ob2 and Ob3. This order matches
		' the column headings added above.
		ReDim intEmpCountsByBMI(4)
		' Each BMI group's total is the sum of its counts over category slots 1 to 4, as returned
		' by GetNumbers1 to GetNumbers4 for the current pick.
		intEmpCountsByBMI(1) = CInt(GetNumbers1(nObeseCountPick, "InCounts_OW", "n/a", False)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_OW", "n/a", 0))
		intEmpCountsByBMI(2) = CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob1", "n/a", False)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob1", "n/a", 0))
		intEmpCountsByBMI(3) = CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob2", "n/a", False)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob2", "n/a", 0))
		intEmpCountsByBMI(4) = CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob3", "n/a", False)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob3", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob3", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob3", "n/a", 0))
		' BMI <25 is whatever is left of the total. For example, a total of 1000 with OW 300, Ob1
		' 150, Ob2 60 and Ob3 40 leaves 450. The Long result is narrowed into an Integer, so a
		' value outside the Integer range raises an overflow and goes to ErrHandler.
		intEmpCountsByBMI(0) = lEmpCountTotal - (intEmpCountsByBMI(1) + intEmpCountsByBMI(2) + intEmpCountsByBMI(3) + intEmpCountsByBMI(4))
		
		AddInputItem("Total", FormatNumber(intEmpCountsByBMI(0), 0), FormatNumber(intEmpCountsByBMI(1), 0), FormatNumber(intEmpCountsByBMI(2), 0), FormatNumber(intEmpCountsByBMI(3), 0), FormatNumber(intEmpCountsByBMI(4), 0), FormatNumbers(lEmpCountTotal, "None"), PickByCat)
		
		' The "/" operator on these integers produces a Double. A zero lEmpCountTotal therefore
		' gives a non-finite result instead of raising an error. In the example above, the row
		' shows 45%, 30%, 15%, 6% and 4%.
		AddInputItem("  [% across BMI groups]", "[" & FormatPercent(intEmpCountsByBMI(0) / lEmpCountTotal, 0) & "]", "[" & FormatPercent(intEmpCountsByBMI(1) / lEmpCountTotal, 0) & "]", "[" & FormatPercent(intEmpCountsByBMI(2) / lEmpCountTotal, 0) & "]", "[" & FormatPercent(intEmpCountsByBMI(3) / lEmpCountTotal, 0) & "]", "[" & FormatPercent(intEmpCountsByBMI(4) / lEmpCountTotal, 0) & "]", "[100%]", PickByCat)
		
		AddBlankInputRow()
		
		' Index 0 is the overall total, and indexes 1 to 4 are the categories. Slots that are not
		' filled stay 0.
		ReDim lEmpCountByCat(4)
		
		'Number of employees by BMI group (categories only according to num of categories picked)
		'NOTE: to add more fields (for more categories), you would make the array above bigger and edit the code below
		
		lEmpCountByCat(0) = lEmpCountTotal
		
		For I = 1 To 4
			lEmpCountByCat(I) = 0
		Next I
		
		' Any pick above 1 fills two categories, so picks 2 and 3 behave alike here. Only a pick
		' of 4 fills all four. Per-category employee counts exist only on the by-category path.
		If (nObeseCountPick > 1 And PickByCat) Then
			lEmpCountByCat(1) = GetNumbers1(nObeseCountPick, "InEmpCounts", "n/a", False)
			lEmpCountByCat(2) = GetNumbers2(nObeseCountPick, "InEmpCounts", "n/a", 0)
			If (nObeseCountPick = 4) Then
				lEmpCountByCat(3) = GetNumbers3(nObeseCountPick, "InEmpCounts", "n/a", 0)
				lEmpCountByCat(4) = GetNumbers4(nObeseCountPick, "InEmpCounts", "n/a", 0)
			End If
		End If
		
		' Four slots, 0 to 3, one for each category. ReDim sets them to 0, so categories that are
		' not read add nothing to later sums.
		ReDim lHighBMICountByCat(3)
		
		' lHighBMICountByCat holds each category's high-BMI headcount summed over the four BMI
		' groups. It later weights the benefit percentages.
		lHighBMICountByCat(0) = CInt(GetNumbers1(nObeseCountPick, "InCounts_OW", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob1", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob2", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob3", "n/a", False))
		
		' The same rule applies here: values above 1 read category 2, and only 4 reads categories
		' 3 and 4.
		If nObeseCountPick > 1 Then
			lHighBMICountByCat(1) = CInt(GetNumbers2(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob3", "n/a", 0))
			If nObeseCountPick = 4 Then
				lHighBMICountByCat(2) = CInt(GetNumbers3(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob3", "n/a", 0))
				lHighBMICountByCat(3) = CInt(GetNumbers4(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob3", "n/a", 0))
			End If
		End If
		If nObeseCountPick > 1 Then
			' IIf is an ordinary function, so the BMI <25 subtraction and both formatted totals
			' are evaluated even when PickByCat is False and "--" is shown. The first value column
			' is the category count minus its four high-BMI counts.
			AddInputItem(GetCategory1(nObeseCountPick), IIf(PickByCat, FormatNumber(lEmpCountByCat(1) - (CInt(GetNumbers1(nObeseCountPick, "InCounts_OW", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob1", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob2", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob3", "n/a", False))), 0), "--"), FormatNumber(GetNumbers1(nObeseCountPick, "InCounts_OW", "n/a", False), 0), FormatNumber(GetNumbers1(nObeseCountPick, "InCounts_Ob1", "n/a", False), 0), FormatNumber(GetNumbers1(nObeseCountPick, "InCounts_Ob2", "n/a", False), 0), FormatNumber(GetNumbers1(nObeseCountPick, "InCounts_Ob3", "n/a", False), 0), IIf(PickByCat, FormatNumber(lEmpCountByCat(1), 0), "--"), PickByCat)
			
			If (PickByCat) Then
				' This guard keeps the percentage row from dividing by a zero category count. For
				' example, a category of 200 with 60 OW, 30 Ob1, 10 Ob2 and 0 Ob3 shows 50%, 30%,
				' 15%, 5% and 0%.
				If lEmpCountByCat(1) > 0 Then
					AddInputItem("  [% across BMI groups]", "[" & FormatPercent((lEmpCountByCat(1) - (CInt(GetNumbers1(nObeseCountPick, "InCounts_OW", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob1", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob2", "n/a", False)) + CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob3", "n/a", False)))) / lEmpCountByCat(1), 0) & "]", "[" & FormatPercent(CInt(GetNumbers1(nObeseCountPick, "InCounts_OW", "n/a", False)) / lEmpCountByCat(1), 0) & "]", "[" & FormatPercent(CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob1", "n/a", False)) / lEmpCountByCat(1), 0) & "]", "[" & FormatPercent(CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob2", "n/a", False)) / lEmpCountByCat(1), 0) & "]", "[" & FormatPercent(CInt(GetNumbers1(nObeseCountPick, "InCounts_Ob3", "n/a", False)) / lEmpCountByCat(1), 0) & "]", "[100%]", PickByCat)
				End If
			End If
			
			AddInputItem(GetCategory2(nObeseCountPick), IIf(PickByCat, FormatNumber(lEmpCountByCat(2) - (CInt(GetNumbers2(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob3", "n/a", 0))), 0), "--"), FormatNumber(GetNumbers2(nObeseCountPick, "InCounts_OW", "n/a", 0), 0), FormatNumber(GetNumbers2(nObeseCountPick, "InCounts_Ob1", "n/a", 0), 0), FormatNumber(GetNumbers2(nObeseCountPick, "InCounts_Ob2", "n/a", 0), 0), FormatNumber(GetNumbers2(nObeseCountPick, "InCounts_Ob3", "n/a", 0), 0), IIf(PickByCat, FormatNumber(lEmpCountByCat(2), 0), "--"), PickByCat)
			
			' This is the same two-part condition as for category 1, with the tests nested in the
			' opposite order. The row appears only when both hold.
			If lEmpCountByCat(2) > 0 Then
				If PickByCat Then
					AddInputItem("  [% across BMI groups]", "[" & FormatPercent((lEmpCountByCat(2) - (CInt(GetNumbers2(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob3", "n/a", 0)))) / lEmpCountByCat(2), 0) & "]", "[" & FormatPercent(CInt(GetNumbers2(nObeseCountPick, "InCounts_OW", "n/a", 0)) / lEmpCountByCat(2), 0) & "]", "[" & FormatPercent(CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) / lEmpCountByCat(2), 0) & "]", "[" & FormatPercent(CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) / lEmpCountByCat(2), 0) & "]", "[" & FormatPercent(CInt(GetNumbers2(nObeseCountPick, "InCounts_Ob3", "n/a", 0)) / lEmpCountByCat(2), 0) & "]", "[100%]", PickByCat)
				End If
			End If
			
			' Categories 3 and 4 are listed only for a pick of exactly 4, which matches the
			' filling of lEmpCountByCat and lHighBMICountByCat above.
			If nObeseCountPick = 4 Then
				AddInputItem(GetCategory3(nObeseCountPick), IIf(PickByCat, FormatNumber(lEmpCountByCat(3) - (CInt(GetNumbers3(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob3", "n/a", 0))), 0), "--"), FormatNumber(GetNumbers3(nObeseCountPick, "InCounts_OW", "n/a", 0), 0), FormatNumber(GetNumbers3(nObeseCountPick, "InCounts_Ob1", "n/a", 0), 0), FormatNumber(GetNumbers3(nObeseCountPick, "InCounts_Ob2", "n/a", 0), 0), FormatNumber(GetNumbers3(nObeseCountPick, "InCounts_Ob3", "n/a", 0), 0), IIf(PickByCat, FormatNumber(lEmpCountByCat(3), 0), "--"), PickByCat)
				
				If lEmpCountByCat(3) > 0 Then
					If PickByCat Then
						AddInputItem("  [% across BMI groups]", "[" & FormatPercent((lEmpCountByCat(3) - (CInt(GetNumbers3(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob3", "n/a", 0)))) / lEmpCountByCat(3), 0) & "]", "[" & FormatPercent(CInt(GetNumbers3(nObeseCountPick, "InCounts_OW", "n/a", 0)) / lEmpCountByCat(3), 0) & "]", "[" & FormatPercent(CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) / lEmpCountByCat(3), 0) & "]", "[" & FormatPercent(CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) / lEmpCountByCat(3), 0) & "]", "[" & FormatPercent(CInt(GetNumbers3(nObeseCountPick, "InCounts_Ob3", "n/a", 0)) / lEmpCountByCat(3), 0) & "]", "[100%]", PickByCat)
					End If
				End If
				
				AddInputItem(GetCategory4(nObeseCountPick), IIf(PickByCat, FormatNumber(lEmpCountByCat(4) - (CInt(GetNumbers4(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob3", "n/a", 0))), 0), "--"), FormatNumber(GetNumbers4(nObeseCountPick, "InCounts_OW", "n/a", 0), 0), FormatNumber(GetNumbers4(nObeseCountPick, "InCounts_Ob1", "n/a", 0), 0), FormatNumber(GetNumbers4(nObeseCountPick, "InCounts_Ob2", "n/a", 0), 0), FormatNumber(GetNumbers4(nObeseCountPick, "InCounts_Ob3", "n/a", 0), 0), IIf(PickByCat, FormatNumber(lEmpCountByCat(4), 0), "--"), PickByCat)
				
				If lEmpCountByCat(4) > 0 Then
					If PickByCat Then
						AddInputItem("  [% across BMI groups]", "[" & FormatPercent((lEmpCountByCat(4) - (CInt(GetNumbers4(nObeseCountPick, "InCounts_OW", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) + CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob3", "n/a", 0)))) / lEmpCountByCat(4), 0) & "]", "[" & FormatPercent(CInt(GetNumbers4(nObeseCountPick, "InCounts_OW", "n/a", 0)) / lEmpCountByCat(4), 0) & "]", "[" & FormatPercent(CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob1", "n/a", 0)) / lEmpCountByCat(4), 0) & "]", "[" & FormatPercent(CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob2", "n/a", 0)) / lEmpCountByCat(4), 0) & "]", "[" & FormatPercent(CInt(GetNumbers4(nObeseCountPick, "InCounts_Ob3", "n/a", 0)) / lEmpCountByCat(4), 0) & "]", "[100%]", PickByCat)
					End If
				End If
			End If
		End If
		
		AddBlankInputRow()
		'-----------  End Number of employees
		
		'-----------  Average hourly compensation
		'NOTE: to add more fields (for more categories), you would edit the code below
		
		'get hourly wages depending on method called
		'the default given both have value is work with benefits
		If nHourlyWagePick = 0 And nPercentBenefitsPick = 0 Then
			'in case no % w/ benefits, then show hourly wages
			'only which will be benefit weighted
			nHourlyWagePick = nObeseCountPick
			' PickByCat is reset in each section because each input can be given by category on
			' its own. bWageOnly is True for wages without benefits and False for wages plus
			' benefits, and it is passed on to GetNumbers.
			PickByCat = True
			bWageOnly = True
			AddInputItem("Average hourly compensation", "", False)
			
			' The GetNumbers calls pass the "HourlyWage" format and the bWageOnly flag set just
			' above. Category rows follow the same 1, 2-or-3, 4 pattern as the counts.
			AddInputItem(GetCategory1(nHourlyWagePick), GetNumbers1(nHourlyWagePick, "InHourlyWagesNoBens", "HourlyWage", bWageOnly), PickByCat)
			
			If nHourlyWagePick > 1 Then
				AddInputItem(GetCategory2(nHourlyWagePick), GetNumbers2(nHourlyWagePick, "InHourlyWagesNoBens", "HourlyWage", bWageOnly), PickByCat)
			End If
			
			If nHourlyWagePick = 4 Then
				AddInputItem(GetCategory3(nHourlyWagePick), GetNumbers3(nHourlyWagePick, "InHourlyWagesNoBens", "HourlyWage", bWageOnly), PickByCat)
				AddInputItem(GetCategory4(nHourlyWagePick), GetNumbers4(nHourlyWagePick, "InHourlyWagesNoBens", "HourlyWage", bWageOnly), PickByCat)
			End If
			
		Else
			'otherwise show both
			If nHourlyWagePick = 0 Then
				nHourlyWagePick = nObeseCountPick
				PickByCat = True
			Else
				PickByCat = False
			End If
			
			' The no-benefits block reads InHourlyWagesNoBens with bWageOnly True. The
			' with-benefits block below reads InBensHourlyWages with bWageOnly False, so the flag
			' must be reset between the two blocks.
			bWageOnly = True
			AddInputItem("Average hourly compensation", "", False)
			
			AddInputItem("Employees w/o benefits (wages)", "", False)
			
			AddInputItem(GetCategory1(nHourlyWagePick), GetNumbers1(nHourlyWagePick, "InHourlyWagesNoBens", "HourlyWage", bWageOnly), PickByCat)
			
			If nHourlyWagePick > 1 Then
				AddInputItem(GetCategory2(nHourlyWagePick), GetNumbers2(nHourlyWagePick, "InHourlyWagesNoBens", "HourlyWage", bWageOnly), PickByCat)
			End If
			
			If nHourlyWagePick = 4 Then
				AddInputItem(GetCategory3(nHourlyWagePick), GetNumbers3(nHourlyWagePick, "InHourlyWagesNoBens", "HourlyWage", bWageOnly), PickByCat)
				AddInputItem(GetCategory4(nHourlyWagePick), GetNumbers4(nHourlyWagePick, "InHourlyWagesNoBens", "HourlyWage", bWageOnly), PickByCat)
			End If
			
			bWageOnly = False
			AddInputItem("Employees w/ benefits (wages + benefits)", "", False)
			
			AddInputItem(GetCategory1(nHourlyWagePick), GetNumbers1(nHourlyWagePick, "InBensHourlyWages", "HourlyWage", bWageOnly), PickByCat)
			
			If nHourlyWagePick > 1 Then
				AddInputItem(GetCategory2(nHourlyWagePick), GetNumbers2(nHourlyWagePick, "InBensHourlyWages", "HourlyWage", bWageOnly), PickByCat)
			End If
			
			If nHourlyWagePick = 4 Then
				AddInputItem(GetCategory3(nHourlyWagePick), GetNumbers3(nHourlyWagePick, "InBensHourlyWages", "HourlyWage", bWageOnly), PickByCat)
				AddInputItem(GetCategory4(nHourlyWagePick), GetNumbers4(nHourlyWagePick, "InBensHourlyWages", "HourlyWage", bWageOnly), PickByCat)
			End If
		End If
		
		AddBlankInputRow()
		'-----------  End Average hourly compensation
		
		'-----------  Percent of employees with benefits
		'NOTE: to add more fields (for more categories), you would edit the code below
		'  and make the array at the beginning of the routine bigger
		If nPercentBenefitsPick = 0 Then
			nPercentBenefitsPick = nObeseCountPick
			PickByCat = True
		Else
			PickByCat = False
		End If
		
		' Unlike the other headings, this row passes PickByCat instead of False.
		AddInputItem("Percent of employees w/ benefits", "", PickByCat)
		
		' The display rows use the "PercentBenefits" format. The overall calculation below reads
		' the same values again with "None" and converts them to Single.
		AddInputItem(GetCategory1(nPercentBenefitsPick), GetNumbers1(nPercentBenefitsPick, "InBenefitsPercents", "PercentBenefits", False), PickByCat)
		
		If (nPercentBenefitsPick > 1) Then
			AddInputItem(GetCategory2(nPercentBenefitsPick), GetNumbers2(nPercentBenefitsPick, "InBenefitsPercents", "PercentBenefits", 0), PickByCat)
		End If
		
		If nPercentBenefitsPick = 4 Then
			AddInputItem(GetCategory3(nPercentBenefitsPick), GetNumbers3(nPercentBenefitsPick, "InBenefitsPercents", "PercentBenefits", 0), PickByCat)
			AddInputItem(GetCategory4(nPercentBenefitsPick), GetNumbers4(nPercentBenefitsPick, "InBenefitsPercents", "PercentBenefits", 0), PickByCat)
		End If
		
		'handle avg % w/ benefits overall for the obese
		'employee population ... inputs change the total pop
		'number below if not correct
		
		If nPercentBenefitsPick = 1 Then
			
			' With a single category, its value is used directly, without weighting.
			sngPercentBenefitsOverall = CSng(GetNumbers1(nPercentBenefitsPick, "InBenefitsPercents", "None", False))
			
		ElseIf (nPercentBenefitsPick = 2) Then
			
			If nObeseCountPick = 4 Then
				' When benefits are split two ways but counts four ways, pick 2 merges categories
				' 1+2 and 3+4. lHighBMICountByCat(0) must be updated before lHighBMICountByCat(1) is overwritten,
				' because it reads the old value of index 1.
				lHighBMICountByCat(0) = lHighBMICountByCat(0) + lHighBMICountByCat(1)
				lHighBMICountByCat(1) = lHighBMICountByCat(2) + lHighBMICountByCat(3)
			End If
			
			' The two category percentages are weighted by high-BMI headcount. For example, 80 and
			' 40 with counts 300 and 100 give (24000 + 4000) / 400 = 70. If both counts are 0, the
			' Single division gives a non-finite result.
			sngPercentBenefitsOverall = (CSng(GetNumbers1(nPercentBenefitsPick, "InBenefitsPercents", "None", False)) * lHighBMICountByCat(0) + CSng(GetNumbers2(nPercentBenefitsPick, "InBenefitsPercents", "None", 0)) * lHighBMICountByCat(1)) / (lHighBMICountByCat(0) + lHighBMICountByCat(1))
			
		ElseIf (nPercentBenefitsPick = 3) Then
			
			' For benefit pick 3 with count pick 4, categories 1 and 3 merge, and so do 2 and 4.
			' Neither line overwrites a slot the other reads, so the two lines can run in either
			' order.
			If nObeseCountPick = 4 Then
				lHighBMICountByCat(0) = lHighBMICountByCat(0) + lHighBMICountByCat(2)
				lHighBMICountByCat(1) = lHighBMICountByCat(1) + lHighBMICountByCat(3)
			End If
			
			' This is the same two-way weighting as for pick 2, applied to the merged counts when
			' counts were split four ways.
			sngPercentBenefitsOverall = (CSng(GetNumbers1(nPercentBenefitsPick, "InBenefitsPercents", "None", False)) * lHighBMICountByCat(0) + CSng(GetNumbers2(nPercentBenefitsPick, "InBenefitsPercents", "None", 0)) * lHighBMICountByCat(1)) / (lHighBMICountByCat(0) + lHighBMICountByCat(1))
			
		Else
			
			' This branch covers pick 4 and any other value besides 1, 2 and 3. If counts were
			' split only two ways, slots 2 and 3 are still 0 and drop out of both sums.
			sngPercentBenefitsOverall = (CSng(GetNumbers1(nPercentBenefitsPick, "InBenefitsPercents", "None", False)) * lHighBMICountByCat(0) + CSng(GetNumbers2(nPercentBenefitsPick, "InBenefitsPercents", "None", 0)) * lHighBMICountByCat(1) + CSng(GetNumbers3(nPercentBenefitsPick, "InBenefitsPercents", "None", 0)) * lHighBMICountByCat(2) + CSng(GetNumbers4(nPercentBenefitsPick, "InBenefitsPercents", "None", 0)) * lHighBMICountByCat(3)) / (lHighBMICountByCat(0) + lHighBMICountByCat(1) + lHighBMICountByCat(2) + lHighBMICountByCat(3))
			
		End If
		
		' Converts the percentage to a fraction, so 70 becomes 0.70. The value is kept in a
		' class-level variable after the load.
		sngPercentBenefitsOverall = sngPercentBenefitsOverall / 100
		
		AutoSizeListView(lvwInputs)
		lvwInputs.EndUpdate()
		' This width is set after the auto-size call, so the fixed 200 is what remains for the
		' label column.
		lvwInputs.Columns(0).Width = 200
		
		'-----------  End Percent of employees with benefits
		
		'load OUTPUTS
		lvwCosts.BeginUpdate()
		
		' Columns run OW, Ob1, Ob2, Ob3, then total.
		lMedCost_OW = MedCost(dsObesity.Tables("TableMedCosts_OW"), "OW")
		lMedCost_Ob1 = MedCost(dsObesity.Tables("TableMedCosts_Ob1"), "Ob1")
		lMedCost_Ob2 = MedCost(dsObesity.Tables("TableMedCosts_Ob2"), "Ob2")
		lMedCost_Ob3 = MedCost(dsObesity.Tables("TableMedCosts_Ob3"), "Ob3")
		' CLng(x / 100) * 100 rounds to the nearest hundred, and CLng rounds halves to even. For
		' example, 123,450 becomes 123,400 and 123,451 becomes 123,500. The total column rounds
		' the unrounded sum, so it can differ from the sum of the rounded columns.
		AddCostItem("Total annual medical costs attributable to high BMI*", "$" & FormatNumber(CLng(lMedCost_OW / 100) * 100, 0), "$" & FormatNumber(CLng(lMedCost_Ob1 / 100) * 100, 0), "$" & FormatNumber(CLng(lMedCost_Ob2 / 100) * 100, 0), "$" & FormatNumber(CLng(lMedCost_Ob3 / 100) * 100, 0), "$" & FormatNumber(CLng((lMedCost_Ob1 + lMedCost_Ob2 + lMedCost_Ob3 + lMedCost_OW) / 100) * 100, 0), True)
		' A zero combined cost would make every share divide by zero. In that case the else branch
		' shows 0% in each column.
		If lMedCost_Ob1 + lMedCost_Ob2 + lMedCost_Ob3 + lMedCost_OW > 0 Then
			AddCostItem("  [% of total costs across BMI groups]", "[" & FormatNumber((lMedCost_OW / (lMedCost_Ob1 + lMedCost_Ob2 + lMedCost_Ob3 + lMedCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lMedCost_Ob1 / (lMedCost_Ob1 + lMedCost_Ob2 + lMedCost_Ob3 + lMedCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lMedCost_Ob2 / (lMedCost_Ob1 + lMedCost_Ob2 + lMedCost_Ob3 + lMedCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lMedCost_Ob3 / (lMedCost_Ob1 + lMedCost_Ob2 + lMedCost_Ob3 + lMedCost_OW)) * 100, 0) & "%]", "[100%]", False)
		Else
			AddCostItem("  [% of total costs across BMI groups]", "[0%]", "[0%]", "[0%]", "[0%]", "[100%]", False)
		End If
		
		AddBlankCostRow()
		
		' Each group's days and costs come from the same pair of count and work-loss tables.
		lWorkLossDays_OW = WorkLossDays(dsObesity.Tables("InCounts_OW"), dsObesity.Tables("TableWorkLoss_OW"))
		lWorkLossCost_OW = WorkLossCost(dsObesity.Tables("InCounts_OW"), dsObesity.Tables("TableWorkLoss_OW"))
		lWorkLossDays_Ob1 = WorkLossDays(dsObesity.Tables("InCounts_Ob1"), dsObesity.Tables("TableWorkLoss_Ob1"))
		lWorkLossCost_Ob1 = WorkLossCost(dsObesity.Tables("InCounts_Ob1"), dsObesity.Tables("TableWorkLoss_Ob1"))
		lWorkLossDays_Ob2 = WorkLossDays(dsObesity.Tables("InCounts_Ob2"), dsObesity.Tables("TableWorkLoss_Ob2"))
		lWorkLossCost_Ob2 = WorkLossCost(dsObesity.Tables("InCounts_Ob2"), dsObesity.Tables("TableWorkLoss_Ob2"))
		lWorkLossDays_Ob3 = WorkLossDays(dsObesity.Tables("InCounts_Ob3"), dsObesity.Tables("TableWorkLoss_Ob3"))
		lWorkLossCost_Ob3 = WorkLossCost(dsObesity.Tables("InCounts_Ob3"), dsObesity.Tables("TableWorkLoss_Ob3"))
		AddCostItem("Total annual work loss costs attributable to high BMI*", "$" & FormatNumber(CLng(lWorkLossCost_OW / 100) * 100, 0), "$" & FormatNumber(CLng(lWorkLossCost_Ob1 / 100) * 100, 0), "$" & FormatNumber(CLng(lWorkLossCost_Ob2 / 100) * 100, 0), "$" & FormatNumber(CLng(lWorkLossCost_Ob3 / 100) * 100, 0), "$" & FormatNumber(CLng((lWorkLossCost_Ob1 + lWorkLossCost_Ob2 + lWorkLossCost_Ob3 + lWorkLossCost_OW) / 100) * 100, 0), True)
		If lWorkLossCost_Ob1 + lWorkLossCost_Ob2 + lWorkLossCost_Ob3 + lWorkLossCost_OW > 0 Then
			AddCostItem("  [% of total costs across BMI groups]", "[" & FormatNumber((lWorkLossCost_OW / (lWorkLossCost_Ob1 + lWorkLossCost_Ob2 + lWorkLossCost_Ob3 + lWorkLossCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lWorkLossCost_Ob1 / (lWorkLossCost_Ob1 + lWorkLossCost_Ob2 + lWorkLossCost_Ob3 + lWorkLossCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lWorkLossCost_Ob2 / (lWorkLossCost_Ob1 + lWorkLossCost_Ob2 + lWorkLossCost_Ob3 + lWorkLossCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lWorkLossCost_Ob3 / (lWorkLossCost_Ob1 + lWorkLossCost_Ob2 + lWorkLossCost_Ob3 + lWorkLossCost_OW)) * 100, 0) & "%]", "[100%]", False)
		Else
			AddCostItem("  [% of total costs across BMI groups]", "[0%]", "[0%]", "[0%]", "[0%]", "[100%]", False)
		End If
		
		' Lost days are shown as whole numbers but are not rounded to hundreds like the dollar
		' rows.
		AddCostItem("  Annual work days lost", "  " & FormatNumber(lWorkLossDays_OW, 0) & " days", "  " & FormatNumber(lWorkLossDays_Ob1, 0) & " days", "  " & FormatNumber(lWorkLossDays_Ob2, 0) & " days", "  " & FormatNumber(lWorkLossDays_Ob3, 0) & " days", "  " & FormatNumber(lWorkLossDays_Ob1 + lWorkLossDays_Ob2 + lWorkLossDays_Ob3 + lWorkLossDays_OW, 0) & " days", False)
		
		AddBlankCostRow()
		
		' Each group's total is its medical cost plus its work-loss cost. These four totals feed
		' both the total row and the per-employee averages below.
		lTotalCost_OW = lMedCost_OW + lWorkLossCost_OW
		lTotalCost_Ob1 = lMedCost_Ob1 + lWorkLossCost_Ob1
		lTotalCost_Ob2 = lMedCost_Ob2 + lWorkLossCost_Ob2
		lTotalCost_Ob3 = lMedCost_Ob3 + lWorkLossCost_Ob3
		AddCostItem("Total costs attributable to high BMI", "$" & FormatNumber(CLng(lTotalCost_OW / 100) * 100, 0), "$" & FormatNumber(CLng(lTotalCost_Ob1 / 100) * 100, 0), "$" & FormatNumber(CLng((lTotalCost_Ob2) / 100) * 100, 0), "$" & FormatNumber(CLng((lTotalCost_Ob3) / 100) * 100, 0), "$" & FormatNumber(CLng((lTotalCost_Ob1 + lTotalCost_Ob2 + lTotalCost_Ob3 + lTotalCost_OW) / 100) * 100, 0), True)
		' Shares of the combined total are guarded against a zero sum in the same way as the two
		' rows above.
		If lTotalCost_Ob1 + lTotalCost_Ob2 + lTotalCost_Ob3 + lTotalCost_OW > 0 Then
			AddCostItem("  [% of total costs across BMI groups]", "[" & FormatNumber((lTotalCost_OW / (lTotalCost_Ob1 + lTotalCost_Ob2 + lTotalCost_Ob3 + lTotalCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lTotalCost_Ob1 / (lTotalCost_Ob1 + lTotalCost_Ob2 + lTotalCost_Ob3 + lTotalCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lTotalCost_Ob2 / (lTotalCost_Ob1 + lTotalCost_Ob2 + lTotalCost_Ob3 + lTotalCost_OW)) * 100, 0) & "%]", "[" & FormatNumber((lTotalCost_Ob3 / (lTotalCost_Ob1 + lTotalCost_Ob2 + lTotalCost_Ob3 + lTotalCost_OW)) * 100, 0) & "%]", "[100%]", False)
		Else
			AddCostItem("  [% of total costs across BMI groups]", "[0%]", "[0%]", "[0%]", "[0%]", "[100%]", False)
		End If
		
		AddBlankCostRow()
		
		' These counts come from the InCountTotal tables read at the start, not from the
		' per-category counts listed in the inputs.
		AddCostItem("Number of employees with high BMI", FormatNumbers(lObeseCountTotal_OW, "None"), FormatNumbers(lObeseCountTotal_Ob1, "None"), FormatNumbers(lObeseCountTotal_Ob2, "None"), FormatNumbers(lObeseCountTotal_Ob3, "None"), FormatNumbers(lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW, "None"), True)
		If lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW > 0 Then
			AddCostItem("  [% of high-BMI population across BMI groups]", "[" & FormatNumber((lObeseCountTotal_OW / (lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW)) * 100, 0) & "%]", "[" & FormatNumber((lObeseCountTotal_Ob1 / (lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW)) * 100, 0) & "%]", "[" & FormatNumber((lObeseCountTotal_Ob2 / (lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW)) * 100, 0) & "%]", "[" & FormatNumber((lObeseCountTotal_Ob3 / (lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW)) * 100, 0) & "%]", "[100%]", False)
		Else
			AddCostItem("  [% of high-BMI population across BMI groups]", "[0%]", "[0%]", "[0%]", "[0%]", "[100%]", False)
		End If
		
		AddBlankCostRow()
		
		' Each group's cost is passed to RoundToString with that group's headcount. The total
		' column pairs the summed costs with the summed counts, so it is a headcount-weighted
		' average and not the mean of the four columns.
		AddCostItem("Average attributable cost per high-BMI employee", RoundToString("$", 10, lTotalCost_OW, lObeseCountTotal_OW), RoundToString("$", 10, lTotalCost_Ob1, lObeseCountTotal_Ob1), RoundToString("$", 10, lTotalCost_Ob2, lObeseCountTotal_Ob2), RoundToString("$", 10, lTotalCost_Ob3, lObeseCountTotal_Ob3), RoundToString("$", 10, lTotalCost_Ob1 + lTotalCost_Ob2 + lTotalCost_Ob3 + lTotalCost_OW, lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW), True)
		
		AddBlankCostRow()
		
		' Medical and work-loss costs are split per employee in the same way, using the same
		' counts.
		AddCostItem("  Medical costs", RoundToString("$", 10, lMedCost_OW, lObeseCountTotal_OW), RoundToString("$", 10, lMedCost_Ob1, lObeseCountTotal_Ob1), RoundToString("$", 10, lMedCost_Ob2, lObeseCountTotal_Ob2), RoundToString("$", 10, lMedCost_Ob3, lObeseCountTotal_Ob3), RoundToString("$", 10, lMedCost_Ob1 + lMedCost_Ob2 + lMedCost_Ob3 + lMedCost_OW, lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW), False)
		
		AddCostItem("  Work loss costs", RoundToString("$", 10, lWorkLossCost_OW, lObeseCountTotal_OW), RoundToString("$", 10, lWorkLossCost_Ob1, lObeseCountTotal_Ob1), RoundToString("$", 10, lWorkLossCost_Ob2, lObeseCountTotal_Ob2), RoundToString("$", 10, lWorkLossCost_Ob3, lObeseCountTotal_Ob3), RoundToString("$", 10, lWorkLossCost_Ob1 + lWorkLossCost_Ob2 + lWorkLossCost_Ob3 + lWorkLossCost_OW, lObeseCountTotal_Ob1 + lObeseCountTotal_Ob2 + lObeseCountTotal_Ob3 + lObeseCountTotal_OW), False)
		
		' The label column is set to a fixed width before EndUpdate. This list has no auto-size
		' call, unlike the inputs list.
		lvwCosts.Columns(0).Width = 300
		lvwCosts.EndUpdate()
		
		'load INTN NAMES
		'Due to wizard options new to obesitycalc 3,
		' intervention name should be just scenario name
		Dim nIntnCount As Integer = 2
		
		' Scenario names come from columns 1 and 2 of row 1 of TableIntnScenarios. Both combo
		' boxes get the same two items.
		For I = 1 To nIntnCount
			cboScenName1.Items.Add(dsObesity.Tables("TableIntnScenarios").Rows(1)(I))
			cboScenName2.Items.Add(dsObesity.Tables("TableIntnScenarios").Rows(1)(I))
		Next I
		' The saved names are assigned as text after the items are added.
		cboScenName1.Text = strScen1Name
		cboScenName2.Text = strScen2Name
		
		'Must select index here instead of text, else text search for autocompletion
		'will mess up.
		
		'load INTN INPUTS
		cboTargetPop1.SelectedIndex = nTargetPop1
		' Each stored index must be within the combo box's item range. An index outside it throws
		' and goes to ErrHandler.
		cboTargetPop2.SelectedIndex = nTargetPop2
		' Stored fractions are shown as percentages, so 0.25 appears as "25".
		txtPartRate1.Text = CStr(sngScen1IntnPartRate * 100)
		txtPartRate2.Text = CStr(sngScen2IntnPartRate * 100)
		' The check box is set only when the stored measure is exactly "Value". Any other string
		' leaves it unchecked.
		If strIntnWtLossMeasure1 = "Value" Then
			chkWtLoss1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkWtLoss1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		If strIntnWtLossMeasure2 = "Value" Then
			chkWtLoss2.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			chkWtLoss2.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		' The weight-loss numbers are scaled by 100 for display, the same as the percentage
		' fields.
		txtWtLoss1_1.Text = CStr(sngScen1IntnWtLossNumber_Yr1 * 100)
		txtWtLoss1_2.Text = CStr(sngScen1IntnWtLossNumber_Yr2 * 100)
		txtWtLoss2_1.Text = CStr(sngScen2IntnWtLossNumber_Yr1 * 100)
		txtWtLoss2_2.Text = CStr(sngScen2IntnWtLossNumber_Yr2 * 100)
		txtWtLossPct1_1.Text = CStr(sngScen1IntnWtLossPct_Yr1 * 100)
		txtWtLossPct1_2.Text = CStr(sngScen1IntnWtLossPct_Yr2 * 100)
		txtWtLossPct2_1.Text = CStr(sngScen2IntnWtLossPct_Yr1 * 100)
		txtWtLossPct2_2.Text = CStr(sngScen2IntnWtLossPct_Yr2 * 100)
		' The same unit string labels all four weight-loss boxes as well as the unit combo box.
		cboWtLossUnit.Text = strIntnWtLossUnit
		lblWtLossUnit1_1.Text = strIntnWtLossUnit
		lblWtLossUnit1_2.Text = strIntnWtLossUnit
		lblWtLossUnit2_1.Text = strIntnWtLossUnit
		lblWtLossUnit2_2.Text = strIntnWtLossUnit
		txtYrsEffect1.Text = CStr(nScen1IntnYrsEffect)
		txtYrsEffect2.Text = CStr(nScen2IntnYrsEffect)
		' Intervention costs are rounded to whole units for display, so a stored 1234.6 shows as
		' 1,235.
		txtIntnCost1_1.Text = FormatNumber(sngScen1IntnCost_Yr1, 0)
		txtIntnCost1_2.Text = FormatNumber(sngScen1IntnCost_Yr2, 0)
		txtIntnCost2_1.Text = FormatNumber(sngScen2IntnCost_Yr1, 0)
		txtIntnCost2_2.Text = FormatNumber(sngScen2IntnCost_Yr2, 0)
		cboCostUnit1.SelectedIndex = nCostUnit1
		cboCostUnit2.SelectedIndex = nCostUnit2
		txtIntnCopay1.Text = CStr(sngScen1IntnCopay * 100)
		txtIntnCopay2.Text = CStr(sngScen2IntnCopay * 100)
		' Work days lost are shown as stored, without scaling.
		txtWorkDaysLost1_1.Text = CStr(sngScen1IntnWorkDaysLost_Yr1)
		txtWorkDaysLost1_2.Text = CStr(sngScen1IntnWorkDaysLost_Yr2)
		txtWorkDaysLost2_1.Text = CStr(sngScen2IntnWorkDaysLost_Yr1)
		txtWorkDaysLost2_2.Text = CStr(sngScen2IntnWorkDaysLost_Yr2)
		txtYrsCost1.Text = CStr(nScen1IntnYrsCosts)
		txtYrsCost2.Text = CStr(nScen2IntnYrsCosts)
		' The discount rate is shown as a percentage, so 0.03 appears as "3".
		txtDiscountRate.Text = CStr(sngIntnDiscountRate * 100)
		cboCBAUnit1.SelectedIndex = nCBAUnit1
		cboCBAUnit2.SelectedIndex = nCBAUnit2
		
		'make sure name used to initialize screen can be restored
		strScen1NameTemp = strScen1Name
		strScen2NameTemp = strScen2Name
		
		' Assigning Text, SelectedIndex and CheckState above can raise the controls' change
		' events. This flag becomes True only after all of those assignments, and only when no
		' error occurred.
		bFullyLoaded = True
		
		' The two scenarios are recalculated only after the flag is set and every input control is
		' filled.
		UpdateIntnCalcs(1)
		UpdateIntnCalcs(2)
		
		' Without this exit, a successful load would fall through into the error handler and show
		' a message box.
		Exit Sub
ErrHandler:
		' The error number and description are shown, and the load then ends. The controls keep
		' whatever was filled before the failing line.
		MessageBox.Show(Err.Description, "frmOutput_Load Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
	End Sub
	
End Class
