Option Strict Off
Option Explicit On
Partial Friend Class frmOutput
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Shared Property DefInstance() As frmOutput
		Get
			' A disposed form cannot be shown again, so a new one replaces it.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag is True only while this getter constructs the form, and it is cleared
				' once the constructor returns.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmOutput
				m_InitializingDefInstance = False
			End If
			' Each later read returns the same form until it is disposed, so every caller shares
			' one frmOutput.
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	Protected Overloads Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		If m.Msg = WM_SYSCOMMAND Then
			' Only the close command is flagged. Minimise, maximise and other system commands pass
			' through unchanged, and Me.Close calls from the buttons never reach this test.
			If m.WParam.ToInt32() = SC_CLOSE Then
				bCloseClicked = True
			End If
		End If

		' Set the flag before this call, because the base handler raises Closing while processing
		' SC_CLOSE.
		MyBase.WndProc(m)

	End Sub
	
	Private Sub frmOutput_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		If bCloseClicked = True Then
			System.Windows.Forms.MessageBox.Show("The close button is disabled.  Go to the main menu to exit the calculator.", "Illegal Operation", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
			' Reset so a later close that does not come from the title bar is not cancelled.
			bCloseClicked = False
			' Cancelling keeps the form open, so the user must leave through one of the buttons
			' that call Me.Close.
			e.Cancel = True
		End If
		
	End Sub

	Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
		' Close runs first. Closing lets it through, because bCloseClicked is only set by the
		' system close command, and then the wage and benefits form is shown.
		Me.Close()
		frmWageBen.DefInstance.Show()
	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
		frmSwitchboard.DefInstance.Show()
	End Sub

	''' <summary>
	''' Each help button opens a new non-modal help window on its input or result.
	''' </summary>
	Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpIBDiscRate.Click, btnHelpIBNumParts.Click, btnHelpIBPartRate.Click, btnHelpIBROI.Click, btnHelpIBScenName.Click, btnHelpIBTargetPop.Click, btnHelpIBWtLoss.Click, btnHelpIBYrsCost.Click, btnHelpInputSummary.Click
		' A new frmHelp is made on every click, so several help windows can be open at once and
		' each one closes on its own.
		Dim frmHelpWindow As New frmHelp
		Dim sTopic As String, sText As String

		' The clicked button's Name picks the text. btnHelpInputSummary is the only handled button
		' without its own Case, so it falls through to Case Else.
		Select Case CType(sender, Control).Name
			Case "btnHelpIBScenName"
				sTopic = "Scenario"
				sText = "Enter your own name for each scenario, or choose an example scenario from the pull-down menu.  The names head the two scenario columns of the saved and printed report."
			Case "btnHelpIBTargetPop"
				sTopic = "Target population"
				sText = "The employees whom the intervention is offered to: ""overwt"" = overweight (BMI 25-29), ""ob"" = obese (BMI 30 and over), Ob 1 = BMI 30-34, Ob 2 = BMI 35-39, Ob 3 = BMI 40 and over."
			Case "btnHelpIBPartRate"
				sTopic = "Expected participation rate"
				sText = "Share of the target population likely to participate in the intervention.  For example, if the target population is Obese 3, then an expected participation rate of 50% means that half of the Obese 3 individuals at the company will participate."
			Case "btnHelpIBYrsCost"
				sTopic = "Number of years costs incurred"
				sText = "The intervention costs the Year 1 amount in the first year and the subsequent-years amount in each following year, up to this number of years (1-20).  The workdays missed due to the intervention follow the same years."
			Case "btnHelpIBWtLoss"
				sTopic = "Expected weight loss"
				sText = "Expected weight loss resulting from participation in the intervention can be entered either as i) average pounds (lbs) or kilograms (kgs), with the box checked, or ii) average percent of body weight, with the box unchecked, and is allowed to vary over time.  Always express weight loss as relative to the initial baseline: when weight loss is 10 lbs in Year 1 and 5 lbs in subsequent years, the intervention initially reduces weight by 10 lbs but 5 lbs of weight regain occurs in subsequent years."
			Case "btnHelpIBDiscRate"
				sTopic = "Annual discount rate"
				sText = "The discount rate is used to convert the value of costs and savings in the future to current dollar values.  It should equal the rate of return on investments after adjusting for inflation."
			Case "btnHelpIBNumParts"
				sTopic = "Predicted number of participants per year"
				sText = "Estimated by applying the expected participation rate to the size of the target population.  The size of the target population at the company is based on the prevalence estimates given in the Input Summary."
			Case "btnHelpIBROI"
				sTopic = "Do cumulative savings meet or exceed cumulative costs?"
				sText = "Costs and savings begin accruing in year 1 and are discounted at the annual discount rate.  ""Yes (after N yrs)"" means that cumulative savings catch up with cumulative costs after N years; ""Yes (until N yrs)"" that savings exceed costs from the first year until N years; ""Yes (All years)"" that they do in every one of 20 years; ""No"" that they never do within 20 years."
			Case Else
				sTopic = "Input summary"
				sText = "The inputs entered for your company.  Unless otherwise specified, italicized inputs have been estimated by the calculator using industry-specific averages (or state averages where marked).  Prevalence estimates are based on data from NHIS, BRFSS and NHANES; compensation estimates on CPS and NHIS."
		End Select

		frmHelpWindow.Show()
		' Activate brings the new window to the front before its topic and text are filled in.
		frmHelpWindow.Activate()
		frmHelpWindow.lblTopic.Text = sTopic
		frmHelpWindow.txtText.Text = sText
	End Sub

	Private Sub btnSaveInputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveInputs.Click
		' Names typed into the scenario boxes are stored only here.
		dsObesity.Tables("InScen1Name").Rows(1)(1) = cboScenName1.Text
		dsObesity.Tables("InScen2Name").Rows(1)(1) = cboScenName2.Text
		' The names are written to the data set before the dialog opens, so they are kept even
		' when the user cancels and nothing is saved.
		If dlgSaveIn.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			SaveInputs(dlgSaveIn.FileName)
		End If
	End Sub

	Private Sub btnSaveTextFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveTextFile.Click
		If dlgSaveOut.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' Passes the form's two list views plus a third table, built at this moment from the
			' intervention tab's current box texts.
			SaveOutput(dlgSaveOut.FileName, lvwInputs, lvwCosts, BuildBenefitsList())
		End If
	End Sub

	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
		' Any failure, whether in building the document, in the dialog or while printing, is shown
		' as a message and the handler then returns.
		On Error GoTo ErrHandler
		Dim dlgPrint As New System.Windows.Forms.PrintDialog
		' The benefits table is built before the dialog opens, so it reflects the boxes at the
		' moment of the click, and it is built even if the user then cancels.
		dlgPrint.Document = New PrintHandler(lvwInputs, lvwCosts, BuildBenefitsList())
		If dlgPrint.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
			' Printing happens only on OK, and Cancel leaves the document unprinted.
			dlgPrint.Document.Print()
		End If
		Exit Sub
ErrHandler:
		MessageBox.Show(Err.Description, "btnPrint_Click Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
	End Sub

	Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
		On Error GoTo ErrHandler
		Dim dlgPreview As New System.Windows.Forms.PrintPreviewDialog
		dlgPreview.Document = New PrintHandler(lvwInputs, lvwCosts, BuildBenefitsList())
		' The preview fills the primary screen's working area, which leaves out the taskbar.
		dlgPreview.Bounds = Screen.PrimaryScreen.WorkingArea
		' ShowDialog is modal, so this method returns only after the preview is closed.
		dlgPreview.ShowDialog()
		Exit Sub
ErrHandler:
		MessageBox.Show(Err.Description, "btnPrintPreview_Click Error " & Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
	End Sub

	''' <summary>
	''' The intervention module as the report's third table: a row for each input and result,
	''' captioned with the tab's label text and holding the two scenarios' box texts. Not shown.
	''' </summary>
	Private Function BuildBenefitsList() As ListView
		' A new ListView is made on each call and never added to a form. It only carries the rows
		' to SaveOutput and PrintHandler.
		Dim lvw As New ListView
		lvw.Name = "lvwBenefits"
		' The first column holds the captions and has no header. The other two columns take the
		' scenario names typed or picked in the combo boxes.
		lvw.Columns.Add("")
		lvw.Columns.Add(cboScenName1.Text)
		lvw.Columns.Add(cboScenName2.Text)

		' Heading rows such as INPUTS and RESULTS have empty value cells.
		AddBenefitsItem(lvw, "INPUTS", "", "")
		AddBenefitsItem(lvw, Label_TargetPop.Text, cboTargetPop1.Text, cboTargetPop2.Text)
		' Unit marks are added to the raw box text, so an empty box shows as just "%" or "$".
		AddBenefitsItem(lvw, Label_PartRate.Text, txtPartRate1.Text & "%", txtPartRate2.Text & "%")
		AddBenefitsItem(lvw, Label_IntnCost.Text & ": " & Label_Yr1.Text, "$" & txtIntnCost1_1.Text, "$" & txtIntnCost2_1.Text)
		AddBenefitsItem(lvw, Label_IntnCost.Text & ": " & Label_SubYrs.Text, "$" & txtIntnCost1_2.Text, "$" & txtIntnCost2_2.Text)
		AddBenefitsItem(lvw, Label_CostUnit.Text, cboCostUnit1.Text, cboCostUnit2.Text)
		AddBenefitsItem(lvw, Label_IntnCopay.Text, txtIntnCopay1.Text & "%", txtIntnCopay2.Text & "%")
		AddBenefitsItem(lvw, Label_IntnWorkDaysLost.Text & ": " & Label_Yr1.Text, txtWorkDaysLost1_1.Text, txtWorkDaysLost2_1.Text)
		AddBenefitsItem(lvw, Label_IntnWorkDaysLost.Text & ": " & Label_SubYrs.Text, txtWorkDaysLost1_2.Text, txtWorkDaysLost2_2.Text)
		AddBenefitsItem(lvw, Label_YrsCost.Text, txtYrsCost1.Text, txtYrsCost2.Text)
		' A scenario shows the weight loss in the measure its check box picks.
		AddBenefitsItem(lvw, Label_WtLoss.Text & ": " & Label_WtLoss_Yr1.Text, IIf(chkWtLoss1.Checked, txtWtLoss1_1.Text & " " & cboWtLossUnit.Text, ""), IIf(chkWtLoss2.Checked, txtWtLoss2_1.Text & " " & cboWtLossUnit.Text, ""))
		AddBenefitsItem(lvw, Label_WtLoss.Text & ": " & Label_WtLoss_Yr2.Text, IIf(chkWtLoss1.Checked, txtWtLoss1_2.Text & " " & cboWtLossUnit.Text, ""), IIf(chkWtLoss2.Checked, txtWtLoss2_2.Text & " " & cboWtLossUnit.Text, ""))
		' The percent rows are the reverse of the weight rows: they are blank when the box is
		' checked. Example: scenario 1 checked with "10" and unit lbs gives "10 lbs" in the rows
		' above and an empty cell here.
		AddBenefitsItem(lvw, Label_WtLossPct.Text & ": " & Label_WtLossPct_Yr1.Text, IIf(chkWtLoss1.Checked, "", txtWtLossPct1_1.Text & "%"), IIf(chkWtLoss2.Checked, "", txtWtLossPct2_1.Text & "%"))
		AddBenefitsItem(lvw, Label_WtLossPct.Text & ": " & Label_WtLossPct_Yr2.Text, IIf(chkWtLoss1.Checked, "", txtWtLossPct1_2.Text & "%"), IIf(chkWtLoss2.Checked, "", txtWtLossPct2_2.Text & "%"))
		AddBenefitsItem(lvw, Label_YrsEffect.Text, txtYrsEffect1.Text, txtYrsEffect2.Text)
		' One discount rate box serves both scenarios, so its value is repeated in both columns.
		AddBenefitsItem(lvw, Label_DiscRate.Text, txtDiscountRate.Text & "%", txtDiscountRate.Text & "%")
		AddBenefitsItem(lvw, Label_CBAUnit.Text, cboCBAUnit1.Text, cboCBAUnit2.Text)
		AddBenefitsItem(lvw, "RESULTS", "", "")
		AddBenefitsItem(lvw, Label_NumParts.Text, txtNumParts1.Text, txtNumParts2.Text)
		' Section rows carry only a caption, and the rows under them are indented by two spaces.
		AddBenefitsItem(lvw, Label_OutCosts.Text, "", "")
		' Each cost and saving appears twice, with the caption joined to the text of Label61 or
		' Label62.
		AddBenefitsItem(lvw, "  " & Label_IntnOnlyCosts.Text & ": " & Label61.Text, txtIntnCostIntnOnly1_1.Text, txtIntnCostIntnOnly2_1.Text)
		AddBenefitsItem(lvw, "  " & Label_IntnOnlyCosts.Text & ": " & Label62.Text, txtIntnCostIntnOnly1_2.Text, txtIntnCostIntnOnly2_2.Text)
		AddBenefitsItem(lvw, "  " & Label_AllCosts.Text & ": " & Label61.Text, txtIntnCostAll1_1.Text, txtIntnCostAll2_1.Text)
		AddBenefitsItem(lvw, "  " & Label_AllCosts.Text & ": " & Label62.Text, txtIntnCostAll1_2.Text, txtIntnCostAll2_2.Text)
		AddBenefitsItem(lvw, Label_OutSavings.Text, "", "")
		AddBenefitsItem(lvw, "  " & Label_MedSavings.Text & ": " & Label68.Text, txtIntnSaveMed1_1.Text, txtIntnSaveMed2_1.Text)
		AddBenefitsItem(lvw, "  " & Label_MedSavings.Text & ": " & Label67.Text, txtIntnSaveMed1_2.Text, txtIntnSaveMed2_2.Text)
		AddBenefitsItem(lvw, "  " & Label_AllSavings.Text & ": " & Label68.Text, txtIntnSaveAll1_1.Text, txtIntnSaveAll2_1.Text)
		AddBenefitsItem(lvw, "  " & Label_AllSavings.Text & ": " & Label67.Text, txtIntnSaveAll1_2.Text, txtIntnSaveAll2_2.Text)
		AddBenefitsItem(lvw, Label_OutROI.Text, "", "")
		' The two ROI rows take their captions from Label26 and Label25 and their values from
		' txtROIMed and txtROIAll.
		AddBenefitsItem(lvw, "  " & Label26.Text, txtROIMed1.Text, txtROIMed2.Text)
		AddBenefitsItem(lvw, "  " & Label25.Text, txtROIAll1.Text, txtROIAll2.Text)
		Return lvw
	End Function

	Private Sub AddBenefitsItem(ByVal lvw As ListView, ByVal sCaption As String, ByVal sValue1 As String, ByVal sValue2 As String)
		' Items.Add returns the new row, whose two subitems fill the second and third columns in
		' order, so sValue1 always lands under the scenario 1 header.
		lvw.Items.Add(sCaption).SubItems.AddRange(New String() {sValue1, sValue2})
	End Sub
End Class
