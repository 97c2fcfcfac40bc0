''' <summary>
''' A TabControl whose tabs stand down its left side, each drawn with its text horizontal and the
''' selected one marked.
''' </summary>
Public Class DotNetBarTabcontrol
    Inherits TabControl

    Public Sub New()
        ' UserPaint hands all drawing, tab headers included, to OnPaint, and ResizeRedraw repaints
        ' the whole control on every resize.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        Alignment = TabAlignment.Left
        SizeMode = TabSizeMode.Fixed
        ' For left-aligned tabs the two sizes swap, so each tab is 200 pixels wide and 24 tall.
        ItemSize = New Size(24, 200)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        g.Clear(SystemColors.Control)
        For i As Integer = 0 To TabCount - 1
            Dim rectTab As Rectangle = GetTabRect(i)
            If i = SelectedIndex Then
                g.FillRectangle(Brushes.White, rectTab)
                ' A 4-pixel highlight strip down the left edge marks the selected tab.
                g.FillRectangle(SystemBrushes.Highlight, rectTab.Left, rectTab.Top, 4, rectTab.Height)
            End If
            ' Text starts 10 pixels in, clear of the strip, and stops 2 pixels short of the right
            ' edge, so a 200-pixel tab gives it 188.
            Dim rectText As New Rectangle(rectTab.Left + 10, rectTab.Top, rectTab.Width - 12, rectTab.Height)
            Dim fntTab As Font = If(i = SelectedIndex, New Font(Font, FontStyle.Bold), Font)
            TextRenderer.DrawText(g, TabPages(i).Text, fntTab, rectText, SystemColors.ControlText, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            ' Only the bold font made above is disposed, since Font belongs to the control.
            If fntTab IsNot Font Then fntTab.Dispose()
        Next
        If SelectedTab IsNot Nothing Then
            Dim rectPage As Rectangle = SelectedTab.Bounds
            ' Inflating by one pixel puts the border just outside the page.
            rectPage.Inflate(1, 1)
            ControlPaint.DrawBorder(g, rectPage, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End If
    End Sub
End Class
