Partial Class frmCounts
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
    <System.Diagnostics.DebuggerStepThrough()> _
 Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCounts))
        Me.frameObeseCount = New System.Windows.Forms.GroupBox
        Me.lblBMI = New System.Windows.Forms.Label
        Me.lblTitleTop_OW = New System.Windows.Forms.Label
        Me.lblTitleTop_Ob = New System.Windows.Forms.Label
        Me.txtOCCount_OW_4 = New System.Windows.Forms.TextBox
        Me.txtOCCount_OW_3 = New System.Windows.Forms.TextBox
        Me.txtOCCount_OW_2 = New System.Windows.Forms.TextBox
        Me.txtOCCount_OW_1 = New System.Windows.Forms.TextBox
        Me.lblTitle_OW = New System.Windows.Forms.Label
        Me.txtOCCount_Ob3_4 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob3_3 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob3_2 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob3_1 = New System.Windows.Forms.TextBox
        Me.lblTitle_Ob3 = New System.Windows.Forms.Label
        Me.txtOCCount_Ob2_4 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob2_3 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob2_2 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob2_1 = New System.Windows.Forms.TextBox
        Me.framePrevSource = New System.Windows.Forms.GroupBox
        Me.optbtnIndustry = New System.Windows.Forms.RadioButton
        Me.optbtnState = New System.Windows.Forms.RadioButton
        Me.lblPrev = New System.Windows.Forms.Label
        Me.txtOCCount_Ob1_4 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob1_3 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob1_2 = New System.Windows.Forms.TextBox
        Me.txtOCCount_Ob1_1 = New System.Windows.Forms.TextBox
        Me.lstOCOption = New System.Windows.Forms.ListBox
        Me.lblOCDirections = New System.Windows.Forms.Label
        Me.lblOCCount4 = New System.Windows.Forms.Label
        Me.lblOCCount3 = New System.Windows.Forms.Label
        Me.lblOCCount2 = New System.Windows.Forms.Label
        Me.lblOCCount1 = New System.Windows.Forms.Label
        Me.lblOCnote = New System.Windows.Forms.Label
        Me.lblTitle_Ob2 = New System.Windows.Forms.Label
        Me.lblTitle_Ob1 = New System.Windows.Forms.Label
        Me.frameEmpCountEmpty = New System.Windows.Forms.GroupBox
        Me.txtECCountEmpty = New System.Windows.Forms.TextBox
        Me.lblECCountEmpty = New System.Windows.Forms.Label
        Me.lblEmptyNote = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.frameEmpCount = New System.Windows.Forms.GroupBox
        Me.txtECCount4 = New System.Windows.Forms.TextBox
        Me.txtECCount3 = New System.Windows.Forms.TextBox
        Me.txtECCount2 = New System.Windows.Forms.TextBox
        Me.txtECCount1 = New System.Windows.Forms.TextBox
        Me.lstECOption = New System.Windows.Forms.ListBox
        Me.lblECDirections = New System.Windows.Forms.Label
        Me.lblECCount4 = New System.Windows.Forms.Label
        Me.lblECCount3 = New System.Windows.Forms.Label
        Me.lblECCount2 = New System.Windows.Forms.Label
        Me.lblECCount1 = New System.Windows.Forms.Label
        Me.lblECnote = New System.Windows.Forms.Label
        Me.lblIntro = New System.Windows.Forms.Label
        Me.frameObeseCount.SuspendLayout()
        Me.framePrevSource.SuspendLayout()
        Me.frameEmpCountEmpty.SuspendLayout()
        Me.frameEmpCount.SuspendLayout()
        Me.SuspendLayout()
        '
        'frameObeseCount
        '
        Me.frameObeseCount.BackColor = System.Drawing.SystemColors.Control
        Me.frameObeseCount.Controls.Add(Me.lblBMI)
        Me.frameObeseCount.Controls.Add(Me.lblTitleTop_OW)
        Me.frameObeseCount.Controls.Add(Me.lblTitleTop_Ob)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_OW_4)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_OW_3)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_OW_2)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_OW_1)
        Me.frameObeseCount.Controls.Add(Me.lblTitle_OW)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob3_4)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob3_3)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob3_2)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob3_1)
        Me.frameObeseCount.Controls.Add(Me.lblTitle_Ob3)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob2_4)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob2_3)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob2_2)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob2_1)
        Me.frameObeseCount.Controls.Add(Me.framePrevSource)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob1_4)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob1_3)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob1_2)
        Me.frameObeseCount.Controls.Add(Me.txtOCCount_Ob1_1)
        Me.frameObeseCount.Controls.Add(Me.lstOCOption)
        Me.frameObeseCount.Controls.Add(Me.lblOCDirections)
        Me.frameObeseCount.Controls.Add(Me.lblOCCount4)
        Me.frameObeseCount.Controls.Add(Me.lblOCCount3)
        Me.frameObeseCount.Controls.Add(Me.lblOCCount2)
        Me.frameObeseCount.Controls.Add(Me.lblOCCount1)
        Me.frameObeseCount.Controls.Add(Me.lblOCnote)
        Me.frameObeseCount.Controls.Add(Me.lblTitle_Ob2)
        Me.frameObeseCount.Controls.Add(Me.lblTitle_Ob1)
        Me.frameObeseCount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameObeseCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameObeseCount.Location = New System.Drawing.Point(8, 64)
        Me.frameObeseCount.Name = "frameObeseCount"
        Me.frameObeseCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameObeseCount.Size = New System.Drawing.Size(752, 228)
        Me.frameObeseCount.TabIndex = 2
        Me.frameObeseCount.TabStop = False
        Me.frameObeseCount.Text = "Number of obese employees"
        '
        'lblBMI
        '
        Me.lblBMI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBMI.Location = New System.Drawing.Point(348, 36)
        Me.lblBMI.Name = "lblBMI"
        Me.lblBMI.Size = New System.Drawing.Size(80, 16)
        Me.lblBMI.TabIndex = 35
        Me.lblBMI.Text = "BMI"
        '
        'lblTitleTop_OW
        '
        Me.lblTitleTop_OW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleTop_OW.Location = New System.Drawing.Point(476, 16)
        Me.lblTitleTop_OW.Name = "lblTitleTop_OW"
        Me.lblTitleTop_OW.Size = New System.Drawing.Size(76, 16)
        Me.lblTitleTop_OW.TabIndex = 34
        Me.lblTitleTop_OW.Text = "Overweight"
        Me.lblTitleTop_OW.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTitleTop_Ob
        '
        Me.lblTitleTop_Ob.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleTop_Ob.Location = New System.Drawing.Point(552, 16)
        Me.lblTitleTop_Ob.Name = "lblTitleTop_Ob"
        Me.lblTitleTop_Ob.Size = New System.Drawing.Size(152, 16)
        Me.lblTitleTop_Ob.TabIndex = 33
        Me.lblTitleTop_Ob.Text = "Obese"
        Me.lblTitleTop_Ob.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtOCCount_OW_4
        '
        Me.txtOCCount_OW_4.AcceptsReturn = True
        Me.txtOCCount_OW_4.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_OW_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_OW_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_OW_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_OW_4.Location = New System.Drawing.Point(488, 124)
        Me.txtOCCount_OW_4.MaxLength = 0
        Me.txtOCCount_OW_4.Name = "txtOCCount_OW_4"
        Me.txtOCCount_OW_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_OW_4.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_OW_4.TabIndex = 13
        '
        'txtOCCount_OW_3
        '
        Me.txtOCCount_OW_3.AcceptsReturn = True
        Me.txtOCCount_OW_3.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_OW_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_OW_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_OW_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_OW_3.Location = New System.Drawing.Point(488, 100)
        Me.txtOCCount_OW_3.MaxLength = 0
        Me.txtOCCount_OW_3.Name = "txtOCCount_OW_3"
        Me.txtOCCount_OW_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_OW_3.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_OW_3.TabIndex = 9
        '
        'txtOCCount_OW_2
        '
        Me.txtOCCount_OW_2.AcceptsReturn = True
        Me.txtOCCount_OW_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_OW_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_OW_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_OW_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_OW_2.Location = New System.Drawing.Point(488, 76)
        Me.txtOCCount_OW_2.MaxLength = 0
        Me.txtOCCount_OW_2.Name = "txtOCCount_OW_2"
        Me.txtOCCount_OW_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_OW_2.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_OW_2.TabIndex = 5
        '
        'txtOCCount_OW_1
        '
        Me.txtOCCount_OW_1.AcceptsReturn = True
        Me.txtOCCount_OW_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_OW_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_OW_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_OW_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_OW_1.Location = New System.Drawing.Point(488, 52)
        Me.txtOCCount_OW_1.MaxLength = 0
        Me.txtOCCount_OW_1.Name = "txtOCCount_OW_1"
        Me.txtOCCount_OW_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_OW_1.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_OW_1.TabIndex = 1
        Me.txtOCCount_OW_1.Text = "0"
        '
        'lblTitle_OW
        '
        Me.lblTitle_OW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle_OW.Location = New System.Drawing.Point(492, 36)
        Me.lblTitle_OW.Name = "lblTitle_OW"
        Me.lblTitle_OW.Size = New System.Drawing.Size(44, 16)
        Me.lblTitle_OW.TabIndex = 0
        Me.lblTitle_OW.Text = "25-29"
        Me.lblTitle_OW.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtOCCount_Ob3_4
        '
        Me.txtOCCount_Ob3_4.AcceptsReturn = True
        Me.txtOCCount_Ob3_4.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob3_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob3_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob3_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob3_4.Location = New System.Drawing.Point(656, 124)
        Me.txtOCCount_Ob3_4.MaxLength = 0
        Me.txtOCCount_Ob3_4.Name = "txtOCCount_Ob3_4"
        Me.txtOCCount_Ob3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob3_4.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob3_4.TabIndex = 16
        '
        'txtOCCount_Ob3_3
        '
        Me.txtOCCount_Ob3_3.AcceptsReturn = True
        Me.txtOCCount_Ob3_3.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob3_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob3_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob3_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob3_3.Location = New System.Drawing.Point(656, 100)
        Me.txtOCCount_Ob3_3.MaxLength = 0
        Me.txtOCCount_Ob3_3.Name = "txtOCCount_Ob3_3"
        Me.txtOCCount_Ob3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob3_3.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob3_3.TabIndex = 12
        '
        'txtOCCount_Ob3_2
        '
        Me.txtOCCount_Ob3_2.AcceptsReturn = True
        Me.txtOCCount_Ob3_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob3_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob3_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob3_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob3_2.Location = New System.Drawing.Point(656, 76)
        Me.txtOCCount_Ob3_2.MaxLength = 0
        Me.txtOCCount_Ob3_2.Name = "txtOCCount_Ob3_2"
        Me.txtOCCount_Ob3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob3_2.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob3_2.TabIndex = 8
        '
        'txtOCCount_Ob3_1
        '
        Me.txtOCCount_Ob3_1.AcceptsReturn = True
        Me.txtOCCount_Ob3_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob3_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob3_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob3_1.Location = New System.Drawing.Point(656, 52)
        Me.txtOCCount_Ob3_1.MaxLength = 0
        Me.txtOCCount_Ob3_1.Name = "txtOCCount_Ob3_1"
        Me.txtOCCount_Ob3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob3_1.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob3_1.TabIndex = 4
        Me.txtOCCount_Ob3_1.Text = "0"
        '
        'lblTitle_Ob3
        '
        Me.lblTitle_Ob3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle_Ob3.Location = New System.Drawing.Point(656, 36)
        Me.lblTitle_Ob3.Name = "lblTitle_Ob3"
        Me.lblTitle_Ob3.Size = New System.Drawing.Size(48, 16)
        Me.lblTitle_Ob3.TabIndex = 18
        Me.lblTitle_Ob3.Text = "40+"
        Me.lblTitle_Ob3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtOCCount_Ob2_4
        '
        Me.txtOCCount_Ob2_4.AcceptsReturn = True
        Me.txtOCCount_Ob2_4.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob2_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob2_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob2_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob2_4.Location = New System.Drawing.Point(604, 124)
        Me.txtOCCount_Ob2_4.MaxLength = 0
        Me.txtOCCount_Ob2_4.Name = "txtOCCount_Ob2_4"
        Me.txtOCCount_Ob2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob2_4.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob2_4.TabIndex = 15
        '
        'txtOCCount_Ob2_3
        '
        Me.txtOCCount_Ob2_3.AcceptsReturn = True
        Me.txtOCCount_Ob2_3.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob2_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob2_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob2_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob2_3.Location = New System.Drawing.Point(604, 100)
        Me.txtOCCount_Ob2_3.MaxLength = 0
        Me.txtOCCount_Ob2_3.Name = "txtOCCount_Ob2_3"
        Me.txtOCCount_Ob2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob2_3.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob2_3.TabIndex = 11
        '
        'txtOCCount_Ob2_2
        '
        Me.txtOCCount_Ob2_2.AcceptsReturn = True
        Me.txtOCCount_Ob2_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob2_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob2_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob2_2.Location = New System.Drawing.Point(604, 76)
        Me.txtOCCount_Ob2_2.MaxLength = 0
        Me.txtOCCount_Ob2_2.Name = "txtOCCount_Ob2_2"
        Me.txtOCCount_Ob2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob2_2.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob2_2.TabIndex = 7
        '
        'txtOCCount_Ob2_1
        '
        Me.txtOCCount_Ob2_1.AcceptsReturn = True
        Me.txtOCCount_Ob2_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob2_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob2_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob2_1.Location = New System.Drawing.Point(604, 52)
        Me.txtOCCount_Ob2_1.MaxLength = 0
        Me.txtOCCount_Ob2_1.Name = "txtOCCount_Ob2_1"
        Me.txtOCCount_Ob2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob2_1.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob2_1.TabIndex = 3
        Me.txtOCCount_Ob2_1.Text = "0"
        '
        'framePrevSource
        '
        Me.framePrevSource.BackColor = System.Drawing.SystemColors.Control
        Me.framePrevSource.Controls.Add(Me.optbtnIndustry)
        Me.framePrevSource.Controls.Add(Me.optbtnState)
        Me.framePrevSource.Controls.Add(Me.lblPrev)
        Me.framePrevSource.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.framePrevSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.framePrevSource.Location = New System.Drawing.Point(344, 148)
        Me.framePrevSource.Name = "framePrevSource"
        Me.framePrevSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.framePrevSource.Size = New System.Drawing.Size(360, 52)
        Me.framePrevSource.TabIndex = 17
        Me.framePrevSource.TabStop = False
        '
        'optbtnIndustry
        '
        Me.optbtnIndustry.BackColor = System.Drawing.SystemColors.Control
        Me.optbtnIndustry.Cursor = System.Windows.Forms.Cursors.Default
        Me.optbtnIndustry.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optbtnIndustry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optbtnIndustry.Location = New System.Drawing.Point(260, 12)
        Me.optbtnIndustry.Name = "optbtnIndustry"
        Me.optbtnIndustry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optbtnIndustry.Size = New System.Drawing.Size(84, 20)
        Me.optbtnIndustry.TabIndex = 0
        Me.optbtnIndustry.TabStop = True
        Me.optbtnIndustry.Text = "Industry"
        Me.optbtnIndustry.UseVisualStyleBackColor = False
        '
        'optbtnState
        '
        Me.optbtnState.BackColor = System.Drawing.SystemColors.Control
        Me.optbtnState.Checked = True
        Me.optbtnState.Cursor = System.Windows.Forms.Cursors.Default
        Me.optbtnState.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optbtnState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optbtnState.Location = New System.Drawing.Point(260, 29)
        Me.optbtnState.Name = "optbtnState"
        Me.optbtnState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optbtnState.Size = New System.Drawing.Size(60, 19)
        Me.optbtnState.TabIndex = 1
        Me.optbtnState.TabStop = True
        Me.optbtnState.Text = "State"
        Me.optbtnState.UseVisualStyleBackColor = False
        '
        'lblPrev
        '
        Me.lblPrev.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrev.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPrev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrev.Location = New System.Drawing.Point(12, 16)
        Me.lblPrev.Name = "lblPrev"
        Me.lblPrev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPrev.Size = New System.Drawing.Size(232, 32)
        Me.lblPrev.TabIndex = 0
        Me.lblPrev.Text = "Apply obesity prevalence value based on averages across my company's:"
        '
        'txtOCCount_Ob1_4
        '
        Me.txtOCCount_Ob1_4.AcceptsReturn = True
        Me.txtOCCount_Ob1_4.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob1_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob1_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob1_4.Location = New System.Drawing.Point(552, 124)
        Me.txtOCCount_Ob1_4.MaxLength = 0
        Me.txtOCCount_Ob1_4.Name = "txtOCCount_Ob1_4"
        Me.txtOCCount_Ob1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob1_4.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob1_4.TabIndex = 14
        '
        'txtOCCount_Ob1_3
        '
        Me.txtOCCount_Ob1_3.AcceptsReturn = True
        Me.txtOCCount_Ob1_3.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob1_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob1_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob1_3.Location = New System.Drawing.Point(552, 100)
        Me.txtOCCount_Ob1_3.MaxLength = 0
        Me.txtOCCount_Ob1_3.Name = "txtOCCount_Ob1_3"
        Me.txtOCCount_Ob1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob1_3.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob1_3.TabIndex = 10
        '
        'txtOCCount_Ob1_2
        '
        Me.txtOCCount_Ob1_2.AcceptsReturn = True
        Me.txtOCCount_Ob1_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob1_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob1_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob1_2.Location = New System.Drawing.Point(552, 76)
        Me.txtOCCount_Ob1_2.MaxLength = 0
        Me.txtOCCount_Ob1_2.Name = "txtOCCount_Ob1_2"
        Me.txtOCCount_Ob1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob1_2.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob1_2.TabIndex = 6
        '
        'txtOCCount_Ob1_1
        '
        Me.txtOCCount_Ob1_1.AcceptsReturn = True
        Me.txtOCCount_Ob1_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtOCCount_Ob1_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOCCount_Ob1_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCCount_Ob1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOCCount_Ob1_1.Location = New System.Drawing.Point(552, 52)
        Me.txtOCCount_Ob1_1.MaxLength = 0
        Me.txtOCCount_Ob1_1.Name = "txtOCCount_Ob1_1"
        Me.txtOCCount_Ob1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOCCount_Ob1_1.Size = New System.Drawing.Size(48, 22)
        Me.txtOCCount_Ob1_1.TabIndex = 2
        Me.txtOCCount_Ob1_1.Text = "0"
        '
        'lstOCOption
        '
        Me.lstOCOption.BackColor = System.Drawing.SystemColors.Window
        Me.lstOCOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstOCOption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstOCOption.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstOCOption.ItemHeight = 16
        Me.lstOCOption.Location = New System.Drawing.Point(12, 72)
        Me.lstOCOption.Name = "lstOCOption"
        Me.lstOCOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstOCOption.Size = New System.Drawing.Size(292, 84)
        Me.lstOCOption.TabIndex = 0
        '
        'lblOCDirections
        '
        Me.lblOCDirections.BackColor = System.Drawing.SystemColors.Control
        Me.lblOCDirections.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOCDirections.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOCDirections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOCDirections.Location = New System.Drawing.Point(12, 20)
        Me.lblOCDirections.Name = "lblOCDirections"
        Me.lblOCDirections.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOCDirections.Size = New System.Drawing.Size(300, 48)
        Me.lblOCDirections.TabIndex = 0
        Me.lblOCDirections.Text = "Select the most detailed category for which you have an estimate of the number of" & _
            " obese and overweight employees in your company:"
        '
        'lblOCCount4
        '
        Me.lblOCCount4.BackColor = System.Drawing.SystemColors.Control
        Me.lblOCCount4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOCCount4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOCCount4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOCCount4.Location = New System.Drawing.Point(348, 128)
        Me.lblOCCount4.Name = "lblOCCount4"
        Me.lblOCCount4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOCCount4.Size = New System.Drawing.Size(136, 16)
        Me.lblOCCount4.TabIndex = 13
        Me.lblOCCount4.Text = "ReportCount4"
        '
        'lblOCCount3
        '
        Me.lblOCCount3.BackColor = System.Drawing.SystemColors.Control
        Me.lblOCCount3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOCCount3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOCCount3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOCCount3.Location = New System.Drawing.Point(348, 104)
        Me.lblOCCount3.Name = "lblOCCount3"
        Me.lblOCCount3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOCCount3.Size = New System.Drawing.Size(136, 16)
        Me.lblOCCount3.TabIndex = 10
        Me.lblOCCount3.Text = "ReportCount3"
        '
        'lblOCCount2
        '
        Me.lblOCCount2.BackColor = System.Drawing.SystemColors.Control
        Me.lblOCCount2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOCCount2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOCCount2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOCCount2.Location = New System.Drawing.Point(348, 80)
        Me.lblOCCount2.Name = "lblOCCount2"
        Me.lblOCCount2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOCCount2.Size = New System.Drawing.Size(136, 16)
        Me.lblOCCount2.TabIndex = 7
        Me.lblOCCount2.Text = "ReportCount2"
        '
        'lblOCCount1
        '
        Me.lblOCCount1.BackColor = System.Drawing.SystemColors.Control
        Me.lblOCCount1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOCCount1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOCCount1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOCCount1.Location = New System.Drawing.Point(348, 56)
        Me.lblOCCount1.Name = "lblOCCount1"
        Me.lblOCCount1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOCCount1.Size = New System.Drawing.Size(136, 16)
        Me.lblOCCount1.TabIndex = 4
        Me.lblOCCount1.Text = "Total"
        '
        'lblOCnote
        '
        Me.lblOCnote.BackColor = System.Drawing.SystemColors.Control
        Me.lblOCnote.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOCnote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOCnote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOCnote.Location = New System.Drawing.Point(16, 160)
        Me.lblOCnote.Name = "lblOCnote"
        Me.lblOCnote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOCnote.Size = New System.Drawing.Size(320, 64)
        Me.lblOCnote.TabIndex = 16
        Me.lblOCnote.Text = "If you select ""Don't Know"", the number of obese employees is estimated based on t" & _
            "he total number of employees and an average obesity prevalence over either your " & _
            "industry or your state."
        '
        'lblTitle_Ob2
        '
        Me.lblTitle_Ob2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle_Ob2.Location = New System.Drawing.Point(604, 36)
        Me.lblTitle_Ob2.Name = "lblTitle_Ob2"
        Me.lblTitle_Ob2.Size = New System.Drawing.Size(48, 16)
        Me.lblTitle_Ob2.TabIndex = 3
        Me.lblTitle_Ob2.Text = "35-39"
        Me.lblTitle_Ob2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTitle_Ob1
        '
        Me.lblTitle_Ob1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle_Ob1.Location = New System.Drawing.Point(552, 36)
        Me.lblTitle_Ob1.Name = "lblTitle_Ob1"
        Me.lblTitle_Ob1.Size = New System.Drawing.Size(48, 16)
        Me.lblTitle_Ob1.TabIndex = 2
        Me.lblTitle_Ob1.Text = "30-34"
        Me.lblTitle_Ob1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frameEmpCountEmpty
        '
        Me.frameEmpCountEmpty.BackColor = System.Drawing.SystemColors.Control
        Me.frameEmpCountEmpty.Controls.Add(Me.txtECCountEmpty)
        Me.frameEmpCountEmpty.Controls.Add(Me.lblECCountEmpty)
        Me.frameEmpCountEmpty.Controls.Add(Me.lblEmptyNote)
        Me.frameEmpCountEmpty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameEmpCountEmpty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameEmpCountEmpty.Location = New System.Drawing.Point(8, 448)
        Me.frameEmpCountEmpty.Name = "frameEmpCountEmpty"
        Me.frameEmpCountEmpty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameEmpCountEmpty.Size = New System.Drawing.Size(752, 104)
        Me.frameEmpCountEmpty.TabIndex = 4
        Me.frameEmpCountEmpty.TabStop = False
        Me.frameEmpCountEmpty.Text = "Total number of employees"
        '
        'txtECCountEmpty
        '
        Me.txtECCountEmpty.AcceptsReturn = True
        Me.txtECCountEmpty.BackColor = System.Drawing.SystemColors.Window
        Me.txtECCountEmpty.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtECCountEmpty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtECCountEmpty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtECCountEmpty.Location = New System.Drawing.Point(160, 48)
        Me.txtECCountEmpty.MaxLength = 0
        Me.txtECCountEmpty.Name = "txtECCountEmpty"
        Me.txtECCountEmpty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtECCountEmpty.Size = New System.Drawing.Size(88, 22)
        Me.txtECCountEmpty.TabIndex = 0
        Me.txtECCountEmpty.Text = "0"
        '
        'lblECCountEmpty
        '
        Me.lblECCountEmpty.BackColor = System.Drawing.SystemColors.Control
        Me.lblECCountEmpty.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblECCountEmpty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblECCountEmpty.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblECCountEmpty.Location = New System.Drawing.Point(12, 44)
        Me.lblECCountEmpty.Name = "lblECCountEmpty"
        Me.lblECCountEmpty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblECCountEmpty.Size = New System.Drawing.Size(136, 32)
        Me.lblECCountEmpty.TabIndex = 0
        Me.lblECCountEmpty.Text = "Enter the total number of employees in your company:"
        '
        'lblEmptyNote
        '
        Me.lblEmptyNote.BackColor = System.Drawing.SystemColors.Control
        Me.lblEmptyNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmptyNote.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmptyNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmptyNote.Location = New System.Drawing.Point(264, 20)
        Me.lblEmptyNote.Name = "lblEmptyNote"
        Me.lblEmptyNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmptyNote.Size = New System.Drawing.Size(476, 80)
        Me.lblEmptyNote.TabIndex = 2
        Me.lblEmptyNote.Text = resources.GetString("lblEmptyNote.Text")
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(462, 560)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCancel.Size = New System.Drawing.Size(136, 28)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Return to Main"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSave.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSave.Location = New System.Drawing.Point(174, 560)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSave.Size = New System.Drawing.Size(136, 28)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Continue"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnBack.BackColor = System.Drawing.SystemColors.Control
        Me.btnBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBack.Location = New System.Drawing.Point(318, 560)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnBack.Size = New System.Drawing.Size(136, 28)
        Me.btnBack.TabIndex = 6
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'frameEmpCount
        '
        Me.frameEmpCount.BackColor = System.Drawing.SystemColors.Control
        Me.frameEmpCount.Controls.Add(Me.txtECCount4)
        Me.frameEmpCount.Controls.Add(Me.txtECCount3)
        Me.frameEmpCount.Controls.Add(Me.txtECCount2)
        Me.frameEmpCount.Controls.Add(Me.txtECCount1)
        Me.frameEmpCount.Controls.Add(Me.lstECOption)
        Me.frameEmpCount.Controls.Add(Me.lblECDirections)
        Me.frameEmpCount.Controls.Add(Me.lblECCount4)
        Me.frameEmpCount.Controls.Add(Me.lblECCount3)
        Me.frameEmpCount.Controls.Add(Me.lblECCount2)
        Me.frameEmpCount.Controls.Add(Me.lblECCount1)
        Me.frameEmpCount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameEmpCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frameEmpCount.Location = New System.Drawing.Point(8, 300)
        Me.frameEmpCount.Name = "frameEmpCount"
        Me.frameEmpCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frameEmpCount.Size = New System.Drawing.Size(752, 144)
        Me.frameEmpCount.TabIndex = 3
        Me.frameEmpCount.TabStop = False
        Me.frameEmpCount.Text = "Total number of employees"
        '
        'txtECCount4
        '
        Me.txtECCount4.AcceptsReturn = True
        Me.txtECCount4.BackColor = System.Drawing.SystemColors.Window
        Me.txtECCount4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtECCount4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtECCount4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtECCount4.Location = New System.Drawing.Point(492, 100)
        Me.txtECCount4.MaxLength = 0
        Me.txtECCount4.Name = "txtECCount4"
        Me.txtECCount4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtECCount4.Size = New System.Drawing.Size(76, 22)
        Me.txtECCount4.TabIndex = 4
        '
        'txtECCount3
        '
        Me.txtECCount3.AcceptsReturn = True
        Me.txtECCount3.BackColor = System.Drawing.SystemColors.Window
        Me.txtECCount3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtECCount3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtECCount3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtECCount3.Location = New System.Drawing.Point(492, 76)
        Me.txtECCount3.MaxLength = 0
        Me.txtECCount3.Name = "txtECCount3"
        Me.txtECCount3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtECCount3.Size = New System.Drawing.Size(76, 22)
        Me.txtECCount3.TabIndex = 3
        '
        'txtECCount2
        '
        Me.txtECCount2.AcceptsReturn = True
        Me.txtECCount2.BackColor = System.Drawing.SystemColors.Window
        Me.txtECCount2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtECCount2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtECCount2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtECCount2.Location = New System.Drawing.Point(492, 52)
        Me.txtECCount2.MaxLength = 0
        Me.txtECCount2.Name = "txtECCount2"
        Me.txtECCount2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtECCount2.Size = New System.Drawing.Size(76, 22)
        Me.txtECCount2.TabIndex = 2
        '
        'txtECCount1
        '
        Me.txtECCount1.AcceptsReturn = True
        Me.txtECCount1.BackColor = System.Drawing.SystemColors.Window
        Me.txtECCount1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtECCount1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtECCount1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtECCount1.Location = New System.Drawing.Point(492, 28)
        Me.txtECCount1.MaxLength = 0
        Me.txtECCount1.Name = "txtECCount1"
        Me.txtECCount1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtECCount1.Size = New System.Drawing.Size(76, 22)
        Me.txtECCount1.TabIndex = 1
        '
        'lstECOption
        '
        Me.lstECOption.BackColor = System.Drawing.SystemColors.Window
        Me.lstECOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstECOption.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstECOption.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstECOption.ItemHeight = 16
        Me.lstECOption.Location = New System.Drawing.Point(12, 68)
        Me.lstECOption.Name = "lstECOption"
        Me.lstECOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstECOption.Size = New System.Drawing.Size(320, 68)
        Me.lstECOption.TabIndex = 0
        '
        'lblECDirections
        '
        Me.lblECDirections.BackColor = System.Drawing.SystemColors.Control
        Me.lblECDirections.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblECDirections.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblECDirections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblECDirections.Location = New System.Drawing.Point(12, 24)
        Me.lblECDirections.Name = "lblECDirections"
        Me.lblECDirections.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblECDirections.Size = New System.Drawing.Size(338, 40)
        Me.lblECDirections.TabIndex = 0
        Me.lblECDirections.Text = "Select the most detailed category for which you have an estimate of the number of" & _
            " employees in your company:"
        '
        'lblECCount4
        '
        Me.lblECCount4.BackColor = System.Drawing.SystemColors.Control
        Me.lblECCount4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblECCount4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblECCount4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblECCount4.Location = New System.Drawing.Point(348, 104)
        Me.lblECCount4.Name = "lblECCount4"
        Me.lblECCount4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblECCount4.Size = New System.Drawing.Size(144, 16)
        Me.lblECCount4.TabIndex = 8
        Me.lblECCount4.Text = "ReportCount4"
        '
        'lblECCount3
        '
        Me.lblECCount3.BackColor = System.Drawing.SystemColors.Control
        Me.lblECCount3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblECCount3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblECCount3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblECCount3.Location = New System.Drawing.Point(348, 80)
        Me.lblECCount3.Name = "lblECCount3"
        Me.lblECCount3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblECCount3.Size = New System.Drawing.Size(144, 16)
        Me.lblECCount3.TabIndex = 6
        Me.lblECCount3.Text = "ReportCount3"
        '
        'lblECCount2
        '
        Me.lblECCount2.BackColor = System.Drawing.SystemColors.Control
        Me.lblECCount2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblECCount2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblECCount2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblECCount2.Location = New System.Drawing.Point(348, 56)
        Me.lblECCount2.Name = "lblECCount2"
        Me.lblECCount2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblECCount2.Size = New System.Drawing.Size(144, 16)
        Me.lblECCount2.TabIndex = 4
        Me.lblECCount2.Text = "ReportCount2"
        '
        'lblECCount1
        '
        Me.lblECCount1.BackColor = System.Drawing.SystemColors.Control
        Me.lblECCount1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblECCount1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblECCount1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblECCount1.Location = New System.Drawing.Point(348, 32)
        Me.lblECCount1.Name = "lblECCount1"
        Me.lblECCount1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblECCount1.Size = New System.Drawing.Size(144, 16)
        Me.lblECCount1.TabIndex = 2
        Me.lblECCount1.Text = "ReportCount1"
        '
        'lblECnote
        '
        Me.lblECnote.BackColor = System.Drawing.SystemColors.Control
        Me.lblECnote.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblECnote.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblECnote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblECnote.Location = New System.Drawing.Point(12, 192)
        Me.lblECnote.Name = "lblECnote"
        Me.lblECnote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblECnote.Size = New System.Drawing.Size(210, 52)
        Me.lblECnote.TabIndex = 2
        Me.lblECnote.Text = "Based on the category for which you reported the average daily wage or percent of" & _
            " employees that are salaried in your company, the selected category is not an o" & _
            "ption."
        '
        'lblIntro
        '
        Me.lblIntro.BackColor = System.Drawing.SystemColors.Control
        Me.lblIntro.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIntro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIntro.Location = New System.Drawing.Point(0, 8)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIntro.Size = New System.Drawing.Size(768, 53)
        Me.lblIntro.TabIndex = 3
        Me.lblIntro.Text = resources.GetString("lblIntro.Text")
        '
        'frmCounts
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(766, 595)
        Me.Controls.Add(Me.frameObeseCount)
        Me.Controls.Add(Me.frameEmpCountEmpty)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.frameEmpCount)
        Me.Controls.Add(Me.lblECnote)
        Me.Controls.Add(Me.lblIntro)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 21)
        Me.Name = "frmCounts"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Number of obese employees in your company"
        Me.frameObeseCount.ResumeLayout(False)
        Me.frameObeseCount.PerformLayout()
        Me.framePrevSource.ResumeLayout(False)
        Me.frameEmpCountEmpty.ResumeLayout(False)
        Me.frameEmpCountEmpty.PerformLayout()
        Me.frameEmpCount.ResumeLayout(False)
        Me.frameEmpCount.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents optbtnIndustry As System.Windows.Forms.RadioButton
    Public WithEvents optbtnState As System.Windows.Forms.RadioButton
    Public WithEvents framePrevSource As System.Windows.Forms.GroupBox
    Public WithEvents lstOCOption As System.Windows.Forms.ListBox
    Public WithEvents lblOCDirections As System.Windows.Forms.Label
    Public WithEvents lblOCnote As System.Windows.Forms.Label
    Public WithEvents frameObeseCount As System.Windows.Forms.GroupBox
    Public WithEvents txtECCountEmpty As System.Windows.Forms.TextBox
    Public WithEvents lblECCountEmpty As System.Windows.Forms.Label
    Public WithEvents lblEmptyNote As System.Windows.Forms.Label
    Public WithEvents btnCancel As System.Windows.Forms.Button
    Public WithEvents btnSave As System.Windows.Forms.Button
    Public WithEvents btnBack As System.Windows.Forms.Button
    Public WithEvents lstECOption As System.Windows.Forms.ListBox
    Public WithEvents lblECDirections As System.Windows.Forms.Label
    Public WithEvents lblECnote As System.Windows.Forms.Label
    Public WithEvents lblIntro As System.Windows.Forms.Label
    Public WithEvents frameEmpCountEmpty As System.Windows.Forms.GroupBox
    Public WithEvents frameEmpCount As System.Windows.Forms.GroupBox
    Public WithEvents lblOCCount4 As System.Windows.Forms.Label
    Public WithEvents lblOCCount3 As System.Windows.Forms.Label
    Public WithEvents lblOCCount2 As System.Windows.Forms.Label
    Public WithEvents lblOCCount1 As System.Windows.Forms.Label
    Public WithEvents txtECCount4 As System.Windows.Forms.TextBox
    Public WithEvents txtECCount3 As System.Windows.Forms.TextBox
    Public WithEvents txtECCount2 As System.Windows.Forms.TextBox
    Public WithEvents txtECCount1 As System.Windows.Forms.TextBox
    Public WithEvents lblECCount4 As System.Windows.Forms.Label
    Public WithEvents lblECCount3 As System.Windows.Forms.Label
    Public WithEvents lblECCount2 As System.Windows.Forms.Label
    Public WithEvents lblECCount1 As System.Windows.Forms.Label
    Public WithEvents lblPrev As System.Windows.Forms.Label
    Friend WithEvents lblTitle_Ob2 As System.Windows.Forms.Label
    Friend WithEvents lblTitle_Ob1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle_Ob3 As System.Windows.Forms.Label
    Public WithEvents txtOCCount_Ob2_4 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob2_3 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob2_2 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob2_1 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob1_4 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob1_3 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob1_2 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob1_1 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob3_4 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob3_3 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob3_2 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_Ob3_1 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_OW_4 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_OW_3 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_OW_2 As System.Windows.Forms.TextBox
    Public WithEvents txtOCCount_OW_1 As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle_OW As System.Windows.Forms.Label
    Friend WithEvents lblTitleTop_Ob As System.Windows.Forms.Label
    Friend WithEvents lblTitleTop_OW As System.Windows.Forms.Label
    Friend WithEvents lblBMI As System.Windows.Forms.Label
#End Region
End Class
