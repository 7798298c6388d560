''' <summary>
''' Panel with rounded corners, filled with its BackColor; the corners show the parent's colour. The
''' RoundTextBox, RoundTextBoxEx and RoundListBox controls are this frame around an inner control.
''' </summary>
Public Class RoundShape
    Inherits System.Windows.Forms.UserControl

    Private Const CornerSize As Integer = 16

    Public Sub New()
        MyBase.New()
        Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint, True)
        Me.Padding = New System.Windows.Forms.Padding(6, 4, 6, 4)
    End Sub

    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        If Me.Parent IsNot Nothing Then e.Graphics.Clear(Me.Parent.BackColor)
        Using path As New System.Drawing.Drawing2D.GraphicsPath, brush As New SolidBrush(Me.BackColor)
            path.AddArc(0, 0, CornerSize, CornerSize, 180, 90)
            path.AddArc(Me.Width - CornerSize - 1, 0, CornerSize, CornerSize, 270, 90)
            path.AddArc(Me.Width - CornerSize - 1, Me.Height - CornerSize - 1, CornerSize, CornerSize, 0, 90)
            path.AddArc(0, Me.Height - CornerSize - 1, CornerSize, CornerSize, 90, 90)
            path.CloseFigure()
            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            e.Graphics.FillPath(brush, path)
        End Using
    End Sub

    ''' <summary>
    ''' Puts the inner control in the frame, filling it inside the padding, in the frame's colour.
    ''' </summary>
    Protected Sub AddInner(ByVal inner As System.Windows.Forms.Control)
        inner.Dock = DockStyle.Fill
        inner.BackColor = Me.BackColor
        Me.Controls.Add(inner)
    End Sub

    Protected Overrides Sub OnBackColorChanged(ByVal e As System.EventArgs)
        MyBase.OnBackColorChanged(e)
        For Each inner As System.Windows.Forms.Control In Me.Controls
            inner.BackColor = Me.BackColor
        Next
    End Sub
End Class
