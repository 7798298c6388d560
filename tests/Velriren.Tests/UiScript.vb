''' <summary>
''' Plays the user while the program's own code runs on this thread: a timer on the same thread, so
''' that it ticks inside every modal loop, hands each window that opens to the step the test gave for
''' its type, and answers each message box with Answer, recording its text in Messages.
''' </summary>
Public Class UiScript
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly Steps As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly Seen As New List(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Sub New()
        Ticker.Start()
    End Sub

    ''' <summary>
    ''' What to do, once, with each window of type T that is shown.
    ''' </summary>
    Public Sub OnOpen(Of T As Form)(ByVal [step] As Action(Of T))
        Steps(GetType(T).Name) = Sub(f) [step](CType(f, T))
    End Sub

    ''' <summary>
    ''' Picks this user in the contacts window (frmUsers) when it opens: searched by name, then OK.
    ''' </summary>
    Public Sub PickContact(ByVal name As String)
        OnOpen(Of frmUsers)(Sub(f)
                                f.txtSearch.Text = name
                                f.btnSearch.PerformClick()
                                f.lstSearch.SelectedIndex = 0
                                f.btnOK.PerformClick()
                            End Sub)
    End Sub

    ''' <summary>
    ''' The same for a window of the framework's own, known only by its type's name, such as Mono's
    ''' file dialog window, "DialogForm".
    ''' </summary>
    Public Sub OnOpen(ByVal typeName As String, ByVal [step] As Action(Of Form))
        Steps(typeName) = [step]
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
            ElseIf Steps.ContainsKey(f.GetType().Name) Then
                Seen.Add(f)
                Dim [step] As Action(Of Form) = Steps(f.GetType().Name)
                f.BeginInvoke(New Action(Sub() [step](f)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' A private field of the framework's, declared by the owner's type or one of its bases.
    ''' </summary>
    Public Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim type As Type = owner.GetType()
        Do Until type.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) IsNot Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(owner)
    End Function

    ''' <summary>
    ''' Ends the script, then lets the finalizers of the windows it drove run while this thread
    ''' still pumps messages, and fails where a window of the program's that it drove was closed and
    ''' left undisposed: under Mono such a dialog can end the program when it is finalized, so it
    ''' fails here, in the test that used it, rather than at some later collection.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
        Dim undisposed As String() = Seen.Where(Function(f) f.GetType().Assembly Is GetType(frmMain).Assembly AndAlso Not f.Visible AndAlso Not f.IsDisposed).Select(Function(f) f.GetType().Name).ToArray()
        GC.Collect()
        Dim done As Boolean = False
        Dim waiter As New Threading.Thread(Sub()
                                               GC.WaitForPendingFinalizers()
                                               done = True
                                           End Sub)
        waiter.Start()
        WaitFor(Function() done)
        Assert.Empty(undisposed)
    End Sub
End Class
