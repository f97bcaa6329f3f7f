Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmOutput
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		' The base Form must be constructed before InitializeComponent runs, because the designer
		' code sets properties on this form and adds child controls to it.
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only when called through Dispose(); on the finalizer path it is False,
		' and other managed objects must not be touched then because they may already be
		' finalized.
		If Disposing Then
			' components stays Nothing when the designer created no container-owned components, so
			' it is checked before use.
			If Not components Is Nothing Then
				' Disposing the container releases every component the designer registered in it,
				' not the controls listed below, which the base form disposes as its children.
				components.Dispose()
			End If
		End If
		' The base call runs on both paths so the window handle and child controls are always
		' released.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses on methods in this class attach to these controls. Replacing
    ''' a field's value moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents tabOutput As System.Windows.Forms.TabControl
    Friend WithEvents tpgInput As System.Windows.Forms.TabPage
    Friend WithEvents lvwInputs As System.Windows.Forms.ListView
    Friend WithEvents tpgCosts As System.Windows.Forms.TabPage
    Friend WithEvents lvwCosts As System.Windows.Forms.ListView
    Friend WithEvents colInputItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCostItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCostValue2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colInputValue2 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' This label is declared Public while the other controls are Friend. Because the class itself
    ''' is Friend, it still cannot be reached from outside this assembly.
    ''' </summary>
    Public WithEvents lblInputNote As System.Windows.Forms.Label
    Friend WithEvents colInputValue1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCostValue1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents colInputValue3 As System.Windows.Forms.ColumnHeader
#End Region
	''' <summary>
	''' Shared fields hold one value for the whole application, not one per form, so every frmOutput
	''' object sees the same reference here.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmOutput
	''' <summary>
	''' Like the field above, this flag is shared by all instances of the form.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
#Region "Variables"
    Private nCumNumRows As Integer
	
	''' <summary>
	''' These totals are 64-bit Long values, while the row counter above and the column pick below
	''' are 32-bit Integer values.
	''' </summary>
	Private lEmpCountTotal As Long 'Store the total employee count for both scenarios
	Private lObeseCountTotal_Ob1 As Long 'Store the total count for both scenarios of individuals in the Grade 1 range of obesity
	Private lObeseCountTotal_Ob2 As Long 'Store the total count for both scenarios of individuals in the Grade 2 range of obesity
	Private lObeseCountTotal_Ob3 As Long 'Store the total count for both scenarios of individuals in the Grade 3 range of obesity
	Private lObeseCountTotal_OW As Long 'Store the total count for both scenarios of individuals in the "Overweight" range of BMI
	
	Private nObeseCountPick As Integer 'Stores the column to draw obese counts from
	Private sngPercentBenefitsOverall As Single 'Stores the overall percentage of benefits that are general benefits
	''' <summary>
	''' Each scenario keeps its own table, so changes to one scenario's interventions do not affect
	''' the other.
	''' </summary>
	Private dtIntnCosts1 As System.Data.DataTable 'Table of interventions users wish to include and specific parttime types to calculate probabilities
	Private dtIntnCosts2 As System.Data.DataTable 'Table of interventions users wish to include and specific parttime types to calculate probabilities
	''' <summary>
	''' VB array bounds are upper indexes, so each of these arrays has five elements, indexed 0
	''' through 4.
	''' </summary>
	Private sCategories(4) As String
	''' <summary>
	''' This array has the same five slots as sCategories, so the two can be read in parallel by
	''' index.
	''' </summary>
	Private sNumbers(4) As String
	
	'These variables help determine which portions of the form have been loaded.
	Private bFullyLoaded As Boolean = False
	Private bBenTabLoaded As Boolean = False
	Private strScen1NameTemp As String
	Private strScen2NameTemp As String
	
	''' <summary>
	''' This starts False, so it reads True only after the Close button has been clicked on this
	''' instance.
	''' </summary>
	Private bCloseClicked As Boolean = False 'Indicates whether user has clicked the Close button.
#End Region
End Class
