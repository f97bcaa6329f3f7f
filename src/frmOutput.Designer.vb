Partial Class frmOutput
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnSaveInputs As System.Windows.Forms.Button
    Friend WithEvents dlgSaveIn As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dlgSaveOut As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnPrintPreview As System.Windows.Forms.Button
    Friend WithEvents btnSaveTextFile As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents colCostValue3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCostValue4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCostValue5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpgIntn As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnReset1 As System.Windows.Forms.Button
    Friend WithEvents btnReset2 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnHelpInputSummary As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnHelpIBDiscRate As System.Windows.Forms.Button
    Friend WithEvents btnHelpIBPartRate As System.Windows.Forms.Button
    Friend WithEvents btnHelpIBTargetPop As System.Windows.Forms.Button
    Friend WithEvents txtYrsEffect2 As System.Windows.Forms.TextBox
    Friend WithEvents txtYrsEffect1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_YrsEffect As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label_SubYrs As System.Windows.Forms.Label
    Friend WithEvents Label_Yr1 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents txtIntnCost2_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIntnCost1_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtYrsCost2 As System.Windows.Forms.TextBox
    Friend WithEvents txtYrsCost1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_YrsCost As System.Windows.Forms.Label
    Friend WithEvents txtWorkDaysLost2_2 As System.Windows.Forms.TextBox
    Friend WithEvents txtWorkDaysLost1_2 As System.Windows.Forms.TextBox
    Friend WithEvents cboCostUnit2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCostUnit1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label_CostUnit As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtPartRate2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPartRate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_PartRate As System.Windows.Forms.Label
    Friend WithEvents cboTargetPop2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboTargetPop1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label_TargetPop As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtDiscountRate As System.Windows.Forms.TextBox
    Friend WithEvents Label_DiscRate As System.Windows.Forms.Label
    Friend WithEvents txtWorkDaysLost2_1 As System.Windows.Forms.TextBox
#End Region

End Class
