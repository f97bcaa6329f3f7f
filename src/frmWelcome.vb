''' <summary>
''' The main form that Util.Main runs. Continue hides it and opens the switchboard; it stays
''' hidden until the switchboard's Exit ends the program with Application.Exit.
''' </summary>
Partial Friend Class frmWelcome
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & GetAppVersion()
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Me.Hide()
        frmSwitchboard.DefInstance.Show()
    End Sub

End Class
