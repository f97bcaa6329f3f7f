' Collects counts of obese and overweight employees in four categories (Ob1, Ob2, Ob3 and OW),
' plus counts of all employees, at a chosen detail level, and writes them into the shared
' dsObesity tables. Load reads the stored picks and counts and builds the two detail-level lists.
' OCUpdateReportCounts and ECUpdateReportCounts then copy stored values into five nine-slot arrays
' and show only the boxes for the chosen level, and the Leave handlers write edits back into those
' arrays. When the obese level is "Don't Know" (pick 0), obese counts are estimated from the
' employee counts times a prevalence row, so employee counts must be loaded first. Save validates
' the sums, writes the arrays and totals back, and opens frmWageBen.
Imports System.ComponentModel

Friend Class frmCounts
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The shared instance returned by DefInstance. A modeless form that is closed is disposed, so
    ''' after Me.Close the next DefInstance call builds a new form and Load runs again from the
    ''' dataset.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmCounts
    ''' <summary>
    ''' True only while DefInstance's getter runs the constructor, so the new object stores itself
    ''' as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Registers the form as the default instance in two cases: when DefInstance is building it, or
    ''' when this type holds the program's entry point. Any other instance created with New stays
    ''' separate from the default instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'The start-up form becomes the default instance
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates the form lazily, and again after disposal. The setter lets callers replace the
    ''' stored instance, including with Nothing, which forces a fresh form on the next Get.
    ''' </summary>
    Public Shared Property DefInstance() As frmCounts
        Get
            ' A disposed form cannot be shown again, so a closed form is treated the same as no
            ' form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmCounts()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmCounts)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    'Code used to disable close button that is integral to the Form_Closing event
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' WM_SYSCOMMAND with SC_CLOSE is sent by the title-bar close button, the system menu and
        ' Alt+F4. Only those set the flag, so Me.Close() from the buttons still closes the form.
        If m.Msg = WM_SYSCOMMAND Then
            If m.WParam.ToInt32 = SC_CLOSE Then bCloseClicked = True
        End If

        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Only a close that WndProc flagged as coming from the title bar, system menu or Alt+F4 is
    ''' cancelled. Closes from the Back, Cancel and Save buttons pass through because they do not
    ''' set the flag.
    ''' </summary>
    Private Sub frmCounts_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If bCloseClicked Then
            MessageBox.Show("The close button is disabled.  Go to the main menu to exit the calculator.", "Illegal Operation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Clears the flag before cancelling, so a later Me.Close from a button is not blocked
            ' by a stale value.
            bCloseClicked = False
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Stays True until Load has finished setting the radio buttons, so optbtn_CheckedChanged does
    ''' not recalculate against half-loaded state.
    ''' </summary>
    Private bLoading As Boolean = True
    ''' <summary>
    ''' Per-row stored counts from dsObesity. Rows 1 to 9 match the rows of the InPick table, and
    ''' column 1 holds the value.
    ''' </summary>
    Private dtInCounts_Ob1 As DataTable, dtInCounts_Ob2 As DataTable
    Private dtInCounts_Ob3 As DataTable, dtInCounts_OW As DataTable
    Private dtInEmpCounts As DataTable
    ''' <summary>
    ''' Selected detail levels. -1 means nothing is selected, 0 (obese list only) means "Don't
    ''' Know", and other values are levels read from ListInputDetailLevels column 1. Load sets
    ''' nECPick to -1 whenever an obese level is chosen, so the single total box is used instead.
    ''' </summary>
    Private nOCPick As Integer, nECPick As Integer
    ''' <summary>
    ''' First array slot for the level's first text box, from ListInputDetailLevels column 2. The
    ''' Leave handlers add 0 to 3 to it for the second to fourth boxes.
    ''' </summary>
    Private nOCRowNum As Integer, nECRowNum As Integer
    ''' <summary>
    ''' Slots 1 to 9 follow the InPick rows. Only slots whose InPick value equals the current pick
    ''' hold data, the others are kept at 0, and slot 0 is unused.
    ''' </summary>
    Private lOCCounts_Ob1(9) As Long
    Private lOCCounts_Ob2(9) As Long
    Private lOCCounts_Ob3(9) As Long
    Private lOCCounts_OW(9) As Long
    Private lECCounts(9) As Long
    Private bECNewOpen As Boolean, bOCNewOpen As Boolean
    Private bECEmptyNewOpen As Boolean
    Private nNumOCBoxes As Integer, nNumECBoxes As Integer
    ''' <summary>
    ''' Pay and benefit selections read from the dataset. In Load they only decide which detail
    ''' levels are offered.
    ''' </summary>
    Private nHourlyWagePick As Integer, nPercentBenefitsPick As Integer
    ''' <summary>
    ''' nListPlace maps a pick value (0 to 4) to its index in lstOCOption, or to 9 when that level
    ''' is not offered. nFullListNum maps an lstOCOption index back to its ListInputDetailLevels
    ''' row.
    ''' </summary>
    Private nListPlace(4) As Integer, nFullListNum(4) As Integer
    Private bCloseClicked As Boolean = False

    ''' <summary>
    ''' Everything runs under On Error. Any failure, for example a missing table or an out-of-range
    ''' list index, shows a message, and the rest of Load is skipped.
    ''' </summary>
    Private Sub frmCounts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHandler
        Dim i As Integer

        'Assign datatables from dataset to variables
        dtInCounts_Ob1 = dsObesity.Tables("InCounts_Ob1")
        dtInCounts_Ob2 = dsObesity.Tables("InCounts_Ob2")
        dtInCounts_Ob3 = dsObesity.Tables("InCounts_Ob3")
        dtInCounts_OW = dsObesity.Tables("InCounts_OW")
        dtInEmpCounts = dsObesity.Tables("InEmpCounts")

        'Assign wage and benefit percent picks from dataset to local variables
        nHourlyWagePick = dsObesity.Tables("InHourlyWagePick").Rows(1).Item(1)
        ' Single-value input tables keep their value in row 1, column 1. This form reads and
        ' writes them that way throughout.
        nPercentBenefitsPick = dsObesity.Tables("InBenefitsPercentPick").Rows(1).Item(1)

        'Set up the listbox for obesity count detail levels and link the detail level picks to the array
        'that links the detail levels to the listbox index numbers
        For i = 1 To 5
            ' Leaves out levels 2 and 3 (rows 2 and 3) when the pay or benefit pick is above 1 or
            ' 2, and level 3 (row 4) when the wage pick is 2 or 4. Example: wage pick 3 and
            ' benefits pick 1 drop rows 2 and 3. lstOCOption then holds rows 1, 4 and 5,
            ' nListPlace becomes (0, 9, 9, 1, 2), and nFullListNum(1) = 4, nFullListNum(2) = 5.
            If (i = 2 And (nHourlyWagePick > 1 Or nPercentBenefitsPick > 1)) Or (i = 3 And (nHourlyWagePick > 2 Or nPercentBenefitsPick > 2)) Or (i = 4 And (nHourlyWagePick = 2 Or nHourlyWagePick = 4)) Then
                ' 9 marks a level that has no list entry.
                If i > 1 Then nListPlace(i - 1) = 9
            Else
                ' Row 1 is added only to the obese list, as index 0. This is why lstECOption
                ' indexes run one lower than lstOCOption indexes for the same row.
                lstOCOption.Items.Add(dsObesity.Tables("ListInputDetailLevels").Rows(i).Item(3))
                If i > 1 Then
                    nListPlace(i - 1) = lstOCOption.Items.Count - 1
                    nFullListNum(lstOCOption.Items.Count - 1) = i
                    lstECOption.Items.Add(dsObesity.Tables("ListInputDetailLevels").Rows(i).Item(3))
                End If
            End If
        Next i

        ' Setting SelectedIndex below fires the SelectedIndexChanged handlers, which recompute the
        ' picks from the lists and run the update routines before Load finishes.
        nOCPick = dsObesity.Tables("InObeseCountPick").Rows(1).Item(1)
        If nOCPick <> 0 Then
            ' With a specific obese level, employees are entered as one total in txtECCountEmpty,
            ' so the per-level employee list starts empty.
            nECPick = -1
        Else
            nECPick = dsObesity.Tables("InEmpCountPick").Rows(1).Item(1)
        End If
        If nOCPick <> -1 Then
            ' nListPlace(0) is never assigned and stays 0, so a stored pick of 0 selects the
            ' "Don't Know" entry at index 0.
            lstOCOption.SelectedIndex = nListPlace(nOCPick)
        Else
            lstOCOption.SelectedIndex = nOCPick
        End If
        If nECPick <> -1 Then
            ' Subtracts 1 because lstECOption has no row 1 entry. Example: level 2 at lstOCOption
            ' index 1 is lstECOption index 0.
            lstECOption.SelectedIndex = nListPlace(nECPick) - 1
        Else
            lstECOption.SelectedIndex = nECPick
        End If

        'Set the option button based on the value in the input data.
        If dsObesity.Tables("InPrevSource").Rows(1).Item(1) = "Industry" Then
            optbtnIndustry.Checked = True
        Else
            optbtnState.Checked = True
        End If

        ' The routines below need the final picks, and the radio-button handler needs bLoading to
        ' be False from here on.
        bLoading = False
        bOCNewOpen = True
        bECNewOpen = True
        bECEmptyNewOpen = True
        ' ECUpdateReportCounts fills lECCounts from the stored employee counts. The final
        ' OCUpdateReportCounts then recomputes the "Don't Know" estimates from those counts and
        ' redoes the layout.
        Call OCUpdateReportCounts()
        Call ECUpdateReportCounts()
        Call OCUpdateReportCounts()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "Form_Load Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Leaves without writing anything to the dataset. Closing this form disposes it, and the
    ''' previous screen is shown through its default instance.
    ''' </summary>
    Private Sub btnBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnBack.Click
        Me.Close()
        frmState.DefInstance.Show()
    End Sub

    ''' <summary>
    ''' Returns to the switchboard and drops any edits, which exist only in the arrays and controls
    ''' until Save.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        frmSwitchboard.DefInstance.Show()
    End Sub

    ''' <summary>
    ''' Totals the counts for the active level, validates them, writes the picks, per-row counts and
    ''' totals into dsObesity, and moves on to the wage and benefits screen.
    ''' </summary>
    Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
        Dim i As Integer, lObeseSum1 As Long, lObeseSum2 As Long
        Dim lObeseSum3 As Long, lOWSum As Long, lECSum As Long


        'Create local variables
        For i = 1 To 9
            ' A row counts toward the obese totals when its InPick value equals the obese level,
            ' or the employee level under "Don't Know". Under "Don't Know", the summed values are
            ' the prevalence estimates.
            If (Not nOCPick = 0 And dsObesity.Tables("InPick").Rows(i).Item(1) = nOCPick) Or _
            (nOCPick = 0 And dsObesity.Tables("InPick").Rows(i).Item(1) = nECPick) Then
                lObeseSum1 = lObeseSum1 + lOCCounts_Ob1(i)
                lObeseSum2 = lObeseSum2 + lOCCounts_Ob2(i)
                lObeseSum3 = lObeseSum3 + lOCCounts_Ob3(i)
                lOWSum = lOWSum + lOCCounts_OW(i)
            End If
            ' Employee counts are summed only for the per-level employee pick. With a specific
            ' obese level, nECPick is -1, no row matches, and the sum is replaced just below.
            If dsObesity.Tables("InPick").Rows(i).Item(1) = nECPick Then
                lECSum = lECSum + lECCounts(i)
            End If
        Next i

        If nOCPick <> 0 Then
            ' The single total box is the employee count whenever a specific obese level is
            ' chosen.
            lECSum = SafeStrToLng(txtECCountEmpty.Text)
        End If

        'Check for input errors
        If lObeseSum1 + lObeseSum2 + lObeseSum3 + lOWSum = 0 Then
            ' Rejects saving when all four obese and overweight totals add up to zero.
            MsgBox("You entered 0 (zero) obese or overweight employees. Please enter a value other than 0 for at least one of the categories before continuing.", MsgBoxStyle.Critical, "Error!")
            Exit Sub
        End If

        ' Checked only when the total comes from the single box. Example: a total of 100 with 20,
        ' 10, 5 and 70 gives 105 > 100, so saving stops.
        If nOCPick <> 0 And lECSum < (lObeseSum1 + lObeseSum2 + lObeseSum3 + lOWSum) Then
            MsgBox("You entered fewer total employees than obese or overweight employees.  Please correct this error and try saving again.", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If

        'Save the form input to global variables
        dsObesity.Tables("InObeseCountPick").Rows(1).Item(1) = nOCPick
        If nOCPick = 0 Then
            ' Only "Don't Know" keeps a per-level employee pick. Otherwise 0 is stored, so
            ' reopening takes the single-total path.
            dsObesity.Tables("InEmpCountPick").Rows(1).Item(1) = nECPick
        Else
            dsObesity.Tables("InEmpCountPick").Rows(1).Item(1) = 0
        End If

        'Save the form input to the datasets.
        If optbtnIndustry.Checked = True Then
            dsObesity.Tables("InPrevSource").Rows(1).Item(1) = "Industry"
        Else
            dsObesity.Tables("InPrevSource").Rows(1).Item(1) = "State"
        End If
        ' Writes the active level's rows and zeroes every other row, so counts left over from a
        ' previously saved level do not stay in the tables.
        For i = 1 To 9
            If (Not nOCPick = 0 And dsObesity.Tables("InPick").Rows(i).Item(1) = nOCPick) Or _
            (nOCPick = 0 And dsObesity.Tables("InPick").Rows(i).Item(1) = nECPick) Then
                dtInCounts_Ob1.Rows(i).Item(1) = lOCCounts_Ob1(i)
                dtInCounts_Ob2.Rows(i).Item(1) = lOCCounts_Ob2(i)
                dtInCounts_Ob3.Rows(i).Item(1) = lOCCounts_Ob3(i)
                dtInCounts_OW.Rows(i).Item(1) = lOCCounts_OW(i)
            Else
                dtInCounts_Ob1.Rows(i).Item(1) = 0
                dtInCounts_Ob2.Rows(i).Item(1) = 0
                dtInCounts_Ob3.Rows(i).Item(1) = 0
                dtInCounts_OW.Rows(i).Item(1) = 0
            End If

            ' Employee rows outside nECPick are zeroed. With a specific obese level, all nine rows
            ' become 0 before row 1 is set below.
            If dsObesity.Tables("InPick").Rows(i).Item(1) = nECPick Then
                dtInEmpCounts.Rows(i).Item(1) = lECCounts(i)
            Else
                dtInEmpCounts.Rows(i).Item(1) = 0
            End If
        Next i

        ' lECSum is either the sum over the chosen level's rows or the single typed total.
        dsObesity.Tables("InEmpCountTotal").Rows(1).Item(1) = lECSum
        ' Row 1 is overwritten with the total after the loop, even when another level was entered.
        ' Example: males 60 and females 40 store 100 in row 1.
        dtInEmpCounts.Rows(1).Item(1) = lECSum
        dsObesity.Tables("InCountTotal_Ob1").Rows(1).Item(1) = lObeseSum1
        dsObesity.Tables("InCountTotal_Ob2").Rows(1).Item(1) = lObeseSum2
        dsObesity.Tables("InCountTotal_Ob3").Rows(1).Item(1) = lObeseSum3
        dsObesity.Tables("InCountTotal_OW").Rows(1).Item(1) = lOWSum

        'Close current form
        Cursor.Current = Cursors.WaitCursor

        ' The wait cursor covers the time taken by closing this form and loading frmWageBen.
        Me.Close()
        frmWageBen.DefInstance.Show()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shrinks each frame to fit its lowest visible child, then sizes the form to end just below
    ''' whichever employee frame is showing. This must run after visibility changes, because hidden
    ''' controls are ignored.
    ''' </summary>
    Private Sub ChgFormSize()
        On Error GoTo ErrHandler
        Dim nFrameHeight As Integer
        Dim lowestBottom As Integer
        Dim ctl As Control

        lowestBottom = 0
        For Each ctl In frameObeseCount.Controls
            If ctl.Visible Then
                If ctl.Top + ctl.Height > lowestBottom Then
                    lowestBottom = ctl.Top + ctl.Height
                End If
            End If
        Next

        ' Adds 7 pixels of padding below the lowest visible control in the frame.
        frameObeseCount.Height = lowestBottom + 7

        lowestBottom = 0
        If frameEmpCount.Visible Then
            For Each ctl In frameEmpCount.Controls
                If ctl.Visible Then
                    If ctl.Top + ctl.Height > lowestBottom Then
                        lowestBottom = ctl.Top + ctl.Height
                    End If
                End If
            Next
            frameEmpCount.Height = lowestBottom + 7
            nFrameHeight = frameEmpCount.Height
        ElseIf frameEmpCountEmpty.Visible Then
            For Each ctl In frameEmpCountEmpty.Controls
                If ctl.Visible Then
                    If ctl.Top + ctl.Height > lowestBottom Then
                        lowestBottom = ctl.Top + ctl.Height
                    End If
                End If
            Next
            frameEmpCountEmpty.Height = lowestBottom + 7
            nFrameHeight = frameEmpCountEmpty.Height
        End If

        If frameEmpCount.Visible Then
            ' The outer height is the frame bottom, plus the border and title bar (Height minus
            ' ClientSize.Height), plus room for the button row. Example: top 300, frame 144,
            ' border 30 and button 23 give 300 + 144 + 30 + 23 + 14 = 511.
            Me.Height = frameEmpCount.Top + frameEmpCount.Height + (Me.Height - Me.ClientSize.Height) + btnCancel.Height + 14
        Else
            Me.Height = frameEmpCountEmpty.Top + frameEmpCountEmpty.Height + (Me.Height - Me.ClientSize.Height) + btnCancel.Height + 14
        End If

        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "ChgFormSize Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub


    ''' <summary>
    ''' Hides every obese-count label and box. OCUpdateReportCounts reveals the ones for the current
    ''' level again. This routine also sets the note and the prevalence-source frame, and locks the
    ''' boxes under "Don't Know".
    ''' </summary>
    Private Sub OCFormat(ByVal sShowNote As String, Optional ByVal sCaptionType As String = "")
        On Error GoTo ErrHandler

        lblTitle_Ob1.Visible = False
        lblTitle_Ob2.Visible = False
        lblTitle_Ob3.Visible = False
        lblTitle_OW.Visible = False
        lblBMI.Visible = False
        lblTitleTop_OW.Visible = False
        lblTitleTop_Ob.Visible = False

        lblOCCount1.Visible = False
        txtOCCount_Ob1_1.Visible = False
        txtOCCount_Ob2_1.Visible = False
        txtOCCount_Ob3_1.Visible = False
        txtOCCount_OW_1.Visible = False
        lblOCCount2.Visible = False
        txtOCCount_Ob1_2.Visible = False
        txtOCCount_Ob2_2.Visible = False
        txtOCCount_Ob3_2.Visible = False
        txtOCCount_OW_2.Visible = False
        lblOCCount3.Visible = False
        txtOCCount_Ob1_3.Visible = False
        txtOCCount_Ob2_3.Visible = False
        txtOCCount_Ob3_3.Visible = False
        txtOCCount_OW_3.Visible = False
        lblOCCount4.Visible = False
        txtOCCount_Ob1_4.Visible = False
        txtOCCount_Ob2_4.Visible = False
        txtOCCount_Ob3_4.Visible = False
        txtOCCount_OW_4.Visible = False

        ' "Yes" without "DK" shows the note with its current text and leaves framePrevSource as it
        ' was. Only "No" hides both.
        If sShowNote = "Yes" Then
            lblOCnote.Visible = True
            If sCaptionType = "DK" Then
                lblOCnote.Height = 68
                lblOCnote.Text = "If you select ""Don't Know"", the number of obese employees is estimated based on the total " & _
                                     "number of employees and an average obesity prevalence over either your industry or your state."
                framePrevSource.Visible = True
            End If
        Else
            lblOCnote.Visible = False
            framePrevSource.Visible = False
        End If

        ' Under "Don't Know" the values are estimates computed here, so the boxes are read-only.
        ' Disabled boxes cannot take focus, so their Leave handlers do not run.
        If nOCPick = 0 Then
            txtOCCount_Ob1_1.Enabled = False
            txtOCCount_Ob1_2.Enabled = False
            txtOCCount_Ob1_3.Enabled = False
            txtOCCount_Ob1_4.Enabled = False
            txtOCCount_Ob2_1.Enabled = False
            txtOCCount_Ob2_2.Enabled = False
            txtOCCount_Ob2_3.Enabled = False
            txtOCCount_Ob2_4.Enabled = False
            txtOCCount_Ob3_1.Enabled = False
            txtOCCount_Ob3_2.Enabled = False
            txtOCCount_Ob3_3.Enabled = False
            txtOCCount_Ob3_4.Enabled = False
            txtOCCount_OW_1.Enabled = False
            txtOCCount_OW_2.Enabled = False
            txtOCCount_OW_3.Enabled = False
            txtOCCount_OW_4.Enabled = False
        Else
            txtOCCount_Ob1_1.Enabled = True
            txtOCCount_Ob1_2.Enabled = True
            txtOCCount_Ob1_3.Enabled = True
            txtOCCount_Ob1_4.Enabled = True
            txtOCCount_Ob2_1.Enabled = True
            txtOCCount_Ob2_2.Enabled = True
            txtOCCount_Ob2_3.Enabled = True
            txtOCCount_Ob2_4.Enabled = True
            txtOCCount_Ob3_1.Enabled = True
            txtOCCount_Ob3_2.Enabled = True
            txtOCCount_Ob3_3.Enabled = True
            txtOCCount_Ob3_4.Enabled = True
            txtOCCount_OW_1.Enabled = True
            txtOCCount_OW_2.Enabled = True
            txtOCCount_OW_3.Enabled = True
            txtOCCount_OW_4.Enabled = True
        End If

        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "OCFormat Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Rebuilds the obese arrays and display for the current picks. Stored values are reloaded for
    ''' the obese level, or estimates are computed for "Don't Know". Then it swaps the employee
    ''' frame, shows the level's boxes, sets the Save button and resizes the form. Values typed into
    ''' obese boxes but not saved are replaced by the stored ones on each call.
    ''' </summary>
    Private Sub OCUpdateReportCounts()
        On Error GoTo ErrHandler
        Dim i As Integer, dtInEC As DataTable, dtInPrev_Ob1 As DataTable, dtInPrev_Ob2 As DataTable
        Dim dtInPrev_Ob3 As DataTable, dtInPrev_OW As DataTable
        Dim nPrevRowNum As Integer
        'Get appropriate prevalence data table depending on whether user chooses 'Industry' vs 'State'
        If optbtnIndustry.Checked = True Then
            dtInPrev_Ob1 = dsObesity.Tables("TablePrev_Industry_Ob1")
            dtInPrev_Ob2 = dsObesity.Tables("TablePrev_Industry_Ob2")
            dtInPrev_Ob3 = dsObesity.Tables("TablePrev_Industry_Ob3")
            dtInPrev_OW = dsObesity.Tables("TablePrev_Industry_OW")
            ' The stored industry or state selection is shifted by 1 to give the prevalence row
            ' number.
            nPrevRowNum = dsObesity.Tables("InIndustry").Rows(1).Item(1) + 1
        Else
            dtInPrev_Ob1 = dsObesity.Tables("TablePrev_State_Ob1")
            dtInPrev_Ob2 = dsObesity.Tables("TablePrev_State_Ob2")
            dtInPrev_Ob3 = dsObesity.Tables("TablePrev_State_Ob3")
            dtInPrev_OW = dsObesity.Tables("TablePrev_State_OW")
            nPrevRowNum = dsObesity.Tables("InState").Rows(1).Item(1) + 1
        End If

        'Assign datatables to a variable
        dtInEC = dsObesity.Tables("InEmpCounts")

        'Assign local variables based on the select input category and the previously entered data
        For i = 1 To 9
            ' Zeroes all four arrays when the stored obese pick is 0 and both current picks are
            ' equal. Otherwise, rows matching nOCPick are copied from the stored tables.
            If dsObesity.Tables("InObeseCountPick").Rows(1).Item(1) = 0 And _
            nOCPick = nECPick Then
                lOCCounts_Ob1(i) = 0
                lOCCounts_Ob2(i) = 0
                lOCCounts_Ob3(i) = 0
                lOCCounts_OW(i) = 0
            ElseIf dsObesity.Tables("InPick").Rows(i).Item(1) = nOCPick Then
                lOCCounts_Ob1(i) = dtInCounts_Ob1.Rows(i).Item(1)
                lOCCounts_Ob2(i) = dtInCounts_Ob2.Rows(i).Item(1)
                lOCCounts_Ob3(i) = dtInCounts_Ob3.Rows(i).Item(1)
                lOCCounts_OW(i) = dtInCounts_OW.Rows(i).Item(1)
            Else
                lOCCounts_Ob1(i) = 0
                lOCCounts_Ob2(i) = 0
                lOCCounts_Ob3(i) = 0
                lOCCounts_OW(i) = 0
            End If
        Next i

        ' Estimate = employees in slot i times the prevalence in column i of the selected row.
        ' Slots outside the employee level hold 0 employees, so their estimates are 0.
        If nOCPick = 0 Then
            Call OCFormat("Yes", "DK")
            Call ShowEC(Me.frameEmpCount, Me.frameEmpCountEmpty)
            For i = 1 To 9
                ' Assigning the Double product to a Long rounds it. Example: 120 employees times
                ' 0.25 gives 30, and times 0.333 gives 39.96, stored as 40.
                lOCCounts_Ob1(i) = lECCounts(i) * dtInPrev_Ob1.Rows(nPrevRowNum).Item(i)
                lOCCounts_Ob2(i) = lECCounts(i) * dtInPrev_Ob2.Rows(nPrevRowNum).Item(i)
                lOCCounts_Ob3(i) = lECCounts(i) * dtInPrev_Ob3.Rows(nPrevRowNum).Item(i)
                lOCCounts_OW(i) = lECCounts(i) * dtInPrev_OW.Rows(nPrevRowNum).Item(i)
            Next i
        Else
            ' With a specific obese level, the single-total frame replaces the per-level employee
            ' frame in the same position.
            Call ShowEC(Me.frameEmpCountEmpty, Me.frameEmpCount)
            Call OCFormat("No")
            ' Fills the total from the dataset only until the user has left that box once, so
            ' later recalculations keep what was typed.
            If bECEmptyNewOpen Then txtECCountEmpty.Text = dsObesity.Tables("InEmpCountTotal").Rows(1).Item(1)
        End If

        btnSave.Enabled = True
        ' The column headings appear only when a real level is chosen on either list.
        If nOCPick > 0 Or nECPick > 0 Then
            lblTitle_Ob1.Visible = True
            lblTitle_Ob2.Visible = True
            lblTitle_Ob3.Visible = True
            lblTitle_OW.Visible = True
            lblTitleTop_OW.Visible = True
            lblBMI.Visible = True
            lblTitleTop_Ob.Visible = True
        End If

        ' Row 1 of the boxes shows slot 1, 2, 4 or 6 for levels 1 to 4. Lower rows continue
        ' consecutively, which matches the nOCRowNum offsets used by the Leave handlers. Under
        ' "Don't Know", the employee level decides the layout.
        If nOCPick = 1 Or (nOCPick = 0 And nECPick = 1) Then
            Call SetControlTextVisible(lblOCCount1, "Total")
            Call SetControlTextVisible(txtOCCount_Ob1_1, lOCCounts_Ob1(1).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_1, lOCCounts_Ob2(1).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_1, lOCCounts_Ob3(1).ToString)
            Call SetControlTextVisible(txtOCCount_OW_1, lOCCounts_OW(1).ToString)
        ElseIf nOCPick = 2 Or (nOCPick = 0 And nECPick = 2) Then
            Call SetControlTextVisible(lblOCCount1, "Males")
            Call SetControlTextVisible(txtOCCount_Ob1_1, lOCCounts_Ob1(2).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_1, lOCCounts_Ob2(2).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_1, lOCCounts_Ob3(2).ToString)
            Call SetControlTextVisible(txtOCCount_OW_1, lOCCounts_OW(2).ToString)
            Call SetControlTextVisible(lblOCCount2, "Females")
            Call SetControlTextVisible(txtOCCount_Ob1_2, lOCCounts_Ob1(3).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_2, lOCCounts_Ob2(3).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_2, lOCCounts_Ob3(3).ToString)
            Call SetControlTextVisible(txtOCCount_OW_2, lOCCounts_OW(3).ToString)
        ElseIf nOCPick = 3 Or (nOCPick = 0 And nECPick = 3) Then
            Call SetControlTextVisible(lblOCCount1, "Ages 18-44")
            Call SetControlTextVisible(txtOCCount_Ob1_1, lOCCounts_Ob1(4).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_1, lOCCounts_Ob2(4).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_1, lOCCounts_Ob3(4).ToString)
            Call SetControlTextVisible(txtOCCount_OW_1, lOCCounts_OW(4).ToString)
            Call SetControlTextVisible(lblOCCount2, "Ages 45+")
            Call SetControlTextVisible(txtOCCount_Ob1_2, lOCCounts_Ob1(5).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_2, lOCCounts_Ob2(5).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_2, lOCCounts_Ob3(5).ToString)
            Call SetControlTextVisible(txtOCCount_OW_2, lOCCounts_OW(5).ToString)
        ElseIf nOCPick = 4 Or (nOCPick = 0 And nECPick = 4) Then
            Call SetControlTextVisible(lblOCCount1, "Males, ages 18-44")
            Call SetControlTextVisible(txtOCCount_Ob1_1, lOCCounts_Ob1(6).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_1, lOCCounts_Ob2(6).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_1, lOCCounts_Ob3(6).ToString)
            Call SetControlTextVisible(txtOCCount_OW_1, lOCCounts_OW(6).ToString)
            Call SetControlTextVisible(lblOCCount2, "Males, ages 45+")
            Call SetControlTextVisible(txtOCCount_Ob1_2, lOCCounts_Ob1(7).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_2, lOCCounts_Ob2(7).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_2, lOCCounts_Ob3(7).ToString)
            Call SetControlTextVisible(txtOCCount_OW_2, lOCCounts_OW(7).ToString)
            Call SetControlTextVisible(lblOCCount3, "Females, ages 18-44")
            Call SetControlTextVisible(txtOCCount_Ob1_3, lOCCounts_Ob1(8).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_3, lOCCounts_Ob2(8).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_3, lOCCounts_Ob3(8).ToString)
            Call SetControlTextVisible(txtOCCount_OW_3, lOCCounts_OW(8).ToString)
            Call SetControlTextVisible(lblOCCount4, "Females, ages 45+")
            Call SetControlTextVisible(txtOCCount_Ob1_4, lOCCounts_Ob1(9).ToString)
            Call SetControlTextVisible(txtOCCount_Ob2_4, lOCCounts_Ob2(9).ToString)
            Call SetControlTextVisible(txtOCCount_Ob3_4, lOCCounts_Ob3(9).ToString)
            Call SetControlTextVisible(txtOCCount_OW_4, lOCCounts_OW(9).ToString)
        End If

        ' Save stays off when no obese level is chosen, when "Don't Know" has no employee level,
        ' or when a specific level has a zero total.
        If nOCPick = -1 OrElse (nECPick = -1 And nOCPick = 0) Then
            btnSave.Enabled = False
        ElseIf (Not nOCPick = 0 And SafeStrToLng(txtECCountEmpty.Text) = 0) Then
            btnSave.Enabled = False
        End If

        ChgFormSize()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "OCUpdateReportCounts Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Converts the obese list choice into nOCPick and nOCRowNum, then redraws. For "Don't Know",
    ''' the row start comes from the employee level's row (nECPick + 1).
    ''' </summary>
    Private Sub lstOCOption_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstOCOption.SelectedIndexChanged
        On Error GoTo ErrHandler

        If lstOCOption.SelectedIndex = 0 Then
            nOCPick = 0
            If nECPick <> -1 Then nOCRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nECPick + 1).Item(2)
        Else
            ' nFullListNum turns the list index into the ListInputDetailLevels row, so hidden
            ' levels do not shift the mapping.
            nOCPick = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstOCOption.SelectedIndex)).Item(1)
            nOCRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstOCOption.SelectedIndex)).Item(2)
        End If

        bOCNewOpen = False
        Call OCUpdateReportCounts()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "lstOCOption_SelChange Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Each obese box writes its value into its category array at nOCRowNum plus its box number
    ''' minus 1 (_1 adds 0 and _4 adds 3). An empty box counts as 0. No recalculation runs here, so
    ''' the value is kept until the next OCUpdateReportCounts reloads the stored ones.
    ''' </summary>
    Private Sub txtOCCount_Ob1_1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob1_1.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob1_1.TextLength > 0 Then
            lOCCounts_Ob1(nOCRowNum) = SafeStrToLng(txtOCCount_Ob1_1.Text)
        Else
            lOCCounts_Ob1(nOCRowNum) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob1_1_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob2_1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob2_1.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob2_1.TextLength > 0 Then
            lOCCounts_Ob2(nOCRowNum) = SafeStrToLng(txtOCCount_Ob2_1.Text)
        Else
            lOCCounts_Ob2(nOCRowNum) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob2_1_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob3_1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob3_1.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob3_1.TextLength > 0 Then
            lOCCounts_Ob3(nOCRowNum) = SafeStrToLng(txtOCCount_Ob3_1.Text)
        Else
            lOCCounts_Ob3(nOCRowNum) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob3_1_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_OW_1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_OW_1.Leave
        On Error GoTo ErrHandler
        If txtOCCount_OW_1.TextLength > 0 Then
            lOCCounts_OW(nOCRowNum) = SafeStrToLng(txtOCCount_OW_1.Text)
        Else
            lOCCounts_OW(nOCRowNum) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_OW_1_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Second box of the level: slot nOCRowNum + 1. For example, Females is slot 3 when the level
    ''' starts at slot 2.
    ''' </summary>
    Private Sub txtOCCount_Ob1_2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob1_2.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob1_2.TextLength > 0 Then
            lOCCounts_Ob1(nOCRowNum + 1) = SafeStrToLng(txtOCCount_Ob1_2.Text)
        Else
            lOCCounts_Ob1(nOCRowNum + 1) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob1_2_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob2_2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob2_2.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob2_2.TextLength > 0 Then
            lOCCounts_Ob2(nOCRowNum + 1) = SafeStrToLng(txtOCCount_Ob2_2.Text)
        Else
            lOCCounts_Ob2(nOCRowNum + 1) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob2_2_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob3_2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob3_2.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob3_2.TextLength > 0 Then
            lOCCounts_Ob3(nOCRowNum + 1) = SafeStrToLng(txtOCCount_Ob3_2.Text)
        Else
            lOCCounts_Ob3(nOCRowNum + 1) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob3_2_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_OW_2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_OW_2.Leave
        On Error GoTo ErrHandler
        If txtOCCount_OW_2.TextLength > 0 Then
            lOCCounts_OW(nOCRowNum + 1) = SafeStrToLng(txtOCCount_OW_2.Text)
        Else
            lOCCounts_OW(nOCRowNum + 1) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_OW_2_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob1_3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob1_3.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob1_3.TextLength > 0 Then
            lOCCounts_Ob1(nOCRowNum + 2) = SafeStrToLng(txtOCCount_Ob1_3.Text)
        Else
            lOCCounts_Ob1(nOCRowNum + 2) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob1_3_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob2_3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob2_3.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob2_3.TextLength > 0 Then
            lOCCounts_Ob2(nOCRowNum + 2) = SafeStrToLng(txtOCCount_Ob2_3.Text)
        Else
            lOCCounts_Ob2(nOCRowNum + 2) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob2_3_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob3_3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob3_3.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob3_3.TextLength > 0 Then
            lOCCounts_Ob3(nOCRowNum + 2) = SafeStrToLng(txtOCCount_Ob3_3.Text)
        Else
            lOCCounts_Ob3(nOCRowNum + 2) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob3_3_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_OW_3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_OW_3.Leave
        On Error GoTo ErrHandler
        If txtOCCount_OW_3.TextLength > 0 Then
            lOCCounts_OW(nOCRowNum + 2) = SafeStrToLng(txtOCCount_OW_3.Text)
        Else
            lOCCounts_OW(nOCRowNum + 2) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_OW_3_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Fourth box, only shown for level 4: slot nOCRowNum + 3, which is 9 when the level starts at
    ''' 6.
    ''' </summary>
    Private Sub txtOCCount_Ob1_4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob1_4.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob1_4.TextLength > 0 Then
            lOCCounts_Ob1(nOCRowNum + 3) = SafeStrToLng(txtOCCount_Ob1_4.Text)
        Else
            lOCCounts_Ob1(nOCRowNum + 3) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob1_4_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob2_4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob2_4.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob2_4.TextLength > 0 Then
            lOCCounts_Ob2(nOCRowNum + 3) = SafeStrToLng(txtOCCount_Ob2_4.Text)
        Else
            lOCCounts_Ob2(nOCRowNum + 3) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob2_4_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_Ob3_4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_Ob3_4.Leave
        On Error GoTo ErrHandler
        If txtOCCount_Ob3_4.TextLength > 0 Then
            lOCCounts_Ob3(nOCRowNum + 3) = SafeStrToLng(txtOCCount_Ob3_4.Text)
        Else
            lOCCounts_Ob3(nOCRowNum + 3) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_Ob3_4_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtOCCount_OW_4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOCCount_OW_4.Leave
        On Error GoTo ErrHandler
        If txtOCCount_OW_4.TextLength > 0 Then
            lOCCounts_OW(nOCRowNum + 3) = SafeStrToLng(txtOCCount_OW_4.Text)
        Else
            lOCCounts_OW(nOCRowNum + 3) = 0
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtOCCount_OW_4_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Switching between industry and state prevalence changes the "Don't Know" estimates, so the
    ''' obese counts are recomputed.
    ''' </summary>
    Private Sub optbtn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optbtnState.CheckedChanged, optbtnIndustry.CheckedChanged
        On Error GoTo ErrHandler

        If bLoading Then Exit Sub

        Dim optbtn As RadioButton = sender

        ' Both buttons raise CheckedChanged on a switch, one unchecking and one checking. Acting
        ' only on the checked one avoids a second recalculation.
        If optbtn.Checked Then
            Call OCUpdateReportCounts()
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "optbtn_CheckedChanged Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Places both employee frames at the same spot, so only the visible one takes up the space
    ''' below the obese counts. ChgFormSize then replaces the fixed heights set here.
    ''' </summary>
    Private Sub ShowEC(ByVal fraShow As GroupBox, ByVal fraHide As GroupBox)
        With fraShow
            .Left = 8
            .Top = 300
            .Width = 752
            .Height = 144
            .Visible = True
        End With

        With fraHide
            .Left = 8
            .Top = 300
            .Width = 752
            .Height = 92
            .Visible = False
        End With
    End Sub

    ''' <summary>
    ''' Reloads lECCounts from the stored employee counts for nECPick and shows its labels and
    ''' boxes. Employee counts typed but not saved are dropped by this reload. With nECPick = -1,
    ''' every employee box stays hidden.
    ''' </summary>
    Private Sub ECUpdateReportCounts()
        On Error GoTo ErrHandler
        Dim i As Integer

        'Assign local values based on selected input category
        For i = 1 To 9
            If dsObesity.Tables("InPick").Rows(i).Item(1) = nECPick Then
                lECCounts(i) = dtInEmpCounts.Rows(i).Item(1)
            Else
                lECCounts(i) = 0
            End If
        Next i

        lblECCount1.Visible = False
        txtECCount1.Visible = False
        lblECCount2.Visible = False
        txtECCount2.Visible = False
        lblECCount3.Visible = False
        txtECCount3.Visible = False
        lblECCount4.Visible = False
        txtECCount4.Visible = False
        lblECnote.Visible = False

        btnSave.Enabled = True
        ' Box slots match the obese layout: 1; 2–3; 4–5; 6–9. This lets the estimate loop pair
        ' lECCounts(i) with prevalence column i.
        Select Case nECPick
            Case 1
                Call SetControlTextVisible(lblECCount1, "Total")
                Call SetControlTextVisible(txtECCount1, lECCounts(1).ToString)

            Case 2
                Call SetControlTextVisible(lblECCount1, "Males")
                Call SetControlTextVisible(txtECCount1, lECCounts(2).ToString)
                Call SetControlTextVisible(lblECCount2, "Females")
                Call SetControlTextVisible(txtECCount2, lECCounts(3).ToString)

            Case 3
                Call SetControlTextVisible(lblECCount1, "Ages 18-44")
                Call SetControlTextVisible(txtECCount1, lECCounts(4).ToString)
                Call SetControlTextVisible(lblECCount2, "Ages 45+")
                Call SetControlTextVisible(txtECCount2, lECCounts(5).ToString)

            Case 4
                Call SetControlTextVisible(lblECCount1, "Males, ages 18-44")
                Call SetControlTextVisible(txtECCount1, lECCounts(6).ToString)
                Call SetControlTextVisible(lblECCount2, "Males, ages 45+")
                Call SetControlTextVisible(txtECCount2, lECCounts(7).ToString)
                Call SetControlTextVisible(lblECCount3, "Females, ages 18-44")
                Call SetControlTextVisible(txtECCount3, lECCounts(8).ToString)
                Call SetControlTextVisible(lblECCount4, "Females, ages 45+")
                Call SetControlTextVisible(txtECCount4, lECCounts(9).ToString)

        End Select

        ' Uses the same Save rule as OCUpdateReportCounts, except for the single-total check.
        If nOCPick = -1 Or (nECPick = -1 And nOCPick = 0) Then
            btnSave.Enabled = False
        End If

        ChgFormSize()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "ECUpdateReportCounts Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Adds 1 to the index to get back the lstOCOption numbering that nFullListNum uses, because
    ''' the employee list has no row 1 entry.
    ''' </summary>
    Private Sub lstECOption_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstECOption.SelectedIndexChanged
        On Error GoTo ErrHandler

        nECPick = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstECOption.SelectedIndex + 1)).Item(1)
        nECRowNum = dsObesity.Tables("ListInputDetailLevels").Rows(nFullListNum(lstECOption.SelectedIndex + 1)).Item(2)

        bECNewOpen = False
        Call ECUpdateReportCounts()
        ' Recomputed after the employee counts are reloaded, because "Don't Know" estimates depend
        ' on them.
        Call OCUpdateReportCounts()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "lstECOption_SelectedIndexChanged Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Writes the first employee box into slot nECRowNum, then recomputes the obese estimates. Text
    ''' of 10 or more characters is rejected and reset to 0, so a value typed with the digit filter
    ''' stays at or below 999,999,999.
    ''' </summary>
    Private Sub txtECCount1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtECCount1.Leave
        On Error GoTo ErrHandler
        If txtECCount1.TextLength > 0 Then
            If txtECCount1.TextLength > 9 Then
                MsgBox("The calculator cannot accept values for this field that are 10 digits or larger.  If you want to calculate costs for 1 billion or more employees in a category, enter a scaled back number (e.g., divided by 1,000) and adjust your results accordingly (e.g. multiply final costs by 1,000).", MsgBoxStyle.Critical, "Number overflow problem")
                txtECCount1.Text = "0"
                lECCounts(nECRowNum) = 0
            Else
                lECCounts(nECRowNum) = SafeStrToLng(txtECCount1.Text)
            End If
        Else
            lECCounts(nECRowNum) = 0
        End If
        Call OCUpdateReportCounts()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtECCount1_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtECCount2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtECCount2.Leave
        On Error GoTo ErrHandler
        If txtECCount2.TextLength > 0 Then
            If txtECCount2.TextLength > 9 Then
                MsgBox("The calculator cannot accept values for this field that are 10 digits or larger.  If you want to calculate costs for 1 billion or more employees in a category, enter a scaled back number (e.g., divided by 1,000) and adjust your results accordingly (e.g. multiply final costs by 1,000).", MsgBoxStyle.Critical, "Number overflow problem")
                txtECCount2.Text = "0"
                lECCounts(nECRowNum + 1) = 0
            Else
                lECCounts(nECRowNum + 1) = SafeStrToLng(txtECCount2.Text)
            End If
        Else
            lECCounts(nECRowNum + 1) = 0
        End If
        Call OCUpdateReportCounts()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtECCount2_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtECCount3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtECCount3.Leave
        On Error GoTo ErrHandler
        If txtECCount3.TextLength > 0 Then
            If txtECCount3.TextLength > 9 Then
                MsgBox("The calculator cannot accept values for this field that are 10 digits or larger.  If you want to calculate costs for 1 billion or more employees in a category, enter a scaled back number (e.g., divided by 1,000) and adjust your results accordingly (e.g. multiply final costs by 1,000).", MsgBoxStyle.Critical, "Number overflow problem")
                txtECCount3.Text = "0"
                lECCounts(nECRowNum + 2) = 0
            Else
                lECCounts(nECRowNum + 2) = SafeStrToLng(txtECCount3.Text)
            End If
        Else
            lECCounts(nECRowNum + 2) = 0
        End If
        Call OCUpdateReportCounts()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtECCount3_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub txtECCount4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtECCount4.Leave
        On Error GoTo ErrHandler
        If txtECCount4.TextLength > 0 Then
            If txtECCount4.TextLength > 9 Then
                MsgBox("The calculator cannot accept values for this field that are 10 digits or larger.  If you want to calculate costs for 1 billion or more employees in a category, enter a scaled back number (e.g., divided by 1,000) and adjust your results accordingly (e.g. multiply final costs by 1,000).", MsgBoxStyle.Critical, "Number overflow problem")
                txtECCount4.Text = "0"
                lECCounts(nECRowNum + 3) = 0
            Else
                lECCounts(nECRowNum + 3) = SafeStrToLng(txtECCount4.Text)
            End If
        Else
            lECCounts(nECRowNum + 3) = 0
        End If
        Call OCUpdateReportCounts()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtECCount4_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Normalizes the single total box to "0" when it is empty or too long. It then marks the box
    ''' as user-edited and reapplies the Save rule for that total, without recalculating the obese
    ''' counts.
    ''' </summary>
    Private Sub txtECCountEmpty_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtECCountEmpty.Leave
        On Error GoTo ErrHandler
        If txtECCountEmpty.TextLength = 0 Then
            txtECCountEmpty.Text = "0"
        ElseIf txtECCountEmpty.TextLength > 9 Then
            MsgBox("The calculator cannot accept values for this field that are 10 digits or larger.  If you want to calculate costs for 1 billion or more employees in a category, enter a scaled back number (e.g., divided by 1,000) and adjust your results accordingly (e.g. multiply final costs by 1,000).", MsgBoxStyle.Critical, "Number overflow problem")
            txtECCountEmpty.Text = "0"
        End If
        ' After this, OCUpdateReportCounts stops reloading the stored total into the box.
        bECEmptyNewOpen = False
        If nOCPick = -1 OrElse (nECPick = -1 And nOCPick = 0) Then
            btnSave.Enabled = False
        ElseIf (Not nOCPick = 0 And SafeStrToLng(txtECCountEmpty.Text) = 0) Then
            btnSave.Enabled = False
        Else
            btnSave.Enabled = True
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "txtECCountEmpty_Leave Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Shared filter for every count box. Digits pass, Enter moves focus like Tab, Backspace and
    ''' the copy, cut and paste control characters pass, and everything else is discarded. Pasted
    ''' text is not checked by this filter.
    ''' </summary>
    Private Sub NumCheck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOCCount_Ob1_1.KeyPress, txtOCCount_Ob1_2.KeyPress, txtOCCount_Ob1_3.KeyPress, txtOCCount_Ob1_4.KeyPress, txtOCCount_Ob2_1.KeyPress, txtOCCount_Ob2_2.KeyPress, txtOCCount_Ob2_3.KeyPress, txtOCCount_Ob2_4.KeyPress, txtOCCount_Ob3_1.KeyPress, txtOCCount_Ob3_2.KeyPress, txtOCCount_Ob3_3.KeyPress, txtOCCount_Ob3_4.KeyPress, txtOCCount_OW_1.KeyPress, txtOCCount_OW_2.KeyPress, txtOCCount_OW_3.KeyPress, txtOCCount_OW_4.KeyPress, txtECCount1.KeyPress, txtECCount2.KeyPress, txtECCount3.KeyPress, txtECCount4.KeyPress, txtECCountEmpty.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            Exit Sub       'Allow number to be entered
        End If

        Dim KeyAscii As Integer = Asc(e.KeyChar)

        If KeyAscii = 13 Then 'Carriage return
            ' Sends Tab so focus moves on, which fires the box's Leave handler and stores the
            ' value. e.Handled stops the Enter key being processed further.
            Call SendKeys.Send("{tab}")
            e.Handled = True
            Exit Sub    'Treat like a tab
        End If

        Select Case e.KeyChar
            Case vbCr, vbLf, vbTab    'Enter Key, Line Feed, Tab key
            Case vbBack 'Back Space
            Case Chr(22), Chr(24), Chr(3) 'Ctrl+V, Ctrl+X, Ctrl+C for copy/paste

            Case Else
                'Suppress all other characters
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Gives the lists and radio buttons the same Enter-moves-to-next-control behaviour as the
    ''' count boxes.
    ''' </summary>
    Private Sub OtherControls_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lstOCOption.KeyPress, lstECOption.KeyPress, optbtnIndustry.KeyPress, optbtnState.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        If KeyAscii = 13 Then 'Carriage return
            Call SendKeys.Send("{tab}")
            e.Handled = True
            Exit Sub    'Treat like a tab
        End If
    End Sub

End Class
