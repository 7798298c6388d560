''' <summary>
''' List box inside a rounded frame. The inner list's SelectedIndexChanged is raised from this control
''' with the inner list as sender, as RoundListView does.
''' </summary>
Public Class RoundListBox
    Inherits RoundShape

    Public WithEvents lst As System.Windows.Forms.ListBox

    Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Sub New()
        MyBase.New()
        lst = New System.Windows.Forms.ListBox
        lst.BorderStyle = BorderStyle.None
        lst.IntegralHeight = False
        AddInner(lst)
    End Sub

    Private Sub lst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst.SelectedIndexChanged
        RaiseEvent SelectedIndexChanged(sender, e)
    End Sub
End Class
