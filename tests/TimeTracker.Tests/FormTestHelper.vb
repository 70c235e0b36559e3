''' <summary>
''' Lets a test drive the program's forms without a person at the screen: while a form's code waits
''' in a message box or a form, a timer on the UI thread answers the box (keeping its text in
''' Messages) or hands the form to the action the test registered for its type.
''' </summary>
Public Class FormTestHelper
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button given to every message box: OK, Yes, No...</summary>
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly wo_Actions As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents wo_Timer As New Timer With {.Interval = 50}

    Public Sub New()
        wo_Timer.Start()
    End Sub

    ''' <summary>Runs the action once on the next form of type T that shows.</summary>
    Public Sub WhenShown(Of T As Form)(ByVal Action As Action(Of T))
        wo_Actions.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) Action(CType(f, T))))
    End Sub

    Private Sub wo_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles wo_Timer.Tick
        For Each lo_Form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If lo_Form.GetType().Name = "MessageBoxForm" Then
                Dim lo_Field = lo_Form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(lo_Field.GetValue(lo_Form)))
                lo_Form.DialogResult = Answer
                lo_Form.Close()
                Exit Sub
            End If
            For Each lo_Action In wo_Actions
                If lo_Form.Visible AndAlso lo_Form.GetType() Is lo_Action.Key Then
                    wo_Actions.Remove(lo_Action)
                    ' Run after this tick, so that a message box the action raises is answered too.
                    Dim lo_Target As Form = lo_Form, lo_Run As Action(Of Form) = lo_Action.Value
                    lo_Form.BeginInvoke(New MethodInvoker(Sub() lo_Run.Invoke(lo_Target)))
                    Exit Sub
                End If
            Next
        Next
    End Sub

    ''' <summary>The last message box's text, or "" when none was shown.</summary>
    Public ReadOnly Property LastMessage() As String
        Get
            Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        wo_Timer.Stop()
        wo_Timer.Dispose()
    End Sub
End Class
