''' <summary>
''' Text box of type T inside a rounded frame. Text is the inner box's text, and the inner box's key
''' events are raised from this control with the inner box as sender, as RoundComboBox does.
''' </summary>
Public Class RoundTextFrame(Of T As {System.Windows.Forms.TextBoxBase, New})
    Inherits RoundShape

    Public WithEvents txt As T

    Public Shadows Event KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Shadows Event KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    Public Sub New()
        MyBase.New()
        txt = New T
        txt.BorderStyle = BorderStyle.None
        AddInner(txt)
    End Sub

    Public Overrides Property Text() As String
        Get
            Return txt.Text
        End Get
        Set(ByVal value As String)
            txt.Text = value
        End Set
    End Property

    Private Sub txt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt.KeyDown
        RaiseEvent KeyDown(sender, e)
    End Sub

    Private Sub txt_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt.KeyUp
        RaiseEvent KeyUp(sender, e)
    End Sub
End Class

''' <summary>
''' Single-line text box in a rounded frame.
''' </summary>
Public Class RoundTextBox
    Inherits RoundTextFrame(Of System.Windows.Forms.TextBox)
End Class

''' <summary>
''' Rich text box in a rounded frame.
''' </summary>
Public Class RoundTextBoxEx
    Inherits RoundTextFrame(Of System.Windows.Forms.RichTextBox)
End Class
