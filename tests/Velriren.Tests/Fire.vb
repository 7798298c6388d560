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
End Module
