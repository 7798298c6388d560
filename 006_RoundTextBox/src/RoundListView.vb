' Wraps a list control named lst and re-raises its events as this class's own events, so a host
' subscribes here instead of reaching into the inner control. The two lst handlers are bound with
' Handles and fire automatically, while the public txt handler subs raise their events only once
' attached to a source event. Sender and event args pass through unchanged, except for MouseEnter,
' which always delivers a MouseEventArgs.
Option Strict Off
Option Explicit On
Public Class RoundListView
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' InitializeComponent has to run in the constructor, because it creates lst, and the Handles
    ''' bindings and the PointToClient call both depend on lst.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region
    ''' <summary>
    ''' Each event uses its own delegate type, declared at the end of the class. MouseEnter carries
    ''' MouseEventArgs rather than the plain EventArgs that the source supplies.
    ''' </summary>
    Public Event KeyDown As KeyDownEventHandler
    Public Event KeyUp As KeyUpEventHandler
    Public Event KeyPress As KeyPressEventHandler
    Public Event Leave As LeaveEventHandler
    Public Event MouseDown As MouseDownEventHandler
    Public Event MouseUp As MouseUpEventHandler
    Public Event MouseLeave As MouseLeaveEventHandler
    Public Event MouseEnter As MouseEnterEventHandler
    Public Event TextChanged As TextChangedEventHandler
    Public Event SelectedIndexChanged As SelectedIndexChangedEventHandler
    Public Event ItemActivate As ItemActivateEventHandler
    ''' <summary>
    ''' Each relay passes sender on unchanged, so subscribers see the originating control as sender,
    ''' not this instance.
    ''' </summary>
    Public Sub txtKeyUpHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        RaiseEvent KeyUp(sender, e)
    End Sub
    Public Sub txtKeyPressHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        RaiseEvent KeyPress(sender, e)
    End Sub
    Public Sub txtLeaveHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Leave(sender, e)
    End Sub
    Public Sub txtMouseDownHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(sender, e)
    End Sub
    Public Sub txtMouseUpHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseUp(sender, e)
    End Sub
    Public Sub txtMouseLeaveHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent MouseLeave(sender, e)
    End Sub
    Public Sub txtMouseEnterHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' MouseEnter supplies plain EventArgs, so a MouseEventArgs is built with no button and the
        ' cursor in lst client coordinates, as RoundComboBox does.
        Dim mouseArgs As System.Windows.Forms.MouseEventArgs = TryCast(e, System.Windows.Forms.MouseEventArgs)
        ' If e is already a MouseEventArgs, it is forwarded as is.
        If mouseArgs Is Nothing Then
            ' Converts the screen cursor position to lst client coordinates. For example, a cursor
            ' at screen (300,200) over an lst whose client origin is at (250,180) gives X=50,
            ' Y=20.
            Dim pos As System.Drawing.Point = lst.PointToClient(Control.MousePosition)
            ' Clicks and wheel delta are 0 because entering the control involves neither.
            mouseArgs = New System.Windows.Forms.MouseEventArgs(MouseButtons.None, 0, pos.X, pos.Y, 0)
        End If
        RaiseEvent MouseEnter(sender, mouseArgs)
    End Sub
    ''' <summary>
    ''' Unlike the txt relays, these handlers need no external wiring, since Handles attaches them
    ''' to lst.
    ''' </summary>
    Private Sub lst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst.SelectedIndexChanged
        RaiseEvent SelectedIndexChanged(sender, e)
    End Sub
    Private Sub lst_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst.ItemActivate
        RaiseEvent ItemActivate(sender, e)
    End Sub
    ''' <summary>
    ''' Any handler attached to one of these events must match its delegate's signature exactly.
    ''' </summary>
    Public Delegate Sub KeyDownEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Delegate Sub KeyUpEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Delegate Sub KeyPressEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    Public Delegate Sub LeaveEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub MouseDownEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Delegate Sub MouseUpEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Delegate Sub MouseLeaveEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub MouseEnterEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Delegate Sub TextChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub SelectedIndexChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub ItemActivateEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
End Class
