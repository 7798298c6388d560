' Draws each item's checkbox itself. It first hands the drawing arguments to subscribers of
' DrawItemOverride, then paints a dark square frame, a window-coloured square inside it and, for
' checked items, a blue checkmark.
Option Explicit On

Public Class OwnerDrawnCheckedListBox
    Inherits CheckedListBox

    Public Event DrawItemOverride(ByVal e As DrawItemEventArgs)

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        If (e IsNot Nothing) Then
            ' Subscribers draw first, so the checkbox painted below lands on top of whatever they
            ' drew.
            RaiseEvent DrawItemOverride(e)
        End If

        'Draw the border of the checkbox
        Dim outSide As System.Drawing.Rectangle = New Rectangle(e.Bounds.X + 1, e.Bounds.Y, e.Bounds.Height - 1, e.Bounds.Height - 1)
        ' The square is sized from the row height: for a 16-pixel row at X=0, Y=0 it covers X=1,
        ' Y=0, 15 by 15.
        e.Graphics.FillRectangle(System.Drawing.SystemBrushes.ControlDarkDark, outSide)

        'Draw the background for the checkbox
        Dim inSide As System.Drawing.Rectangle = New Rectangle(e.Bounds.X + 2, e.Bounds.Y + 1, e.Bounds.Height - 2, e.Bounds.Height - 2)
        ' For the same 16-pixel row the inner square is X=2, Y=1, 14 by 14, leaving the dark frame
        ' showing along its left and top.
        e.Graphics.FillRectangle(System.Drawing.SystemBrushes.Window, inSide)

        'If it is checked, draw the checkmark
        If (Me.CheckedIndices.Contains(e.Index)) Then
            ' Only the item being painted is tested, by its index in CheckedIndices.
            ControlPaint.DrawMenuGlyph(e.Graphics, inSide, MenuGlyph.Checkmark, Color.Blue, Color.White)
        End If
    End Sub
End Class
