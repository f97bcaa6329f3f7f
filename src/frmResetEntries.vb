' Asks whether to reset the calculator when inputs already exist, because earlier category choices
' limit the options offered for entering obese-employee counts. Each button closes this dialog
' first and then opens the next form: Yes runs ResetModel and No keeps the inputs, and both go on
' to the industry form, while Cancel returns to the switchboard.
Partial Friend Class frmResetEntries
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub frmResetEntries_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.CenterScreen
        lblText.Text = "Some inputs are already entered into the calculator.  " _
            & "Note that only some combinations of categories " _
            & "(Total, Age group only, Gender only, Both age and gender) " _
            & "between inputs work together to correctly calculate costs.  " _
            & "For this reason, you may be offered limited lists " _
            & "of category options for entering the number of obese employees " _
            & "in your company. " & vbCrLf & vbCrLf _
            & "If you reset all inputs in the calculator, " _
            & "these limitations will no longer apply.  " _
            & "Would you like to reset the calculator now?" & vbCrLf & vbCrLf _
            & "(Yes -- reset calculator, then re-enter inputs. " _
            & "No -- keep current inputs and continue entering information.)"
    End Sub

    Private Sub btnYes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnYes.Click
        ' Closing does not end this handler, so ResetModel and the industry form still run after
        ' the dialog is closed.
        Me.Close()
        'assume some inputs are already entered into the calculator
        'reset all inputs -- make no changes to model input categories
        Call ResetModel()
        frmIndustry.DefInstance.Show()
    End Sub

    Private Sub btnNo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNo.Click
        ' No is the same as Yes except that ResetModel is not called.
        Me.Close()
        'keep current inputs and continue entering information
        frmIndustry.DefInstance.Show()
    End Sub

    Private Sub btnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        ' Cancel leaves the inputs as they are and skips the industry form, going back to the main
        ' menu.
        frmSwitchboard.DefInstance.Show()
    End Sub

End Class
