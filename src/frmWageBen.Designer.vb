Partial Class frmWageBen
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWageBen))
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.frameHourlyWages = New System.Windows.Forms.GroupBox
        Me.btnHelpWageNums = New System.Windows.Forms.Button
        Me.pnlBenefitsMult = New System.Windows.Forms.Panel
        Me.txtBenefitsMult = New System.Windows.Forms.TextBox
        Me.btnBenMultHelp = New System.Windows.Forms.Button
        Me.lblBenPercent = New System.Windows.Forms.Label
        Me.lblBenefitsMult = New System.Windows.Forms.Label
        Me.txtHWReportCount1a = New System.Windows.Forms.TextBox
        Me.txtHWReportCount2a = New System.Windows.Forms.TextBox
        Me.txtHWReportCount3a = New System.Windows.Forms.TextBox
        Me.txtHWReportCount4a = New System.Windows.Forms.TextBox
        Me.txtHWReportCount1b = New System.Windows.Forms.TextBox
        Me.txtHWReportCount2b = New System.Windows.Forms.TextBox
        Me.txtHWReportCount3b = New System.Windows.Forms.TextBox
        Me.txtHWReportCount4b = New System.Windows.Forms.TextBox
        Me.lstHWOption = New System.Windows.Forms.ListBox
        Me.txtHWReportCount1c = New System.Windows.Forms.TextBox
        Me.txtHWReportCount2c = New System.Windows.Forms.TextBox
        Me.txtHWReportCount3c = New System.Windows.Forms.TextBox
        Me.txtHWReportCount4c = New System.Windows.Forms.TextBox
        Me.lblHWDirections = New System.Windows.Forms.Label
        Me.lblHWReportCount1 = New System.Windows.Forms.Label
        Me.lblHWReportCount2 = New System.Windows.Forms.Label
        Me.lblHWReportCount3 = New System.Windows.Forms.Label
        Me.lblHWReportCount4 = New System.Windows.Forms.Label
        Me.Dollar1 = New System.Windows.Forms.Label
        Me.Dollar2 = New System.Windows.Forms.Label
        Me.Dollar3 = New System.Windows.Forms.Label
        Me.Dollar4 = New System.Windows.Forms.Label
        Me.lblCol1 = New System.Windows.Forms.Label
        Me.lblCol2 = New System.Windows.Forms.Label
        Me.Dollar5 = New System.Windows.Forms.Label
        Me.Dollar6 = New System.Windows.Forms.Label
        Me.Dollar7 = New System.Windows.Forms.Label
        Me.Dollar8 = New System.Windows.Forms.Label
        Me.lblCol3 = New System.Windows.Forms.Label
        Me.Dollar9 = New System.Windows.Forms.Label
        Me.Dollar10 = New System.Windows.Forms.Label
        Me.Dollar11 = New System.Windows.Forms.Label
        Me.Dollar12 = New System.Windows.Forms.Label
        Me.lblHeading2 = New System.Windows.Forms.Label
        Me.lblHeading3 = New System.Windows.Forms.Label
        Me.lblHeading1 = New System.Windows.Forms.Label
        Me.framePercentBenefits = New System.Windows.Forms.GroupBox
        Me.btnHelpPctBens = New System.Windows.Forms.Button
        Me.txtPBReportCount1 = New System.Windows.Forms.TextBox
        Me.txtPBReportCount2 = New System.Windows.Forms.TextBox
        Me.txtPBReportCount3 = New System.Windows.Forms.TextBox
        Me.txtPBReportCount4 = New System.Windows.Forms.TextBox
        Me.lstPBOption = New System.Windows.Forms.ListBox
        Me.lblPBDirections = New System.Windows.Forms.Label
        Me.lblPBReportCount1 = New System.Windows.Forms.Label
        Me.lblPBReportCount2 = New System.Windows.Forms.Label
        Me.lblPBReportCount3 = New System.Windows.Forms.Label
        Me.lblPBReportCount4 = New System.Windows.Forms.Label
        Me.Percent1 = New System.Windows.Forms.Label
        Me.Percent2 = New System.Windows.Forms.Label
        Me.Percent3 = New System.Windows.Forms.Label
        Me.Percent4 = New System.Windows.Forms.Label
        Me.lblPercentBenefits = New System.Windows.Forms.Label
        Me.lblIntro = New System.Windows.Forms.Label
        Me.frameHourlyWages.SuspendLayout()
        Me.pnlBenefitsMult.SuspendLayout()
        Me.framePercentBenefits.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(510, 549)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCancel.Size = New System.Drawing.Size(136, 27)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Return to Main"
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSave.Location = New System.Drawing.Point(182, 549)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSave.Size = New System.Drawing.Size(136, 27)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Continue"
        '
        'btnBack
        '
        Me.btnBack.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.Location = New System.Drawing.Point(334, 549)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnBack.Size = New System.Drawing.Size(160, 27)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "Back"
        '
        'frameHourlyWages
        '
        Me.frameHourlyWages.BackColor = System.Drawing.SystemColors.Control
        Me.frameHourlyWages.Controls.Add(Me.btnHelpWageNums)
        Me.frameHourlyWages.Controls.Add(Me.pnlBenefitsMult)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount1a)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount2a)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount3a)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount4a)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount1b)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount2b)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount3b)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount4b)
        Me.frameHourlyWages.Controls.Add(Me.lstHWOption)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount1c)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount2c)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount3c)
        Me.frameHourlyWages.Controls.Add(Me.txtHWReportCount4c)
        Me.frameHourlyWages.Controls.Add(Me.lblHWDirections)
        Me.frameHourlyWages.Controls.Add(Me.lblHWReportCount1)
        Me.frameHourlyWages.Controls.Add(Me.lblHWReportCount2)
        Me.frameHourlyWages.Controls.Add(Me.lblHWReportCount3)
        Me.frameHourlyWages.Controls.Add(Me.lblHWReportCount4)
        Me.frameHourlyWages.Controls.Add(Me.Dollar1)
        Me.frameHourlyWages.Controls.Add(Me.Dollar2)
        Me.frameHourlyWages.Controls.Add(Me.Dollar3)
        Me.frameHourlyWages.Controls.Add(Me.Dollar4)
        Me.frameHourlyWages.Controls.Add(Me.lblCol1)
        Me.frameHourlyWages.Controls.Add(Me.lblCol2)
        Me.frameHourlyWages.Controls.Add(Me.Dollar5)
        Me.frameHourlyWages.Controls.Add(Me.Dollar6)
        Me.frameHourlyWages.Controls.Add(Me.Dollar7)
        Me.frameHourlyWages.Controls.Add(Me.Dollar8)
        Me.frameHourlyWages.Controls.Add(Me.lblCol3)
        Me.frameHourlyWages.Controls.Add(Me.Dollar9)
        Me.frameHourlyWages.Controls.Add(Me.Dollar10)
        Me.frameHourlyWages.Controls.Add(Me.Dollar11)
        Me.frameHourlyWages.Controls.Add(Me.Dollar12)
        Me.frameHourlyWages.Controls.Add(Me.lblHeading2)
        Me.frameHourlyWages.Controls.Add(Me.lblHeading3)
        Me.frameHourlyWages.Controls.Add(Me.lblHeading1)
        Me.frameHourlyWages.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameHourlyWages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameHourlyWages.Location = New System.Drawing.Point(16, 80)
        Me.frameHourlyWages.Name = "frameHourlyWages"
        Me.frameHourlyWages.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameHourlyWages.Size = New System.Drawing.Size(488, 456)
        Me.frameHourlyWages.TabIndex = 1
        Me.frameHourlyWages.TabStop = False
        Me.frameHourlyWages.Text = "Hourly Wages and Benefits"
        '
        'btnHelpWageNums
        '
        Me.btnHelpWageNums.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelpWageNums.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnHelpWageNums.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpWageNums.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnHelpWageNums.Location = New System.Drawing.Point(128, 232)
        Me.btnHelpWageNums.Name = "btnHelpWageNums"
        Me.btnHelpWageNums.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnHelpWageNums.Size = New System.Drawing.Size(24, 24)
        Me.btnHelpWageNums.TabIndex = 38
        Me.btnHelpWageNums.Text = "?"
        '
        'pnlBenefitsMult
        '
        Me.pnlBenefitsMult.Controls.Add(Me.txtBenefitsMult)
        Me.pnlBenefitsMult.Controls.Add(Me.btnBenMultHelp)
        Me.pnlBenefitsMult.Controls.Add(Me.lblBenPercent)
        Me.pnlBenefitsMult.Controls.Add(Me.lblBenefitsMult)
        Me.pnlBenefitsMult.Location = New System.Drawing.Point(8, 400)
        Me.pnlBenefitsMult.Name = "pnlBenefitsMult"
        Me.pnlBenefitsMult.Size = New System.Drawing.Size(472, 40)
        Me.pnlBenefitsMult.TabIndex = 37
        '
        'txtBenefitsMult
        '
        Me.txtBenefitsMult.AcceptsReturn = True
        Me.txtBenefitsMult.AutoSize = False
        Me.txtBenefitsMult.BackColor = System.Drawing.SystemColors.Window
        Me.txtBenefitsMult.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBenefitsMult.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBenefitsMult.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBenefitsMult.Location = New System.Drawing.Point(176, 8)
        Me.txtBenefitsMult.MaxLength = 0
        Me.txtBenefitsMult.Name = "txtBenefitsMult"
        Me.txtBenefitsMult.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBenefitsMult.Size = New System.Drawing.Size(32, 24)
        Me.txtBenefitsMult.TabIndex = 0
        Me.txtBenefitsMult.Text = "33"
        '
        'btnBenMultHelp
        '
        Me.btnBenMultHelp.BackColor = System.Drawing.SystemColors.Control
        Me.btnBenMultHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnBenMultHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBenMultHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBenMultHelp.Location = New System.Drawing.Point(232, 8)
        Me.btnBenMultHelp.Name = "btnBenMultHelp"
        Me.btnBenMultHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnBenMultHelp.Size = New System.Drawing.Size(200, 24)
        Me.btnBenMultHelp.TabIndex = 1
        Me.btnBenMultHelp.Text = "What is a benefits multiplier?"
        '
        'lblBenPercent
        '
        Me.lblBenPercent.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenPercent.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBenPercent.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenPercent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenPercent.Location = New System.Drawing.Point(208, 16)
        Me.lblBenPercent.Name = "lblBenPercent"
        Me.lblBenPercent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBenPercent.Size = New System.Drawing.Size(16, 16)
        Me.lblBenPercent.TabIndex = 2
        Me.lblBenPercent.Text = "%"
        '
        'lblBenefitsMult
        '
        Me.lblBenefitsMult.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenefitsMult.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBenefitsMult.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenefitsMult.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBenefitsMult.Location = New System.Drawing.Point(56, 16)
        Me.lblBenefitsMult.Name = "lblBenefitsMult"
        Me.lblBenefitsMult.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBenefitsMult.Size = New System.Drawing.Size(120, 16)
        Me.lblBenefitsMult.TabIndex = 0
        Me.lblBenefitsMult.Text = "Benefits multiplier"
        '
        'txtHWReportCount1a
        '
        Me.txtHWReportCount1a.AcceptsReturn = True
        Me.txtHWReportCount1a.AutoSize = False
        Me.txtHWReportCount1a.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount1a.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount1a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount1a.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount1a.Location = New System.Drawing.Point(176, 264)
        Me.txtHWReportCount1a.MaxLength = 0
        Me.txtHWReportCount1a.Name = "txtHWReportCount1a"
        Me.txtHWReportCount1a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount1a.Size = New System.Drawing.Size(56, 24)
        Me.txtHWReportCount1a.TabIndex = 1
        Me.txtHWReportCount1a.Text = "0.00"
        '
        'txtHWReportCount2a
        '
        Me.txtHWReportCount2a.AcceptsReturn = True
        Me.txtHWReportCount2a.AutoSize = False
        Me.txtHWReportCount2a.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount2a.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount2a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount2a.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount2a.Location = New System.Drawing.Point(176, 296)
        Me.txtHWReportCount2a.MaxLength = 0
        Me.txtHWReportCount2a.Name = "txtHWReportCount2a"
        Me.txtHWReportCount2a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount2a.Size = New System.Drawing.Size(56, 24)
        Me.txtHWReportCount2a.TabIndex = 4
        Me.txtHWReportCount2a.Text = "0.00"
        '
        'txtHWReportCount3a
        '
        Me.txtHWReportCount3a.AcceptsReturn = True
        Me.txtHWReportCount3a.AutoSize = False
        Me.txtHWReportCount3a.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount3a.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount3a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount3a.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount3a.Location = New System.Drawing.Point(176, 328)
        Me.txtHWReportCount3a.MaxLength = 0
        Me.txtHWReportCount3a.Name = "txtHWReportCount3a"
        Me.txtHWReportCount3a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount3a.Size = New System.Drawing.Size(56, 24)
        Me.txtHWReportCount3a.TabIndex = 7
        Me.txtHWReportCount3a.Text = "0.00"
        '
        'txtHWReportCount4a
        '
        Me.txtHWReportCount4a.AcceptsReturn = True
        Me.txtHWReportCount4a.AutoSize = False
        Me.txtHWReportCount4a.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount4a.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount4a.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount4a.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount4a.Location = New System.Drawing.Point(176, 360)
        Me.txtHWReportCount4a.MaxLength = 0
        Me.txtHWReportCount4a.Name = "txtHWReportCount4a"
        Me.txtHWReportCount4a.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount4a.Size = New System.Drawing.Size(56, 24)
        Me.txtHWReportCount4a.TabIndex = 10
        Me.txtHWReportCount4a.Text = "0.00"
        '
        'txtHWReportCount1b
        '
        Me.txtHWReportCount1b.AcceptsReturn = True
        Me.txtHWReportCount1b.AutoSize = False
        Me.txtHWReportCount1b.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount1b.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount1b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount1b.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount1b.Location = New System.Drawing.Point(288, 264)
        Me.txtHWReportCount1b.MaxLength = 0
        Me.txtHWReportCount1b.Name = "txtHWReportCount1b"
        Me.txtHWReportCount1b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount1b.Size = New System.Drawing.Size(59, 24)
        Me.txtHWReportCount1b.TabIndex = 2
        Me.txtHWReportCount1b.Text = "0.00"
        '
        'txtHWReportCount2b
        '
        Me.txtHWReportCount2b.AcceptsReturn = True
        Me.txtHWReportCount2b.AutoSize = False
        Me.txtHWReportCount2b.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount2b.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount2b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount2b.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount2b.Location = New System.Drawing.Point(288, 296)
        Me.txtHWReportCount2b.MaxLength = 0
        Me.txtHWReportCount2b.Name = "txtHWReportCount2b"
        Me.txtHWReportCount2b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount2b.Size = New System.Drawing.Size(59, 24)
        Me.txtHWReportCount2b.TabIndex = 5
        Me.txtHWReportCount2b.Text = "0.00"
        '
        'txtHWReportCount3b
        '
        Me.txtHWReportCount3b.AcceptsReturn = True
        Me.txtHWReportCount3b.AutoSize = False
        Me.txtHWReportCount3b.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount3b.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount3b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount3b.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount3b.Location = New System.Drawing.Point(288, 328)
        Me.txtHWReportCount3b.MaxLength = 0
        Me.txtHWReportCount3b.Name = "txtHWReportCount3b"
        Me.txtHWReportCount3b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount3b.Size = New System.Drawing.Size(59, 24)
        Me.txtHWReportCount3b.TabIndex = 8
        Me.txtHWReportCount3b.Text = "0.00"
        '
        'txtHWReportCount4b
        '
        Me.txtHWReportCount4b.AcceptsReturn = True
        Me.txtHWReportCount4b.AutoSize = False
        Me.txtHWReportCount4b.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount4b.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount4b.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount4b.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount4b.Location = New System.Drawing.Point(288, 360)
        Me.txtHWReportCount4b.MaxLength = 0
        Me.txtHWReportCount4b.Name = "txtHWReportCount4b"
        Me.txtHWReportCount4b.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount4b.Size = New System.Drawing.Size(59, 24)
        Me.txtHWReportCount4b.TabIndex = 11
        Me.txtHWReportCount4b.Text = "0.00"
        '
        'lstHWOption
        '
        Me.lstHWOption.BackColor = System.Drawing.SystemColors.Window
        Me.lstHWOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstHWOption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstHWOption.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstHWOption.ItemHeight = 16
        Me.lstHWOption.Location = New System.Drawing.Point(56, 104)
        Me.lstHWOption.Name = "lstHWOption"
        Me.lstHWOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstHWOption.Size = New System.Drawing.Size(281, 84)
        Me.lstHWOption.TabIndex = 0
        '
        'txtHWReportCount1c
        '
        Me.txtHWReportCount1c.AcceptsReturn = True
        Me.txtHWReportCount1c.AutoSize = False
        Me.txtHWReportCount1c.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount1c.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount1c.Enabled = False
        Me.txtHWReportCount1c.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount1c.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount1c.Location = New System.Drawing.Point(392, 264)
        Me.txtHWReportCount1c.MaxLength = 0
        Me.txtHWReportCount1c.Name = "txtHWReportCount1c"
        Me.txtHWReportCount1c.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount1c.Size = New System.Drawing.Size(59, 24)
        Me.txtHWReportCount1c.TabIndex = 3
        Me.txtHWReportCount1c.Text = "0.00"
        '
        'txtHWReportCount2c
        '
        Me.txtHWReportCount2c.AcceptsReturn = True
        Me.txtHWReportCount2c.AutoSize = False
        Me.txtHWReportCount2c.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount2c.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount2c.Enabled = False
        Me.txtHWReportCount2c.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount2c.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount2c.Location = New System.Drawing.Point(392, 296)
        Me.txtHWReportCount2c.MaxLength = 0
        Me.txtHWReportCount2c.Name = "txtHWReportCount2c"
        Me.txtHWReportCount2c.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount2c.Size = New System.Drawing.Size(59, 24)
        Me.txtHWReportCount2c.TabIndex = 6
        Me.txtHWReportCount2c.Text = "0.00"
        '
        'txtHWReportCount3c
        '
        Me.txtHWReportCount3c.AcceptsReturn = True
        Me.txtHWReportCount3c.AutoSize = False
        Me.txtHWReportCount3c.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount3c.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount3c.Enabled = False
        Me.txtHWReportCount3c.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount3c.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount3c.Location = New System.Drawing.Point(392, 328)
        Me.txtHWReportCount3c.MaxLength = 0
        Me.txtHWReportCount3c.Name = "txtHWReportCount3c"
        Me.txtHWReportCount3c.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount3c.Size = New System.Drawing.Size(59, 24)
        Me.txtHWReportCount3c.TabIndex = 9
        Me.txtHWReportCount3c.Text = "0.00"
        '
        'txtHWReportCount4c
        '
        Me.txtHWReportCount4c.AcceptsReturn = True
        Me.txtHWReportCount4c.AutoSize = False
        Me.txtHWReportCount4c.BackColor = System.Drawing.SystemColors.Window
        Me.txtHWReportCount4c.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHWReportCount4c.Enabled = False
        Me.txtHWReportCount4c.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHWReportCount4c.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHWReportCount4c.Location = New System.Drawing.Point(392, 360)
        Me.txtHWReportCount4c.MaxLength = 0
        Me.txtHWReportCount4c.Name = "txtHWReportCount4c"
        Me.txtHWReportCount4c.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHWReportCount4c.Size = New System.Drawing.Size(59, 24)
        Me.txtHWReportCount4c.TabIndex = 12
        Me.txtHWReportCount4c.Text = "0.00"
        '
        'lblHWDirections
        '
        Me.lblHWDirections.BackColor = System.Drawing.SystemColors.Control
        Me.lblHWDirections.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHWDirections.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHWDirections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHWDirections.Location = New System.Drawing.Point(8, 24)
        Me.lblHWDirections.Name = "lblHWDirections"
        Me.lblHWDirections.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHWDirections.Size = New System.Drawing.Size(464, 80)
        Me.lblHWDirections.TabIndex = 0
        Me.lblHWDirections.Text = "Select the most detailed category for which you have an estimate of the average h" & _
            "ourly wages for both employees in your company who receive health and other bene" & _
            "fits and those who do not receive benefits.  The calculator assumes that wages f" & _
            "or employees who receive benefits exclude pay for sick days, vacation time and h" & _
            "olidays."
        '
        'lblHWReportCount1
        '
        Me.lblHWReportCount1.BackColor = System.Drawing.SystemColors.Control
        Me.lblHWReportCount1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHWReportCount1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHWReportCount1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHWReportCount1.Location = New System.Drawing.Point(16, 264)
        Me.lblHWReportCount1.Name = "lblHWReportCount1"
        Me.lblHWReportCount1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHWReportCount1.Size = New System.Drawing.Size(136, 16)
        Me.lblHWReportCount1.TabIndex = 8
        Me.lblHWReportCount1.Text = "Total"
        '
        'lblHWReportCount2
        '
        Me.lblHWReportCount2.BackColor = System.Drawing.SystemColors.Control
        Me.lblHWReportCount2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHWReportCount2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHWReportCount2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHWReportCount2.Location = New System.Drawing.Point(16, 296)
        Me.lblHWReportCount2.Name = "lblHWReportCount2"
        Me.lblHWReportCount2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHWReportCount2.Size = New System.Drawing.Size(136, 16)
        Me.lblHWReportCount2.TabIndex = 15
        Me.lblHWReportCount2.Text = "ReportCount2"
        '
        'lblHWReportCount3
        '
        Me.lblHWReportCount3.BackColor = System.Drawing.SystemColors.Control
        Me.lblHWReportCount3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHWReportCount3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHWReportCount3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHWReportCount3.Location = New System.Drawing.Point(16, 328)
        Me.lblHWReportCount3.Name = "lblHWReportCount3"
        Me.lblHWReportCount3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHWReportCount3.Size = New System.Drawing.Size(136, 16)
        Me.lblHWReportCount3.TabIndex = 22
        Me.lblHWReportCount3.Text = "ReportCount3"
        '
        'lblHWReportCount4
        '
        Me.lblHWReportCount4.BackColor = System.Drawing.SystemColors.Control
        Me.lblHWReportCount4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHWReportCount4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHWReportCount4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHWReportCount4.Location = New System.Drawing.Point(16, 360)
        Me.lblHWReportCount4.Name = "lblHWReportCount4"
        Me.lblHWReportCount4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHWReportCount4.Size = New System.Drawing.Size(136, 16)
        Me.lblHWReportCount4.TabIndex = 29
        Me.lblHWReportCount4.Text = "ReportCount4"
        '
        'Dollar1
        '
        Me.Dollar1.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar1.Location = New System.Drawing.Point(160, 264)
        Me.Dollar1.Name = "Dollar1"
        Me.Dollar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar1.Size = New System.Drawing.Size(8, 16)
        Me.Dollar1.TabIndex = 9
        Me.Dollar1.Text = "$"
        '
        'Dollar2
        '
        Me.Dollar2.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar2.Location = New System.Drawing.Point(160, 296)
        Me.Dollar2.Name = "Dollar2"
        Me.Dollar2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar2.Size = New System.Drawing.Size(8, 16)
        Me.Dollar2.TabIndex = 16
        Me.Dollar2.Text = "$"
        '
        'Dollar3
        '
        Me.Dollar3.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar3.Location = New System.Drawing.Point(160, 328)
        Me.Dollar3.Name = "Dollar3"
        Me.Dollar3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar3.Size = New System.Drawing.Size(8, 16)
        Me.Dollar3.TabIndex = 23
        Me.Dollar3.Text = "$"
        '
        'Dollar4
        '
        Me.Dollar4.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar4.Location = New System.Drawing.Point(160, 360)
        Me.Dollar4.Name = "Dollar4"
        Me.Dollar4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar4.Size = New System.Drawing.Size(8, 16)
        Me.Dollar4.TabIndex = 30
        Me.Dollar4.Text = "$"
        '
        'lblCol1
        '
        Me.lblCol1.BackColor = System.Drawing.SystemColors.Control
        Me.lblCol1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCol1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCol1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCol1.Location = New System.Drawing.Point(160, 224)
        Me.lblCol1.Name = "lblCol1"
        Me.lblCol1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCol1.Size = New System.Drawing.Size(88, 32)
        Me.lblCol1.TabIndex = 5
        Me.lblCol1.Text = "Avg hourly wage"
        Me.lblCol1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCol2
        '
        Me.lblCol2.BackColor = System.Drawing.SystemColors.Control
        Me.lblCol2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCol2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCol2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCol2.Location = New System.Drawing.Point(272, 224)
        Me.lblCol2.Name = "lblCol2"
        Me.lblCol2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCol2.Size = New System.Drawing.Size(80, 40)
        Me.lblCol2.TabIndex = 6
        Me.lblCol2.Text = "Avg hourly wage"
        Me.lblCol2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Dollar5
        '
        Me.Dollar5.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar5.Location = New System.Drawing.Point(272, 264)
        Me.Dollar5.Name = "Dollar5"
        Me.Dollar5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar5.Size = New System.Drawing.Size(8, 16)
        Me.Dollar5.TabIndex = 11
        Me.Dollar5.Text = "$"
        '
        'Dollar6
        '
        Me.Dollar6.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar6.Location = New System.Drawing.Point(272, 296)
        Me.Dollar6.Name = "Dollar6"
        Me.Dollar6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar6.Size = New System.Drawing.Size(8, 16)
        Me.Dollar6.TabIndex = 18
        Me.Dollar6.Text = "$"
        '
        'Dollar7
        '
        Me.Dollar7.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar7.Location = New System.Drawing.Point(272, 328)
        Me.Dollar7.Name = "Dollar7"
        Me.Dollar7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar7.Size = New System.Drawing.Size(8, 16)
        Me.Dollar7.TabIndex = 25
        Me.Dollar7.Text = "$"
        '
        'Dollar8
        '
        Me.Dollar8.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar8.Location = New System.Drawing.Point(272, 360)
        Me.Dollar8.Name = "Dollar8"
        Me.Dollar8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar8.Size = New System.Drawing.Size(8, 16)
        Me.Dollar8.TabIndex = 32
        Me.Dollar8.Text = "$"
        '
        'lblCol3
        '
        Me.lblCol3.BackColor = System.Drawing.SystemColors.Control
        Me.lblCol3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCol3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCol3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCol3.Location = New System.Drawing.Point(368, 224)
        Me.lblCol3.Name = "lblCol3"
        Me.lblCol3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCol3.Size = New System.Drawing.Size(112, 40)
        Me.lblCol3.TabIndex = 7
        Me.lblCol3.Text = "Avg value of benefits per hour"
        Me.lblCol3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Dollar9
        '
        Me.Dollar9.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar9.Location = New System.Drawing.Point(376, 264)
        Me.Dollar9.Name = "Dollar9"
        Me.Dollar9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar9.Size = New System.Drawing.Size(8, 16)
        Me.Dollar9.TabIndex = 13
        Me.Dollar9.Text = "$"
        '
        'Dollar10
        '
        Me.Dollar10.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar10.Location = New System.Drawing.Point(376, 296)
        Me.Dollar10.Name = "Dollar10"
        Me.Dollar10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar10.Size = New System.Drawing.Size(8, 16)
        Me.Dollar10.TabIndex = 20
        Me.Dollar10.Text = "$"
        '
        'Dollar11
        '
        Me.Dollar11.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar11.Location = New System.Drawing.Point(376, 328)
        Me.Dollar11.Name = "Dollar11"
        Me.Dollar11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar11.Size = New System.Drawing.Size(8, 16)
        Me.Dollar11.TabIndex = 27
        Me.Dollar11.Text = "$"
        '
        'Dollar12
        '
        Me.Dollar12.BackColor = System.Drawing.SystemColors.Control
        Me.Dollar12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Dollar12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dollar12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Dollar12.Location = New System.Drawing.Point(376, 360)
        Me.Dollar12.Name = "Dollar12"
        Me.Dollar12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dollar12.Size = New System.Drawing.Size(8, 16)
        Me.Dollar12.TabIndex = 34
        Me.Dollar12.Text = "$"
        '
        'lblHeading2
        '
        Me.lblHeading2.BackColor = System.Drawing.SystemColors.Control
        Me.lblHeading2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHeading2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHeading2.Location = New System.Drawing.Point(144, 200)
        Me.lblHeading2.Name = "lblHeading2"
        Me.lblHeading2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHeading2.Size = New System.Drawing.Size(112, 16)
        Me.lblHeading2.TabIndex = 3
        Me.lblHeading2.Text = "NO BENEFITS    "
        Me.lblHeading2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeading3
        '
        Me.lblHeading3.BackColor = System.Drawing.SystemColors.Control
        Me.lblHeading3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHeading3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHeading3.Location = New System.Drawing.Point(272, 200)
        Me.lblHeading3.Name = "lblHeading3"
        Me.lblHeading3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHeading3.Size = New System.Drawing.Size(208, 16)
        Me.lblHeading3.TabIndex = 4
        Me.lblHeading3.Text = "BENEFITS                "
        Me.lblHeading3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeading1
        '
        Me.lblHeading1.BackColor = System.Drawing.SystemColors.Control
        Me.lblHeading1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHeading1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHeading1.Location = New System.Drawing.Point(8, 200)
        Me.lblHeading1.Name = "lblHeading1"
        Me.lblHeading1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHeading1.Size = New System.Drawing.Size(136, 16)
        Me.lblHeading1.TabIndex = 2
        Me.lblHeading1.Text = "EMPLOYEES WITH:"
        '
        'framePercentBenefits
        '
        Me.framePercentBenefits.BackColor = System.Drawing.SystemColors.Control
        Me.framePercentBenefits.Controls.Add(Me.btnHelpPctBens)
        Me.framePercentBenefits.Controls.Add(Me.txtPBReportCount1)
        Me.framePercentBenefits.Controls.Add(Me.txtPBReportCount2)
        Me.framePercentBenefits.Controls.Add(Me.txtPBReportCount3)
        Me.framePercentBenefits.Controls.Add(Me.txtPBReportCount4)
        Me.framePercentBenefits.Controls.Add(Me.lstPBOption)
        Me.framePercentBenefits.Controls.Add(Me.lblPBDirections)
        Me.framePercentBenefits.Controls.Add(Me.lblPBReportCount1)
        Me.framePercentBenefits.Controls.Add(Me.lblPBReportCount2)
        Me.framePercentBenefits.Controls.Add(Me.lblPBReportCount3)
        Me.framePercentBenefits.Controls.Add(Me.lblPBReportCount4)
        Me.framePercentBenefits.Controls.Add(Me.Percent1)
        Me.framePercentBenefits.Controls.Add(Me.Percent2)
        Me.framePercentBenefits.Controls.Add(Me.Percent3)
        Me.framePercentBenefits.Controls.Add(Me.Percent4)
        Me.framePercentBenefits.Controls.Add(Me.lblPercentBenefits)
        Me.framePercentBenefits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePercentBenefits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.framePercentBenefits.Location = New System.Drawing.Point(512, 80)
        Me.framePercentBenefits.Name = "framePercentBenefits"
        Me.framePercentBenefits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePercentBenefits.Size = New System.Drawing.Size(304, 376)
        Me.framePercentBenefits.TabIndex = 2
        Me.framePercentBenefits.TabStop = False
        Me.framePercentBenefits.Text = "Percent Receiving Benefits"
        '
        'btnHelpPctBens
        '
        Me.btnHelpPctBens.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelpPctBens.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnHelpPctBens.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpPctBens.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnHelpPctBens.Location = New System.Drawing.Point(176, 200)
        Me.btnHelpPctBens.Name = "btnHelpPctBens"
        Me.btnHelpPctBens.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnHelpPctBens.Size = New System.Drawing.Size(24, 24)
        Me.btnHelpPctBens.TabIndex = 39
        Me.btnHelpPctBens.Text = "?"
        '
        'txtPBReportCount1
        '
        Me.txtPBReportCount1.AcceptsReturn = True
        Me.txtPBReportCount1.AutoSize = False
        Me.txtPBReportCount1.BackColor = System.Drawing.SystemColors.Window
        Me.txtPBReportCount1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBReportCount1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPBReportCount1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPBReportCount1.Location = New System.Drawing.Point(224, 232)
        Me.txtPBReportCount1.MaxLength = 0
        Me.txtPBReportCount1.Name = "txtPBReportCount1"
        Me.txtPBReportCount1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPBReportCount1.Size = New System.Drawing.Size(48, 24)
        Me.txtPBReportCount1.TabIndex = 1
        Me.txtPBReportCount1.Text = "0"
        '
        'txtPBReportCount2
        '
        Me.txtPBReportCount2.AcceptsReturn = True
        Me.txtPBReportCount2.AutoSize = False
        Me.txtPBReportCount2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPBReportCount2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBReportCount2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPBReportCount2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPBReportCount2.Location = New System.Drawing.Point(224, 264)
        Me.txtPBReportCount2.MaxLength = 0
        Me.txtPBReportCount2.Name = "txtPBReportCount2"
        Me.txtPBReportCount2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPBReportCount2.Size = New System.Drawing.Size(48, 24)
        Me.txtPBReportCount2.TabIndex = 2
        Me.txtPBReportCount2.Text = "0"
        '
        'txtPBReportCount3
        '
        Me.txtPBReportCount3.AcceptsReturn = True
        Me.txtPBReportCount3.AutoSize = False
        Me.txtPBReportCount3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPBReportCount3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBReportCount3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPBReportCount3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPBReportCount3.Location = New System.Drawing.Point(224, 296)
        Me.txtPBReportCount3.MaxLength = 0
        Me.txtPBReportCount3.Name = "txtPBReportCount3"
        Me.txtPBReportCount3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPBReportCount3.Size = New System.Drawing.Size(48, 24)
        Me.txtPBReportCount3.TabIndex = 3
        Me.txtPBReportCount3.Text = "0"
        '
        'txtPBReportCount4
        '
        Me.txtPBReportCount4.AcceptsReturn = True
        Me.txtPBReportCount4.AutoSize = False
        Me.txtPBReportCount4.BackColor = System.Drawing.SystemColors.Window
        Me.txtPBReportCount4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPBReportCount4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPBReportCount4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPBReportCount4.Location = New System.Drawing.Point(224, 328)
        Me.txtPBReportCount4.MaxLength = 0
        Me.txtPBReportCount4.Name = "txtPBReportCount4"
        Me.txtPBReportCount4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPBReportCount4.Size = New System.Drawing.Size(48, 24)
        Me.txtPBReportCount4.TabIndex = 4
        Me.txtPBReportCount4.Text = "0"
        '
        'lstPBOption
        '
        Me.lstPBOption.BackColor = System.Drawing.SystemColors.Window
        Me.lstPBOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPBOption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPBOption.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPBOption.ItemHeight = 16
        Me.lstPBOption.Location = New System.Drawing.Point(16, 96)
        Me.lstPBOption.Name = "lstPBOption"
        Me.lstPBOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPBOption.Size = New System.Drawing.Size(281, 84)
        Me.lstPBOption.TabIndex = 0
        '
        'lblPBDirections
        '
        Me.lblPBDirections.BackColor = System.Drawing.SystemColors.Control
        Me.lblPBDirections.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPBDirections.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBDirections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPBDirections.Location = New System.Drawing.Point(16, 24)
        Me.lblPBDirections.Name = "lblPBDirections"
        Me.lblPBDirections.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPBDirections.Size = New System.Drawing.Size(280, 64)
        Me.lblPBDirections.TabIndex = 0
        Me.lblPBDirections.Text = "Select the most detailed category for which you have an estimate of the percent o" & _
            "f employees in your company that receive benefits:"
        '
        'lblPBReportCount1
        '
        Me.lblPBReportCount1.BackColor = System.Drawing.SystemColors.Control
        Me.lblPBReportCount1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPBReportCount1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBReportCount1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPBReportCount1.Location = New System.Drawing.Point(32, 240)
        Me.lblPBReportCount1.Name = "lblPBReportCount1"
        Me.lblPBReportCount1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPBReportCount1.Size = New System.Drawing.Size(192, 16)
        Me.lblPBReportCount1.TabIndex = 3
        Me.lblPBReportCount1.Text = "Total"
        '
        'lblPBReportCount2
        '
        Me.lblPBReportCount2.BackColor = System.Drawing.SystemColors.Control
        Me.lblPBReportCount2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPBReportCount2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBReportCount2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPBReportCount2.Location = New System.Drawing.Point(32, 272)
        Me.lblPBReportCount2.Name = "lblPBReportCount2"
        Me.lblPBReportCount2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPBReportCount2.Size = New System.Drawing.Size(192, 16)
        Me.lblPBReportCount2.TabIndex = 6
        Me.lblPBReportCount2.Text = "ReportCount2"
        '
        'lblPBReportCount3
        '
        Me.lblPBReportCount3.BackColor = System.Drawing.SystemColors.Control
        Me.lblPBReportCount3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPBReportCount3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBReportCount3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPBReportCount3.Location = New System.Drawing.Point(32, 304)
        Me.lblPBReportCount3.Name = "lblPBReportCount3"
        Me.lblPBReportCount3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPBReportCount3.Size = New System.Drawing.Size(192, 16)
        Me.lblPBReportCount3.TabIndex = 9
        Me.lblPBReportCount3.Text = "ReportCount3"
        '
        'lblPBReportCount4
        '
        Me.lblPBReportCount4.BackColor = System.Drawing.SystemColors.Control
        Me.lblPBReportCount4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPBReportCount4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPBReportCount4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPBReportCount4.Location = New System.Drawing.Point(32, 336)
        Me.lblPBReportCount4.Name = "lblPBReportCount4"
        Me.lblPBReportCount4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPBReportCount4.Size = New System.Drawing.Size(192, 16)
        Me.lblPBReportCount4.TabIndex = 12
        Me.lblPBReportCount4.Text = "ReportCount4"
        '
        'Percent1
        '
        Me.Percent1.BackColor = System.Drawing.SystemColors.Control
        Me.Percent1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Percent1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Percent1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Percent1.Location = New System.Drawing.Point(272, 240)
        Me.Percent1.Name = "Percent1"
        Me.Percent1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Percent1.Size = New System.Drawing.Size(16, 16)
        Me.Percent1.TabIndex = 5
        Me.Percent1.Text = "%"
        '
        'Percent2
        '
        Me.Percent2.BackColor = System.Drawing.SystemColors.Control
        Me.Percent2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Percent2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Percent2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Percent2.Location = New System.Drawing.Point(272, 272)
        Me.Percent2.Name = "Percent2"
        Me.Percent2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Percent2.Size = New System.Drawing.Size(16, 16)
        Me.Percent2.TabIndex = 8
        Me.Percent2.Text = "%"
        '
        'Percent3
        '
        Me.Percent3.BackColor = System.Drawing.SystemColors.Control
        Me.Percent3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Percent3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Percent3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Percent3.Location = New System.Drawing.Point(272, 304)
        Me.Percent3.Name = "Percent3"
        Me.Percent3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Percent3.Size = New System.Drawing.Size(16, 16)
        Me.Percent3.TabIndex = 11
        Me.Percent3.Text = "%"
        '
        'Percent4
        '
        Me.Percent4.BackColor = System.Drawing.SystemColors.Control
        Me.Percent4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Percent4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Percent4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Percent4.Location = New System.Drawing.Point(272, 336)
        Me.Percent4.Name = "Percent4"
        Me.Percent4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Percent4.Size = New System.Drawing.Size(16, 16)
        Me.Percent4.TabIndex = 14
        Me.Percent4.Text = "%"
        '
        'lblPercentBenefits
        '
        Me.lblPercentBenefits.BackColor = System.Drawing.SystemColors.Control
        Me.lblPercentBenefits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPercentBenefits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentBenefits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPercentBenefits.Location = New System.Drawing.Point(208, 192)
        Me.lblPercentBenefits.Name = "lblPercentBenefits"
        Me.lblPercentBenefits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPercentBenefits.Size = New System.Drawing.Size(80, 29)
        Me.lblPercentBenefits.TabIndex = 2
        Me.lblPercentBenefits.Text = "Percent w/ benefits"
        Me.lblPercentBenefits.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblIntro
        '
        Me.lblIntro.BackColor = System.Drawing.SystemColors.Control
        Me.lblIntro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIntro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIntro.Location = New System.Drawing.Point(16, 8)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIntro.Size = New System.Drawing.Size(800, 64)
        Me.lblIntro.TabIndex = 0
        Me.lblIntro.Text = "In order to estimate the cost of increased absenteeism due to obesity, this calcu" & _
            "lator needs information on the wages and benefits earned by your employees.  We " & _
            "allow different wage information to be input for employees that receive health a" & _
            "nd other benefits and those that do not.  You will also need to specify the perc" & _
            "ent of your employees that receive health and other benefits; those values will " & _
            "be applied to both the cost of absenteeism and medical care."
        '
        'frmWageBen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(826, 583)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.frameHourlyWages)
        Me.Controls.Add(Me.framePercentBenefits)
        Me.Controls.Add(Me.lblIntro)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 21)
        Me.Name = "frmWageBen"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hourly wages & benefits for employees in your company"
        Me.frameHourlyWages.ResumeLayout(False)
        Me.pnlBenefitsMult.ResumeLayout(False)
        Me.framePercentBenefits.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents btnCancel As System.Windows.Forms.Button
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents btnBack As System.Windows.Forms.Button
    Public WithEvents txtHWReportCount1a As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount2a As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount3a As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount4a As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount1b As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount2b As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount3b As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount4b As System.Windows.Forms.TextBox
    Public WithEvents lstHWOption As System.Windows.Forms.ListBox
    Public WithEvents txtHWReportCount1c As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount2c As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount3c As System.Windows.Forms.TextBox
    Public WithEvents txtHWReportCount4c As System.Windows.Forms.TextBox
    Public WithEvents lblHWDirections As System.Windows.Forms.Label
    Public WithEvents lblHWReportCount1 As System.Windows.Forms.Label
    Public WithEvents lblHWReportCount2 As System.Windows.Forms.Label
    Public WithEvents lblHWReportCount3 As System.Windows.Forms.Label
    Public WithEvents lblHWReportCount4 As System.Windows.Forms.Label
    Public WithEvents Dollar1 As System.Windows.Forms.Label
    Public WithEvents Dollar2 As System.Windows.Forms.Label
    Public WithEvents Dollar3 As System.Windows.Forms.Label
    Public WithEvents Dollar4 As System.Windows.Forms.Label
    Public WithEvents lblCol1 As System.Windows.Forms.Label
    Public WithEvents lblCol2 As System.Windows.Forms.Label
    Public WithEvents Dollar5 As System.Windows.Forms.Label
    Public WithEvents Dollar6 As System.Windows.Forms.Label
    Public WithEvents Dollar7 As System.Windows.Forms.Label
    Public WithEvents Dollar8 As System.Windows.Forms.Label
    Public WithEvents lblCol3 As System.Windows.Forms.Label
    Public WithEvents Dollar9 As System.Windows.Forms.Label
    Public WithEvents Dollar10 As System.Windows.Forms.Label
    Public WithEvents Dollar11 As System.Windows.Forms.Label
    Public WithEvents Dollar12 As System.Windows.Forms.Label
    Public WithEvents lblHeading2 As System.Windows.Forms.Label
    Public WithEvents lblHeading3 As System.Windows.Forms.Label
    Public WithEvents lblHeading1 As System.Windows.Forms.Label
    Public WithEvents frameHourlyWages As System.Windows.Forms.GroupBox
    Public WithEvents txtPBReportCount1 As System.Windows.Forms.TextBox
    Public WithEvents txtPBReportCount2 As System.Windows.Forms.TextBox
    Public WithEvents txtPBReportCount3 As System.Windows.Forms.TextBox
    Public WithEvents txtPBReportCount4 As System.Windows.Forms.TextBox
    Public WithEvents lstPBOption As System.Windows.Forms.ListBox
    Public WithEvents lblPBDirections As System.Windows.Forms.Label
    Public WithEvents lblPBReportCount1 As System.Windows.Forms.Label
    Public WithEvents lblPBReportCount2 As System.Windows.Forms.Label
    Public WithEvents lblPBReportCount3 As System.Windows.Forms.Label
    Public WithEvents lblPBReportCount4 As System.Windows.Forms.Label
    Public WithEvents Percent1 As System.Windows.Forms.Label
    Public WithEvents Percent2 As System.Windows.Forms.Label
    Public WithEvents Percent3 As System.Windows.Forms.Label
    Public WithEvents Percent4 As System.Windows.Forms.Label
    Public WithEvents lblPercentBenefits As System.Windows.Forms.Label
    Public WithEvents framePercentBenefits As System.Windows.Forms.GroupBox
    Public WithEvents lblIntro As System.Windows.Forms.Label
    Friend WithEvents pnlBenefitsMult As System.Windows.Forms.Panel
    Public WithEvents txtBenefitsMult As System.Windows.Forms.TextBox
    Public WithEvents btnBenMultHelp As System.Windows.Forms.Button
    Public WithEvents lblBenPercent As System.Windows.Forms.Label
    Public WithEvents lblBenefitsMult As System.Windows.Forms.Label
    Public WithEvents btnHelpWageNums As System.Windows.Forms.Button
    Public WithEvents btnHelpPctBens As System.Windows.Forms.Button
#End Region
End Class
