Option Strict Off
Option Explicit On
Partial Friend Class frmOutput
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Shared Property DefInstance() As frmOutput
		Get
			' A disposed form cannot be shown again, so a new one replaces it.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmOutput
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	Protected Overloads Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		Const WM_SYSCOMMAND As Integer = &H112
		Const SC_CLOSE As Integer = &HF060

		If m.Msg = WM_SYSCOMMAND Then
			If m.WParam.ToInt32() = SC_CLOSE Then
				bCloseClicked = True
			End If
		End If

		' Set the flag before this call, because the base handler raises Closing while processing
		' SC_CLOSE.
		MyBase.WndProc(m)

	End Sub
	
	Private Sub frmOutput_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		If bCloseClicked = True Then
			System.Windows.Forms.MessageBox.Show("The close button is disabled.  Go to the main menu to exit the calculator.", "Illegal Operation", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
			' Reset so a later close that does not come from the title bar is not cancelled.
			bCloseClicked = False
			e.Cancel = True
		End If
		
	End Sub
End Class
