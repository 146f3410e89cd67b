' Stand-in for the wyDay.Controls.SplitButton control (not available on this machine):
' a Button whose SplitMenuStrip drops down when its arrow part (the right edge) is clicked;
' a click elsewhere raises Click as usual.
Namespace Global.wyDay.Controls

    Public Class SplitButton
        Inherits Button

        Private Const SplitWidth As Integer = 14

        Public Property SplitMenuStrip As ContextMenuStrip

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            If SplitMenuStrip IsNot Nothing AndAlso e.Button = MouseButtons.Left AndAlso e.X >= Width - SplitWidth Then
                SplitMenuStrip.Show(Me, New Point(0, Height))
                Return
            End If
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If SplitMenuStrip IsNot Nothing AndAlso PointToClient(Control.MousePosition).X >= Width - SplitWidth _
                AndAlso ClientRectangle.Contains(PointToClient(Control.MousePosition)) Then Return
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If SplitMenuStrip Is Nothing Then Return
            Dim x As Integer = Width - SplitWidth
            e.Graphics.DrawLine(SystemPens.ControlDark, x, 4, x, Height - 5)
            Dim cx As Integer = x + SplitWidth \ 2, cy As Integer = Height \ 2
            e.Graphics.FillPolygon(SystemBrushes.ControlText, New Point() {New Point(cx - 3, cy - 1), New Point(cx + 4, cy - 1), New Point(cx, cy + 3)})
        End Sub

    End Class

End Namespace
