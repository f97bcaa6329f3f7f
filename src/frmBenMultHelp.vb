''' <summary>
''' Modal note on the benefits multiplier, opened from frmWageBen; OK closes it.
''' </summary>
Partial Friend Class frmBenMultHelp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

End Class
