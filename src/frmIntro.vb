''' <summary>
''' Read-only introduction opened from the switchboard's "View ... info" button.
''' </summary>
Partial Friend Class frmIntro
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As frmIntro
    Public Shared Property DefInstance() As frmIntro
        Get
            ' A disposed form cannot be shown again, so after the window has been closed the next
            ' read builds a new one; until then every caller gets the same instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_vb6FormDefInstance = New frmIntro()
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmIntro)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private bCloseClicked As Boolean = False

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The title-bar X, the system-menu Close and Alt+F4 arrive as this system command, but the
        ' Me.Close call from the return button does not, so only those closes are flagged.
        If m.Msg = WM_SYSCOMMAND AndAlso m.WParam.ToInt32 = SC_CLOSE Then bCloseClicked = True
        MyBase.WndProc(m)
    End Sub

    Private Sub frmIntro_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If bCloseClicked Then
            MessageBox.Show("The close button is disabled.  Go to the main menu to exit the calculator.", "Illegal Operation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Cleared so that a later Me.Close from the return button is not also cancelled.
            bCloseClicked = False
            e.Cancel = True
        End If
    End Sub

    Private Sub btnReturnToMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnToMain.Click
        ' Closing lets this close through, because the flag is only set by the system close
        ' command.
        Me.Close()
        frmSwitchboard.DefInstance.Show()
    End Sub

End Class
