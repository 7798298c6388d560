''' <summary>
''' Plays the user while the program's own code runs on this thread: a timer on the same thread, so
''' that it ticks inside every modal loop, hands each window that opens to the step the test gave for
''' its type, and answers each message box with Answer, recording its text in Messages.
''' </summary>
Public Class UiScript
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly Steps As New Dictionary(Of Type, Action(Of Form))
    Private ReadOnly Seen As New List(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Sub New()
        Ticker.Start()
    End Sub

    ''' <summary>
    ''' What to do, once, with each window of type T that is shown.
    ''' </summary>
    Public Sub OnOpen(Of T As Form)(ByVal [step] As Action(Of T))
        Steps(GetType(T)) = Sub(f) [step](CType(f, T))
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Seen.Contains(f) OrElse Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Seen.Add(f)
                Messages.Add(CStr(Field(f, "msgbox_text")))
                Dim buttons As Button() = CType(Field(f, "buttons"), Button()).Where(Function(b) b IsNot Nothing).ToArray()
                Dim choice As Button = If(buttons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = Answer.ToString()), buttons(0))
                f.BeginInvoke(New Action(AddressOf choice.PerformClick))
            ElseIf Steps.ContainsKey(f.GetType()) Then
                Seen.Add(f)
                Dim [step] As Action(Of Form) = Steps(f.GetType())
                f.BeginInvoke(New Action(Sub() [step](f)))
            End If
        Next
    End Sub

    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Return owner.GetType().GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(owner)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class
