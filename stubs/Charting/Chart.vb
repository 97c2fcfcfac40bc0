' Stand-in for System.Windows.Forms.DataVisualization.Charting. Mono's assembly of that name is an
' empty shell whose Chart throws on BeginInit. This holds only what Game Server Manager calls: series
' bound to a DataTable, drawn as lines or areas in a chart area with gridlines, labels and a legend,
' and saved to an image file.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
        Area = 13
    End Enum

    Public Enum ChartValueType
        Auto = 0
        DateTime = 8
    End Enum

    Public Enum MarkerStyle
        None = 0
        Circle = 2
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No element named '" & name & "'.")
            End Get
        End Property
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single

        Friend Function ToRectangle(outer As RectangleF) As RectangleF
            Return New RectangleF(outer.X + outer.Width * X / 100, outer.Y + outer.Height * Y / 100, outer.Width * Width / 100, outer.Height * Height / 100)
        End Function
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
    End Class

    Public Class Axis
        Public Property MajorGrid As New Grid
        Public Property MinorGrid As New Grid
        Public Property MajorTickMark As New TickMark
        Public Property MinorTickMark As New TickMark
        Public Property LabelStyle As New LabelStyle
        Public Property Maximum As Double = Double.NaN
        Public Property Minimum As Double = Double.NaN
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        Public Property Position As New ElementPosition
        Public Property InnerPlotPosition As New ElementPosition
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Public Property XValueType As ChartValueType = ChartValueType.Auto
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        ''' <summary>The bound points as (X, Y); a date X is held as its OLE automation value, at full precision.</summary>
        Public ReadOnly Property Points As New List(Of (X As Double, Y As Double))
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10), Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191)}

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Series As New NamedCollection(Of Series)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public Property DataSource As Object

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Gives each series without a colour the next colour of the palette.</summary>
        Public Sub ApplyPaletteColors()
            For i As Integer = 0 To Series.Count - 1
                If Series(i).Color.IsEmpty Then Series(i).Color = Palette(i Mod Palette.Length)
            Next
        End Sub

        ''' <summary>Reads each series' points from the bound table's XValueMember and YValueMembers columns.</summary>
        Public Sub DataBind()
            Dim table As DataTable = TryCast(DataSource, DataTable)
            If table Is Nothing AndAlso TypeOf DataSource Is DataView Then table = CType(DataSource, DataView).Table
            For Each s As Series In Series
                s.Points.Clear()
                If table Is Nothing OrElse s.YValueMembers = "" Then Continue For
                For Each row As DataRow In table.Rows
                    If row.RowState = DataRowState.Deleted OrElse IsDBNull(row(s.YValueMembers)) Then Continue For
                    Dim x As Double = s.Points.Count
                    If s.XValueMember <> "" AndAlso Not IsDBNull(row(s.XValueMember)) Then
                        Dim value As Object = row(s.XValueMember)
                        x = If(TypeOf value Is Date, CDate(value).ToOADate(), CDbl(value))
                    End If
                    s.Points.Add((x, CDbl(row(s.YValueMembers))))
                Next
            Next
        End Sub

        Public Sub SaveImage(imageFileName As String, format As ImageFormat)
            Using bmp As New Bitmap(Math.Max(Width, 1), Math.Max(Height, 1))
                Using g As Graphics = Graphics.FromImage(bmp)
                    Draw(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                bmp.Save(imageFileName, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        Private Sub Draw(g As Graphics, bounds As Rectangle)
            g.Clear(BackColor)
            If ChartAreas.Count = 0 OrElse bounds.Width < 20 OrElse bounds.Height < 20 Then Exit Sub
            ' Every draw rebinds, and DataBind first clears each series' points, so points not
            ' read from DataSource are lost at each paint; the library's Chart keeps points that
            ' were added to a series directly.
            DataBind()
            ApplyPaletteColors()
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Only the first chart area is drawn in this stub, while the library's Chart draws
            ' every area in ChartAreas.
            Dim area As ChartArea = ChartAreas(0)
            Dim legendWidth As Integer = 0
            If Legends.Count > 0 Then legendWidth = 90
            Dim outer As New RectangleF(bounds.X, bounds.Y, bounds.Width - legendWidth, bounds.Height)
            If Not area.Position.Auto Then outer = area.Position.ToRectangle(outer)
            Dim plot As RectangleF
            If area.InnerPlotPosition.Auto Then
                plot = New RectangleF(outer.X + 40, outer.Y + 8, outer.Width - 50, outer.Height - 28)
            Else
                plot = area.InnerPlotPosition.ToRectangle(outer)
            End If
            If plot.Width < 2 OrElse plot.Height < 2 Then Exit Sub

            Dim xMin As Double = Double.MaxValue, xMax As Double = Double.MinValue, yMin As Double = 0, yMax As Double = 0
            For Each s As Series In Series
                For Each p In s.Points
                    xMin = Math.Min(xMin, p.X) : xMax = Math.Max(xMax, p.X)
                    yMin = Math.Min(yMin, p.Y) : yMax = Math.Max(yMax, p.Y)
                Next
            Next
            If Not Double.IsNaN(area.AxisY.Maximum) Then yMax = area.AxisY.Maximum
            If Not Double.IsNaN(area.AxisY.Minimum) Then yMin = area.AxisY.Minimum
            If Not Double.IsNaN(area.AxisX.Maximum) Then xMax = area.AxisX.Maximum
            If Not Double.IsNaN(area.AxisX.Minimum) Then xMin = area.AxisX.Minimum
            If yMax <= yMin Then yMax = yMin + 1
            If xMin > xMax Then xMin = 0 : xMax = 1
            If xMax = xMin Then xMax = xMin + If(Series.Count > 0 AndAlso Series(0).XValueType = ChartValueType.DateTime, 1 / 1440.0, 1)

            Dim toScreen = Function(x As Double, y As Double) New PointF(CSng(plot.X + (x - xMin) / (xMax - xMin) * plot.Width), CSng(plot.Bottom - (y - yMin) / (yMax - yMin) * plot.Height))

            Using font As New Font(FontFamily.GenericSansSerif, 7.0!), gridPen As New Pen(area.AxisY.MajorGrid.LineColor), xGridPen As New Pen(area.AxisX.MajorGrid.LineColor)
                ' This stub always draws five major gridlines and labels per axis and never draws
                ' minor grids or tick marks, so their LineColor settings have no effect; the
                ' library's Chart draws tick marks by default.
                For i As Integer = 0 To 4
                    Dim yValue As Double = yMin + (yMax - yMin) * i / 4
                    Dim y As Single = toScreen(xMin, yValue).Y
                    g.DrawLine(gridPen, plot.X, y, plot.Right, y)
                    g.DrawString(Math.Round(yValue, 2).ToString(area.AxisY.LabelStyle.Format), font, Brushes.Black, plot.X - 38, y - 6)
                    Dim xValue As Double = xMin + (xMax - xMin) * i / 4
                    Dim x As Single = toScreen(xValue, yMin).X
                    g.DrawLine(xGridPen, x, plot.Y, x, plot.Bottom)
                    Dim label As String = Math.Round(xValue, 2).ToString()
                    If Series.Count > 0 AndAlso Series(0).XValueType = ChartValueType.DateTime Then label = Date.FromOADate(xValue).ToString(If(area.AxisX.LabelStyle.Format = "", "g", area.AxisX.LabelStyle.Format))
                    g.DrawString(label, font, Brushes.Black, x - 14, plot.Bottom + 3)
                Next
                g.DrawRectangle(Pens.Black, plot.X, plot.Y, plot.Width, plot.Height)

                Dim oldClip As Region = g.Clip
                g.SetClip(plot)
                For Each s As Series In Series
                    If s.Points.Count = 0 Then Continue For
                    Dim pts As New List(Of PointF)
                    For Each p In s.Points
                        pts.Add(toScreen(p.X, p.Y))
                    Next
                    If s.ChartType = SeriesChartType.Area Then
                        Dim poly As New List(Of PointF)(pts)
                        poly.Add(New PointF(pts(pts.Count - 1).X, plot.Bottom))
                        poly.Add(New PointF(pts(0).X, plot.Bottom))
                        Using b As New SolidBrush(s.Color)
                            g.FillPolygon(b, poly.ToArray())
                        End Using
                    ElseIf pts.Count > 1 Then
                        Using p As New Pen(s.Color, Math.Max(1, s.BorderWidth))
                            g.DrawLines(p, pts.ToArray())
                        End Using
                    End If
                    If s.MarkerStyle = MarkerStyle.Circle Then
                        Using b As New SolidBrush(If(s.MarkerColor.IsEmpty, s.Color, s.MarkerColor))
                            For Each p As PointF In pts
                                g.FillEllipse(b, p.X - s.MarkerSize / 2.0!, p.Y - s.MarkerSize / 2.0!, s.MarkerSize, s.MarkerSize)
                            Next
                        End Using
                    End If
                Next
                g.Clip = oldClip

                If legendWidth > 0 Then
                    Dim ly As Single = bounds.Y + 10
                    For Each s As Series In Series
                        ' Any series with a non-empty Legend is listed in the one fixed 90-pixel
                        ' column, whatever legend name it holds, while the library's Chart puts a
                        ' series only in the legend it names.
                        If s.Legend = "" Then Continue For
                        Using b As New SolidBrush(s.Color)
                            g.FillRectangle(b, bounds.Right - legendWidth + 5, ly + 2, 10, 8)
                        End Using
                        g.DrawString(s.Name, font, Brushes.Black, bounds.Right - legendWidth + 18, ly)
                        ly += 14
                    Next
                End If
            End Using
        End Sub
    End Class
End Namespace
