Partial Class frmOutput
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtWtLossPct2_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtWtLossPct1_2 As System.Windows.Forms.TextBox
    Friend WithEvents lblWtLossPct2_1 As System.Windows.Forms.Label
    Friend WithEvents lblWtLossPct1_1 As System.Windows.Forms.Label
    Friend WithEvents txtWtLossPct2_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtWtLossPct1_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_WtLossPct As System.Windows.Forms.Label
    Friend WithEvents Label_WtLossUnitPick As System.Windows.Forms.Label
    Friend WithEvents lblWtLossUnit1_2 As System.Windows.Forms.Label
    Friend WithEvents lblWtLossUnit1_1 As System.Windows.Forms.Label
    Friend WithEvents lblWtLossUnit2_2 As System.Windows.Forms.Label
    Friend WithEvents lblWtLossUnit2_1 As System.Windows.Forms.Label
    Friend WithEvents chkWtLoss1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtWtLoss2_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtWtLoss2_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_chkWtLoss As System.Windows.Forms.Label
    Friend WithEvents chkWtLoss2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_WtLoss_Yr1 As System.Windows.Forms.Label
    Friend WithEvents Label_WtLossPct_Yr2 As System.Windows.Forms.Label
    Friend WithEvents Label_WtLossPct_Yr1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboScenName2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboScenName1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnHelpIBScenName As System.Windows.Forms.Button
    Friend WithEvents btnHelpIBYrsCost As System.Windows.Forms.Button
    Friend WithEvents Label_WtLoss_Yr2 As System.Windows.Forms.Label

End Class
