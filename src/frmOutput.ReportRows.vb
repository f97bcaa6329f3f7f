' Builds the rows of two report list views and supplies their text. AddInputItem writes a category
' plus six value cells to lvwInputs, and AddCostItem writes a category plus five value cells to
' lvwCosts; each sets fonts cell by cell. GetCategory1 to GetCategory4 map a pick number (1 to 4)
' to group labels. GetNumbers1 to GetNumbers4 read matching values from fixed row positions of
' tables in Util.dsObesity and format them through FormatNumbers. RoundToString and AutoRnd round
' figures for display.
Partial Friend Class frmOutput
    Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Adds a spacer row; the empty category falls to the Regular branch, and bEstimated is
        ''' False, so no cell is italic.
        ''' </summary>
        Private Sub AddBlankInputRow()
            AddInputItem("", "", "", "", "", "", "", False)
        End Sub

        ''' <summary>
        ''' Fills only the last value column, leaving columns one to five blank.
        ''' </summary>
        Private Sub AddInputItem(ByVal sCategory As String, ByVal sValue6 As String, ByVal bEstimated As Boolean)
            AddInputItem(sCategory, "", "", "", "", "", sValue6, bEstimated)
        End Sub

        ''' <summary>
        ''' Fills the last two value columns; with sValue5 non-empty, sValue6 stays upright even
        ''' when bEstimated is True.
        ''' </summary>
        Private Sub AddInputItem(ByVal sCategory As String, ByVal sValue5 As String, ByVal sValue6 As String, ByVal bEstimated As Boolean)
            AddInputItem(sCategory, "", "", "", "", sValue5, sValue6, bEstimated)
        End Sub

        ''' <summary>
        ''' Adds one row to lvwInputs, with the category as the item text and the six values as
        ''' sub-items in order. The category text decides the first cell's style, and bEstimated
        ''' decides the style of the value cells.
        ''' </summary>
        Private Sub AddInputItem(ByVal sCategory As String, ByVal sValue1 As String, ByVal sValue2 As String, ByVal sValue3 As String, ByVal sValue4 As String, ByVal sValue5 As String, ByVal sValue6 As String, ByVal bEstimated As Boolean)
            Dim li As ListViewItem, lis As ListViewItem.ListViewSubItem

            li = Me.lvwInputs.Items.Add(sCategory)

            ' Without this, sub-items take the item's font, and the per-cell italic settings below
            ' would not show.
            li.UseItemStyleForSubItems = False

            ' These exact strings are compared case-sensitively, so a label spelled differently
            ' falls through to Regular.
            If sCategory = "(State-specific estimates)" Then
                ' New Font(font, style) replaces the whole style rather than adding to it, so each
                ' branch yields exactly one style.
                li.Font = New Font(li.Font, FontStyle.Italic)
            ElseIf sCategory = "Industry" Or sCategory = "State" Or sCategory = "Number of employees" Or sCategory = "Average hourly compensation" Or sCategory = "Percent of employees w/ benefits" Then
                li.Font = New Font(li.Font, FontStyle.Bold)
            Else
                li.Font = New Font(li.Font, FontStyle.Regular)
            End If

            lis = li.SubItems.Add(sValue1)
            If bEstimated Then
                lis.Font = New Font(lis.Font, FontStyle.Italic)
            End If
            lis = li.SubItems.Add(sValue2)
            If bEstimated Then
                lis.Font = New Font(lis.Font, FontStyle.Italic)
            End If
            lis = li.SubItems.Add(sValue3)
            If bEstimated Then
                lis.Font = New Font(lis.Font, FontStyle.Italic)
            End If
            lis = li.SubItems.Add(sValue4)
            If bEstimated Then
                lis.Font = New Font(lis.Font, FontStyle.Italic)
            End If
            lis = li.SubItems.Add(sValue5)
            If bEstimated Then
                lis.Font = New Font(lis.Font, FontStyle.Italic)
            End If
            lis = li.SubItems.Add(sValue6)
            ' The last cell is italic only when sValue5 is empty. For example, ("X", "", "7",
            ' True) leaves "7" upright, while ("X", "1", "7", True) makes "1" italic and leaves
            ' "7" upright.
            If bEstimated And sValue5 = "" Then
                lis.Font = New Font(lis.Font, FontStyle.Italic)
            End If
        End Sub

        ''' <summary>
        ''' Spacer row for lvwCosts, with the category and all five value cells empty and not bold.
        ''' </summary>
        Private Sub AddBlankCostRow()
            AddCostItem("", "", "", "", "", "", False)
        End Sub

        ''' <summary>
        ''' Adds one row to lvwCosts. BoldFont applies bold to the category and to all five value
        ''' cells together; otherwise they keep the list view's default font.
        ''' </summary>
        Private Sub AddCostItem(ByVal sCategory As String, ByVal sValue1 As String, ByVal sValue2 As String, ByVal sValue3 As String, ByVal sValue4 As String, ByVal sValue5 As String, ByVal BoldFont As Boolean)
            Dim li As ListViewItem, lis As ListViewItem.ListViewSubItem

            li = Me.lvwCosts.Items.Add(sCategory)

            li.UseItemStyleForSubItems = False

            If BoldFont = True Then
                li.Font = New Font(li.Font, FontStyle.Bold)
            End If

            lis = li.SubItems.Add(sValue1)
            If BoldFont = True Then
                lis.Font = New Font(lis.Font, FontStyle.Bold)
            End If
            lis = li.SubItems.Add(sValue2)
            If BoldFont = True Then
                lis.Font = New Font(lis.Font, FontStyle.Bold)
            End If
            lis = li.SubItems.Add(sValue3)
            If BoldFont = True Then
                lis.Font = New Font(lis.Font, FontStyle.Bold)
            End If
            lis = li.SubItems.Add(sValue4)
            If BoldFont = True Then
                lis.Font = New Font(lis.Font, FontStyle.Bold)
            End If
            lis = li.SubItems.Add(sValue5)
            If BoldFont = True Then
                lis.Font = New Font(lis.Font, FontStyle.Bold)
            End If
        End Sub


        ''' <summary>
        ''' Label for the first group of a pick: 1 gives an empty label (no breakdown), 2 sexes, 3
        ''' ages and 4 both. Any other value also gives an empty string.
        ''' </summary>
        Private Function GetCategory1(ByVal nPick As Integer) As String
            Dim sS As String

            Select Case nPick
                Case 1
                    sS = ""
                Case 2
                    sS = "Males"
                Case 3
                    sS = "Ages 18-44"
                Case 4
                    sS = "Males, ages 18-44"
                Case Else
                    sS = ""
            End Select
            Return sS
        End Function

        ''' <summary>
        ''' Label for the second group; only picks 2 to 4 assign sS, so any other pick returns
        ''' Nothing.
        ''' </summary>
        Private Function GetCategory2(ByVal nPick As Integer) As String
            Dim sS As String

            Select Case nPick
                Case 2
                    sS = "Females"
                Case 3
                    sS = "Ages 45+"
                Case 4
                    sS = "Males, ages 45+"
            End Select
            Return sS
        End Function

        ''' <summary>
        ''' Ignores Pick and always returns the same label, the third of the four groups used when
        ''' pick is 4.
        ''' </summary>
        Private Function GetCategory3(ByVal Pick As Integer) As String
            Return "Females, ages 18-44"
        End Function


        ''' <summary>
        ''' Ignores Pick and always returns the fourth group's label.
        ''' </summary>
        Private Function GetCategory4(ByVal Pick As Integer) As String
            Return "Females, ages 45+"
        End Function


        ''' <summary>
        ''' Reads column 1 of the named table at a row chosen by nPick: 1→row 1, 2→row 2, 3→row 4
        ''' and 4→row 6. DataTable rows are zero-based, so row 0 is never read here. The picks take
        ''' the same cases as GetCategory1.
        ''' </summary>
        Private Function GetNumbers1(ByVal nPick As Integer, ByVal sRangeName As String, ByVal sOutputType As String, ByVal bWageOnly As Boolean) As String
            Dim ws As DataTable
            ' Any failure, such as a missing table name or too few rows, jumps to ErrorHandler. It
            ' shows a message box, and the function returns Nothing.
            On Error GoTo ErrorHandler

            ' Looked up even on the HourlyWage branches, so an unknown sRangeName raises an error
            ' before those branches run.
            ws = Util.dsObesity.Tables.Item(sRangeName)

            If nPick = 1 Then
                If sOutputType = "HourlyWage" And bWageOnly = False Then
                    ' Wage-plus-benefits form built from two fixed tables, not from sRangeName.
                    ' For example, wage 20 and benefits 5 give "$20.00 + $5.00 = $25.00". The sum
                    ' is taken on the raw cell values before formatting.
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(1).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(1).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(1).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(1).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(1).Item(1)), sOutputType)
                End If
            ElseIf nPick = 2 Then
                If sOutputType = "HourlyWage" And bWageOnly = False Then
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(2).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(2).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(2).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(2).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(2).Item(1)), sOutputType)
                End If
            ElseIf nPick = 3 Then
                If sOutputType = "HourlyWage" And bWageOnly = False Then
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(4).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(4).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(4).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(4).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(4).Item(1)), sOutputType)
                End If
            ElseIf nPick = 4 Then
                If sOutputType = "HourlyWage" And bWageOnly = False Then
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(6).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(6).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(6).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(6).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(6).Item(1)), sOutputType)
                End If
            End If
            ' Reached when nPick is not 1 to 4, so the function returns Nothing.
            Exit Function
ErrorHandler:
            ' The title includes the function name and error number, so the failing lookup can be
            ' told apart among the GetNumbers functions.
            MessageBox.Show(Err.Description, "GetNumbers1 Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End Function


        ''' <summary>
        ''' Second-group value: pick 2→row 3, 3→row 5 and 4→row 7. Pick 1 has no second group. Here
        ''' the wage-only switch is an Integer, and only 0 selects the combined wage-plus-benefits
        ''' text.
        ''' </summary>
        Private Function GetNumbers2(ByVal nPick As Integer, ByVal sRangeName As String, ByVal sOutputType As String, ByVal nWageOnly As Integer) As String
            Dim ws As DataTable
            On Error GoTo ErrorHandler

            ws = Util.dsObesity.Tables.Item(sRangeName)

            If nPick = 2 Then
                If sOutputType = "HourlyWage" And nWageOnly = 0 Then
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(3).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(3).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(3).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(3).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(3).Item(1)), sOutputType)

                End If

            ElseIf nPick = 3 Then
                If sOutputType = "HourlyWage" And nWageOnly = 0 Then
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(5).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(5).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(5).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(5).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(5).Item(1)), sOutputType)
                End If

            ElseIf nPick = 4 Then
                If sOutputType = "HourlyWage" And nWageOnly = 0 Then
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(7).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(7).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(7).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(7).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(7).Item(1)), sOutputType)

                End If


            End If
            ' Reached for picks other than 2 to 4; the Integer 0 converts to the string "0".
            Return 0
            Exit Function
ErrorHandler:
            MessageBox.Show(Err.Description, "GetNumbers2 Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End Function

        ''' <summary>
        ''' Used only for pick 4, reading row 8 as the third of the four groups. Every other pick
        ''' returns "0".
        ''' </summary>
        Private Function GetNumbers3(ByVal nPick As Integer, ByVal sRangeName As String, ByVal sOutputType As String, ByVal nWageOnly As Integer) As String
            Dim ws As DataTable
            On Error GoTo ErrorHandler

            ws = Util.dsObesity.Tables.Item(sRangeName)

            If nPick = 4 Then
                If sOutputType = "HourlyWage" And nWageOnly = 0 Then
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(8).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(8).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(8).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(8).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(8).Item(1)), sOutputType)
                End If
            End If
            Return 0
            Exit Function
ErrorHandler:
            MessageBox.Show(Err.Description, "GetNumbers3 Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End Function

        ''' <summary>
        ''' Used only for pick 4, reading row 9, the last of the rows 6 to 9 that pick 4 spreads
        ''' over.
        ''' </summary>
        Private Function GetNumbers4(ByVal nPick As Integer, ByVal sRangeName As String, ByVal sOutputType As String, ByVal nWageOnly As Integer) As String
            Dim ws As DataTable
            On Error GoTo ErrorHandler

            ws = Util.dsObesity.Tables.Item(sRangeName)

            If nPick = 4 Then
                If sOutputType = "HourlyWage" And nWageOnly = 0 Then
                    Return FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(9).Item(1), sOutputType) + " + " + FormatNumbers(Util.dsObesity.Tables.Item("InBensBens").Rows(9).Item(1), sOutputType) + " = " + FormatNumbers(Util.dsObesity.Tables.Item("InBensHourlyWages").Rows(9).Item(1) + Util.dsObesity.Tables.Item("InBensBens").Rows(9).Item(1), sOutputType)
                Else
                    Return FormatNumbers(CSng(ws.Rows(9).Item(1)), sOutputType)
                End If
            End If

            Return 0
            Exit Function
ErrorHandler:
            MessageBox.Show(Err.Description, "GetNumbers4 Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End Function


        ''' <summary>
        ''' Formats by output type. For example, PercentBenefits 42.6 gives "43%", HourlyWage 1234.5
        ''' gives "$1,234.50", and any other type with 1234.5 gives "1,234" or "1,235", because
        ''' FormatNumber rounds the value.
        ''' </summary>
        Private Function FormatNumbers(ByVal sngNumberValue As Single, ByVal sOutputType As String) As String

            If sOutputType = "PercentBenefits" Then
                FormatNumbers = FormatNumber(sngNumberValue, 0) & "%"
            ElseIf sOutputType = "HourlyWage" Then
                FormatNumbers = "$" & FormatNumber(sngNumberValue, 2)
            Else
                FormatNumbers = FormatNumber(sngNumberValue, 0)
            End If


        End Function

        ''' <summary>
        ''' The total over the count, rounded to the nearest nRound and shown with no decimals
        ''' behind the prefix, e.g. "$1,230"; "n/a" when the count is 0.
        ''' </summary>
        Private Function RoundToString(ByVal sPrefix As String, ByVal nRound As Integer, ByVal dTotal As Double, ByVal dCount As Double) As String
            ' Guards the division below; a zero count would otherwise give an infinite or NaN
            ' value that CLng cannot convert.
            If dCount = 0 Then
                RoundToString = "n/a"
            Else
                ' For example, ("$", 10, 12345, 10): 12345 / 10 / 10 = 123.45, CLng gives 123,
                ' times 10 is 1230, so the result is "$1,230". CLng rounds halves to even, so
                ' 122.5 becomes 122.
                RoundToString = sPrefix & FormatNumber(CLng(dTotal / dCount / nRound) * nRound, 0)
            End If
        End Function

        ''' <summary>
        ''' Rounds a dollar figure to the nearest 10 below 10,000 in size, else to the nearest 100.
        ''' </summary>
        Private Function AutoRnd(ByVal dValue As Double) As Double
            ' Uses the absolute value, so negative figures round by the same size rule.
            If Math.Abs(dValue) < 10000 Then
                ' For example, 4567 → 456.7 → CLng 457 → 4570. Above the cutoff, 12345 → 123.45 →
                ' 123 → 12300.
                AutoRnd = CLng(dValue / 10) * 10
            Else
                AutoRnd = CLng(dValue / 100) * 100
            End If
        End Function


    End Class
