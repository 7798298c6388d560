''' <summary>
''' Re-exposes keyboard, focus, mouse and text events under its own event declarations. Each public
''' handler raises the matching event with the sender and arguments it received, so listeners see
''' the inner control as sender rather than this control. These handlers fire only for the events
''' they have been attached to.
''' </summary>
Public Class RoundComboBox

    ''' <summary>
    ''' These declarations share the names of standard control events, so listeners subscribe here
    ''' to get the forwarded calls.
    ''' </summary>
    Public Event KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Event KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Event KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    Public Event Leave(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Unlike the usual MouseEnter, this event carries MouseEventArgs, so its handler must build
    ''' one when given plain EventArgs.
    ''' </summary>
    Public Event MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        ' The base constructor runs before InitializeComponent, so the base is set up before any
        ' child controls are created.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Create the new keyup event
    Public Sub txtKeyUpHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Key codes and modifiers pass through unchanged in e.
        RaiseEvent KeyUp(sender, e)
    End Sub


    'Create the new keypress event
    Public Sub txtKeyPressHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Because e is the same object, a listener that sets Handled also changes it for the
        ' source control's pipeline.
        RaiseEvent KeyPress(sender, e)
    End Sub

    'Create the new leave event
    Public Sub txtLeaveHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent Leave(sender, e)
    End Sub


    'Create the new mousedown event
    Public Sub txtMouseDownHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseDown(sender, e)
    End Sub


    'Create the new mouseup event
    Public Sub txtMouseUpHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent MouseUp(sender, e)
    End Sub

    'Create the new MouseLeave event
    Public Sub txtMouseLeaveHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        RaiseEvent MouseLeave(sender, e)
    End Sub


    'Create the new MouseEnter event
    Public Sub txtMouseEnterHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' TryCast yields Nothing instead of throwing when e is plain EventArgs, which is the usual
        ' case for a mouse-enter.
        Dim mouseArgs As System.Windows.Forms.MouseEventArgs = TryCast(e, System.Windows.Forms.MouseEventArgs)
        If mouseArgs Is Nothing Then
            ' The cursor's screen position is converted to cmb's client coordinates: a cursor at
            ' screen (500,300) with cmb's client origin at (450,280) gives X=50, Y=20.
            Dim pos As System.Drawing.Point = cmb.PointToClient(Control.MousePosition)
            ' No button, zero clicks and zero wheel delta, since entering the control involves
            ' neither a click nor a scroll.
            mouseArgs = New System.Windows.Forms.MouseEventArgs(MouseButtons.None, 0, pos.X, pos.Y, 0)
        End If
        RaiseEvent MouseEnter(sender, mouseArgs)
    End Sub

    'Create the new TextChanged event
    Public Sub txtTextChangedHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Forwarded on every change the source reports, including changes made in code.
        RaiseEvent TextChanged(sender, e)
    End Sub


End Class
