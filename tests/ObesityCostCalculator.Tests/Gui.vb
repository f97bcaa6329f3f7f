Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared by the tests: loads the shipped data file as Util.Main does, closes the forms a test
''' left open, raises a control's Leave event as a focus change would, and answers the modal
''' dialogs (message boxes, frmResetEntries, file dialogs) that the program opens.
''' </summary>
Friend Module Gui

    Public Sub LoadData()
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            f.Dispose()
        Next
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        dsObesity = New DataSet
        dsObesity.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ObesityCostCalculatorData.xml"), XmlReadMode.Auto)
    End Sub

    Public Sub Leave(ByVal ctl As Control)
        GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Types one character; True when the box refused it.</summary>
    Public Function Refused(ByVal ctl As Control, ByVal c As Char) As Boolean
        Dim e As New KeyPressEventArgs(c)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {e})
        Return e.Handled
    End Function

    Public Sub Enter(ByVal txt As TextBox, ByVal sValue As String)
        txt.Text = sValue
        Leave(txt)
    End Sub

    Public Function Shown(ByVal sFormName As String) As Form
        For Each f As Form In Application.OpenForms
            If f.Name = sFormName AndAlso f.Visible Then Return f
        Next
        Return Nothing
    End Function

End Module

''' <summary>
''' While it lives, each modal dialog that opens is recorded (its title and text) and answered
''' by clicking the next button named in the queue, or closed when the queue is empty.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answers As New Queue(Of String)
    Private WithEvents tmr As New Timer With {.Interval = 50}
    Private answered As Form

    Public Sub New(ByVal ParamArray sAnswers() As String)
        For Each s As String In sAnswers
            answers.Enqueue(s)
        Next
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.Modal AndAlso f.Visible AndAlso f IsNot answered Then
                answered = f
                Dim fi As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Seen.Add(f.Text & ": " & If(fi Is Nothing, "", fi.GetValue(f)))
                Dim sWant As String = If(answers.Count > 0, answers.Dequeue(), "")
                Dim btn As Button = FindButton(f, sWant)
                ' Answered after this Tick returns, so a dialog that the answer opens is seen too.
                If btn Is Nothing Then f.BeginInvoke(New MethodInvoker(AddressOf f.Close)) Else f.BeginInvoke(New MethodInvoker(AddressOf btn.PerformClick))
                Exit For
            End If
        Next
    End Sub

    Private Function FindButton(ByVal parent As Control, ByVal sText As String) As Button
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso sText <> "" AndAlso c.Text.Replace("&", "").StartsWith(sText) Then Return c
            Dim b As Button = FindButton(c, sText)
            If b IsNot Nothing Then Return b
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub

End Class
