' A SplitContainer that draws its own grip on the splitter bar: three embossed dots at the bar's
' centre, with a double line running from each side of them out to the control's edge. The
' constructor turns on repaint-on-resize and double buffering and sets a 5-pixel splitter, and the
' shadowed SplitterWidth keeps the width at least 5. OnPaint lets the base class paint first, then
' draws the grip on top.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class SplitContainerEx
    Inherits SplitContainer

    Public Sub New()
        ' The grip is positioned from the splitter's centre, so the whole control is repainted
        ' when its size changes.
        ResizeRedraw = True
        DoubleBuffered = True
        SplitterWidth = 5
    End Sub

    <DefaultValue(GetType(Integer), "5")>
    <Description("Determines the thickness of the splitter.")>
    Public Overridable Shadows Property SplitterWidth As Integer
        Get
            Return MyBase.SplitterWidth
        End Get
        Set(ByVal value As Integer)
            ' Widths below 5 are raised to 5, so setting 2 gives 5. Because the property uses
            ' Shadows, the clamp applies only when the width is set through a reference typed as
            ' SplitContainerEx.
            If (value < 5) Then
                value = 5
            End If

            MyBase.SplitterWidth = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The / operator yields a Double, which is rounded when converted to Integer. With a
        ' SplitterRectangle of Left 200, Width 5, Top 0, Height 300, X is 199 + 2.5 = 201.5,
        ' rounded to 202, and Y is -2 + 150 = 148.
        Dim DotCentrePoint As New Point(SplitterRectangle.Left - 1 + (SplitterRectangle.Width / 2), SplitterRectangle.Top - 2 + (SplitterRectangle.Height / 2))
        ' Each dot is a highlight ellipse offset one pixel right and down, with the dark ellipse
        ' drawn over it, giving a raised look.
        e.Graphics.FillEllipse(SystemBrushes.ControlLightLight, DotCentrePoint.X + 1, DotCentrePoint.Y + 1, 3, 3)
        e.Graphics.FillEllipse(SystemBrushes.ControlDark, DotCentrePoint.X, DotCentrePoint.Y, 3, 3)

        ' In a horizontal bar the outer dots sit 10 pixels left and right of the centre, and the
        ' lines run out to x = 0 and x = Width, starting 20 pixels from the centre to leave a gap
        ' around the dots.
        If Orientation = Orientation.Horizontal Then
            e.Graphics.FillEllipse(SystemBrushes.ControlLightLight, DotCentrePoint.X - 9, DotCentrePoint.Y + 1, 3, 3)
            e.Graphics.FillEllipse(SystemBrushes.ControlLightLight, DotCentrePoint.X + 11, DotCentrePoint.Y + 1, 3, 3)
            e.Graphics.FillEllipse(SystemBrushes.ControlDark, DotCentrePoint.X - 10, DotCentrePoint.Y, 3, 3)
            e.Graphics.FillEllipse(SystemBrushes.ControlDark, DotCentrePoint.X + 10, DotCentrePoint.Y, 3, 3)
            e.Graphics.DrawLine(SystemPens.ControlLight, DotCentrePoint.X - 20, DotCentrePoint.Y + 1, 0, DotCentrePoint.Y + 1)
            e.Graphics.DrawLine(SystemPens.ControlDark, DotCentrePoint.X - 20, DotCentrePoint.Y + 2, 0, DotCentrePoint.Y + 2)
            e.Graphics.DrawLine(SystemPens.ControlLight, DotCentrePoint.X + 20, DotCentrePoint.Y + 1, Width, DotCentrePoint.Y + 1)
            e.Graphics.DrawLine(SystemPens.ControlDark, DotCentrePoint.X + 20, DotCentrePoint.Y + 2, Width, DotCentrePoint.Y + 2)
        Else
            ' In a vertical bar the same pattern is turned 90 degrees, with the dots above and
            ' below the centre and the lines running out to y = 0 and y = Height.
            e.Graphics.FillEllipse(SystemBrushes.ControlLightLight, DotCentrePoint.X + 1, DotCentrePoint.Y - 9, 3, 3)
            e.Graphics.FillEllipse(SystemBrushes.ControlLightLight, DotCentrePoint.X + 1, DotCentrePoint.Y + 11, 3, 3)
            e.Graphics.FillEllipse(SystemBrushes.ControlDark, DotCentrePoint.X, DotCentrePoint.Y - 10, 3, 3)
            e.Graphics.FillEllipse(SystemBrushes.ControlDark, DotCentrePoint.X, DotCentrePoint.Y + 10, 3, 3)
            e.Graphics.DrawLine(SystemPens.ControlLight, DotCentrePoint.X + 1, DotCentrePoint.Y - 20, DotCentrePoint.X + 1, 0)
            e.Graphics.DrawLine(SystemPens.ControlDark, DotCentrePoint.X + 2, DotCentrePoint.Y - 20, DotCentrePoint.X + 2, 0)
            e.Graphics.DrawLine(SystemPens.ControlLight, DotCentrePoint.X + 1, DotCentrePoint.Y + 20, DotCentrePoint.X + 1, Height)
            e.Graphics.DrawLine(SystemPens.ControlDark, DotCentrePoint.X + 2, DotCentrePoint.Y + 20, DotCentrePoint.X + 2, Height)

        End If
    End Sub

End Class
