''' <summary>
''' Raises a control's own event (Click, DoubleClick, KeyUp...) through its protected On... method,
''' the way a real click or key press does; a named member such as "btnDelete" is found first.
''' </summary>
Module Fire
    Public Function Member(ByVal owner As Object, ByVal name As String) As Control
        Return owner.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(owner, Nothing)
    End Function

    Public Sub Raise(ByVal ctl As Control, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        GetType(Control).GetMethod("On" & eventName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, New Object() {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Presses a key in a control as the message loop hands it over: key down, the typed character
    ''' (to the same control, as the loop posts it), key up, each through the control's WndProc.
    ''' </summary>
    Public Sub Press(ByVal ctl As Control, ByVal key As Keys, ByVal typed As Char)
        For Each m As Message In {Message.Create(ctl.Handle, &H100, New IntPtr(key), IntPtr.Zero), Message.Create(ctl.Handle, &H102, New IntPtr(AscW(typed)), IntPtr.Zero), Message.Create(ctl.Handle, &H101, New IntPtr(key), IntPtr.Zero)}
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(ctl, New Object() {m})
        Next
    End Sub
End Module
