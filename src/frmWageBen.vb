''' <summary>
''' Collects average hourly wages and the percent of employees receiving benefits for a chosen level
''' of detail (total, by sex, by age, or sex by age), or fills them from industry tables when Don't
''' Know is picked, and writes them into the shared dsObesity tables before handing over to
''' frmOutput. On load the two list boxes are filled with the levels allowed by the earlier count
''' pick, the saved picks and values are restored, and HWUpdateReportCounts and PBUpdateReportCounts
''' build the wage and percent panels. Both panels keep their working values in nine-row arrays
''' indexed by group (1 total, 2-3 sex, 4-5 age, 6-9 sex by age), and the text boxes map onto them
''' through a start row. The Don't Know wages depend on the benefits pick, so changing either list
''' rebuilds both panels, and editing a with-benefits wage or the benefit percent recomputes the
''' benefits column. Save copies only the rows of the chosen level back to the tables and zeroes the
''' rest.
''' </summary>
Friend Class frmWageBen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shown in every wage box when the stored pick was Don't Know and the new pick is the same
    ''' level as the count pick.
    ''' </summary>
    Const TWO_DEC As String = "0.00"
    ''' <summary>
    ''' Stays True until Load has filled both lists and restored their selections, so the
    ''' SelectedIndexChanged handlers ignore those programmatic changes.
    ''' </summary>
    Dim bLoading As Boolean = True 'flag used when populating listboxes

    ''' <summary>
    ''' Saved wage values for the nine groups, one row per group with the value in column 1. Table 1
    ''' feeds the a boxes and table 2 the b boxes; table 3 is only written on save. Row 0 is not
    ''' touched by this form.
    ''' </summary>
    Dim dtHWSSCounts1 As DataTable
    Dim dtHWSSCounts2 As DataTable
    Dim dtHWSSCounts3 As DataTable
    ''' <summary>
    ''' Saved benefit percents for the nine groups, using the same row layout.
    ''' </summary>
    Dim dtPBSSCounts As DataTable

    ''' <summary>
    ''' Detail-level codes: -1 means nothing selected (Skip), 0 means Don't Know, and 1 to 4 mean
    ''' Total, sex, age and sex by age.
    ''' </summary>
    Dim nHWPick As Integer 'value read from database
    Dim nPBPick As Integer 'value read from database
    ''' <summary>
    ''' First row of the working array shown in text box 1; boxes 2 to 4 use the rows after it, so
    ''' the Leave handlers write box k to row start + k - 1.
    ''' </summary>
    Dim nHWRowNum As Integer
    Dim nPBRowNum As Integer
    ''' <summary>
    ''' Working wage strings already formatted to two decimals. The row is the group 1-9; column 1
    ''' backs the a boxes, column 2 the b boxes, and column 3 the c boxes, which is always column 2
    ''' times the benefit percent. Index 0 in both dimensions is unused.
    ''' </summary>
    Dim sHWCounts(9, 3) As String
    ''' <summary>
    ''' Working benefit percents per group, stored as whole numbers.
    ''' </summary>
    Dim nPBCounts(9) As Integer
    ''' <summary>
    ''' True from Load until the wage list is changed; while it is True, a real wage pick always
    ''' reloads the saved values.
    ''' </summary>
    Dim bHWNewOpen As Boolean 'flag used when initially populating fields.  value read from database
    Dim bPBNewOpen As Boolean ' " value read from database
    ''' <summary>
    ''' Detail level used for the earlier counts. It limits which levels the lists offer and decides
    ''' the layout and start row whenever a pick is Don't Know.
    ''' </summary>
    Dim nObeseCountPick As Integer
    ''' <summary>
    ''' Percent of the wage paid as benefits, kept within 0 to 100 by txtBenefitsMult_Leave. It
    ''' stays 0 when the saved value is -1.
    ''' </summary>
    Dim sngBenefitsMult As Single

    ''' <summary>
    ''' Row of the TableHourlyWage and TableBenefitsPercent tables used for Don't Know defaults.
    ''' </summary>
    Dim nIndustryNum As Integer

    Dim nNumHWBoxes As Integer
    Dim nNumPBBoxes As Integer
    ''' <summary>
    ''' nListPlace maps a pick 1-4 to its index in the lists, with 9 meaning that level is not
    ''' offered; nFullListNum maps a list index back to its row in ListInputDetailLevels. Slot 0 of
    ''' nListPlace is never set, so Don't Know maps to index 0.
    ''' </summary>
    Dim nListPlace(4) As Integer
    Dim nFullListNum(4) As Integer
    ''' <summary>
    ''' Set by WndProc for a title-bar close and cleared by the Closing handler after it cancels
    ''' that close.
    ''' </summary>
    Dim bCloseClicked As Boolean = False

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Registers the instance as the shared default when DefInstance is creating it, or when this
    ''' form's type declares the program's entry point. Any exception from that reflection lookup is
    ''' swallowed.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Private Shared m_vb6FormDefInstance As frmWageBen
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Creates the default instance lazily and makes a new one once the previous one is disposed,
    ''' so other forms can call DefInstance.Show() after this form has closed itself.
    ''' m_InitializingDefInstance tells the constructor to register itself as the default.
    ''' </summary>
    Public Shared Property DefInstance() As frmWageBen
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmWageBen
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmWageBen)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Every message is still passed on to the base procedure, so the decision to cancel is made in
    ''' the Closing handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' WM_SYSCOMMAND with SC_CLOSE is raised by the title-bar close button or Alt+F4. The flag
        ' lets Closing tell this apart from Me.Close().
        If m.Msg = WM_SYSCOMMAND Then 'if close button is clicked
            If m.WParam.ToInt32 = SC_CLOSE Then
                bCloseClicked = True
            End If
        End If
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Cancels only closes that came from the title bar or Alt+F4. The flag is reset so that a
    ''' later Me.Close() from a button still closes the form.
    ''' </summary>
    Private Sub frmWageBen_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If bCloseClicked = True Then
            MessageBox.Show("The close button is disabled.  Go to the main menu to exit the calculator.", "Illegal Operation", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            bCloseClicked = False
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. The lists are filled and their selections set while bLoading is True,
    ''' then the start rows, multiplier and industry row are read, and only then are both panels
    ''' built with the Open source. An error shows a message and leaves the form partly filled.
    ''' </summary>
    Private Sub frmWageBen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error GoTo ERR_HANDLER

        dtHWSSCounts1 = dsObesity.Tables("InHourlyWagesNoBens")
        dtHWSSCounts2 = dsObesity.Tables("InBensHourlyWages")
        dtHWSSCounts3 = dsObesity.Tables("InBensBens")
        dtPBSSCounts = dsObesity.Tables("InBenefitsPercents")
        ' Rows(1) is the record read and written throughout this form. A count pick of 0 falls
        ' back to the employee count pick.
        nObeseCountPick = dsObesity.Tables("InObeseCountPick").Rows(1).Item(1)
        If nObeseCountPick = 0 Then nObeseCountPick = dsObesity.Tables("InEmpCountPick").Rows(1).Item(1)
        Dim i As Integer

        ' Row i of ListInputDetailLevels holds pick i-1, with row 1 for Don't Know; the condition
        ' drops some levels for each count pick. For example, with count pick 3, rows 1, 2 and 4
        ' are added, giving nListPlace(1)=1, nListPlace(2)=9, nListPlace(3)=2, nListPlace(4)=9 and
        ' nFullListNum(1)=2, nFullListNum(2)=4.
        For i = 1 To 5 'populate lists
            If (nObeseCountPick = 1 And i > 2) Or (nObeseCountPick = 2 And i > 3) Or (nObeseCountPick = 3 And (i = 3 Or i = 5)) Then
                If i > 1 Then
                    nListPlace(i - 1) = 9
                End If
            Else

                lstHWOption.Items.Add(dsObesity.Tables("ListInputDetailLevels").Rows(i).Item(3))
                lstPBOption.Items.Add(dsObesity.Tables("ListInputDetailLevels").Rows(i).Item(3))
                If i > 1 Then
                    nListPlace(i - 1) = lstHWOption.Items.Count - 1
                    nFullListNum(lstHWOption.Items.Count - 1) = i
                End If
            End If
        Next i

        nHWPick = dsObesity.Tables("InHourlyWagePick").Rows(1).Item(1)
        nPBPick = dsObesity.Tables("InBenefitsPercentPick").Rows(1).Item(1)
        ' These assignments raise SelectedIndexChanged, which returns at once because bLoading is
        ' still True. A pick of -1 (Skip) is passed straight through and leaves the list with no
        ' selection.
        If nHWPick <> -1 Then
            lstHWOption.SelectedIndex = nListPlace(nHWPick) 'if row not -1, draw select based on data from db
        Else
            lstHWOption.SelectedIndex = nHWPick
        End If
        If nPBPick <> -1 Then
            lstPBOption.SelectedIndex = nListPlace(nPBPick) 'if row not -1, draw select based on data from db
        Else
            lstPBOption.SelectedIndex = nPBPick
        End If
        ' With no selection or with Don't Know, the start row comes from the count pick's level
        ' row, matching the Don't Know layout used in the update routines.
        If lstHWOption.SelectedIndex = 0 Or lstHWOption.SelectedIndex = -1 Then
            nHWRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nObeseCountPick + 1).Item(2)
        Else
            nHWRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstHWOption.SelectedIndex)).Item(2)
        End If
        If lstPBOption.SelectedIndex = 0 Or lstPBOption.SelectedIndex = -1 Then
            nPBRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nObeseCountPick + 1).Item(2)
        Else
            nPBRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstPBOption.SelectedIndex)).Item(2)
        End If

        ' A stored multiplier of -1 leaves sngBenefitsMult at its default of 0.
        If dsObesity.Tables("InBenefitsMult").Rows(1).Item(1) <> -1 Then
            sngBenefitsMult = dsObesity.Tables("InBenefitsMult").Rows(1).Item(1)
        End If
        txtBenefitsMult.Text = sngBenefitsMult.ToString

        nIndustryNum = dsObesity.Tables("InIndustry").Rows(1).Item(1) + 1

        ' Both flags are set before bLoading is cleared and before the panels are built, so
        ' HWUpdateReportCounts takes saved values for a real wage pick.
        bPBNewOpen = True
        bHWNewOpen = True
        bLoading = False

        ' The wage panel is built first and then the percent panel; each routine ends by resizing
        ' the form.
        Call HWUpdateReportCounts("Open")
        Call PBUpdateReportCounts("Open")
        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "frmWageBen_Load Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Me.Close() goes through because bCloseClicked is False, and the previous form is shown
    ''' through its default instance.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
        frmCounts.DefInstance.Show()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        frmSwitchboard.DefInstance.Show()
    End Sub

    ''' <summary>
    ''' Commits the multiplier, warns about zero wages, writes the picks, the multiplier and the
    ''' nine-row values back to the dataset tables, then replaces this form with frmOutput. It
    ''' returns without saving if the user answers No to the warning.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sngWageCounts(4, 2) As Single
        Dim i As Integer

        ' HWFormat can put 33 or n/a into the box without parsing it, so the multiplier is parsed
        ' here before anything is stored.
        txtBenefitsMult_Leave(txtBenefitsMult, New System.EventArgs)

        ' Hidden boxes are read too, but only visible boxes count in the zero check below.
        sngWageCounts(1, 1) = SafeStrToSingle(txtHWReportCount1a.Text)           'put the text box values
        sngWageCounts(2, 1) = SafeStrToSingle(txtHWReportCount2a.Text)           'in an easy format
        sngWageCounts(3, 1) = SafeStrToSingle(txtHWReportCount3a.Text)
        sngWageCounts(4, 1) = SafeStrToSingle(txtHWReportCount4a.Text)
        sngWageCounts(1, 2) = SafeStrToSingle(txtHWReportCount1b.Text)
        sngWageCounts(2, 2) = SafeStrToSingle(txtHWReportCount2b.Text)
        sngWageCounts(3, 2) = SafeStrToSingle(txtHWReportCount3b.Text)
        sngWageCounts(4, 2) = SafeStrToSingle(txtHWReportCount4b.Text)


        ' Warns when any visible a or b box holds 0. For example, with the age level and the Ages
        ' 45+ a box left at 0, the prompt appears, while the hidden third and fourth rows are
        ' ignored.
        If (txtHWReportCount1a.Visible = True And sngWageCounts(1, 1) = 0) Or (txtHWReportCount2a.Visible = True And sngWageCounts(2, 1) = 0) Or (txtHWReportCount3a.Visible = True And sngWageCounts(3, 1) = 0) Or (txtHWReportCount4a.Visible = True And sngWageCounts(4, 1) = 0) Or (txtHWReportCount1b.Visible = True And sngWageCounts(1, 2) = 0) Or (txtHWReportCount2b.Visible = True And sngWageCounts(2, 2) = 0) Or (txtHWReportCount3b.Visible = True And sngWageCounts(3, 2) = 0) Or (txtHWReportCount4b.Visible = True And sngWageCounts(4, 2) = 0) Then
            If MsgBox("At least one of the entries for hourly wage is equal to $0.  If you save it that way, your calculated productivity loss costs for each of those groups will equal $0.  Are you sure that you want to continue?" & vbLf & vbLf & "('No' --> Return to form. 'Yes' --> Save / continue.)", MsgBoxStyle.YesNo, "Warning!") = MsgBoxResult.No Then Exit Sub
        End If


        dsObesity.Tables("InHourlyWagePick").Rows(1).Item(1) = nHWPick                       'place typed info into dbase table.
        dsObesity.Tables("InBenefitsPercentPick").Rows(1).Item(1) = nPBPick
        ' n/a is shown for Don't Know without a benefits pick and is stored as 33. Otherwise the
        ' percent is rounded to a whole number by CInt, so 12.6 is stored as 13.
        If txtBenefitsMult.Text.ToLower() = "n/a" Then
            dsObesity.Tables("InBenefitsMult").Rows(1).Item(1) = 33
        Else
            dsObesity.Tables("InBenefitsMult").Rows(1).Item(1) = CInt(sngBenefitsMult)
        End If
        'end of actual updating of database

        For i = 1 To 9
            ' Row i of InPick holds the level that group belongs to. Only the rows of the chosen
            ' level, or of the count pick's level for Don't Know, keep their values; every other
            ' row is zeroed so no other level's data stays in the tables.
            If (nHWPick <> 0 And dsObesity.Tables("InPick").Rows(i).Item(1) = nHWPick) Or (nHWPick = 0 And dsObesity.Tables("InPick").Rows(i).Item(1) = nObeseCountPick) Then
                ' CSng parses the strings produced by FormatNumber, including any group
                ' separators.
                dtHWSSCounts1.Rows(i).Item(1) = CSng(sHWCounts(i, 1))
                dtHWSSCounts2.Rows(i).Item(1) = CSng(sHWCounts(i, 2))
                dtHWSSCounts3.Rows(i).Item(1) = CSng(sHWCounts(i, 3))
            Else
                dtHWSSCounts1.Rows(i).Item(1) = 0
                dtHWSSCounts2.Rows(i).Item(1) = 0
                dtHWSSCounts3.Rows(i).Item(1) = 0
            End If
        Next i

        For i = 1 To 9
            ' The same row filter is applied to the benefit percents.
            If (nPBPick <> 0 And dsObesity.Tables("InPick").Rows(i).Item(1) = nPBPick) Or (nPBPick = 0 And dsObesity.Tables("InPick").Rows(i).Item(1) = nObeseCountPick) Then
                dtPBSSCounts.Rows(i).Item(1) = nPBCounts(i)
            Else
                dtPBSSCounts.Rows(i).Item(1) = 0
            End If
        Next i

        ' The wait cursor covers closing this form and creating and showing frmOutput.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Me.Close()
        frmOutput.DefInstance.Show()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Lays the form out for whatever is visible now: it places the benefits panel, sizes each
    ''' frame to its lowest visible child plus 7 pixels, and sets the form height from the wage
    ''' frame alone.
    ''' </summary>
    Private Sub ChgFormSize() 'resize form based on number of report boxes showing

        Dim nBottom As Integer
        Dim objControl As Windows.Forms.Control

        nBottom = 0
        For Each objControl In frameHourlyWages.Controls
            If objControl.Visible = True Then
                If TypeOf objControl Is System.Windows.Forms.TextBox Then
                    If objControl.Top + objControl.Height > nBottom Then
                        nBottom = objControl.Top + objControl.Height
                    End If
                End If
            End If
        Next objControl
        ' The benefits panel always sits 7 pixels below the fourth row label, whether or not that
        ' row is shown.
        pnlBenefitsMult.Top = lblHWReportCount4.Top + lblHWReportCount4.Height + 7

        nBottom = 0
        For Each objControl In frameHourlyWages.Controls
            If objControl.Visible = True Then
                If objControl.Top + objControl.Height > nBottom Then
                    nBottom = objControl.Top + objControl.Height
                End If
            End If
        Next objControl
        ' Controls hidden by the format routines don't count toward the height, so the frame
        ' shrinks to the rows in use.
        frameHourlyWages.Height = nBottom + 7

        nBottom = 0
        For Each objControl In framePercentBenefits.Controls
            If objControl.Visible = True Then
                If objControl.Top + objControl.Height > nBottom Then
                    nBottom = objControl.Top + objControl.Height
                End If
            End If
        Next objControl
        framePercentBenefits.Height = nBottom + 7


        ' Height minus ClientSize.Height is the size of the title bar and borders, so the client
        ' area ends one button height plus 24 pixels below the wage frame.
        Me.Height = (frameHourlyWages.Top + frameHourlyWages.Height) + (Me.Height - ClientSize.Height) + btnCancel.Height + 24

    End Sub

    ''' <summary>
    ''' Resets the wage panel before HWUpdateReportCounts shows the rows for the current pick. It
    ''' hides every row label, box and dollar sign, shows the column captions and headings, and
    ''' restores the multiplier box. Callers pass Yes for Don't Know, which shows the help button;
    ''' DK is the only caption type checked.
    ''' </summary>
    Private Sub HWFormat(ByVal sNoteShow As String, Optional ByVal sCaptionType As String = "")
        'sCaptionType values are "DK"=Don't Know, "NT"=Not Typical, "NA"=Not Applicable

        On Error GoTo ERR_HANDLER

        Dim ctlControl As Windows.Forms.Control

        For Each ctlControl In frameHourlyWages.Controls
            If ctlControl.Name Like "lblHWReportCount#" Or ctlControl.Name Like "txtHWReportCount#a" Or ctlControl.Name Like "txtHWReportCount#b" Or ctlControl.Name Like "txtHWReportCount#c" Or ctlControl.Name Like "Dollar*" Then
                ' Visible is given the Integers 0 and 1 here, which convert to False and True.
                ctlControl.Visible = 0
            End If
            If ctlControl.Name Like "lblCol#" Or ctlControl.Name Like "lblHeading#" Then
                ctlControl.Visible = 1
            End If
        Next ctlControl

        lblCol1.Text = "Avg hourly wage"

        lblBenefitsMult.Visible = True
        txtBenefitsMult.Visible = True
        lblBenPercent.Visible = True
        btnBenMultHelp.Visible = True

        txtBenefitsMult.Enabled = True
        ' The text is reset from sngBenefitsMult, replacing any n/a or 33 that an earlier Don't
        ' Know call left in the box.
        txtBenefitsMult.Text = sngBenefitsMult.ToString
        btnSave.Enabled = True

        If sNoteShow = "Yes" Then
            btnHelpWageNums.Visible = 1
            If sCaptionType = "DK" Then
                ' With Don't Know the multiplier can't be edited. It shows n/a when there is no
                ' benefits pick, with a single compensation column, and otherwise 33, matching the
                ' 1.33 split used for Don't Know wages. Only the text changes here;
                ' sngBenefitsMult follows when txtBenefitsMult_Leave parses it.
                txtBenefitsMult.Enabled = False
                If nPBPick = 0 Or nPBPick = -1 Then
                    txtBenefitsMult.Text = "n/a"
                    lblCol1.Text = "Avg compensation"
                    lblCol2.Visible = 0
                    lblCol3.Visible = 0

                    lblHeading1.Visible = 0
                    lblHeading2.Visible = 0
                    lblHeading3.Visible = 0
                    'makes the average cost and benefit portions
                    'of the chart invisible if employee pay doesn't vary
                Else                       'b/w hw workers w/ and w/o benefits.
                    txtBenefitsMult.Text = "33"
                End If
            End If
        Else
            btnHelpWageNums.Visible = 0
            ' Skip hides the column captions and headings too, leaving an empty wage panel.
            If nHWPick = -1 Then
                lblCol1.Visible = 0
                lblCol2.Visible = 0
                lblCol3.Visible = 0

                lblHeading1.Visible = 0
                lblHeading2.Visible = 0
                lblHeading3.Visible = 0
            End If
        End If

        ' Don't Know values come from the industry tables, so the a and b boxes are locked. The c
        ' boxes are left as they are here.
        For Each ctlControl In frameHourlyWages.Controls 'for each control
            If ctlControl.Name Like "txtHWReportCount#a" Or ctlControl.Name Like "txtHWReportCount#b" Then
                If nHWPick = 0 Then 'if Don't Know, can't be changed directly
                    ctlControl.Enabled = 0
                Else 'if not Don't Know, then can be changed
                    ctlControl.Enabled = 1
                End If
            End If
        Next ctlControl


        Exit Sub


ERR_HANDLER:
        MessageBox.Show(Err.Description, "HWFormat Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Fills the working array for all nine groups according to what changed, then, unless a single
    ''' value was edited, reformats the panel. It then shows the rows for the current level, sets
    ''' the Save state and resizes the form. Values in the array persist between calls, so the order
    ''' in which the list handlers call this routine and PBUpdateReportCounts matters.
    ''' </summary>
    Private Sub HWUpdateReportCounts(ByVal sChgSource As String)
        'sChgSource is "HWlist", "PBlist", "NewValue"

        On Error GoTo ERR_HANDLER

        Dim bNewValue As Boolean = False
        Dim tblAverages As DataTable
        Dim tblHWNoBens As DataTable
        Dim tblHWBens As DataTable
        Dim i As Integer

        If sChgSource = "NewValue" Then
            bNewValue = True
        End If

        tblAverages = dsObesity.Tables("TableHourlyWageWtdAvg")
        tblHWNoBens = dsObesity.Tables("TableHourlyWageNoBenefits")
        tblHWBens = dsObesity.Tables("TableHourlyWageBenefits")
        ' Scaling factor applied to every industry table value before it is displayed.
        Dim sngAdjust As Single = 1.1141

        For i = 1 To 9 'sHWCounts() is what gets displayed.  could be from database
            'or taken from other values
            If nHWPick = -1 Then
                ' Skip sets every group to 0.
                sHWCounts(i, 1) = "0"
                sHWCounts(i, 2) = "0"
                sHWCounts(i, 3) = "0"
            ElseIf sChgSource = "HWlist" Or sChgSource = "Open" Then
                If bHWNewOpen = True And nHWPick <> 0 Then 'if opening and existing values in db
                    'and pick isn't Don't Know
                    sHWCounts(i, 1) = FormatNumber(dtHWSSCounts1.Rows(i).Item(1), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                    sHWCounts(i, 2) = FormatNumber(dtHWSSCounts2.Rows(i).Item(1), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                    ' Column c is never read from the saved table but derived from column b. For
                    ' example, 16.00 with a 25 percent multiplier gives 4.00.
                    sHWCounts(i, 3) = FormatNumber((SafeStrToDouble(sHWCounts(i, 2))) * (sngBenefitsMult / 100), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                ElseIf nHWPick = 0 Then   'if first go through, or list window was updated
                    'if Dont Knows were chosen.
                    If nPBPick = 0 Or nPBPick = -1 Then 'if dont know selected for pct w/ bens page also
                        ' Don't Know for both wages and benefits: column a is the weighted average
                        ' times the scaling factor, column b copies it and column c is 0. Only
                        ' column a is displayed in this case.
                        sHWCounts(i, 1) = FormatNumber(tblAverages.Rows(nIndustryNum).Item(i) * sngAdjust, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                        sHWCounts(i, 2) = FormatNumber(sHWCounts(i, 1), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                        sHWCounts(i, 3) = FormatNumber(0, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

                    Else
                        ' Don't Know wages with a benefits pick: column b takes a fixed 33 percent
                        ' out of the scaled with-benefits figure, and column c adds it back. For
                        ' example, 10 x 1.1141 = 11.141, which divided by 1.33 gives 8.38, and
                        ' 8.38 x 0.33 = 2.77, so b plus c is about 11.14.
                        sHWCounts(i, 1) = FormatNumber(tblHWNoBens.Rows(nIndustryNum).Item(i) * sngAdjust, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                        sHWCounts(i, 2) = FormatNumber(((tblHWBens.Rows(nIndustryNum).Item(i)) * sngAdjust) / 1.33, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                        sHWCounts(i, 3) = FormatNumber((SafeStrToDouble(sHWCounts(i, 2))) * (0.33), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

                    End If
                ElseIf dsObesity.Tables("InHourlyWagePick").Rows(1).Item(1) = 0 And nHWPick = nObeseCountPick Then
                    sHWCounts(i, 1) = TWO_DEC
                    sHWCounts(i, 2) = TWO_DEC
                    sHWCounts(i, 3) = TWO_DEC
                Else
                    ' Any other real pick shows the saved values.
                    sHWCounts(i, 1) = FormatNumber(dtHWSSCounts1.Rows(i).Item(1), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                    sHWCounts(i, 2) = FormatNumber(dtHWSSCounts2.Rows(i).Item(1), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                    sHWCounts(i, 3) = FormatNumber((SafeStrToDouble(sHWCounts(i, 2))) * (sngBenefitsMult / 100), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                End If
            ElseIf sChgSource = "PBList" Then
                If nHWPick = 0 Then
                    If nPBPick = 0 Or nPBPick = -1 Then
                        sHWCounts(i, 1) = FormatNumber(tblAverages.Rows(nIndustryNum).Item(i) * sngAdjust, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                        sHWCounts(i, 2) = FormatNumber(sHWCounts(i, 1), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                        sHWCounts(i, 3) = FormatNumber(0, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

                    Else
                        sHWCounts(i, 1) = FormatNumber(tblHWNoBens.Rows(nIndustryNum).Item(i) * sngAdjust, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                        sHWCounts(i, 2) = FormatNumber(((tblHWBens.Rows(nIndustryNum).Item(i)) * sngAdjust) / 1.33, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
                        sHWCounts(i, 3) = FormatNumber((SafeStrToDouble(sHWCounts(i, 2))) * (0.33), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)

                    End If
                End If
            ElseIf sChgSource = "NewValue" Then
                ' After a b value is edited, only the benefits column is recomputed, for all nine
                ' rows. bNewValue below also skips HWFormat, so the current layout is kept.
                sHWCounts(i, 3) = FormatNumber((SafeStrToDouble(sHWCounts(i, 2))) * (sngBenefitsMult / 100), 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
            Else
                If nHWPick <> 0 Then
                    sHWCounts(i, 3) = FormatNumber((SafeStrToDouble(sHWCounts(i, 2))) * (sngBenefitsMult / 100), 2, TriState.True, TriState.UseDefault, TriState.UseDefault) 'Calculate benefits.
                End If
            End If
        Next i

        If bNewValue = False Then
            If nHWPick = 0 Then
                Call HWFormat("Yes", "DK")
            Else
                Call HWFormat("No", "")
            End If
        End If

        ' For Don't Know, the layout follows the count pick's level. Each branch shows the a boxes
        ' of its rows, and also the b and c boxes unless wages and benefits are both Don't Know or
        ' skipped.
        If nHWPick = -1 Then 'Skip
            nNumHWBoxes = 0
            If bNewValue = False Then
                Call HWFormat("No")
            End If
        ElseIf nHWPick = 1 Or (nHWPick = 0 And nObeseCountPick = 1) Then 'Total
            Call Util.SetControlTextVisible(lblHWReportCount1, "Total")
            Call Util.SetControlTextVisible(txtHWReportCount1a, sHWCounts(1, 1))
            Dollar1.Visible = 1
            If nHWPick = 0 And (nPBPick = 0 Or nPBPick = -1) Then
            Else
                Call Util.SetControlTextVisible(txtHWReportCount1b, sHWCounts(1, 2))
                Dollar5.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount1c, sHWCounts(1, 3))
                Dollar9.Visible = 1
            End If
        ElseIf nHWPick = 2 Or (nHWPick = 0 And nObeseCountPick = 2) Then 'sex
            Call Util.SetControlTextVisible(lblHWReportCount1, "Males")
            Call Util.SetControlTextVisible(txtHWReportCount1a, sHWCounts(2, 1))
            Dollar1.Visible = 1
            Call Util.SetControlTextVisible(lblHWReportCount2, "Females")
            Call Util.SetControlTextVisible(txtHWReportCount2a, sHWCounts(3, 1))
            Dollar2.Visible = 1
            If nHWPick = 0 And (nPBPick = 0 Or nPBPick = -1) Then
            Else
                Call Util.SetControlTextVisible(txtHWReportCount1b, sHWCounts(2, 2))
                Dollar5.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount2b, sHWCounts(3, 2))
                Dollar6.Visible = 1

                Call Util.SetControlTextVisible(txtHWReportCount1c, sHWCounts(2, 3))
                Dollar9.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount2c, sHWCounts(3, 3))
                Dollar10.Visible = 1
            End If
        ElseIf nHWPick = 3 Or (nHWPick = 0 And nObeseCountPick = 3) Then 'old or not old
            Call Util.SetControlTextVisible(lblHWReportCount1, "Ages 18-44")
            Call Util.SetControlTextVisible(txtHWReportCount1a, sHWCounts(4, 1))
            Dollar1.Visible = 1
            Call Util.SetControlTextVisible(lblHWReportCount2, "Ages 45+")
            Call Util.SetControlTextVisible(txtHWReportCount2a, sHWCounts(5, 1))
            Dollar2.Visible = 1
            If nHWPick = 0 And (nPBPick = 0 Or nPBPick = -1) Then
            Else

                Call Util.SetControlTextVisible(txtHWReportCount1b, sHWCounts(4, 2))
                Dollar5.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount2b, sHWCounts(5, 2))
                Dollar6.Visible = 1

                Call Util.SetControlTextVisible(txtHWReportCount1c, sHWCounts(4, 3))
                Dollar9.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount2c, sHWCounts(5, 3))
                Dollar10.Visible = 1
            End If
        ElseIf nHWPick = 4 Or (nHWPick = 0 And nObeseCountPick = 4) Then 'sex by age
            Call Util.SetControlTextVisible(lblHWReportCount1, "Males, ages 18-44")
            Call Util.SetControlTextVisible(txtHWReportCount1a, sHWCounts(6, 1))
            Dollar1.Visible = 1
            Call Util.SetControlTextVisible(lblHWReportCount2, "Males, ages 45+")
            Call Util.SetControlTextVisible(txtHWReportCount2a, sHWCounts(7, 1))
            Dollar2.Visible = 1
            Call Util.SetControlTextVisible(lblHWReportCount3, "Females, ages 18-44")
            Call Util.SetControlTextVisible(txtHWReportCount3a, sHWCounts(8, 1))
            Dollar3.Visible = 1
            Call Util.SetControlTextVisible(lblHWReportCount4, "Females, ages 45+")
            Call Util.SetControlTextVisible(txtHWReportCount4a, sHWCounts(9, 1))
            Dollar4.Visible = 1
            If nHWPick = 0 And (nPBPick = 0 Or nPBPick = -1) Then
            Else

                Call Util.SetControlTextVisible(txtHWReportCount1b, sHWCounts(6, 2))
                Dollar5.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount2b, sHWCounts(7, 2))
                Dollar6.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount3b, sHWCounts(8, 2))
                Dollar7.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount4b, sHWCounts(9, 2))
                Dollar8.Visible = 1

                Call Util.SetControlTextVisible(txtHWReportCount1c, sHWCounts(6, 3))
                Dollar9.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount2c, sHWCounts(7, 3))
                Dollar10.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount3c, sHWCounts(8, 3))
                Dollar11.Visible = 1
                Call Util.SetControlTextVisible(txtHWReportCount4c, sHWCounts(9, 3))
                Dollar12.Visible = 1
            End If
        End If
        ' Save stays disabled until both lists have a selection. PBUpdateReportCounts repeats this
        ' check, so whichever panel is built last decides.
        If nHWPick = -1 Or nPBPick = -1 Then
            btnSave.Enabled = False
        End If

        Call ChgFormSize()

        Exit Sub


ERR_HANDLER:
        MessageBox.Show(Err.Description, "HWUpdateReportCounts Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Index 0 is Don't Know, which takes its start row from the count pick's level. Other indexes
    ''' go through nFullListNum to ListInputDetailLevels, where column 1 holds the pick and column 2
    ''' the start row. The percent panel is rebuilt afterwards because it also sets Save from both
    ''' picks and resizes the form.
    ''' </summary>
    Private Sub lstHWOption_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstHWOption.SelectedIndexChanged

        On Error GoTo ERR_HANDLER

        If bLoading = True Then Exit Sub   'don't call routine if loading listbox

        If lstHWOption.SelectedIndex = 0 Then
            nHWPick = 0
            nHWRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nObeseCountPick + 1).Item(2)
        Else
            nHWPick = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstHWOption.SelectedIndex)).Item(1)
            nHWRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstHWOption.SelectedIndex)).Item(2)
        End If
        ' Cleared so that later loads for a real pick go through the stored-Don't-Know check in
        ' HWUpdateReportCounts.
        bHWNewOpen = False
        Call HWUpdateReportCounts("HWlist")
        Call PBUpdateReportCounts("HWlist")

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "lstHWOption_SelectedIndexChanged Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Parses the multiplier, caps it at 100, and, when the b and c columns are in use, replays the
    ''' four b Leave handlers so column c follows the new percent. btnSave_Click also calls this
    ''' directly.
    ''' </summary>
    Private Sub txtBenefitsMult_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBenefitsMult.Leave

        On Error GoTo ERR_HANDLER

        ' n/a is what HWFormat shows for Don't Know without a benefits pick. It counts as 0 here,
        ' while btnSave_Click stores 33 for it.
        If txtBenefitsMult.TextLength = 0 Or txtBenefitsMult.Text = "n/a" Then
            sngBenefitsMult = 0
        Else
            sngBenefitsMult = SafeStrToSingle(txtBenefitsMult.Text)
        End If

        If sngBenefitsMult > 100 Then
            MsgBox("This percent value must be no more than 100.")
            txtBenefitsMult.Text = "100"
            sngBenefitsMult = 100
        End If
        ' Skipped when wages are skipped, or when wages and benefits are both Don't Know and only
        ' column a exists.
        If (nHWPick <> -1) And Not (nHWPick = 0 And (nPBPick = 0 Or nPBPick = -1)) Then
            ' Each call reparses its b box, recomputes column c for every row and rewrites that
            ' box's b and c text. Boxes of hidden rows are processed as well.
            Call txtHWReportCount1b_Leave(txtHWReportCount1b, New System.EventArgs)
            Call txtHWReportCount2b_Leave(txtHWReportCount2b, New System.EventArgs)
            Call txtHWReportCount3b_Leave(txtHWReportCount3b, New System.EventArgs)
            Call txtHWReportCount4b_Leave(txtHWReportCount4b, New System.EventArgs)
        End If

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtBenefitsMult_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    Private Sub btnBenMultHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBenMultHelp.Click
        Dim frmHelpWindow As New frmBenMultHelp
        frmHelpWindow.ShowDialog()
    End Sub

    ''' <summary>
    ''' Column a feeds no other column, so nothing is recalculated. The text is normalised to two
    ''' decimals, with empty becoming 0, and written back to the box. Text FormatNumber can't
    ''' convert raises an error that is reported, leaving the array unchanged.
    ''' </summary>
    Private Sub txtHWReportCount1a_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHWReportCount1a.Leave

        On Error GoTo ERR_HANDLER

        If txtHWReportCount1a.TextLength > 0 Then
            sHWCounts(nHWRowNum, 1) = FormatNumber(txtHWReportCount1a.Text, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        Else
            sHWCounts(nHWRowNum, 1) = "0"
        End If
        txtHWReportCount1a.Text = sHWCounts(nHWRowNum, 1)
        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtHWReportCount1a_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1, for the level's second row.
    ''' </summary>
    Private Sub txtHWReportCount2a_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHWReportCount2a.Leave

        On Error GoTo ERR_HANDLER

        If txtHWReportCount2a.TextLength > 0 Then
            sHWCounts(nHWRowNum + 1, 1) = FormatNumber(txtHWReportCount2a.Text, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        Else
            sHWCounts(nHWRowNum + 1, 1) = "0"
        End If
        txtHWReportCount2a.Text = sHWCounts(nHWRowNum + 1, 1)
        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtHWReportCount2a_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1, for the level's third row.
    ''' </summary>
    Private Sub txtHWReportCount3a_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHWReportCount3a.Leave

        On Error GoTo ERR_HANDLER

        If txtHWReportCount3a.TextLength > 0 Then
            sHWCounts(nHWRowNum + 2, 1) = FormatNumber(txtHWReportCount3a.Text, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        Else
            sHWCounts(nHWRowNum + 2, 1) = "0"
        End If
        txtHWReportCount3a.Text = sHWCounts(nHWRowNum + 2, 1)
        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtHWReportCount3a_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1, for the level's fourth row.
    ''' </summary>
    Private Sub txtHWReportCount4a_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHWReportCount4a.Leave

        On Error GoTo ERR_HANDLER

        If txtHWReportCount4a.TextLength > 0 Then
            sHWCounts(nHWRowNum + 3, 1) = FormatNumber(txtHWReportCount4a.Text, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        Else
            sHWCounts(nHWRowNum + 3, 1) = "0"
        End If
        txtHWReportCount4a.Text = sHWCounts(nHWRowNum + 3, 1)
        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtHWReportCount4a_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' A b edit changes column c, so after the value is stored, the NewValue update recomputes c
    ''' and redisplays the rows. An empty box becomes 0 only when either pick is a real level;
    ''' otherwise the value already in the array is kept and shown again.
    ''' </summary>
    Private Sub txtHWReportCount1b_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHWReportCount1b.Leave

        On Error GoTo ERR_HANDLER

        If txtHWReportCount1b.TextLength > 0 Then
            sHWCounts(nHWRowNum, 2) = FormatNumber(txtHWReportCount1b.Text, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        ElseIf (nHWPick <> 0 And nHWPick <> -1) Or (nPBPick <> 0 And nPBPick <> -1) Then
            sHWCounts(nHWRowNum, 2) = "0"
        End If
        Call HWUpdateReportCounts("NewValue")

        ' Written back from the array so the box shows the formatted value, for example 12.5
        ' becomes 12.50.
        txtHWReportCount1b.Text = sHWCounts(nHWRowNum, 2)
        txtHWReportCount1c.Text = sHWCounts(nHWRowNum, 3)

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtHWReportCount1b_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1b, for the level's second row.
    ''' </summary>
    Private Sub txtHWReportCount2b_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHWReportCount2b.Leave

        On Error GoTo ERR_HANDLER

        If txtHWReportCount2b.TextLength > 0 Then
            sHWCounts(nHWRowNum + 1, 2) = FormatNumber(txtHWReportCount2b.Text, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        ElseIf (nHWPick <> 0 And nHWPick <> -1) Or (nPBPick <> 0 And nPBPick <> -1) Then
            sHWCounts(nHWRowNum + 1, 2) = "0"
        End If
        Call HWUpdateReportCounts("NewValue")

        txtHWReportCount2b.Text = sHWCounts(nHWRowNum + 1, 2)
        txtHWReportCount2c.Text = sHWCounts(nHWRowNum + 1, 3)


        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtHWReportCount2b_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1b, for the level's third row.
    ''' </summary>
    Private Sub txtHWReportCount3b_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHWReportCount3b.Leave

        On Error GoTo ERR_HANDLER

        If txtHWReportCount3b.TextLength > 0 Then
            sHWCounts(nHWRowNum + 2, 2) = FormatNumber(txtHWReportCount3b.Text, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        ElseIf (nHWPick <> 0 And nHWPick <> -1) Or (nPBPick <> 0 And nPBPick <> -1) Then
            sHWCounts(nHWRowNum + 2, 2) = "0"
        End If
        Call HWUpdateReportCounts("NewValue")

        txtHWReportCount3b.Text = sHWCounts(nHWRowNum + 2, 2)
        txtHWReportCount3c.Text = sHWCounts(nHWRowNum + 2, 3)

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtHWReportCount3b_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1b, for the level's fourth row.
    ''' </summary>
    Private Sub txtHWReportCount4b_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHWReportCount4b.Leave

        On Error GoTo ERR_HANDLER

        If txtHWReportCount4b.TextLength > 0 Then
            sHWCounts(nHWRowNum + 3, 2) = FormatNumber(txtHWReportCount4b.Text, 2, TriState.True, TriState.UseDefault, TriState.UseDefault)
        ElseIf (nHWPick <> 0 And nHWPick <> -1) Or (nPBPick <> 0 And nPBPick <> -1) Then
            sHWCounts(nHWRowNum + 3, 2) = "0"
        End If
        Call HWUpdateReportCounts("NewValue")

        txtHWReportCount4b.Text = sHWCounts(nHWRowNum + 3, 2)
        txtHWReportCount4c.Text = sHWCounts(nHWRowNum + 3, 3)

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtHWReportCount4b_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Resets the percent panel. It hides every row label, box and percent sign, shows the help
    ''' button for Don't Know, and locks the boxes then because they show industry averages.
    ''' </summary>
    Private Sub PBFormat(ByVal sNoteShow As String, Optional ByVal sCaptionType As String = "")
        On Error GoTo ERR_HANDLER

        Dim ctlControl As Windows.Forms.Control

        lblPercentBenefits.Visible = True
        btnSave.Enabled = True

        For Each ctlControl In framePercentBenefits.Controls
            If ctlControl.Name Like "lblPBReportCount#" Or ctlControl.Name Like "txtPBReportCount#" Or ctlControl.Name Like "Percent#" Then
                ctlControl.Visible = 0
            End If
        Next ctlControl

        If sNoteShow = "Yes" Then
            btnHelpPctBens.Visible = 1

            If sCaptionType = "DK" Then
            End If
        Else
            btnHelpPctBens.Visible = 0
        End If

        If nPBPick = 0 Then 'if DK chosen, then values cannot be changed
            txtPBReportCount1.Enabled = 0
            txtPBReportCount2.Enabled = 0
            txtPBReportCount3.Enabled = 0
            txtPBReportCount4.Enabled = 0
        Else 'if other values other than DK chosen, then vals can be changed
            txtPBReportCount1.Enabled = 1
            txtPBReportCount2.Enabled = 1
            txtPBReportCount3.Enabled = 1
            txtPBReportCount4.Enabled = 1
        End If

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "PBFormat Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Reloads the working percents from the saved table when opening or after a benefits list
    ''' change, and replaces them with industry averages for Don't Know. It then shows the rows for
    ''' the level and resizes the form. A call from the wage list keeps the current values and only
    ''' redraws.
    ''' </summary>
    Private Sub PBUpdateReportCounts(ByVal sChgSource As String)
        On Error GoTo ERR_HANDLER

        Dim i As Integer
        Dim tblAverages As DataTable

        For i = 1 To 9
            If sChgSource = "Open" Or sChgSource = "PBList" Then
                ' Same rule as in the wage panel: the saved rows of the count pick's level hold
                ' Don't Know results, so they start at 0.
                If dsObesity.Tables("InBenefitsPercentPick").Rows(1).Item(1) = 0 And nPBPick = nObeseCountPick Then
                    nPBCounts(i) = 0
                ElseIf dsObesity.Tables("InPick").Rows(i).Item(1) = nPBPick Then
                    nPBCounts(i) = dtPBSSCounts.Rows(i).Item(1)
                Else
                    nPBCounts(i) = 0
                End If
            End If
        Next i

        If nPBPick = 0 Then
            Call PBFormat("Yes", "DK")
            tblAverages = dsObesity.Tables("TableBenefitsPercent")
            For i = 1 To 9
                ' Table values are multiplied by 100 and rounded when stored in the Integer array,
                ' so 0.62 becomes 62. This replaces any typed values on every call.
                nPBCounts(i) = tblAverages.Rows(nIndustryNum).Item(i) * 100
            Next i
        Else
            Call PBFormat("No")
        End If

        ' As in the wage panel, Don't Know takes its layout from the count pick's level.
        If nPBPick = -1 Then 'Skip
            Call PBFormat("No")
            lblPercentBenefits.Visible = False
        ElseIf nPBPick = 1 Or (nPBPick = 0 And nObeseCountPick = 1) Then 'Total
            Call Util.SetControlTextVisible(lblPBReportCount1, "Total")
            Call Util.SetControlTextVisible(txtPBReportCount1, nPBCounts(1).ToString)
            Percent1.Visible = 1
        ElseIf nPBPick = 2 Or (nPBPick = 0 And nObeseCountPick = 2) Then 'sex
            Call Util.SetControlTextVisible(lblPBReportCount1, "Males")
            Call Util.SetControlTextVisible(txtPBReportCount1, nPBCounts(2).ToString)
            Percent1.Visible = 1
            Call Util.SetControlTextVisible(lblPBReportCount2, "Females")
            Call Util.SetControlTextVisible(txtPBReportCount2, nPBCounts(3).ToString)
            Percent2.Visible = 1
        ElseIf nPBPick = 3 Or (nPBPick = 0 And nObeseCountPick = 3) Then 'old or not old
            Call Util.SetControlTextVisible(lblPBReportCount1, "Ages 18-44")
            Call Util.SetControlTextVisible(txtPBReportCount1, nPBCounts(4).ToString)
            Percent1.Visible = 1
            Call Util.SetControlTextVisible(lblPBReportCount2, "Ages 45+")
            Call Util.SetControlTextVisible(txtPBReportCount2, nPBCounts(5).ToString)
            Percent2.Visible = 1
        ElseIf nPBPick = 4 Or (nPBPick = 0 And nObeseCountPick = 4) Then 'sex age
            Call Util.SetControlTextVisible(lblPBReportCount1, "Males, ages 18-44")
            Call Util.SetControlTextVisible(txtPBReportCount1, nPBCounts(6).ToString)
            Percent1.Visible = 1
            Call Util.SetControlTextVisible(lblPBReportCount2, "Males, ages 45+")
            Call Util.SetControlTextVisible(txtPBReportCount2, nPBCounts(7).ToString)
            Percent2.Visible = 1
            Call Util.SetControlTextVisible(lblPBReportCount3, "Females, ages 18-44")
            Call Util.SetControlTextVisible(txtPBReportCount3, nPBCounts(8).ToString)
            Percent3.Visible = 1
            Call Util.SetControlTextVisible(lblPBReportCount4, "Females, ages 45+")
            Call Util.SetControlTextVisible(txtPBReportCount4, nPBCounts(9).ToString)
            Percent4.Visible = 1
        End If
        If nHWPick = -1 Or nPBPick = -1 Then
            btnSave.Enabled = False
        End If

        Call ChgFormSize()
        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "PBUpdateReportCounts Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' The pick and start row are set as in the wage list handler. The percent panel is built
    ''' first, then the wage panel, whose Don't Know values depend on nPBPick, and then the percent
    ''' panel again, so its reload, formatting and final form size come after the wage panel's.
    ''' </summary>
    Private Sub lstPBOption_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPBOption.SelectedIndexChanged

        On Error GoTo ERR_HANDLER

        If bLoading = True Then Exit Sub   'don't call routine if loading listbox

        If lstPBOption.SelectedIndex = 0 Then
            nPBPick = 0
            nPBRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nObeseCountPick + 1).Item(2)
        Else
            nPBPick = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstPBOption.SelectedIndex)).Item(1)
            nPBRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstPBOption.SelectedIndex)).Item(2)
        End If

        bPBNewOpen = False
        Call PBUpdateReportCounts("PBList") 'call subs to change report without form change
        Call HWUpdateReportCounts("PBList")  '(to incorporate new HW values)
        Call PBUpdateReportCounts("PBList")
        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "lstPBOption_SelectedIndexChanged Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Parses the percent, with empty counting as 0, caps it at 100 by rewriting the box, and
    ''' stores the box value in the level's first row.
    ''' </summary>
    Private Sub txtPBReportCount1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPBReportCount1.Leave

        On Error GoTo ERR_HANDLER

        Dim nTemp As Integer
        If txtPBReportCount1.TextLength = 0 Then
            nTemp = 0
        Else
            nTemp = SafeStrToInt(txtPBReportCount1.Text)
        End If

        If nTemp > 100 Then
            MsgBox("This percent value must be no more than 100.")
            txtPBReportCount1.Text = "100"
        End If
        ' The box is read again rather than nTemp so that the capped value is stored. For example,
        ' typing 150 shows the message and stores 100.
        nPBCounts(nPBRowNum) = SafeStrToInt(txtPBReportCount1.Text)

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtPBReportCount1_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1, for the level's second row.
    ''' </summary>
    Private Sub txtPBReportCount2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPBReportCount2.Leave

        On Error GoTo ERR_HANDLER

        Dim nTemp As Integer
        If txtPBReportCount2.TextLength = 0 Then
            nTemp = 0
        Else
            nTemp = SafeStrToInt(txtPBReportCount2.Text)
        End If

        If nTemp > 100 Then
            MsgBox("This percent value must be no more than 100.")
            txtPBReportCount2.Text = "100"
        End If
        nPBCounts(nPBRowNum + 1) = SafeStrToInt(txtPBReportCount2.Text)

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtPBReportCount2_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1, for the level's third row.
    ''' </summary>
    Private Sub txtPBReportCount3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPBReportCount3.Leave

        On Error GoTo ERR_HANDLER

        Dim nTemp As Integer
        If txtPBReportCount3.TextLength = 0 Then
            nTemp = 0
        Else
            nTemp = SafeStrToInt(txtPBReportCount3.Text)
        End If

        If nTemp > 100 Then
            MsgBox("This percent value must be no more than 100.")
            txtPBReportCount3.Text = "100"
        End If
        nPBCounts(nPBRowNum + 2) = SafeStrToInt(txtPBReportCount3.Text)

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtPBReportCount3_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Same as box 1, for the level's fourth row.
    ''' </summary>
    Private Sub txtPBReportCount4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPBReportCount4.Leave

        On Error GoTo ERR_HANDLER

        Dim nTemp As Integer
        If txtPBReportCount4.TextLength = 0 Then
            nTemp = 0
        Else
            nTemp = SafeStrToInt(txtPBReportCount4.Text)
        End If

        If nTemp > 100 Then
            MsgBox("This percent value must be no more than 100.")
            txtPBReportCount4.Text = "100"
        End If
        nPBCounts(nPBRowNum + 3) = SafeStrToInt(txtPBReportCount4.Text)

        Exit Sub

ERR_HANDLER:
        MessageBox.Show(Err.Description, "txtPBReportCount4_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Key filter for the wage and multiplier boxes. Digits pass, and Enter becomes Tab so focus
    ''' moves on and the box's Leave handler commits the value. A period or comma passes only if the
    ''' box doesn't contain that character yet. Backspace and the copy, cut and paste control
    ''' characters pass, and every other key is swallowed.
    ''' </summary>
    Private Sub DecimalCheck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHWReportCount1a.KeyPress, txtHWReportCount1b.KeyPress, txtHWReportCount1c.KeyPress, txtHWReportCount2a.KeyPress, txtHWReportCount2b.KeyPress, txtHWReportCount2c.KeyPress, txtHWReportCount3a.KeyPress, txtHWReportCount3b.KeyPress, txtHWReportCount3c.KeyPress, txtHWReportCount4a.KeyPress, txtHWReportCount4b.KeyPress, txtHWReportCount4c.KeyPress, txtBenefitsMult.KeyPress

        If Char.IsDigit(e.KeyChar) Then Exit Sub
        Select Case Asc(e.KeyChar)

            Case 13
                SendKeys.Send("{tab}")
                e.Handled = True

            Case Else
                Dim tb As TextBox
                tb = CType(sender, TextBox)
                Select Case CStr(e.KeyChar)

                    ' For example, typing a period into 125 is allowed, but into 12.5 it is
                    ' blocked.
                    Case ".", ","
                        If tb.Text.IndexOf(e.KeyChar) = -1 Then Exit Sub

                    Case Chr(13), Chr(10), Chr(9)
                        Exit Sub

                    Case Chr(8), Chr(22), Chr(24), Chr(3)
                        ' Allow BACKSPACE, CTRL+V, CTRL+X, and CTRL+C.
                        Exit Sub

                End Select
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Same filter for the whole-number percent boxes, with no decimal separators allowed.
    ''' </summary>
    Private Sub NumCheck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPBReportCount1.KeyPress, txtPBReportCount2.KeyPress, txtPBReportCount3.KeyPress, txtPBReportCount4.KeyPress

        If Char.IsDigit(e.KeyChar) Then Exit Sub
        Select Case Asc(e.KeyChar)

            Case 13
                SendKeys.Send("{tab}")
                e.Handled = True

            Case Else
                Select Case CStr(e.KeyChar)

                    Case Chr(13), Chr(10), Chr(9)
                        Exit Sub

                    Case Chr(8), Chr(22), Chr(24), Chr(3)
                        ' Allow BACKSPACE, CTRL+V, CTRL+X, and CTRL+C.
                        Exit Sub

                End Select
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Enter in either list moves focus to the next control; other keys keep the list's default
    ''' handling.
    ''' </summary>
    Private Sub OtherControls_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lstHWOption.KeyPress, lstPBOption.KeyPress
        Select Case Asc(e.KeyChar)

            Case 13
                SendKeys.Send("{tab}")
                e.Handled = True

        End Select

    End Sub

    ''' <summary>
    ''' Opens a non-modal help window whose text depends on whether a benefits pick exists, matching
    ''' the two Don't Know calculations in HWUpdateReportCounts.
    ''' </summary>
    Private Sub btnHelpWageNums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpWageNums.Click
        Dim frmHelpWindow As New frmHelp

        frmHelpWindow.Show()
        frmHelpWindow.Activate()
        frmHelpWindow.lblTopic.Text = "Hourly wages and benefits default values"
        If nPBPick = 0 Or nPBPick = -1 Then
            frmHelpWindow.txtText.Text = "If you select ""Don't Know"" (and don't specify the percent of employees who receive benefits), the estimated average compensation for employees in your company is based on a weighted average of compensation amounts for employees who do and do not receive benefits in your industry."
        Else
            frmHelpWindow.txtText.Text = "If you select ""Don't Know"" (and specify the percent of employees who receive benefits), hourly wages for employees in your company are estimated using industry-based averages of wages and benefits."
        End If
    End Sub

    ''' <summary>
    ''' Opens a non-modal help window that explains the Don't Know default for the benefits percent.
    ''' </summary>
    Private Sub btnHelpPctBens_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpPctBens.Click
        Dim frmHelpWindow As New frmHelp

        frmHelpWindow.Show()
        frmHelpWindow.Activate()
        frmHelpWindow.lblTopic.Text = "Percent receiving benefits default values"
        frmHelpWindow.txtText.Text = "If you select ""Don't Know"", the percent of the employees in your company who receive benefits is estimated based on an industry-based average."
    End Sub
End Class
