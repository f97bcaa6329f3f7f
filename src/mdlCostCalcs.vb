' Computes nine-category medical cost, work-loss cost and work-loss day totals from tables held in
' Util.dsObesity. Each public function first calls CollectInfo, which reads the user's pick
' settings and refills module-level arrays for indices 1 to 9: hourly compensation, benefits
' percent, and counts with benefits per weight group. The functions then sum per-category
' products, truncating each term with Int. ObeseCountCats chooses which table row a category reads
' from, based on the picked level, so several categories can share one row. Any error shows a
' message box and returns the sum accumulated so far.
Option Strict Off
Option Explicit On

Module mdlCostCalcs


    ''' <summary>
    ''' Bounds are upper limits, so indices 0..9 and 0..3 exist, but only 1..9 and columns 1 and 2
    ''' are filled. Column 1 holds the wage without benefits. Column 2 holds the wage with benefits
    ''' plus the benefit amount.
    ''' </summary>
    Dim dObeseCountHourlyComp(9, 3) As Double
    ''' <summary>
    ''' Shared with ObeseCountCats, which compares against it, so CollectInfo must set it before the
    ''' loop calls ObeseCountCats.
    ''' </summary>
    Dim nObeseCountPick As Integer
    Dim dObeseCountBenefitsPercent(9) As Double

    ''' <summary>
    ''' Per-category counts of people with benefits, one array per weight group. CLng rounds to the
    ''' nearest whole number, with halves going to the even number.
    ''' </summary>
    Dim lObeseCountBenefitsCount_Ob1(9) As Long
    Dim lObeseCountBenefitsCount_Ob2(9) As Long
    Dim lObeseCountBenefitsCount_Ob3(9) As Long
    Dim lObeseCountBenefitsCount_OW(9) As Long

    Private Sub CollectInfo()
        On Error GoTo CollectInfo_Error

        Dim nInEmpCountPick As Integer, dtCounts_Ob1 As DataTable, dtCounts_Ob2 As DataTable, dtCounts_Ob3 As DataTable, dtCounts_OW As DataTable
        Dim dtObeseCountBenefitsPercents As DataTable, nBenefitsPercentPick As Integer, nHourlyWagePick As Integer, dtHourlyWagesNoBens As DataTable, dtHourlyWageBens As DataTable, dtBenefits As DataTable

        ' Rows and Item are zero-based, so each pick comes from the second row and second column.
        ' The loop below reads Rows(1) to Rows(9), so every table needs at least ten rows, and row
        ' 0 is never read.
        nInEmpCountPick = Util.dsObesity.Tables("InEmpCountPick").Rows(1).Item(1)
        nObeseCountPick = Util.dsObesity.Tables("InObeseCountPick").Rows(1).Item(1)
        nBenefitsPercentPick = Util.dsObesity.Tables("InBenefitsPercentPick").Rows(1).Item(1)
        nHourlyWagePick = Util.dsObesity.Tables("InHourlyWagePick").Rows(1).Item(1)

        dtCounts_Ob1 = Util.dsObesity.Tables("InCounts_Ob1")
        dtCounts_Ob2 = Util.dsObesity.Tables("InCounts_Ob2")
        dtCounts_Ob3 = Util.dsObesity.Tables("InCounts_Ob3")
        dtCounts_OW = Util.dsObesity.Tables("InCounts_OW")
        dtObeseCountBenefitsPercents = Util.dsObesity.Tables("InBenefitsPercents")
        dtHourlyWagesNoBens = Util.dsObesity.Tables("InHourlyWagesNoBens")
        dtHourlyWageBens = Util.dsObesity.Tables("InBensHourlyWages")
        dtBenefits = Util.dsObesity.Tables("InBensBens")

        'collect info needed that has been 'picked' by user
        If nObeseCountPick = 0 Then
            'defaults to nInEmpCountPick
            nObeseCountPick = nInEmpCountPick
        End If

        Dim i As Integer
        i = 1
        ' Each pass recomputes all arrays for category i, so values from a previous call are
        ' overwritten only if the loop completes.
        Do While i <= 9

            dObeseCountHourlyComp(i, 1) = ObeseCountCats(i, nHourlyWagePick, dtHourlyWagesNoBens)
            ' Example: wage with benefits 25 plus benefits 7 gives 32 in column 2.
            dObeseCountHourlyComp(i, 2) = ObeseCountCats(i, nHourlyWagePick, dtHourlyWageBens) + ObeseCountCats(i, nHourlyWagePick, dtBenefits)

            dObeseCountBenefitsPercent(i) = ObeseCountCats(i, nBenefitsPercentPick, dtObeseCountBenefitsPercents)

            '*>>> COUNTS WEIGHT OBESITY
            lObeseCountBenefitsCount_Ob1(i) = CLng(dObeseCountBenefitsPercent(i) / 100 * dtCounts_Ob1.Rows(i).Item(1))
            ' Example: 60 percent with benefits and a group count of 1000 gives CLng(600) = 600.
            lObeseCountBenefitsCount_Ob2(i) = CLng(dObeseCountBenefitsPercent(i) / 100 * dtCounts_Ob2.Rows(i).Item(1))
            lObeseCountBenefitsCount_Ob3(i) = CLng(dObeseCountBenefitsPercent(i) / 100 * dtCounts_Ob3.Rows(i).Item(1))
            lObeseCountBenefitsCount_OW(i) = CLng(dObeseCountBenefitsPercent(i) / 100 * dtCounts_OW.Rows(i).Item(1))

            i = i + 1
        Loop

        Exit Sub

CollectInfo_Error:
        ' The error is handled here and not raised, so callers continue with arrays that may be
        ' only partly refreshed.
        MessageBox.Show(Err.Description, "CollectInfo Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Public Function MedCost(ByVal rngMedCostTable As Object, ByVal strGroup As String) As Double
        On Error GoTo MedCost_Error

        Dim costTable As DataTable
        'variable names that begin like "rng" are those variables that would have been passed into the function as an excel range.  Those will be replaced by the DataTable

        costTable = rngMedCostTable

        ' Recomputes every array on each call, so the sums below always use the current picks.
        Call CollectInfo()


        Dim i As Integer
        MedCost = 0
        i = 1
        Do While i <= 9

            'check the group
            If strGroup = "Ob1" Then
                ' Int rounds each term down before adding. Example: 3 people at 2.5 gives Int(7.5)
                ' = 7.
                MedCost = MedCost + Int(lObeseCountBenefitsCount_Ob1(i) * costTable.Rows(i).Item(1))
            ElseIf strGroup = "Ob2" Then
                MedCost = MedCost + Int(lObeseCountBenefitsCount_Ob2(i) * costTable.Rows(i).Item(1))
            ElseIf strGroup = "Ob3" Then
                MedCost = MedCost + Int(lObeseCountBenefitsCount_Ob3(i) * costTable.Rows(i).Item(1))
            Else
                ' Any group string other than "Ob1", "Ob2" or "Ob3" falls through to the OW
                ' counts.
                MedCost = MedCost + Int(lObeseCountBenefitsCount_OW(i) * costTable.Rows(i).Item(1))
            End If

            i = i + 1
        Loop

        Exit Function

MedCost_Error:

        MessageBox.Show(Err.Description, "MedCost Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function

    End Function

    Public Function WorkLossCost(ByVal rngObeseCounts As Object, ByVal rngWorkLossTable As Object) As Double
        On Error GoTo WorkLossCost_Error

        'variable names that begin like "rng" are those variables that would have been passed into the function as an excel range.  Those will be replaced by the DataTable

        Dim obeseCountTable As DataTable, worklossTable As DataTable
        obeseCountTable = rngObeseCounts
        worklossTable = rngWorkLossTable


        Dim dTotalCompensatedHourlyWage(9) As Double
        Call CollectInfo()

        Dim i As Integer
        WorkLossCost = 0
        i = 1
        Do While i <= 9
            ' Blends the two wages by the share with benefits. Example: 20 without, 30 with, 40
            ' percent gives 20*0.6 + 30*0.4 = 24.
            dTotalCompensatedHourlyWage(i) = dObeseCountHourlyComp(i, 1) * (1 - dObeseCountBenefitsPercent(i) / 100) + dObeseCountHourlyComp(i, 2) * (dObeseCountBenefitsPercent(i) / 100)
            ' Count times work-loss value times blended wage, with 8 treated as hours per day.
            ' Each category's product is truncated with Int before it is added.
            WorkLossCost = WorkLossCost + Int(obeseCountTable.Rows(i).Item(1) * worklossTable.Rows(i).Item(1) * dTotalCompensatedHourlyWage(i) * 8)
            i = i + 1
        Loop

        Exit Function

WorkLossCost_Error:

        MessageBox.Show(Err.Description, "WorkLossCost Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function

    End Function


    Public Function WorkLossDays(ByVal rngObeseCounts As Object, ByVal rngWorkLossTable As Object) As Double
        On Error GoTo WorkLossDays_Error

        'variable names that begin like "rng" are those variables that would have been passed into the function as an excel range.  Those will be replaced by the DataTable

        Dim obeseCountTable As DataTable, worklossTable As DataTable

        obeseCountTable = rngObeseCounts
        worklossTable = rngWorkLossTable

        Call CollectInfo()

        Dim i As Integer
        WorkLossDays = 0
        i = 1
        Do While i <= 9
            ' Truncates each term to one decimal place. Example: 123.47 becomes Int(1234.7)/10 =
            ' 123.4.
            WorkLossDays = WorkLossDays + Int(obeseCountTable.Rows(i).Item(1) * worklossTable.Rows(i).Item(1) * 10) / 10
            i = i + 1
        Loop

        Exit Function

WorkLossDays_Error:

        MessageBox.Show(Err.Description, "WorkLossDays Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function

    End Function

    ''' <summary>
    ''' Returns the value of row i when the table's level nPick equals the picked level or is 0. The
    ''' later Ifs override that result for combined levels, so their order matters. If no branch
    ''' matches, the result is 0. Example: picked level 4, nPick 3, i 7 reads Rows(5).
    ''' </summary>
    Private Function ObeseCountCats(ByVal i As Integer, ByVal nPick As Integer, ByVal rngCurrentRange As Object) As Double

        On Error GoTo ObeseCountCats_Error

        Dim CurrentTable As DataTable
        CurrentTable = rngCurrentRange

        'first check if the user picked the default, no combination, if so return the value
        If nObeseCountPick = nPick Or nPick = 0 Then
            ObeseCountCats = CurrentTable.Rows(i).Item(1)
        End If

        'begin special combination options
        If nObeseCountPick = 2 And nPick = 1 And (i = 2 Or i = 3) Then
            ObeseCountCats = CurrentTable.Rows(1).Item(1)
        End If

        If nObeseCountPick = 3 And nPick = 1 And (i = 4 Or i = 5) Then
            ObeseCountCats = CurrentTable.Rows(1).Item(1)
        End If

        ' At level 4, a level-1 table gives row 1 to every category. A level-2 table splits
        ' categories 6–7 and 8–9 onto rows 2 and 3. A level-3 table splits categories 6 and 8 from
        ' 7 and 9 onto rows 4 and 5.
        If nObeseCountPick = 4 Then
            If nPick = 1 Then
                ObeseCountCats = CurrentTable.Rows(1).Item(1)
            End If
            If nPick = 2 And (i = 6 Or i = 7) Then
                ObeseCountCats = CurrentTable.Rows(2).Item(1)
            End If
            If nPick = 2 And (i = 8 Or i = 9) Then
                ObeseCountCats = CurrentTable.Rows(3).Item(1)
            End If
            If nPick = 3 And (i = 6 Or i = 8) Then
                ObeseCountCats = CurrentTable.Rows(4).Item(1)
            End If
            If nPick = 3 And (i = 7 Or i = 9) Then
                ObeseCountCats = CurrentTable.Rows(5).Item(1)
            End If
        End If

        Exit Function

ObeseCountCats_Error:

        ' After the message, the function returns whatever value was assigned before the error, or
        ' 0.
        MessageBox.Show(Err.Description, "ObeseCountCats Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Exit Function

    End Function

End Module
