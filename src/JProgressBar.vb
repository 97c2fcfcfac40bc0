Imports System.ComponentModel
Imports System.Drawing.Drawing2D

''' <summary>
''' A progress bar that also keeps the last HistoryDataSize values and draws them as a graph behind
''' the bar. A MaxValue at or below 0 scales the bar to the highest value in the history.
''' </summary>
Public Class JProgressBar
    Inherits Control

    Public Enum TextLocation
        Auto = 0
        BottomRight = 1
    End Enum

    Private decBarValue As Decimal = 0
    Private decMaxValue As Decimal = 100
    Private intHistoryDataSize As Integer = 10
    Private bsBorderStyle As BorderStyle = BorderStyle.FixedSingle
    ''' <summary>
    ''' Raw values as set, oldest first. DisplayValue, ScaleMaximum and OnPaint all read this list.
    ''' </summary>
    Private ReadOnly History As New List(Of Decimal)

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
    End Sub

    ''' <summary>
    ''' Each value set is added to the history; the bar shows the average of the last BarAvgSize
    ''' values (the value itself when BarAvgSize is 0 or 1).
    ''' </summary>
    Public Property BarValue As Decimal
        Get
            Return decBarValue
        End Get
        Set(value As Decimal)
            decBarValue = value
            History.Add(value)
            ' Keeps the larger of HistoryDataSize and BarAvgSize, at least 1, so averaging has
            ' enough values. With HistoryDataSize 10 and BarAvgSize 20, 20 values stay.
            Do While History.Count > Math.Max(intHistoryDataSize, Math.Max(BarAvgSize, 1))
                History.RemoveAt(0)
            Loop
            Invalidate()
        End Set
    End Property

    Public Property MaxValue As Decimal
        Get
            Return decMaxValue
        End Get
        Set(value As Decimal)
            decMaxValue = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Setting this neither trims History nor repaints. It takes effect at the next BarValue set or
    ''' paint.
    ''' </summary>
    Public Property BarAvgSize As Integer = 0

    Public Property HistoryDataSize As Integer
        Get
            Return intHistoryDataSize
        End Get
        Set(value As Integer)
            ' Held at 1 or more, which keeps the trim count and the graph's step divisor positive.
            intHistoryDataSize = Math.Max(value, 1)
            Invalidate()
        End Set
    End Property

    Public Shadows Property BorderStyle As BorderStyle
        Get
            Return bsBorderStyle
        End Get
        Set(value As BorderStyle)
            bsBorderStyle = value
            Invalidate()
        End Set
    End Property

    Public Property ColourCodeProgress As Boolean = True
    Public Property DarkMode As Boolean = False
    Public Property DisplayDontDrawProgressBar As Boolean = False
    Public Property DisplayDrawValueText As Boolean = True
    Public Property DisplayFillGraph As Boolean = False
    Public Property DisplayGraph As Boolean = True
    Public Property DisplayGridlines As Boolean = True
    Public Property DisplayPeakBar As Boolean = True
    Public Property DisplayVertical As Boolean = False
    Public Property DisplayTextLocation As TextLocation = TextLocation.Auto
    Public Property DisplayTextPrefix As String = ""
    Public Property DisplayTextSuffix As String = ""

    ''' <summary>The value the bar shows: the average of the last BarAvgSize values.</summary>
    Public ReadOnly Property DisplayValue As Decimal
        Get
            ' Before any value is set, the stored value (0 by default) is shown.
            If History.Count = 0 Then Return decBarValue
            Dim intCount As Integer = Math.Min(Math.Max(BarAvgSize, 1), History.Count)
            ' With history 10, 20, 30 and BarAvgSize 2, intCount is 2, one value is skipped, and
            ' the average is 25.
            Return History.Skip(History.Count - intCount).Average()
        End Get
    End Property

    ''' <summary>MaxValue, or the highest value in the history when MaxValue is 0 or less.</summary>
    Public ReadOnly Property ScaleMaximum As Decimal
        Get
            If decMaxValue > 0 Then Return decMaxValue
            ' Returning 1 when the history is empty or not positive keeps the result above 0, so
            ' OnPaint never divides by zero.
            If History.Count = 0 OrElse History.Max() <= 0 Then Return 1
            Return History.Max()
        End Get
    End Property

    Private Function LevelColour(decFraction As Decimal) As Color
        If Not ColourCodeProgress Then Return Color.FromArgb(6, 176, 37)
        ' At 90% or more of scale the colour is red, from 70% amber, below that green. With colour
        ' coding off it is always green.
        If decFraction >= 0.9D Then Return Color.FromArgb(218, 38, 38)
        If decFraction >= 0.7D Then Return Color.FromArgb(230, 160, 20)
        Return Color.FromArgb(6, 176, 37)
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim rect As Rectangle = ClientRectangle
        Dim decMax As Decimal = ScaleMaximum
        ' Clamped to 0 to 1, so 150 against a maximum of 100 fills the bar fully and a negative
        ' value leaves it empty.
        Dim decFraction As Decimal = Math.Max(0D, Math.Min(1D, DisplayValue / decMax))
        Dim colFore As Color = If(DarkMode, Color.White, Color.Black)
        g.Clear(If(DarkMode, Color.FromArgb(32, 32, 32), Color.White))
        g.SmoothingMode = SmoothingMode.AntiAlias

        If DisplayGridlines Then
            Using penGrid As New Pen(If(DarkMode, Color.FromArgb(60, 60, 60), Color.FromArgb(225, 225, 225)))
                For i As Integer = 1 To 3
                    ' Integer division puts lines at the quarters, so a height of 100 gives rows
                    ' at 25, 50 and 75.
                    g.DrawLine(penGrid, rect.Left, rect.Top + rect.Height * i \ 4, rect.Right, rect.Top + rect.Height * i \ 4)
                    g.DrawLine(penGrid, rect.Left + rect.Width * i \ 4, rect.Top, rect.Left + rect.Width * i \ 4, rect.Bottom)
                Next
            End Using
        End If

        If Not DisplayDontDrawProgressBar Then
            ' Alpha 90 keeps the bar translucent over the gridlines. The graph is drawn after it,
            ' on top.
            Using brBar As New SolidBrush(Color.FromArgb(90, LevelColour(decFraction)))
                If DisplayVertical Then
                    ' Vertical mode fills upward from the bottom edge.
                    Dim intHeight As Integer = CInt(rect.Height * decFraction)
                    g.FillRectangle(brBar, rect.Left, rect.Bottom - intHeight, rect.Width, intHeight)
                Else
                    g.FillRectangle(brBar, rect.Left, rect.Top, CInt(rect.Width * decFraction), rect.Height)
                End If
            End Using
        End If

        If DisplayGraph AndAlso History.Count > 0 Then
            Dim points As New List(Of PointF)
            ' The newest point sits on the right edge and each older one a step to the left. A
            ' 200-pixel width with 10 values gives steps of about 22.2 pixels.
            Dim sngStep As Single = CSng(rect.Width) / Math.Max(intHistoryDataSize - 1, 1)
            ' History can hold more than HistoryDataSize values when BarAvgSize is larger, so only
            ' the newest HistoryDataSize are plotted.
            Dim intFirst As Integer = Math.Max(0, History.Count - intHistoryDataSize)
            For i As Integer = intFirst To History.Count - 1
                Dim sngX As Single = rect.Right - (History.Count - 1 - i) * sngStep
                ' Zero maps to one pixel above the bottom and a full-scale value to one pixel
                ' below the top. Values outside that range are clamped.
                Dim sngY As Single = rect.Bottom - 1 - CSng(Math.Min(1D, Math.Max(0D, History(i) / decMax))) * (rect.Height - 2)
                points.Add(New PointF(sngX, sngY))
            Next
            Dim colGraph As Color = LevelColour(decFraction)
            If DisplayFillGraph AndAlso points.Count > 1 Then
                ' The polygon is closed by dropping from the last and first points straight down
                ' to the bottom edge.
                Dim fill As New List(Of PointF)(points)
                fill.Add(New PointF(points(points.Count - 1).X, rect.Bottom))
                fill.Add(New PointF(points(0).X, rect.Bottom))
                Using brFill As New SolidBrush(Color.FromArgb(70, colGraph))
                    g.FillPolygon(brFill, fill.ToArray())
                End Using
            End If
            ' DrawLines needs two points, so a single value draws no line.
            If points.Count > 1 Then
                Using penGraph As New Pen(colGraph, 1.5!)
                    g.DrawLines(penGraph, points.ToArray())
                End Using
            End If
            If DisplayPeakBar Then
                ' The peak comes from the whole history, which can include values older than the
                ' plotted window.
                Dim sngPeak As Single = rect.Bottom - 1 - CSng(Math.Min(1D, History.Max() / decMax)) * (rect.Height - 2)
                Using penPeak As New Pen(Color.FromArgb(160, colFore)) With {.DashStyle = DashStyle.Dash}
                    g.DrawLine(penPeak, rect.Left, sngPeak, rect.Right, sngPeak)
                End Using
            End If
        End If

        If DisplayDrawValueText Then
            ' With the prefix empty and the suffix "%", a value of 33.333 shows as "33.33%".
            Dim strText As String = DisplayTextPrefix & Math.Round(DisplayValue, 2).ToString() & DisplayTextSuffix
            Dim flags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
            ' BottomRight replaces the centring flags. The text is inset 3 pixels across and 2
            ' down.
            If DisplayTextLocation = TextLocation.BottomRight Then flags = TextFormatFlags.Right Or TextFormatFlags.Bottom
            TextRenderer.DrawText(g, strText, Font, Rectangle.Inflate(rect, -3, -2), colFore, flags)
        End If

        ' The border is drawn last so it stays on top. Any other style draws no border.
        Select Case bsBorderStyle
            Case BorderStyle.FixedSingle
                ControlPaint.DrawBorder(g, rect, Color.Gray, ButtonBorderStyle.Solid)
            Case BorderStyle.Fixed3D
                ControlPaint.DrawBorder3D(g, rect, Border3DStyle.Sunken)
        End Select
    End Sub
End Class
