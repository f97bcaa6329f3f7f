Partial Class frmOutput
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutput))
        Me.tabOutput = New System.Windows.Forms.TabControl
        Me.tpgInput = New System.Windows.Forms.TabPage
        Me.btnHelpInputSummary = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.lblInputNote = New System.Windows.Forms.Label
        Me.lvwInputs = New System.Windows.Forms.ListView
        Me.colInputItem = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colInputValue1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colInputValue2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colInputValue3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colInputValue4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colInputValue5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colInputValue6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.tpgCosts = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.lvwCosts = New System.Windows.Forms.ListView
        Me.colCostItem = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colCostValue1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colCostValue2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colCostValue3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colCostValue4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colCostValue5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.tpgIntn = New System.Windows.Forms.TabPage
        Me.btnHelpIBScenName = New System.Windows.Forms.Button
        Me.cboScenName2 = New System.Windows.Forms.ComboBox
        Me.cboScenName1 = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnHelpIBROI = New System.Windows.Forms.Button
        Me.btnHelpIBNumParts = New System.Windows.Forms.Button
        Me.txtIntnSaveAll2_2 = New System.Windows.Forms.TextBox
        Me.txtIntnSaveAll1_2 = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtIntnSaveMed2_2 = New System.Windows.Forms.TextBox
        Me.txtIntnSaveMed1_2 = New System.Windows.Forms.TextBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.txtIntnSaveAll2_1 = New System.Windows.Forms.TextBox
        Me.txtIntnSaveAll1_1 = New System.Windows.Forms.TextBox
        Me.Label_AllSavings = New System.Windows.Forms.Label
        Me.txtIntnSaveMed2_1 = New System.Windows.Forms.TextBox
        Me.txtIntnSaveMed1_1 = New System.Windows.Forms.TextBox
        Me.Label_MedSavings = New System.Windows.Forms.Label
        Me.Label_OutSavings = New System.Windows.Forms.Label
        Me.txtIntnCostAll2_2 = New System.Windows.Forms.TextBox
        Me.txtIntnCostAll1_2 = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtIntnCostIntnOnly2_2 = New System.Windows.Forms.TextBox
        Me.txtIntnCostIntnOnly1_2 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.cboCBAUnit2 = New System.Windows.Forms.ComboBox
        Me.cboCBAUnit1 = New System.Windows.Forms.ComboBox
        Me.Label_CBAUnit = New System.Windows.Forms.Label
        Me.txtROIAll2 = New System.Windows.Forms.TextBox
        Me.txtROIAll1 = New System.Windows.Forms.TextBox
        Me.txtIntnCostAll2_1 = New System.Windows.Forms.TextBox
        Me.txtIntnCostAll1_1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label_AllCosts = New System.Windows.Forms.Label
        Me.txtROIMed2 = New System.Windows.Forms.TextBox
        Me.txtROIMed1 = New System.Windows.Forms.TextBox
        Me.txtIntnCostIntnOnly2_1 = New System.Windows.Forms.TextBox
        Me.txtIntnCostIntnOnly1_1 = New System.Windows.Forms.TextBox
        Me.txtNumParts2 = New System.Windows.Forms.TextBox
        Me.txtNumParts1 = New System.Windows.Forms.TextBox
        Me.Label_OutROI = New System.Windows.Forms.Label
        Me.Label_IntnOnlyCosts = New System.Windows.Forms.Label
        Me.Label_OutCosts = New System.Windows.Forms.Label
        Me.Label_NumParts = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnHelpIBYrsCost = New System.Windows.Forms.Button
        Me.chkWtLoss2 = New System.Windows.Forms.CheckBox
        Me.Label_chkWtLoss = New System.Windows.Forms.Label
        Me.chkWtLoss1 = New System.Windows.Forms.CheckBox
        Me.lblWtLossUnit2_2 = New System.Windows.Forms.Label
        Me.lblWtLossUnit2_1 = New System.Windows.Forms.Label
        Me.lblWtLossUnit1_2 = New System.Windows.Forms.Label
        Me.lblWtLossUnit1_1 = New System.Windows.Forms.Label
        Me.Label_WtLossUnitPick = New System.Windows.Forms.Label
        Me.cboWtLossUnit = New System.Windows.Forms.ComboBox
        Me.Label_WtLoss_Yr1 = New System.Windows.Forms.Label
        Me.txtWtLoss1_1 = New System.Windows.Forms.TextBox
        Me.btnHelpIBDiscRate = New System.Windows.Forms.Button
        Me.btnHelpIBWtLoss = New System.Windows.Forms.Button
        Me.btnHelpIBPartRate = New System.Windows.Forms.Button
        Me.btnHelpIBTargetPop = New System.Windows.Forms.Button
        Me.Label_WtLossPct_Yr2 = New System.Windows.Forms.Label
        Me.Label_WtLossPct_Yr1 = New System.Windows.Forms.Label
        Me.txtYrsEffect2 = New System.Windows.Forms.TextBox
        Me.txtYrsEffect1 = New System.Windows.Forms.TextBox
        Me.Label_YrsEffect = New System.Windows.Forms.Label
        Me.lblWtLossPct2_2 = New System.Windows.Forms.Label
        Me.lblWtLossPct1_2 = New System.Windows.Forms.Label
        Me.txtWtLossPct2_2 = New System.Windows.Forms.TextBox
        Me.txtWtLossPct1_2 = New System.Windows.Forms.TextBox
        Me.txtWtLoss2_2 = New System.Windows.Forms.TextBox
        Me.txtWtLoss1_2 = New System.Windows.Forms.TextBox
        Me.Label_WtLoss_Yr2 = New System.Windows.Forms.Label
        Me.lblWtLossPct2_1 = New System.Windows.Forms.Label
        Me.lblWtLossPct1_1 = New System.Windows.Forms.Label
        Me.txtWtLossPct2_1 = New System.Windows.Forms.TextBox
        Me.txtWtLossPct1_1 = New System.Windows.Forms.TextBox
        Me.txtWtLoss2_1 = New System.Windows.Forms.TextBox
        Me.Label_WtLossPct = New System.Windows.Forms.Label
        Me.Label_WtLoss = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label_SubYrs = New System.Windows.Forms.Label
        Me.Label_Yr1 = New System.Windows.Forms.Label
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.txtIntnCost2_2 = New System.Windows.Forms.TextBox
        Me.txtIntnCost1_2 = New System.Windows.Forms.TextBox
        Me.txtYrsCost2 = New System.Windows.Forms.TextBox
        Me.txtYrsCost1 = New System.Windows.Forms.TextBox
        Me.Label_YrsCost = New System.Windows.Forms.Label
        Me.txtWorkDaysLost2_2 = New System.Windows.Forms.TextBox
        Me.txtWorkDaysLost1_2 = New System.Windows.Forms.TextBox
        Me.cboCostUnit2 = New System.Windows.Forms.ComboBox
        Me.cboCostUnit1 = New System.Windows.Forms.ComboBox
        Me.Label_CostUnit = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtPartRate2 = New System.Windows.Forms.TextBox
        Me.txtPartRate1 = New System.Windows.Forms.TextBox
        Me.Label_PartRate = New System.Windows.Forms.Label
        Me.cboTargetPop2 = New System.Windows.Forms.ComboBox
        Me.cboTargetPop1 = New System.Windows.Forms.ComboBox
        Me.Label_TargetPop = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtDiscountRate = New System.Windows.Forms.TextBox
        Me.Label_DiscRate = New System.Windows.Forms.Label
        Me.txtWorkDaysLost2_1 = New System.Windows.Forms.TextBox
        Me.txtWorkDaysLost1_1 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtIntnCopay2 = New System.Windows.Forms.TextBox
        Me.txtIntnCopay1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtIntnCost2_1 = New System.Windows.Forms.TextBox
        Me.txtIntnCost1_1 = New System.Windows.Forms.TextBox
        Me.Label_IntnWorkDaysLost = New System.Windows.Forms.Label
        Me.Label_IntnCopay = New System.Windows.Forms.Label
        Me.Label_IntnCost = New System.Windows.Forms.Label
        Me.btnReset2 = New System.Windows.Forms.Button
        Me.btnReset1 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnSaveInputs = New System.Windows.Forms.Button
        Me.dlgSaveIn = New System.Windows.Forms.SaveFileDialog
        Me.dlgSaveOut = New System.Windows.Forms.SaveFileDialog
        Me.btnPrintPreview = New System.Windows.Forms.Button
        Me.btnSaveTextFile = New System.Windows.Forms.Button
        Me.tabOutput.SuspendLayout()
        Me.tpgInput.SuspendLayout()
        Me.tpgCosts.SuspendLayout()
        Me.tpgIntn.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        'tabOutput
        Me.tabOutput.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabOutput.Controls.Add(Me.tpgInput)
        Me.tabOutput.Controls.Add(Me.tpgCosts)
        Me.tabOutput.Controls.Add(Me.tpgIntn)
        Me.tabOutput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOutput.Location = New System.Drawing.Point(4, 4)
        Me.tabOutput.Name = "tabOutput"
        Me.tabOutput.SelectedIndex = 0
        Me.tabOutput.Size = New System.Drawing.Size(792, 460)
        Me.tabOutput.TabIndex = 0
        'tpgInput
        Me.tpgInput.Controls.Add(Me.btnHelpInputSummary)
        Me.tpgInput.Controls.Add(Me.Label19)
        Me.tpgInput.Controls.Add(Me.Label45)
        Me.tpgInput.Controls.Add(Me.lblInputNote)
        Me.tpgInput.Controls.Add(Me.lvwInputs)
        Me.tpgInput.Location = New System.Drawing.Point(4, 25)
        Me.tpgInput.Name = "tpgInput"
        Me.tpgInput.Size = New System.Drawing.Size(784, 431)
        Me.tpgInput.TabIndex = 0
        Me.tpgInput.Text = "Input Summary"
        Me.tpgInput.UseVisualStyleBackColor = True
        'btnHelpInputSummary
        Me.btnHelpInputSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelpInputSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpInputSummary.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpInputSummary.Location = New System.Drawing.Point(24, 408)
        Me.btnHelpInputSummary.Name = "btnHelpInputSummary"
        Me.btnHelpInputSummary.Size = New System.Drawing.Size(24, 20)
        Me.btnHelpInputSummary.TabIndex = 10
        Me.btnHelpInputSummary.Text = "?"
        'Label19
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.Location = New System.Drawing.Point(12, 408)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 12)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "*"
        'Label45
        Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label45.Location = New System.Drawing.Point(12, 389)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(748, 20)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "Prevalence estimates based on data from NHIS, BRFSS and NHANES.  Compensation esti" & _
            "mates based on CPS and NHIS.*"
        'lblInputNote
        Me.lblInputNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInputNote.BackColor = System.Drawing.SystemColors.Control
        Me.lblInputNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInputNote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInputNote.Location = New System.Drawing.Point(8, 4)
        Me.lblInputNote.Name = "lblInputNote"
        Me.lblInputNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInputNote.Size = New System.Drawing.Size(768, 16)
        Me.lblInputNote.TabIndex = 0
        Me.lblInputNote.Text = "Unless otherwise specified, italicized inputs have been estimated by the calculat" & _
            "or using industry-specific averages."
        Me.lblInputNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lvwInputs
        Me.lvwInputs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwInputs.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lvwInputs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colInputItem, Me.colInputValue1, Me.colInputValue2, Me.colInputValue3, Me.colInputValue4, Me.colInputValue5, Me.colInputValue6})
        Me.lvwInputs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwInputs.FullRowSelect = True
        Me.lvwInputs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwInputs.Location = New System.Drawing.Point(0, 24)
        Me.lvwInputs.MultiSelect = False
        Me.lvwInputs.Name = "lvwInputs"
        Me.lvwInputs.Size = New System.Drawing.Size(768, 361)
        Me.lvwInputs.TabIndex = 1
        Me.lvwInputs.UseCompatibleStateImageBehavior = False
        Me.lvwInputs.View = System.Windows.Forms.View.Details
        'colInputItem
        Me.colInputItem.Text = ""
        Me.colInputItem.Width = 150
        'colInputValue1
        Me.colInputValue1.Text = ""
        Me.colInputValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colInputValue1.Width = 100
        'colInputValue2
        Me.colInputValue2.Text = ""
        Me.colInputValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colInputValue2.Width = 100
        'colInputValue3
        Me.colInputValue3.Text = ""
        Me.colInputValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colInputValue3.Width = 100
        'colInputValue4
        Me.colInputValue4.Text = ""
        Me.colInputValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colInputValue4.Width = 100
        'colInputValue5
        Me.colInputValue5.Text = ""
        Me.colInputValue5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colInputValue5.Width = 100
        'colInputValue6
        Me.colInputValue6.Text = ""
        Me.colInputValue6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colInputValue6.Width = 100
        'tpgCosts
        Me.tpgCosts.Controls.Add(Me.Label1)
        Me.tpgCosts.Controls.Add(Me.Label50)
        Me.tpgCosts.Controls.Add(Me.lvwCosts)
        Me.tpgCosts.Location = New System.Drawing.Point(4, 25)
        Me.tpgCosts.Name = "tpgCosts"
        Me.tpgCosts.Size = New System.Drawing.Size(784, 431)
        Me.tpgCosts.TabIndex = 1
        Me.tpgCosts.Text = "Estimated Annual Costs"
        Me.tpgCosts.UseVisualStyleBackColor = True
        Me.tpgCosts.Visible = False
        'Label1
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 389)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(773, 33)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = resources.GetString("Label1.Text")
        'Label50
        Me.Label50.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(7, 370)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(753, 20)
        Me.Label50.TabIndex = 9
        Me.Label50.Text = "High-BMI attributable cost estimates represent the expected additional costs per " & _
            "year due to overweight and obesity (2007 $)."
        'lvwCosts
        Me.lvwCosts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwCosts.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.lvwCosts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colCostItem, Me.colCostValue1, Me.colCostValue2, Me.colCostValue3, Me.colCostValue4, Me.colCostValue5})
        Me.lvwCosts.FullRowSelect = True
        Me.lvwCosts.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwCosts.Location = New System.Drawing.Point(8, 8)
        Me.lvwCosts.MultiSelect = False
        Me.lvwCosts.Name = "lvwCosts"
        Me.lvwCosts.Size = New System.Drawing.Size(768, 359)
        Me.lvwCosts.TabIndex = 1
        Me.lvwCosts.UseCompatibleStateImageBehavior = False
        Me.lvwCosts.View = System.Windows.Forms.View.Details
        'colCostItem
        Me.colCostItem.Text = ""
        Me.colCostItem.Width = 220
        'colCostValue1
        Me.colCostValue1.Text = "BMI 25-29 "
        Me.colCostValue1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colCostValue1.Width = 90
        'colCostValue2
        Me.colCostValue2.Text = "BMI 30-34 "
        Me.colCostValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colCostValue2.Width = 90
        'colCostValue3
        Me.colCostValue3.Text = "BMI 35-39 "
        Me.colCostValue3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colCostValue3.Width = 90
        'colCostValue4
        Me.colCostValue4.Text = "BMI 40+"
        Me.colCostValue4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colCostValue4.Width = 90
        'colCostValue5
        Me.colCostValue5.Text = "Total"
        Me.colCostValue5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colCostValue5.Width = 90
        'tpgIntn
        Me.tpgIntn.AutoScroll = True
        Me.tpgIntn.AutoScrollMargin = New System.Drawing.Size(0, 4)
        Me.tpgIntn.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.tpgIntn.Controls.Add(Me.btnHelpIBScenName)
        Me.tpgIntn.Controls.Add(Me.cboScenName2)
        Me.tpgIntn.Controls.Add(Me.cboScenName1)
        Me.tpgIntn.Controls.Add(Me.GroupBox2)
        Me.tpgIntn.Controls.Add(Me.GroupBox1)
        Me.tpgIntn.Controls.Add(Me.btnReset2)
        Me.tpgIntn.Controls.Add(Me.btnReset1)
        Me.tpgIntn.Controls.Add(Me.Label8)
        Me.tpgIntn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpgIntn.Location = New System.Drawing.Point(4, 25)
        Me.tpgIntn.Name = "tpgIntn"
        Me.tpgIntn.Size = New System.Drawing.Size(784, 431)
        Me.tpgIntn.TabIndex = 2
        Me.tpgIntn.Text = "Intervention Module"
        Me.tpgIntn.UseVisualStyleBackColor = True
        Me.tpgIntn.Visible = False
        'btnHelpIBScenName
        Me.btnHelpIBScenName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpIBScenName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpIBScenName.Location = New System.Drawing.Point(17, 6)
        Me.btnHelpIBScenName.Name = "btnHelpIBScenName"
        Me.btnHelpIBScenName.Size = New System.Drawing.Size(20, 20)
        Me.btnHelpIBScenName.TabIndex = 355
        Me.btnHelpIBScenName.Text = "?"
        'cboScenName2
        Me.cboScenName2.FormattingEnabled = True
        Me.cboScenName2.Location = New System.Drawing.Point(648, 8)
        Me.cboScenName2.Name = "cboScenName2"
        Me.cboScenName2.Size = New System.Drawing.Size(108, 23)
        Me.cboScenName2.TabIndex = 291
        Me.cboScenName2.Text = "Scenario 2"
        'cboScenName1
        Me.cboScenName1.FormattingEnabled = True
        Me.cboScenName1.Location = New System.Drawing.Point(524, 8)
        Me.cboScenName1.Name = "cboScenName1"
        Me.cboScenName1.Size = New System.Drawing.Size(108, 23)
        Me.cboScenName1.TabIndex = 290
        Me.cboScenName1.Text = "Scenario 1"
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.btnHelpIBROI)
        Me.GroupBox2.Controls.Add(Me.btnHelpIBNumParts)
        Me.GroupBox2.Controls.Add(Me.txtIntnSaveAll2_2)
        Me.GroupBox2.Controls.Add(Me.txtIntnSaveAll1_2)
        Me.GroupBox2.Controls.Add(Me.Label65)
        Me.GroupBox2.Controls.Add(Me.txtIntnSaveMed2_2)
        Me.GroupBox2.Controls.Add(Me.txtIntnSaveMed1_2)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.Label67)
        Me.GroupBox2.Controls.Add(Me.Label68)
        Me.GroupBox2.Controls.Add(Me.txtIntnSaveAll2_1)
        Me.GroupBox2.Controls.Add(Me.txtIntnSaveAll1_1)
        Me.GroupBox2.Controls.Add(Me.Label_AllSavings)
        Me.GroupBox2.Controls.Add(Me.txtIntnSaveMed2_1)
        Me.GroupBox2.Controls.Add(Me.txtIntnSaveMed1_1)
        Me.GroupBox2.Controls.Add(Me.Label_MedSavings)
        Me.GroupBox2.Controls.Add(Me.Label_OutSavings)
        Me.GroupBox2.Controls.Add(Me.txtIntnCostAll2_2)
        Me.GroupBox2.Controls.Add(Me.txtIntnCostAll1_2)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.txtIntnCostIntnOnly2_2)
        Me.GroupBox2.Controls.Add(Me.txtIntnCostIntnOnly1_2)
        Me.GroupBox2.Controls.Add(Me.Label64)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.cboCBAUnit2)
        Me.GroupBox2.Controls.Add(Me.cboCBAUnit1)
        Me.GroupBox2.Controls.Add(Me.Label_CBAUnit)
        Me.GroupBox2.Controls.Add(Me.txtROIAll2)
        Me.GroupBox2.Controls.Add(Me.txtROIAll1)
        Me.GroupBox2.Controls.Add(Me.txtIntnCostAll2_1)
        Me.GroupBox2.Controls.Add(Me.txtIntnCostAll1_1)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label_AllCosts)
        Me.GroupBox2.Controls.Add(Me.txtROIMed2)
        Me.GroupBox2.Controls.Add(Me.txtROIMed1)
        Me.GroupBox2.Controls.Add(Me.txtIntnCostIntnOnly2_1)
        Me.GroupBox2.Controls.Add(Me.txtIntnCostIntnOnly1_1)
        Me.GroupBox2.Controls.Add(Me.txtNumParts2)
        Me.GroupBox2.Controls.Add(Me.txtNumParts1)
        Me.GroupBox2.Controls.Add(Me.Label_OutROI)
        Me.GroupBox2.Controls.Add(Me.Label_IntnOnlyCosts)
        Me.GroupBox2.Controls.Add(Me.Label_OutCosts)
        Me.GroupBox2.Controls.Add(Me.Label_NumParts)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 428)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(756, 372)
        Me.GroupBox2.TabIndex = 289
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "COST / BENEFIT ANALYSIS"
        'btnHelpIBROI
        Me.btnHelpIBROI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpIBROI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpIBROI.Location = New System.Drawing.Point(8, 276)
        Me.btnHelpIBROI.Name = "btnHelpIBROI"
        Me.btnHelpIBROI.Size = New System.Drawing.Size(20, 20)
        Me.btnHelpIBROI.TabIndex = 332
        Me.btnHelpIBROI.Text = "?"
        'btnHelpIBNumParts
        Me.btnHelpIBNumParts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpIBNumParts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpIBNumParts.Location = New System.Drawing.Point(8, 20)
        Me.btnHelpIBNumParts.Name = "btnHelpIBNumParts"
        Me.btnHelpIBNumParts.Size = New System.Drawing.Size(20, 20)
        Me.btnHelpIBNumParts.TabIndex = 331
        Me.btnHelpIBNumParts.Text = "?"
        'txtIntnSaveAll2_2
        Me.txtIntnSaveAll2_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnSaveAll2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnSaveAll2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnSaveAll2_2.Location = New System.Drawing.Point(607, 212)
        Me.txtIntnSaveAll2_2.Name = "txtIntnSaveAll2_2"
        Me.txtIntnSaveAll2_2.ReadOnly = True
        Me.txtIntnSaveAll2_2.Size = New System.Drawing.Size(129, 14)
        Me.txtIntnSaveAll2_2.TabIndex = 330
        Me.txtIntnSaveAll2_2.TabStop = False
        Me.txtIntnSaveAll2_2.Text = "0"
        Me.txtIntnSaveAll2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnSaveAll1_2
        Me.txtIntnSaveAll1_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnSaveAll1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnSaveAll1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnSaveAll1_2.Location = New System.Drawing.Point(483, 212)
        Me.txtIntnSaveAll1_2.Name = "txtIntnSaveAll1_2"
        Me.txtIntnSaveAll1_2.ReadOnly = True
        Me.txtIntnSaveAll1_2.Size = New System.Drawing.Size(125, 14)
        Me.txtIntnSaveAll1_2.TabIndex = 329
        Me.txtIntnSaveAll1_2.TabStop = False
        Me.txtIntnSaveAll1_2.Text = "0"
        Me.txtIntnSaveAll1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label65
        Me.Label65.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(352, 212)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(156, 16)
        Me.Label65.TabIndex = 328
        Me.Label65.Text = "Medical + work loss"
        'txtIntnSaveMed2_2
        Me.txtIntnSaveMed2_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnSaveMed2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnSaveMed2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnSaveMed2_2.Location = New System.Drawing.Point(607, 228)
        Me.txtIntnSaveMed2_2.Name = "txtIntnSaveMed2_2"
        Me.txtIntnSaveMed2_2.ReadOnly = True
        Me.txtIntnSaveMed2_2.Size = New System.Drawing.Size(129, 14)
        Me.txtIntnSaveMed2_2.TabIndex = 327
        Me.txtIntnSaveMed2_2.TabStop = False
        Me.txtIntnSaveMed2_2.Text = "0"
        Me.txtIntnSaveMed2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnSaveMed1_2
        Me.txtIntnSaveMed1_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnSaveMed1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnSaveMed1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnSaveMed1_2.Location = New System.Drawing.Point(483, 228)
        Me.txtIntnSaveMed1_2.Name = "txtIntnSaveMed1_2"
        Me.txtIntnSaveMed1_2.ReadOnly = True
        Me.txtIntnSaveMed1_2.Size = New System.Drawing.Size(125, 14)
        Me.txtIntnSaveMed1_2.TabIndex = 326
        Me.txtIntnSaveMed1_2.TabStop = False
        Me.txtIntnSaveMed1_2.Text = "0"
        Me.txtIntnSaveMed1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label66
        Me.Label66.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(352, 228)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(156, 16)
        Me.Label66.TabIndex = 325
        Me.Label66.Text = "Medical only"
        'Label67
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(52, 212)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(152, 20)
        Me.Label67.TabIndex = 324
        Me.Label67.Text = "Subsequent years"
        'Label68
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(52, 176)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(52, 16)
        Me.Label68.TabIndex = 323
        Me.Label68.Text = "Year 1"
        'txtIntnSaveAll2_1
        Me.txtIntnSaveAll2_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnSaveAll2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnSaveAll2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnSaveAll2_1.Location = New System.Drawing.Point(607, 176)
        Me.txtIntnSaveAll2_1.Name = "txtIntnSaveAll2_1"
        Me.txtIntnSaveAll2_1.ReadOnly = True
        Me.txtIntnSaveAll2_1.Size = New System.Drawing.Size(129, 14)
        Me.txtIntnSaveAll2_1.TabIndex = 322
        Me.txtIntnSaveAll2_1.TabStop = False
        Me.txtIntnSaveAll2_1.Text = "0"
        Me.txtIntnSaveAll2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnSaveAll1_1
        Me.txtIntnSaveAll1_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnSaveAll1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnSaveAll1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnSaveAll1_1.Location = New System.Drawing.Point(483, 176)
        Me.txtIntnSaveAll1_1.Name = "txtIntnSaveAll1_1"
        Me.txtIntnSaveAll1_1.ReadOnly = True
        Me.txtIntnSaveAll1_1.Size = New System.Drawing.Size(125, 14)
        Me.txtIntnSaveAll1_1.TabIndex = 321
        Me.txtIntnSaveAll1_1.TabStop = False
        Me.txtIntnSaveAll1_1.Text = "0"
        Me.txtIntnSaveAll1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_AllSavings
        Me.Label_AllSavings.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label_AllSavings.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AllSavings.Location = New System.Drawing.Point(352, 176)
        Me.Label_AllSavings.Name = "Label_AllSavings"
        Me.Label_AllSavings.Size = New System.Drawing.Size(156, 16)
        Me.Label_AllSavings.TabIndex = 320
        Me.Label_AllSavings.Text = "Medical + work loss"
        'txtIntnSaveMed2_1
        Me.txtIntnSaveMed2_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnSaveMed2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnSaveMed2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnSaveMed2_1.Location = New System.Drawing.Point(607, 192)
        Me.txtIntnSaveMed2_1.Name = "txtIntnSaveMed2_1"
        Me.txtIntnSaveMed2_1.ReadOnly = True
        Me.txtIntnSaveMed2_1.Size = New System.Drawing.Size(129, 14)
        Me.txtIntnSaveMed2_1.TabIndex = 319
        Me.txtIntnSaveMed2_1.TabStop = False
        Me.txtIntnSaveMed2_1.Text = "0"
        Me.txtIntnSaveMed2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnSaveMed1_1
        Me.txtIntnSaveMed1_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnSaveMed1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnSaveMed1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnSaveMed1_1.Location = New System.Drawing.Point(483, 192)
        Me.txtIntnSaveMed1_1.Name = "txtIntnSaveMed1_1"
        Me.txtIntnSaveMed1_1.ReadOnly = True
        Me.txtIntnSaveMed1_1.Size = New System.Drawing.Size(125, 14)
        Me.txtIntnSaveMed1_1.TabIndex = 318
        Me.txtIntnSaveMed1_1.TabStop = False
        Me.txtIntnSaveMed1_1.Text = "0"
        Me.txtIntnSaveMed1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_MedSavings
        Me.Label_MedSavings.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Label_MedSavings.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_MedSavings.Location = New System.Drawing.Point(352, 192)
        Me.Label_MedSavings.Name = "Label_MedSavings"
        Me.Label_MedSavings.Size = New System.Drawing.Size(156, 16)
        Me.Label_MedSavings.TabIndex = 317
        Me.Label_MedSavings.Text = "Medical only"
        'Label_OutSavings
        Me.Label_OutSavings.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_OutSavings.Location = New System.Drawing.Point(28, 160)
        Me.Label_OutSavings.Name = "Label_OutSavings"
        Me.Label_OutSavings.Size = New System.Drawing.Size(416, 16)
        Me.Label_OutSavings.TabIndex = 316
        Me.Label_OutSavings.Text = "Annual savings from intervention (% of total costs among target population)"
        'txtIntnCostAll2_2
        Me.txtIntnCostAll2_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnCostAll2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnCostAll2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCostAll2_2.Location = New System.Drawing.Point(644, 120)
        Me.txtIntnCostAll2_2.Name = "txtIntnCostAll2_2"
        Me.txtIntnCostAll2_2.ReadOnly = True
        Me.txtIntnCostAll2_2.Size = New System.Drawing.Size(92, 14)
        Me.txtIntnCostAll2_2.TabIndex = 315
        Me.txtIntnCostAll2_2.TabStop = False
        Me.txtIntnCostAll2_2.Text = "0"
        Me.txtIntnCostAll2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCostAll1_2
        Me.txtIntnCostAll1_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnCostAll1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnCostAll1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCostAll1_2.Location = New System.Drawing.Point(520, 120)
        Me.txtIntnCostAll1_2.Name = "txtIntnCostAll1_2"
        Me.txtIntnCostAll1_2.ReadOnly = True
        Me.txtIntnCostAll1_2.Size = New System.Drawing.Size(88, 14)
        Me.txtIntnCostAll1_2.TabIndex = 314
        Me.txtIntnCostAll1_2.TabStop = False
        Me.txtIntnCostAll1_2.Text = "0"
        Me.txtIntnCostAll1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label63
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(352, 120)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(156, 16)
        Me.Label63.TabIndex = 313
        Me.Label63.Text = "Intervention + work loss"
        'txtIntnCostIntnOnly2_2
        Me.txtIntnCostIntnOnly2_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnCostIntnOnly2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnCostIntnOnly2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCostIntnOnly2_2.Location = New System.Drawing.Point(644, 136)
        Me.txtIntnCostIntnOnly2_2.Name = "txtIntnCostIntnOnly2_2"
        Me.txtIntnCostIntnOnly2_2.ReadOnly = True
        Me.txtIntnCostIntnOnly2_2.Size = New System.Drawing.Size(92, 14)
        Me.txtIntnCostIntnOnly2_2.TabIndex = 312
        Me.txtIntnCostIntnOnly2_2.TabStop = False
        Me.txtIntnCostIntnOnly2_2.Text = "0"
        Me.txtIntnCostIntnOnly2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCostIntnOnly1_2
        Me.txtIntnCostIntnOnly1_2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnCostIntnOnly1_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnCostIntnOnly1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCostIntnOnly1_2.Location = New System.Drawing.Point(520, 136)
        Me.txtIntnCostIntnOnly1_2.Name = "txtIntnCostIntnOnly1_2"
        Me.txtIntnCostIntnOnly1_2.ReadOnly = True
        Me.txtIntnCostIntnOnly1_2.Size = New System.Drawing.Size(88, 14)
        Me.txtIntnCostIntnOnly1_2.TabIndex = 311
        Me.txtIntnCostIntnOnly1_2.TabStop = False
        Me.txtIntnCostIntnOnly1_2.Text = "0"
        Me.txtIntnCostIntnOnly1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label64
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(352, 136)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(156, 16)
        Me.Label64.TabIndex = 310
        Me.Label64.Text = "Intervention only"
        'Label62
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(52, 120)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(148, 20)
        Me.Label62.TabIndex = 309
        Me.Label62.Text = "Subsequent years"
        'Label61
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(52, 84)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(52, 16)
        Me.Label61.TabIndex = 308
        Me.Label61.Text = "Year 1"
        'cboCBAUnit2
        Me.cboCBAUnit2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCBAUnit2.Items.AddRange(New Object() {"Per participant", "Total"})
        Me.cboCBAUnit2.Location = New System.Drawing.Point(640, 40)
        Me.cboCBAUnit2.Name = "cboCBAUnit2"
        Me.cboCBAUnit2.Size = New System.Drawing.Size(108, 23)
        Me.cboCBAUnit2.TabIndex = 289
        Me.cboCBAUnit2.Text = "Per participant"
        'cboCBAUnit1
        Me.cboCBAUnit1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCBAUnit1.Items.AddRange(New Object() {"Per participant", "Total"})
        Me.cboCBAUnit1.Location = New System.Drawing.Point(516, 40)
        Me.cboCBAUnit1.Name = "cboCBAUnit1"
        Me.cboCBAUnit1.Size = New System.Drawing.Size(108, 23)
        Me.cboCBAUnit1.TabIndex = 288
        Me.cboCBAUnit1.Text = "Per participant"
        'Label_CBAUnit
        Me.Label_CBAUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CBAUnit.Location = New System.Drawing.Point(28, 44)
        Me.Label_CBAUnit.Name = "Label_CBAUnit"
        Me.Label_CBAUnit.Size = New System.Drawing.Size(300, 16)
        Me.Label_CBAUnit.TabIndex = 307
        Me.Label_CBAUnit.Text = "Report costs and savings per participant or total?"
        'txtROIAll2
        Me.txtROIAll2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtROIAll2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtROIAll2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtROIAll2.Location = New System.Drawing.Point(624, 292)
        Me.txtROIAll2.Name = "txtROIAll2"
        Me.txtROIAll2.ReadOnly = True
        Me.txtROIAll2.Size = New System.Drawing.Size(112, 14)
        Me.txtROIAll2.TabIndex = 306
        Me.txtROIAll2.TabStop = False
        Me.txtROIAll2.Text = "0"
        Me.txtROIAll2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtROIAll1
        Me.txtROIAll1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtROIAll1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtROIAll1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtROIAll1.Location = New System.Drawing.Point(500, 292)
        Me.txtROIAll1.Name = "txtROIAll1"
        Me.txtROIAll1.ReadOnly = True
        Me.txtROIAll1.Size = New System.Drawing.Size(108, 14)
        Me.txtROIAll1.TabIndex = 305
        Me.txtROIAll1.TabStop = False
        Me.txtROIAll1.Text = "0"
        Me.txtROIAll1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCostAll2_1
        Me.txtIntnCostAll2_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnCostAll2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnCostAll2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCostAll2_1.Location = New System.Drawing.Point(644, 84)
        Me.txtIntnCostAll2_1.Name = "txtIntnCostAll2_1"
        Me.txtIntnCostAll2_1.ReadOnly = True
        Me.txtIntnCostAll2_1.Size = New System.Drawing.Size(92, 14)
        Me.txtIntnCostAll2_1.TabIndex = 299
        Me.txtIntnCostAll2_1.TabStop = False
        Me.txtIntnCostAll2_1.Text = "0"
        Me.txtIntnCostAll2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCostAll1_1
        Me.txtIntnCostAll1_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnCostAll1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnCostAll1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCostAll1_1.Location = New System.Drawing.Point(520, 84)
        Me.txtIntnCostAll1_1.Name = "txtIntnCostAll1_1"
        Me.txtIntnCostAll1_1.ReadOnly = True
        Me.txtIntnCostAll1_1.Size = New System.Drawing.Size(88, 14)
        Me.txtIntnCostAll1_1.TabIndex = 298
        Me.txtIntnCostAll1_1.TabStop = False
        Me.txtIntnCostAll1_1.Text = "0"
        Me.txtIntnCostAll1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label25
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(48, 292)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(292, 16)
        Me.Label25.TabIndex = 304
        Me.Label25.Text = "Medical + work loss"
        'Label26
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(48, 308)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(292, 16)
        Me.Label26.TabIndex = 301
        Me.Label26.Text = "Medical only"
        'Label_AllCosts
        Me.Label_AllCosts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_AllCosts.Location = New System.Drawing.Point(352, 84)
        Me.Label_AllCosts.Name = "Label_AllCosts"
        Me.Label_AllCosts.Size = New System.Drawing.Size(156, 16)
        Me.Label_AllCosts.TabIndex = 297
        Me.Label_AllCosts.Text = "Intervention + work loss"
        'txtROIMed2
        Me.txtROIMed2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtROIMed2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtROIMed2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtROIMed2.Location = New System.Drawing.Point(624, 308)
        Me.txtROIMed2.Name = "txtROIMed2"
        Me.txtROIMed2.ReadOnly = True
        Me.txtROIMed2.Size = New System.Drawing.Size(112, 14)
        Me.txtROIMed2.TabIndex = 303
        Me.txtROIMed2.TabStop = False
        Me.txtROIMed2.Text = "0"
        Me.txtROIMed2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtROIMed1
        Me.txtROIMed1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtROIMed1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtROIMed1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtROIMed1.Location = New System.Drawing.Point(500, 308)
        Me.txtROIMed1.Name = "txtROIMed1"
        Me.txtROIMed1.ReadOnly = True
        Me.txtROIMed1.Size = New System.Drawing.Size(108, 14)
        Me.txtROIMed1.TabIndex = 302
        Me.txtROIMed1.TabStop = False
        Me.txtROIMed1.Text = "0"
        Me.txtROIMed1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCostIntnOnly2_1
        Me.txtIntnCostIntnOnly2_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnCostIntnOnly2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnCostIntnOnly2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCostIntnOnly2_1.Location = New System.Drawing.Point(644, 100)
        Me.txtIntnCostIntnOnly2_1.Name = "txtIntnCostIntnOnly2_1"
        Me.txtIntnCostIntnOnly2_1.ReadOnly = True
        Me.txtIntnCostIntnOnly2_1.Size = New System.Drawing.Size(92, 14)
        Me.txtIntnCostIntnOnly2_1.TabIndex = 296
        Me.txtIntnCostIntnOnly2_1.TabStop = False
        Me.txtIntnCostIntnOnly2_1.Text = "0"
        Me.txtIntnCostIntnOnly2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCostIntnOnly1_1
        Me.txtIntnCostIntnOnly1_1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtIntnCostIntnOnly1_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIntnCostIntnOnly1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCostIntnOnly1_1.Location = New System.Drawing.Point(520, 100)
        Me.txtIntnCostIntnOnly1_1.Name = "txtIntnCostIntnOnly1_1"
        Me.txtIntnCostIntnOnly1_1.ReadOnly = True
        Me.txtIntnCostIntnOnly1_1.Size = New System.Drawing.Size(88, 14)
        Me.txtIntnCostIntnOnly1_1.TabIndex = 295
        Me.txtIntnCostIntnOnly1_1.TabStop = False
        Me.txtIntnCostIntnOnly1_1.Text = "0"
        Me.txtIntnCostIntnOnly1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtNumParts2
        Me.txtNumParts2.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtNumParts2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumParts2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumParts2.Location = New System.Drawing.Point(644, 20)
        Me.txtNumParts2.Name = "txtNumParts2"
        Me.txtNumParts2.ReadOnly = True
        Me.txtNumParts2.Size = New System.Drawing.Size(92, 14)
        Me.txtNumParts2.TabIndex = 292
        Me.txtNumParts2.TabStop = False
        Me.txtNumParts2.Text = "0"
        Me.txtNumParts2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtNumParts1
        Me.txtNumParts1.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtNumParts1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumParts1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumParts1.Location = New System.Drawing.Point(516, 20)
        Me.txtNumParts1.Name = "txtNumParts1"
        Me.txtNumParts1.ReadOnly = True
        Me.txtNumParts1.Size = New System.Drawing.Size(88, 14)
        Me.txtNumParts1.TabIndex = 291
        Me.txtNumParts1.TabStop = False
        Me.txtNumParts1.Text = "0"
        Me.txtNumParts1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_OutROI
        Me.Label_OutROI.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_OutROI.Location = New System.Drawing.Point(28, 276)
        Me.Label_OutROI.Name = "Label_OutROI"
        Me.Label_OutROI.Size = New System.Drawing.Size(472, 16)
        Me.Label_OutROI.TabIndex = 300
        Me.Label_OutROI.Text = "Do cumulative savings ever meet or exceed cumulative costs?  If so, in what years?"
        'Label_IntnOnlyCosts
        Me.Label_IntnOnlyCosts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_IntnOnlyCosts.Location = New System.Drawing.Point(352, 100)
        Me.Label_IntnOnlyCosts.Name = "Label_IntnOnlyCosts"
        Me.Label_IntnOnlyCosts.Size = New System.Drawing.Size(156, 16)
        Me.Label_IntnOnlyCosts.TabIndex = 294
        Me.Label_IntnOnlyCosts.Text = "Intervention only"
        'Label_OutCosts
        Me.Label_OutCosts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_OutCosts.Location = New System.Drawing.Point(28, 68)
        Me.Label_OutCosts.Name = "Label_OutCosts"
        Me.Label_OutCosts.Size = New System.Drawing.Size(316, 16)
        Me.Label_OutCosts.TabIndex = 293
        Me.Label_OutCosts.Text = "Annual intervention-related costs (to the company)"
        'Label_NumParts
        Me.Label_NumParts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_NumParts.Location = New System.Drawing.Point(28, 20)
        Me.Label_NumParts.Name = "Label_NumParts"
        Me.Label_NumParts.Size = New System.Drawing.Size(312, 16)
        Me.Label_NumParts.TabIndex = 290
        Me.Label_NumParts.Text = "Predicted number of participants per year"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.btnHelpIBYrsCost)
        Me.GroupBox1.Controls.Add(Me.chkWtLoss2)
        Me.GroupBox1.Controls.Add(Me.Label_chkWtLoss)
        Me.GroupBox1.Controls.Add(Me.chkWtLoss1)
        Me.GroupBox1.Controls.Add(Me.lblWtLossUnit2_2)
        Me.GroupBox1.Controls.Add(Me.lblWtLossUnit2_1)
        Me.GroupBox1.Controls.Add(Me.lblWtLossUnit1_2)
        Me.GroupBox1.Controls.Add(Me.lblWtLossUnit1_1)
        Me.GroupBox1.Controls.Add(Me.Label_WtLossUnitPick)
        Me.GroupBox1.Controls.Add(Me.cboWtLossUnit)
        Me.GroupBox1.Controls.Add(Me.Label_WtLoss_Yr1)
        Me.GroupBox1.Controls.Add(Me.txtWtLoss1_1)
        Me.GroupBox1.Controls.Add(Me.btnHelpIBDiscRate)
        Me.GroupBox1.Controls.Add(Me.btnHelpIBWtLoss)
        Me.GroupBox1.Controls.Add(Me.btnHelpIBPartRate)
        Me.GroupBox1.Controls.Add(Me.btnHelpIBTargetPop)
        Me.GroupBox1.Controls.Add(Me.Label_WtLossPct_Yr2)
        Me.GroupBox1.Controls.Add(Me.Label_WtLossPct_Yr1)
        Me.GroupBox1.Controls.Add(Me.txtYrsEffect2)
        Me.GroupBox1.Controls.Add(Me.txtYrsEffect1)
        Me.GroupBox1.Controls.Add(Me.Label_YrsEffect)
        Me.GroupBox1.Controls.Add(Me.lblWtLossPct2_2)
        Me.GroupBox1.Controls.Add(Me.lblWtLossPct1_2)
        Me.GroupBox1.Controls.Add(Me.txtWtLossPct2_2)
        Me.GroupBox1.Controls.Add(Me.txtWtLossPct1_2)
        Me.GroupBox1.Controls.Add(Me.txtWtLoss2_2)
        Me.GroupBox1.Controls.Add(Me.txtWtLoss1_2)
        Me.GroupBox1.Controls.Add(Me.Label_WtLoss_Yr2)
        Me.GroupBox1.Controls.Add(Me.lblWtLossPct2_1)
        Me.GroupBox1.Controls.Add(Me.lblWtLossPct1_1)
        Me.GroupBox1.Controls.Add(Me.txtWtLossPct2_1)
        Me.GroupBox1.Controls.Add(Me.txtWtLossPct1_1)
        Me.GroupBox1.Controls.Add(Me.txtWtLoss2_1)
        Me.GroupBox1.Controls.Add(Me.Label_WtLossPct)
        Me.GroupBox1.Controls.Add(Me.Label_WtLoss)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.Label_SubYrs)
        Me.GroupBox1.Controls.Add(Me.Label_Yr1)
        Me.GroupBox1.Controls.Add(Me.Label103)
        Me.GroupBox1.Controls.Add(Me.Label104)
        Me.GroupBox1.Controls.Add(Me.txtIntnCost2_2)
        Me.GroupBox1.Controls.Add(Me.txtIntnCost1_2)
        Me.GroupBox1.Controls.Add(Me.txtYrsCost2)
        Me.GroupBox1.Controls.Add(Me.txtYrsCost1)
        Me.GroupBox1.Controls.Add(Me.Label_YrsCost)
        Me.GroupBox1.Controls.Add(Me.txtWorkDaysLost2_2)
        Me.GroupBox1.Controls.Add(Me.txtWorkDaysLost1_2)
        Me.GroupBox1.Controls.Add(Me.cboCostUnit2)
        Me.GroupBox1.Controls.Add(Me.cboCostUnit1)
        Me.GroupBox1.Controls.Add(Me.Label_CostUnit)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.txtPartRate2)
        Me.GroupBox1.Controls.Add(Me.txtPartRate1)
        Me.GroupBox1.Controls.Add(Me.Label_PartRate)
        Me.GroupBox1.Controls.Add(Me.cboTargetPop2)
        Me.GroupBox1.Controls.Add(Me.cboTargetPop1)
        Me.GroupBox1.Controls.Add(Me.Label_TargetPop)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.txtDiscountRate)
        Me.GroupBox1.Controls.Add(Me.Label_DiscRate)
        Me.GroupBox1.Controls.Add(Me.txtWorkDaysLost2_1)
        Me.GroupBox1.Controls.Add(Me.txtWorkDaysLost1_1)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtIntnCopay2)
        Me.GroupBox1.Controls.Add(Me.txtIntnCopay1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtIntnCost2_1)
        Me.GroupBox1.Controls.Add(Me.txtIntnCost1_1)
        Me.GroupBox1.Controls.Add(Me.Label_IntnWorkDaysLost)
        Me.GroupBox1.Controls.Add(Me.Label_IntnCopay)
        Me.GroupBox1.Controls.Add(Me.Label_IntnCost)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(756, 392)
        Me.GroupBox1.TabIndex = 288
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "INPUTS"
        'btnHelpIBYrsCost
        Me.btnHelpIBYrsCost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpIBYrsCost.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpIBYrsCost.Location = New System.Drawing.Point(8, 201)
        Me.btnHelpIBYrsCost.Name = "btnHelpIBYrsCost"
        Me.btnHelpIBYrsCost.Size = New System.Drawing.Size(20, 20)
        Me.btnHelpIBYrsCost.TabIndex = 371
        Me.btnHelpIBYrsCost.Text = "?"
        'chkWtLoss2
        Me.chkWtLoss2.Location = New System.Drawing.Point(680, 228)
        Me.chkWtLoss2.Name = "chkWtLoss2"
        Me.chkWtLoss2.Size = New System.Drawing.Size(20, 24)
        Me.chkWtLoss2.TabIndex = 370
        'Label_chkWtLoss
        Me.Label_chkWtLoss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_chkWtLoss.Location = New System.Drawing.Point(32, 228)
        Me.Label_chkWtLoss.Name = "Label_chkWtLoss"
        Me.Label_chkWtLoss.Size = New System.Drawing.Size(468, 20)
        Me.Label_chkWtLoss.TabIndex = 369
        Me.Label_chkWtLoss.Text = "Express intervention effect in terms of lb/kg loss versus percent of body weight " & _
            "loss"
        'chkWtLoss1
        Me.chkWtLoss1.Location = New System.Drawing.Point(556, 228)
        Me.chkWtLoss1.Name = "chkWtLoss1"
        Me.chkWtLoss1.Size = New System.Drawing.Size(20, 24)
        Me.chkWtLoss1.TabIndex = 368
        'lblWtLossUnit2_2
        Me.lblWtLossUnit2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWtLossUnit2_2.Location = New System.Drawing.Point(728, 276)
        Me.lblWtLossUnit2_2.Name = "lblWtLossUnit2_2"
        Me.lblWtLossUnit2_2.Size = New System.Drawing.Size(24, 16)
        Me.lblWtLossUnit2_2.TabIndex = 367
        Me.lblWtLossUnit2_2.Text = "lbs"
        'lblWtLossUnit2_1
        Me.lblWtLossUnit2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWtLossUnit2_1.Location = New System.Drawing.Point(728, 256)
        Me.lblWtLossUnit2_1.Name = "lblWtLossUnit2_1"
        Me.lblWtLossUnit2_1.Size = New System.Drawing.Size(24, 16)
        Me.lblWtLossUnit2_1.TabIndex = 366
        Me.lblWtLossUnit2_1.Text = "lbs"
        'lblWtLossUnit1_2
        Me.lblWtLossUnit1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWtLossUnit1_2.Location = New System.Drawing.Point(604, 276)
        Me.lblWtLossUnit1_2.Name = "lblWtLossUnit1_2"
        Me.lblWtLossUnit1_2.Size = New System.Drawing.Size(24, 16)
        Me.lblWtLossUnit1_2.TabIndex = 365
        Me.lblWtLossUnit1_2.Text = "lbs"
        'lblWtLossUnit1_1
        Me.lblWtLossUnit1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWtLossUnit1_1.Location = New System.Drawing.Point(604, 256)
        Me.lblWtLossUnit1_1.Name = "lblWtLossUnit1_1"
        Me.lblWtLossUnit1_1.Size = New System.Drawing.Size(24, 16)
        Me.lblWtLossUnit1_1.TabIndex = 364
        Me.lblWtLossUnit1_1.Text = "lbs"
        'Label_WtLossUnitPick
        Me.Label_WtLossUnitPick.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WtLossUnitPick.Location = New System.Drawing.Point(120, 280)
        Me.Label_WtLossUnitPick.Name = "Label_WtLossUnitPick"
        Me.Label_WtLossUnitPick.Size = New System.Drawing.Size(220, 16)
        Me.Label_WtLossUnitPick.TabIndex = 363
        Me.Label_WtLossUnitPick.Text = "Units in which weight loss is reported:"
        'cboWtLossUnit
        Me.cboWtLossUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWtLossUnit.Items.AddRange(New Object() {"lbs", "kgs"})
        Me.cboWtLossUnit.Location = New System.Drawing.Point(348, 276)
        Me.cboWtLossUnit.Name = "cboWtLossUnit"
        Me.cboWtLossUnit.Size = New System.Drawing.Size(48, 23)
        Me.cboWtLossUnit.TabIndex = 362
        Me.cboWtLossUnit.Text = "lbs"
        'Label_WtLoss_Yr1
        Me.Label_WtLoss_Yr1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WtLoss_Yr1.Location = New System.Drawing.Point(460, 256)
        Me.Label_WtLoss_Yr1.Name = "Label_WtLoss_Yr1"
        Me.Label_WtLoss_Yr1.Size = New System.Drawing.Size(56, 16)
        Me.Label_WtLoss_Yr1.TabIndex = 361
        Me.Label_WtLoss_Yr1.Text = "Year 1"
        Me.Label_WtLoss_Yr1.TextAlign = System.Drawing.ContentAlignment.TopRight
        'txtWtLoss1_1
        Me.txtWtLoss1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWtLoss1_1.Location = New System.Drawing.Point(516, 252)
        Me.txtWtLoss1_1.Name = "txtWtLoss1_1"
        Me.txtWtLoss1_1.Size = New System.Drawing.Size(88, 21)
        Me.txtWtLoss1_1.TabIndex = 360
        Me.txtWtLoss1_1.Text = "0"
        Me.txtWtLoss1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'btnHelpIBDiscRate
        Me.btnHelpIBDiscRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpIBDiscRate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpIBDiscRate.Location = New System.Drawing.Point(4, 368)
        Me.btnHelpIBDiscRate.Name = "btnHelpIBDiscRate"
        Me.btnHelpIBDiscRate.Size = New System.Drawing.Size(20, 20)
        Me.btnHelpIBDiscRate.TabIndex = 359
        Me.btnHelpIBDiscRate.Text = "?"
        'btnHelpIBWtLoss
        Me.btnHelpIBWtLoss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpIBWtLoss.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpIBWtLoss.Location = New System.Drawing.Point(8, 228)
        Me.btnHelpIBWtLoss.Name = "btnHelpIBWtLoss"
        Me.btnHelpIBWtLoss.Size = New System.Drawing.Size(20, 20)
        Me.btnHelpIBWtLoss.TabIndex = 357
        Me.btnHelpIBWtLoss.Text = "?"
        'btnHelpIBPartRate
        Me.btnHelpIBPartRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpIBPartRate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpIBPartRate.Location = New System.Drawing.Point(8, 40)
        Me.btnHelpIBPartRate.Name = "btnHelpIBPartRate"
        Me.btnHelpIBPartRate.Size = New System.Drawing.Size(20, 20)
        Me.btnHelpIBPartRate.TabIndex = 355
        Me.btnHelpIBPartRate.Text = "?"
        'btnHelpIBTargetPop
        Me.btnHelpIBTargetPop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpIBTargetPop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpIBTargetPop.Location = New System.Drawing.Point(8, 16)
        Me.btnHelpIBTargetPop.Name = "btnHelpIBTargetPop"
        Me.btnHelpIBTargetPop.Size = New System.Drawing.Size(20, 20)
        Me.btnHelpIBTargetPop.TabIndex = 354
        Me.btnHelpIBTargetPop.Text = "?"
        'Label_WtLossPct_Yr2
        Me.Label_WtLossPct_Yr2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WtLossPct_Yr2.Location = New System.Drawing.Point(404, 320)
        Me.Label_WtLossPct_Yr2.Name = "Label_WtLossPct_Yr2"
        Me.Label_WtLossPct_Yr2.Size = New System.Drawing.Size(112, 16)
        Me.Label_WtLossPct_Yr2.TabIndex = 353
        Me.Label_WtLossPct_Yr2.Text = "Subsequent years"
        Me.Label_WtLossPct_Yr2.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label_WtLossPct_Yr1
        Me.Label_WtLossPct_Yr1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WtLossPct_Yr1.Location = New System.Drawing.Point(460, 300)
        Me.Label_WtLossPct_Yr1.Name = "Label_WtLossPct_Yr1"
        Me.Label_WtLossPct_Yr1.Size = New System.Drawing.Size(56, 16)
        Me.Label_WtLossPct_Yr1.TabIndex = 352
        Me.Label_WtLossPct_Yr1.Text = "Year 1"
        Me.Label_WtLossPct_Yr1.TextAlign = System.Drawing.ContentAlignment.TopRight
        'txtYrsEffect2
        Me.txtYrsEffect2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYrsEffect2.Location = New System.Drawing.Point(640, 340)
        Me.txtYrsEffect2.Name = "txtYrsEffect2"
        Me.txtYrsEffect2.Size = New System.Drawing.Size(88, 21)
        Me.txtYrsEffect2.TabIndex = 320
        Me.txtYrsEffect2.Text = "0"
        Me.txtYrsEffect2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtYrsEffect1
        Me.txtYrsEffect1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYrsEffect1.Location = New System.Drawing.Point(516, 340)
        Me.txtYrsEffect1.Name = "txtYrsEffect1"
        Me.txtYrsEffect1.Size = New System.Drawing.Size(88, 21)
        Me.txtYrsEffect1.TabIndex = 300
        Me.txtYrsEffect1.Text = "0"
        Me.txtYrsEffect1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_YrsEffect
        Me.Label_YrsEffect.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_YrsEffect.Location = New System.Drawing.Point(32, 344)
        Me.Label_YrsEffect.Name = "Label_YrsEffect"
        Me.Label_YrsEffect.Size = New System.Drawing.Size(356, 16)
        Me.Label_YrsEffect.TabIndex = 351
        Me.Label_YrsEffect.Text = "Number of years of weight loss due to intervention participation (1-20)"
        'lblWtLossPct2_2
        Me.lblWtLossPct2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWtLossPct2_2.Location = New System.Drawing.Point(728, 320)
        Me.lblWtLossPct2_2.Name = "lblWtLossPct2_2"
        Me.lblWtLossPct2_2.Size = New System.Drawing.Size(20, 16)
        Me.lblWtLossPct2_2.TabIndex = 350
        Me.lblWtLossPct2_2.Text = "%"
        'lblWtLossPct1_2
        Me.lblWtLossPct1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWtLossPct1_2.Location = New System.Drawing.Point(604, 320)
        Me.lblWtLossPct1_2.Name = "lblWtLossPct1_2"
        Me.lblWtLossPct1_2.Size = New System.Drawing.Size(20, 16)
        Me.lblWtLossPct1_2.TabIndex = 349
        Me.lblWtLossPct1_2.Text = "%"
        'txtWtLossPct2_2
        Me.txtWtLossPct2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWtLossPct2_2.Location = New System.Drawing.Point(640, 316)
        Me.txtWtLossPct2_2.Name = "txtWtLossPct2_2"
        Me.txtWtLossPct2_2.Size = New System.Drawing.Size(88, 21)
        Me.txtWtLossPct2_2.TabIndex = 318
        Me.txtWtLossPct2_2.Text = "0"
        Me.txtWtLossPct2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtWtLossPct1_2
        Me.txtWtLossPct1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWtLossPct1_2.Location = New System.Drawing.Point(516, 316)
        Me.txtWtLossPct1_2.Name = "txtWtLossPct1_2"
        Me.txtWtLossPct1_2.Size = New System.Drawing.Size(88, 21)
        Me.txtWtLossPct1_2.TabIndex = 299
        Me.txtWtLossPct1_2.Text = "0"
        Me.txtWtLossPct1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtWtLoss2_2
        Me.txtWtLoss2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWtLoss2_2.Location = New System.Drawing.Point(640, 272)
        Me.txtWtLoss2_2.Name = "txtWtLoss2_2"
        Me.txtWtLoss2_2.Size = New System.Drawing.Size(88, 21)
        Me.txtWtLoss2_2.TabIndex = 315
        Me.txtWtLoss2_2.Text = "0"
        Me.txtWtLoss2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtWtLoss1_2
        Me.txtWtLoss1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWtLoss1_2.Location = New System.Drawing.Point(516, 272)
        Me.txtWtLoss1_2.Name = "txtWtLoss1_2"
        Me.txtWtLoss1_2.Size = New System.Drawing.Size(88, 21)
        Me.txtWtLoss1_2.TabIndex = 297
        Me.txtWtLoss1_2.Text = "0"
        Me.txtWtLoss1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_WtLoss_Yr2
        Me.Label_WtLoss_Yr2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WtLoss_Yr2.Location = New System.Drawing.Point(404, 276)
        Me.Label_WtLoss_Yr2.Name = "Label_WtLoss_Yr2"
        Me.Label_WtLoss_Yr2.Size = New System.Drawing.Size(112, 16)
        Me.Label_WtLoss_Yr2.TabIndex = 346
        Me.Label_WtLoss_Yr2.Text = "Subsequent years"
        Me.Label_WtLoss_Yr2.TextAlign = System.Drawing.ContentAlignment.TopRight
        'lblWtLossPct2_1
        Me.lblWtLossPct2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWtLossPct2_1.Location = New System.Drawing.Point(728, 300)
        Me.lblWtLossPct2_1.Name = "lblWtLossPct2_1"
        Me.lblWtLossPct2_1.Size = New System.Drawing.Size(20, 16)
        Me.lblWtLossPct2_1.TabIndex = 343
        Me.lblWtLossPct2_1.Text = "%"
        'lblWtLossPct1_1
        Me.lblWtLossPct1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWtLossPct1_1.Location = New System.Drawing.Point(604, 300)
        Me.lblWtLossPct1_1.Name = "lblWtLossPct1_1"
        Me.lblWtLossPct1_1.Size = New System.Drawing.Size(20, 16)
        Me.lblWtLossPct1_1.TabIndex = 342
        Me.lblWtLossPct1_1.Text = "%"
        'txtWtLossPct2_1
        Me.txtWtLossPct2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWtLossPct2_1.Location = New System.Drawing.Point(640, 296)
        Me.txtWtLossPct2_1.Name = "txtWtLossPct2_1"
        Me.txtWtLossPct2_1.Size = New System.Drawing.Size(88, 21)
        Me.txtWtLossPct2_1.TabIndex = 317
        Me.txtWtLossPct2_1.Text = "0"
        Me.txtWtLossPct2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtWtLossPct1_1
        Me.txtWtLossPct1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWtLossPct1_1.Location = New System.Drawing.Point(516, 296)
        Me.txtWtLossPct1_1.Name = "txtWtLossPct1_1"
        Me.txtWtLossPct1_1.Size = New System.Drawing.Size(88, 21)
        Me.txtWtLossPct1_1.TabIndex = 298
        Me.txtWtLossPct1_1.Text = "0"
        Me.txtWtLossPct1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtWtLoss2_1
        Me.txtWtLoss2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWtLoss2_1.Location = New System.Drawing.Point(640, 252)
        Me.txtWtLoss2_1.Name = "txtWtLoss2_1"
        Me.txtWtLoss2_1.Size = New System.Drawing.Size(88, 21)
        Me.txtWtLoss2_1.TabIndex = 314
        Me.txtWtLoss2_1.Text = "0"
        Me.txtWtLoss2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_WtLossPct
        Me.Label_WtLossPct.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WtLossPct.Location = New System.Drawing.Point(32, 300)
        Me.Label_WtLossPct.Name = "Label_WtLossPct"
        Me.Label_WtLossPct.Size = New System.Drawing.Size(360, 36)
        Me.Label_WtLossPct.TabIndex = 341
        Me.Label_WtLossPct.Text = "Expected percentage of participant's body weight lost (vs baseline) as a result o" & _
            "f intervention participation"
        'Label_WtLoss
        Me.Label_WtLoss.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_WtLoss.Location = New System.Drawing.Point(32, 256)
        Me.Label_WtLoss.Name = "Label_WtLoss"
        Me.Label_WtLoss.Size = New System.Drawing.Size(433, 20)
        Me.Label_WtLoss.TabIndex = 338
        Me.Label_WtLoss.Text = "Expected weight loss (vs baseline) resulting from participation in intervention"
        'Label7
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(404, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 337
        Me.Label7.Text = "Subsequent years"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label58
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(472, 160)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(44, 16)
        Me.Label58.TabIndex = 336
        Me.Label58.Text = "Year 1"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label_SubYrs
        Me.Label_SubYrs.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_SubYrs.Location = New System.Drawing.Point(388, 88)
        Me.Label_SubYrs.Name = "Label_SubYrs"
        Me.Label_SubYrs.Size = New System.Drawing.Size(112, 16)
        Me.Label_SubYrs.TabIndex = 335
        Me.Label_SubYrs.Text = "Subsequent years"
        Me.Label_SubYrs.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label_Yr1
        Me.Label_Yr1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Yr1.Location = New System.Drawing.Point(444, 68)
        Me.Label_Yr1.Name = "Label_Yr1"
        Me.Label_Yr1.Size = New System.Drawing.Size(56, 16)
        Me.Label_Yr1.TabIndex = 334
        Me.Label_Yr1.Text = "Year 1"
        Me.Label_Yr1.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label103
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(620, 84)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(20, 20)
        Me.Label103.TabIndex = 333
        Me.Label103.Text = "$"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label104
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(504, 84)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(12, 20)
        Me.Label104.TabIndex = 332
        Me.Label104.Text = "$"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtIntnCost2_2
        Me.txtIntnCost2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCost2_2.Location = New System.Drawing.Point(640, 84)
        Me.txtIntnCost2_2.Name = "txtIntnCost2_2"
        Me.txtIntnCost2_2.Size = New System.Drawing.Size(88, 21)
        Me.txtIntnCost2_2.TabIndex = 304
        Me.txtIntnCost2_2.Text = "0"
        Me.txtIntnCost2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCost1_2
        Me.txtIntnCost1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCost1_2.Location = New System.Drawing.Point(516, 84)
        Me.txtIntnCost1_2.Name = "txtIntnCost1_2"
        Me.txtIntnCost1_2.Size = New System.Drawing.Size(88, 21)
        Me.txtIntnCost1_2.TabIndex = 289
        Me.txtIntnCost1_2.Text = "0"
        Me.txtIntnCost1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtYrsCost2
        Me.txtYrsCost2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYrsCost2.Location = New System.Drawing.Point(640, 200)
        Me.txtYrsCost2.Name = "txtYrsCost2"
        Me.txtYrsCost2.Size = New System.Drawing.Size(88, 21)
        Me.txtYrsCost2.TabIndex = 312
        Me.txtYrsCost2.Text = "0"
        Me.txtYrsCost2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtYrsCost1
        Me.txtYrsCost1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYrsCost1.Location = New System.Drawing.Point(516, 200)
        Me.txtYrsCost1.Name = "txtYrsCost1"
        Me.txtYrsCost1.Size = New System.Drawing.Size(88, 21)
        Me.txtYrsCost1.TabIndex = 294
        Me.txtYrsCost1.Text = "0"
        Me.txtYrsCost1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_YrsCost
        Me.Label_YrsCost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_YrsCost.Location = New System.Drawing.Point(32, 204)
        Me.Label_YrsCost.Name = "Label_YrsCost"
        Me.Label_YrsCost.Size = New System.Drawing.Size(356, 16)
        Me.Label_YrsCost.TabIndex = 331
        Me.Label_YrsCost.Text = "Number of years costs incurred (1-20)"
        'txtWorkDaysLost2_2
        Me.txtWorkDaysLost2_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkDaysLost2_2.Location = New System.Drawing.Point(640, 176)
        Me.txtWorkDaysLost2_2.Name = "txtWorkDaysLost2_2"
        Me.txtWorkDaysLost2_2.Size = New System.Drawing.Size(88, 21)
        Me.txtWorkDaysLost2_2.TabIndex = 310
        Me.txtWorkDaysLost2_2.Text = "0"
        Me.txtWorkDaysLost2_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtWorkDaysLost1_2
        Me.txtWorkDaysLost1_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkDaysLost1_2.Location = New System.Drawing.Point(516, 176)
        Me.txtWorkDaysLost1_2.Name = "txtWorkDaysLost1_2"
        Me.txtWorkDaysLost1_2.Size = New System.Drawing.Size(88, 21)
        Me.txtWorkDaysLost1_2.TabIndex = 293
        Me.txtWorkDaysLost1_2.Text = "0"
        Me.txtWorkDaysLost1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cboCostUnit2
        Me.cboCostUnit2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCostUnit2.Items.AddRange(New Object() {"per participant", "in total"})
        Me.cboCostUnit2.Location = New System.Drawing.Point(640, 108)
        Me.cboCostUnit2.Name = "cboCostUnit2"
        Me.cboCostUnit2.Size = New System.Drawing.Size(112, 23)
        Me.cboCostUnit2.TabIndex = 305
        Me.cboCostUnit2.Text = "per participant"
        'cboCostUnit1
        Me.cboCostUnit1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCostUnit1.Items.AddRange(New Object() {"per participant", "in total"})
        Me.cboCostUnit1.Location = New System.Drawing.Point(516, 108)
        Me.cboCostUnit1.Name = "cboCostUnit1"
        Me.cboCostUnit1.Size = New System.Drawing.Size(112, 23)
        Me.cboCostUnit1.TabIndex = 290
        Me.cboCostUnit1.Text = "per participant"
        'Label_CostUnit
        Me.Label_CostUnit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_CostUnit.Location = New System.Drawing.Point(280, 112)
        Me.Label_CostUnit.Name = "Label_CostUnit"
        Me.Label_CostUnit.Size = New System.Drawing.Size(220, 16)
        Me.Label_CostUnit.TabIndex = 330
        Me.Label_CostUnit.Text = "Reported as per participant or in total?"
        Me.Label_CostUnit.TextAlign = System.Drawing.ContentAlignment.TopRight
        'Label42
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(728, 44)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(20, 16)
        Me.Label42.TabIndex = 329
        Me.Label42.Text = "%"
        'Label43
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(604, 44)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(20, 16)
        Me.Label43.TabIndex = 328
        Me.Label43.Text = "%"
        'txtPartRate2
        Me.txtPartRate2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartRate2.Location = New System.Drawing.Point(640, 40)
        Me.txtPartRate2.Name = "txtPartRate2"
        Me.txtPartRate2.Size = New System.Drawing.Size(88, 21)
        Me.txtPartRate2.TabIndex = 302
        Me.txtPartRate2.Text = "100"
        Me.txtPartRate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtPartRate1
        Me.txtPartRate1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartRate1.Location = New System.Drawing.Point(516, 40)
        Me.txtPartRate1.Name = "txtPartRate1"
        Me.txtPartRate1.Size = New System.Drawing.Size(88, 21)
        Me.txtPartRate1.TabIndex = 287
        Me.txtPartRate1.Text = "100"
        Me.txtPartRate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_PartRate
        Me.Label_PartRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_PartRate.Location = New System.Drawing.Point(32, 44)
        Me.Label_PartRate.Name = "Label_PartRate"
        Me.Label_PartRate.Size = New System.Drawing.Size(184, 16)
        Me.Label_PartRate.TabIndex = 327
        Me.Label_PartRate.Text = "Expected participation rate"
        'cboTargetPop2
        Me.cboTargetPop2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTargetPop2.Items.AddRange(New Object() {"All overwt, ob", "All ob", "Ob 1", "Ob 2", "Ob 3", "Overwt"})
        Me.cboTargetPop2.Location = New System.Drawing.Point(640, 16)
        Me.cboTargetPop2.Name = "cboTargetPop2"
        Me.cboTargetPop2.Size = New System.Drawing.Size(104, 23)
        Me.cboTargetPop2.TabIndex = 301
        Me.cboTargetPop2.Text = "All overwt, ob"
        'cboTargetPop1
        Me.cboTargetPop1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTargetPop1.Items.AddRange(New Object() {"All overwt, ob", "All ob", "Ob 1", "Ob 2", "Ob 3", "Overwt"})
        Me.cboTargetPop1.Location = New System.Drawing.Point(516, 16)
        Me.cboTargetPop1.Name = "cboTargetPop1"
        Me.cboTargetPop1.Size = New System.Drawing.Size(104, 23)
        Me.cboTargetPop1.TabIndex = 286
        Me.cboTargetPop1.Text = "All overwt, ob"
        'Label_TargetPop
        Me.Label_TargetPop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TargetPop.Location = New System.Drawing.Point(32, 20)
        Me.Label_TargetPop.Name = "Label_TargetPop"
        Me.Label_TargetPop.Size = New System.Drawing.Size(112, 16)
        Me.Label_TargetPop.TabIndex = 326
        Me.Label_TargetPop.Text = "Target population"
        'Label23
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(552, 368)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 16)
        Me.Label23.TabIndex = 324
        Me.Label23.Text = "%"
        'txtDiscountRate
        Me.txtDiscountRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountRate.Location = New System.Drawing.Point(516, 364)
        Me.txtDiscountRate.Name = "txtDiscountRate"
        Me.txtDiscountRate.Size = New System.Drawing.Size(36, 21)
        Me.txtDiscountRate.TabIndex = 325
        Me.txtDiscountRate.Text = "3"
        Me.txtDiscountRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_DiscRate
        Me.Label_DiscRate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_DiscRate.Location = New System.Drawing.Point(32, 368)
        Me.Label_DiscRate.Name = "Label_DiscRate"
        Me.Label_DiscRate.Size = New System.Drawing.Size(456, 16)
        Me.Label_DiscRate.TabIndex = 323
        Me.Label_DiscRate.Text = "Annual discount rate on costs (0 - 8; applied in breakeven calculations only)"
        'txtWorkDaysLost2_1
        Me.txtWorkDaysLost2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkDaysLost2_1.Location = New System.Drawing.Point(640, 156)
        Me.txtWorkDaysLost2_1.Name = "txtWorkDaysLost2_1"
        Me.txtWorkDaysLost2_1.Size = New System.Drawing.Size(88, 21)
        Me.txtWorkDaysLost2_1.TabIndex = 309
        Me.txtWorkDaysLost2_1.Text = "0"
        Me.txtWorkDaysLost2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtWorkDaysLost1_1
        Me.txtWorkDaysLost1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkDaysLost1_1.Location = New System.Drawing.Point(516, 156)
        Me.txtWorkDaysLost1_1.Name = "txtWorkDaysLost1_1"
        Me.txtWorkDaysLost1_1.Size = New System.Drawing.Size(88, 21)
        Me.txtWorkDaysLost1_1.TabIndex = 292
        Me.txtWorkDaysLost1_1.Text = "0"
        Me.txtWorkDaysLost1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label16
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(728, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 16)
        Me.Label16.TabIndex = 321
        Me.Label16.Text = "%"
        'Label17
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(604, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 16)
        Me.Label17.TabIndex = 319
        Me.Label17.Text = "%"
        'txtIntnCopay2
        Me.txtIntnCopay2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCopay2.Location = New System.Drawing.Point(640, 132)
        Me.txtIntnCopay2.Name = "txtIntnCopay2"
        Me.txtIntnCopay2.Size = New System.Drawing.Size(88, 21)
        Me.txtIntnCopay2.TabIndex = 306
        Me.txtIntnCopay2.Text = "0"
        Me.txtIntnCopay2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCopay1
        Me.txtIntnCopay1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCopay1.Location = New System.Drawing.Point(516, 132)
        Me.txtIntnCopay1.Name = "txtIntnCopay1"
        Me.txtIntnCopay1.Size = New System.Drawing.Size(88, 21)
        Me.txtIntnCopay1.TabIndex = 291
        Me.txtIntnCopay1.Text = "0"
        Me.txtIntnCopay1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label14
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(620, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 20)
        Me.Label14.TabIndex = 311
        Me.Label14.Text = "$"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label15
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(504, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(12, 20)
        Me.Label15.TabIndex = 308
        Me.Label15.Text = "$"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtIntnCost2_1
        Me.txtIntnCost2_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCost2_1.Location = New System.Drawing.Point(640, 64)
        Me.txtIntnCost2_1.Name = "txtIntnCost2_1"
        Me.txtIntnCost2_1.Size = New System.Drawing.Size(88, 21)
        Me.txtIntnCost2_1.TabIndex = 303
        Me.txtIntnCost2_1.Text = "0"
        Me.txtIntnCost2_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtIntnCost1_1
        Me.txtIntnCost1_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntnCost1_1.Location = New System.Drawing.Point(516, 64)
        Me.txtIntnCost1_1.Name = "txtIntnCost1_1"
        Me.txtIntnCost1_1.Size = New System.Drawing.Size(88, 21)
        Me.txtIntnCost1_1.TabIndex = 288
        Me.txtIntnCost1_1.Text = "0"
        Me.txtIntnCost1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label_IntnWorkDaysLost
        Me.Label_IntnWorkDaysLost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_IntnWorkDaysLost.Location = New System.Drawing.Point(32, 160)
        Me.Label_IntnWorkDaysLost.Name = "Label_IntnWorkDaysLost"
        Me.Label_IntnWorkDaysLost.Size = New System.Drawing.Size(372, 20)
        Me.Label_IntnWorkDaysLost.TabIndex = 322
        Me.Label_IntnWorkDaysLost.Text = "Annual workdays missed due to intervention (per participant)"
        'Label_IntnCopay
        Me.Label_IntnCopay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_IntnCopay.Location = New System.Drawing.Point(32, 136)
        Me.Label_IntnCopay.Name = "Label_IntnCopay"
        Me.Label_IntnCopay.Size = New System.Drawing.Size(356, 16)
        Me.Label_IntnCopay.TabIndex = 316
        Me.Label_IntnCopay.Text = "Intervention copayment for employees (% of cost)"
        'Label_IntnCost
        Me.Label_IntnCost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_IntnCost.Location = New System.Drawing.Point(32, 68)
        Me.Label_IntnCost.Name = "Label_IntnCost"
        Me.Label_IntnCost.Size = New System.Drawing.Size(320, 16)
        Me.Label_IntnCost.TabIndex = 307
        Me.Label_IntnCost.Text = "Annual cost of intervention (per participant or in total)"
        'btnReset2
        Me.btnReset2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset2.Location = New System.Drawing.Point(648, 832)
        Me.btnReset2.Name = "btnReset2"
        Me.btnReset2.Size = New System.Drawing.Size(104, 20)
        Me.btnReset2.TabIndex = 237
        Me.btnReset2.Text = "Reset scenario 2"
        'btnReset1
        Me.btnReset1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset1.Location = New System.Drawing.Point(504, 832)
        Me.btnReset1.Name = "btnReset1"
        Me.btnReset1.Size = New System.Drawing.Size(104, 20)
        Me.btnReset1.TabIndex = 236
        Me.btnReset1.Text = "Reset scenario 1"
        'Label8
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(43, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(481, 21)
        Me.Label8.TabIndex = 99
        Me.Label8.Text = "Scenario (Enter your own name or choose example scenario from pull-down menu.)"
        'btnClose
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(644, 480)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(104, 28)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Return to Main"
        'btnBack
        Me.btnBack.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(548, 480)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(88, 28)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "Back"
        'btnPrint
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(468, 480)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(72, 28)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        'btnSaveInputs
        Me.btnSaveInputs.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSaveInputs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveInputs.Location = New System.Drawing.Point(40, 480)
        Me.btnSaveInputs.Name = "btnSaveInputs"
        Me.btnSaveInputs.Size = New System.Drawing.Size(152, 28)
        Me.btnSaveInputs.TabIndex = 2
        Me.btnSaveInputs.Text = "Save Inputs to .occ File"
        'dlgSaveIn
        Me.dlgSaveIn.DefaultExt = "occ"
        Me.dlgSaveIn.Filter = "Obesity Cost Calculator Files (*.occ)|*.occ|All Files|*.*"
        Me.dlgSaveIn.Title = "Save Inputs"
        'dlgSaveOut
        Me.dlgSaveOut.DefaultExt = "CSV"
        Me.dlgSaveOut.Filter = "Comma Delimited Text Files (*.csv;*.txt)|*.csv;*.txt|All Files|*.*"
        'btnPrintPreview
        Me.btnPrintPreview.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnPrintPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintPreview.Location = New System.Drawing.Point(368, 480)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(92, 28)
        Me.btnPrintPreview.TabIndex = 1
        Me.btnPrintPreview.Text = "Print Preview"
        'btnSaveTextFile
        Me.btnSaveTextFile.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSaveTextFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveTextFile.Location = New System.Drawing.Point(200, 480)
        Me.btnSaveTextFile.Name = "btnSaveTextFile"
        Me.btnSaveTextFile.Size = New System.Drawing.Size(160, 28)
        Me.btnSaveTextFile.TabIndex = 3
        Me.btnSaveTextFile.Text = "Save Output to CSV File"
        'frmOutput
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(804, 517)
        Me.Controls.Add(Me.btnSaveTextFile)
        Me.Controls.Add(Me.btnPrintPreview)
        Me.Controls.Add(Me.btnSaveInputs)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.tabOutput)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOutput"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calculated Costs"
        Me.tabOutput.ResumeLayout(False)
        Me.tpgInput.ResumeLayout(False)
        Me.tpgCosts.ResumeLayout(False)
        Me.tpgIntn.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
