Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Partial Friend Class frmState
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Stays True until Load finishes, so the SelectedIndexChanged events raised while filling the
	''' list and restoring the saved pick neither enable Save nor count as a user choice.
	''' </summary>
	Private bLoading As Boolean = True
	Private nPick As Integer
	
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any reflection failure is ignored and leaves the default instance unset.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmState
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Recreated when missing or disposed, so showing the form after Close gives a fresh instance
	''' whose Load runs again.
	''' </summary>
	Public Shared Property DefInstance() As frmState
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmState
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 

    Private bCloseClicked As Boolean = False
    'cancels the form close event for version 2 robustness -- use of the X button to close the form
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' The X button, system menu Close and Alt+F4 arrive as this message, but Me.Close calls
        ' from the buttons do not, so only user closes get cancelled.
        If m.Msg = WM_SYSCOMMAND Then
            Select Case m.WParam.ToInt32()
                Case SC_CLOSE
                    bCloseClicked = True
                Case Else
            End Select
        End If
        MyBase.WndProc(m)
    End Sub
    Private Sub frmState_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If bCloseClicked Then
            MessageBox.Show("The close button is disabled.  Go to the main menu to exit the calculator.", "Illegal Operation", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Cleared so a later Close from a button is not blocked.
            bCloseClicked = False
            e.Cancel = True
        End If
    End Sub

    Private Sub frmState_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ERROR_HANDLER
        Dim i As Integer
        'in this form, the user picks a single state to represent her company's state
        'load the list box with the list values and the current value
        For i = 1 To 54
            lstStates.Items.Add(dsObesity.Tables("ListStates").Rows(i)(1))
        Next i
        'there should already be a default value for this input
        'in case the user didn't input a value the first time through
        lstStates.SelectedIndex = dsObesity.Tables("InState").Rows(1)(1)
        nPick = lstStates.SelectedIndex
        'don't enable save button and SAVE INPUTS if there's no value for this input
        'this can only occur the first time through
        If nPick = -1 Then
            btnSave.Enabled = False
        End If
        bLoading = False
        Exit Sub
ERROR_HANDLER:
        MessageBox.Show(Err.Description, "frmState_Load Error " + Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCancel.Click
        frmIndustry.DefInstance.Show()
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSave.Click
        On Error GoTo ERROR_HANDLER
        'capture the new input value
        dsObesity.Tables("InState").Rows(1)(1) = nPick
        frmCounts.DefInstance.Show()
        Me.Close()
        Exit Sub
ERROR_HANDLER:
        MessageBox.Show(Err.Description, "btnSave_Click Error " + Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub lstStates_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStates.SelectedIndexChanged
        On Error GoTo ERROR_HANDLER
        If bLoading Then Exit Sub
        nPick = lstStates.SelectedIndex
        btnSave.Enabled = True
        Exit Sub
ERROR_HANDLER:
        MessageBox.Show(Err.Description, "lstStates_SelectedIndexChanged Error " + Err.Number.ToString, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnReturnToMain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnReturnToMain.Click
        Me.Close()
        frmSwitchboard.DefInstance.Show()
    End Sub
End Class
