' Acts as the calculator's main menu, sending the user to input entry, saved-input loading, cost
' output, reset, the intro or exit, based on values held in row 1, column 1 of each table in the
' shared dataset dsObesity. WndProc marks close requests that come from the window's system close
' command, and the Closing handler cancels only those, so the form can be left only through its
' buttons, which call Me.Close with the flag still False. Each navigation button closes this form
' before showing the next one through that form's DefInstance. Exit writes dsObesity back to
' sDataFile before ending the application.
Partial Class frmSwitchboard

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As frmSwitchboard
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As frmSwitchboard
        Get
            ' A new form is built whenever none exists or the previous one was disposed, so a
            ' closed switchboard is recreated on the next access; m_InitializingDefInstance is
            ' True only while the constructor runs.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSwitchboard()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmSwitchboard)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Set only by WndProc and cleared by the Closing handler; while it stays False, closes made in
    ''' code go through.
    ''' </summary>
    Dim bCloseClicked As Boolean = False

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_SYSCOMMAND Then
            ' Intercept System Command
            If m.WParam.ToInt32 = SC_CLOSE Then
                '-- Intercept System Close Command
                bCloseClicked = True
            End If
        End If
        ' Every message, including the intercepted close, still reaches the base procedure, so the
        ' close goes on to raise Closing, where it is cancelled.
        MyBase.WndProc(m)
    End Sub

    Private Sub frmSwitchboard_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If bCloseClicked = True Then
            MessageBox.Show("The close button is disabled.  Go to the main menu to exit the calculator.", "Illegal Operation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Cleared so that a later button-driven Me.Close is not blocked by this stale flag.
            bCloseClicked = False
            e.Cancel = True
        End If
    End Sub

    Private Sub btnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInput.Click
        On Error GoTo ErrHandler

        Dim frmResetEntries As New frmResetEntries

        Me.Hide()
        ' True when any input differs from its untouched value: -1 for picks, 0 for counts, 33 for
        ' InBenefitsMult. For example, if only InState holds 5, the user is asked through
        ' frmResetEntries; if all are untouched, entry starts at frmIndustry. Or does not
        ' short-circuit, so every table is read each time.
        If dsObesity.Tables("InIndustry").Rows(1).Item(1) <> -1 _
                Or dsObesity.Tables("InState").Rows(1).Item(1) <> -1 _
                Or dsObesity.Tables("InObeseCountPick").Rows(1).Item(1) <> -1 _
                Or dsObesity.Tables("InEmpCountPick").Rows(1).Item(1) <> -1 _
                Or dsObesity.Tables("InEmpCountTotal").Rows(1).Item(1) <> 0 _
                Or dsObesity.Tables("InCountTotal_Ob1").Rows(1).Item(1) <> 0 _
                Or dsObesity.Tables("InCountTotal_Ob2").Rows(1).Item(1) <> 0 _
                Or dsObesity.Tables("InCountTotal_Ob3").Rows(1).Item(1) <> 0 _
                Or dsObesity.Tables("InCountTotal_OW").Rows(1).Item(1) <> 0 _
                Or dsObesity.Tables("InBenefitsPercentPick").Rows(1).Item(1) <> -1 _
                Or dsObesity.Tables("InHourlyWagePick").Rows(1).Item(1) <> -1 _
                Or dsObesity.Tables("InBenefitsMult").Rows(1).Item(1) <> 33 Then

            Me.Close()
            frmResetEntries.ShowDialog()
        Else
            Me.Close()
            frmIndustry.DefInstance.Show()
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "btnInput_Click Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnLoadInputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadInputs.Click
        Dim sInputsFileName As String
        '-- If dlgOpen.ShowOpen returns OK...

        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            '-- Get the file name used to load the inputs
            sInputsFileName = dlgOpen.FileName

            ' The handler is armed only after the dialog returns OK; cancelling the dialog falls
            ' through to Exit Sub.
            On Error GoTo ErrHandler
            '-- If it ends with .occ, load the inputs from sInputsFileName
            If sInputsFileName.EndsWith(".occ", StringComparison.OrdinalIgnoreCase) Then

                ' The confirmation appears only when LoadInputs returns True.
                If LoadInputs(sInputsFileName) Then
                    MsgBox("The current calculator inputs are now set to the values specified in " + sInputsFileName + ".", MsgBoxStyle.OkOnly, "Inputs reset")
                End If

            Else    '-- If not, inform the user that the file is not an .occ still

                MsgBox("This is not an .occ file and therefore cannot be used as an input file.", MsgBoxStyle.Critical, "Loading saved inputs cancelled")

            End If
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "btnLoadInputs_Click Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnCalcCosts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcCosts.Click
        On Error GoTo ErrHandler

        '-- Make sure that any of the inputs aren't missing or incorrect.  
        '-- ******** We need this code b/c the last screen accessed is responsible for saving the DB on a close ********

        If dsObesity.Tables("InIndustry").Rows(1).Item(1) = -1 _
                Or dsObesity.Tables("InState").Rows(1).Item(1) = -1 _
                Or dsObesity.Tables("InObeseCountPick").Rows(1).Item(1) = -1 _
                Or (dsObesity.Tables("InObeseCountPick").Rows(1).Item(1) = 0 And dsObesity.Tables("InEmpCountPick").Rows(1).Item(1) = -1) _
                Or dsObesity.Tables("InEmpCountTotal").Rows(1).Item(1) = 0 _
                Or dsObesity.Tables("InBenefitsPercentPick").Rows(1).Item(1) = -1 _
                Or dsObesity.Tables("InHourlyWagePick").Rows(1).Item(1) = -1 _
                Then

            ' Reached when the industry, state, obese-count, benefits-percent or hourly-wage pick
            ' is -1, the employee total is 0, or the obese-count pick is 0 while the
            ' employee-count pick is still -1. Only when none of these holds does the output form
            ' open.
            MsgBox("At least one of the calculator's necessary inputs is missing.  Costs can be calculated once you have finished entering your company's inputs.", MsgBoxStyle.Critical, "Error!")
        Else
            Me.Close()
            frmOutput.DefInstance.Show()
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "btnCostCalcs_Click Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        On Error GoTo ErrHandler

        ' ResetModel runs only on Yes; No leaves every input untouched.
        If MsgBox("Are you sure that you want to clear all of the model's current inputs?", MsgBoxStyle.YesNo, "Confirm Clear") = MsgBoxResult.Yes Then
            '-- If yes, clear all values from model and go back to the first input screen
            ResetModel()
        Else
            MsgBox("Clear cancelled.", MsgBoxStyle.Information, "Cancelled")
        End If
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "btnReset_Click Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnViewIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewIntro.Click
        ' No error handler here, unlike the other buttons.
        Me.Close()
        frmIntro.DefInstance.Show()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        On Error GoTo ErrHandler
        ' A name ending in "enc", in any letter case, is saved encrypted with sEncKey and sEncIV;
        ' any other is written as plain XML. Both keep the schema with the data.
        If sDataFile.ToLower.EndsWith("enc") Then
            SaveEncryptedDataset(dsObesity, sDataFile, sEncKey, sEncIV, XmlWriteMode.WriteSchema)
        Else
            dsObesity.WriteXml(sDataFile, XmlWriteMode.WriteSchema)
        End If
        ' If saving fails, control jumps to ErrHandler and skips both Close and Application.Exit,
        ' leaving the application running.
        Me.Close()
        Application.Exit()
        Exit Sub
ErrHandler:
        MessageBox.Show(Err.Description, "btnExit_Click Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

End Class
