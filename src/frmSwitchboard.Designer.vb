<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSwitchboard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    Public WithEvents btnExit As System.Windows.Forms.Button
    Public WithEvents btnInput As System.Windows.Forms.Button
    Public WithEvents btnCalcCosts As System.Windows.Forms.Button
    Public WithEvents btnReset As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents btnViewIntro As System.Windows.Forms.Button
    Public WithEvents btnLoadInputs As System.Windows.Forms.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSwitchboard))
        Me.btnInput = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnCalcCosts = New System.Windows.Forms.Button
        Me.btnReset = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnViewIntro = New System.Windows.Forms.Button
        Me.btnLoadInputs = New System.Windows.Forms.Button
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnInput
        '
        Me.btnInput.BackColor = System.Drawing.SystemColors.Control
        Me.btnInput.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnInput.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnInput.Location = New System.Drawing.Point(13, 83)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnInput.Size = New System.Drawing.Size(353, 40)
        Me.btnInput.TabIndex = 2
        Me.btnInput.Text = "Input information"
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnExit.Location = New System.Drawing.Point(13, 333)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnExit.Size = New System.Drawing.Size(353, 21)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "Exit Calculator"
        '
        'btnCalcCosts
        '
        Me.btnCalcCosts.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalcCosts.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCalcCosts.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalcCosts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCalcCosts.Location = New System.Drawing.Point(13, 180)
        Me.btnCalcCosts.Name = "btnCalcCosts"
        Me.btnCalcCosts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCalcCosts.Size = New System.Drawing.Size(353, 40)
        Me.btnCalcCosts.TabIndex = 4
        Me.btnCalcCosts.Text = "Show costs based on current inputs"
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.SystemColors.Control
        Me.btnReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnReset.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnReset.Location = New System.Drawing.Point(13, 229)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnReset.Size = New System.Drawing.Size(353, 40)
        Me.btnReset.TabIndex = 5
        Me.btnReset.Text = "Clear current inputs"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(64, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(256, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "RENLAREX Obesity Cost Calculator"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(13, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(353, 32)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "-- Main Switchboard --"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnViewIntro
        '
        Me.btnViewIntro.BackColor = System.Drawing.SystemColors.Control
        Me.btnViewIntro.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnViewIntro.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewIntro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnViewIntro.Location = New System.Drawing.Point(13, 277)
        Me.btnViewIntro.Name = "btnViewIntro"
        Me.btnViewIntro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnViewIntro.Size = New System.Drawing.Size(353, 41)
        Me.btnViewIntro.TabIndex = 6
        Me.btnViewIntro.Text = "View Obesity Cost Calculator (TM) info"
        '
        'btnLoadInputs
        '
        Me.btnLoadInputs.BackColor = System.Drawing.SystemColors.Control
        Me.btnLoadInputs.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnLoadInputs.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoadInputs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLoadInputs.Location = New System.Drawing.Point(13, 132)
        Me.btnLoadInputs.Name = "btnLoadInputs"
        Me.btnLoadInputs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnLoadInputs.Size = New System.Drawing.Size(353, 40)
        Me.btnLoadInputs.TabIndex = 3
        Me.btnLoadInputs.Text = "Load saved inputs from .occ file"
        '
        'dlgOpen
        '
        Me.dlgOpen.DefaultExt = "OCC"
        Me.dlgOpen.Filter = "Obesity Cost Calculator Files (*.occ)|*.occ|All Files|*.*"
        Me.dlgOpen.Title = "Load Inputs Files"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 360)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(360, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "------------------------------------------- RENLAREX Internationa" & _
        "l -------------------------------------------"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(312, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "TM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmSwitchboard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 381)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnLoadInputs)
        Me.Controls.Add(Me.btnViewIntro)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnCalcCosts)
        Me.Controls.Add(Me.btnInput)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSwitchboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Switchboard"
        Me.ResumeLayout(False)

    End Sub

End Class
