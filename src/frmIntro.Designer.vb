Partial Friend Class frmIntro
	Inherits System.Windows.Forms.Form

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
	Public WithEvents txtIntro As System.Windows.Forms.TextBox
	Public WithEvents btnReturnToMain As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtIntro = New System.Windows.Forms.TextBox
        Me.btnReturnToMain = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtIntro
        '
        Me.txtIntro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntro.Location = New System.Drawing.Point(8, 8)
        Me.txtIntro.Multiline = True
        Me.txtIntro.Name = "txtIntro"
        Me.txtIntro.ReadOnly = True
        Me.txtIntro.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIntro.Size = New System.Drawing.Size(520, 320)
        Me.txtIntro.TabIndex = 1
        Me.txtIntro.TabStop = False
        Me.txtIntro.Text = "The Obesity Cost Calculator estimates what overweight and obesity cost your company each year in medical expenses and in work days lost, and what a weight-loss intervention could save." & _
            vbCrLf & vbCrLf & "Input information takes you through these steps:" & vbCrLf & _
            "  1. Select the industry of your company." & vbCrLf & _
            "  2. Select the state or territory where your company is located." & vbCrLf & _
            "  3. Enter the number of obese and overweight employees, or the number of employees and ""Don't Know"" to have them estimated from your industry's or state's prevalence." & vbCrLf & _
            "  4. Enter hourly wages and the percent of employees with benefits, or ""Don't Know"" to use industry averages." & vbCrLf & vbCrLf & _
            "The calculator then shows a summary of your inputs, the estimated annual costs attributable to high BMI, and an intervention module that compares the costs, savings and return on investment of two scenarios." & vbCrLf & vbCrLf & _
            "Inputs can be saved to an .occ file and loaded again from the main switchboard."
        '
        'btnReturnToMain
        '
        Me.btnReturnToMain.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReturnToMain.Location = New System.Drawing.Point(216, 336)
        Me.btnReturnToMain.Name = "btnReturnToMain"
        Me.btnReturnToMain.Size = New System.Drawing.Size(104, 32)
        Me.btnReturnToMain.TabIndex = 0
        Me.btnReturnToMain.Text = "Return to Main"
        '
        'frmIntro
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(536, 376)
        Me.Controls.Add(Me.btnReturnToMain)
        Me.Controls.Add(Me.txtIntro)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmIntro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About the calculator"
        Me.ResumeLayout(False)

    End Sub

End Class
