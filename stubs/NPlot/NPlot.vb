' Stand-in for the NPlot charting library (no package registry serves it). It holds only the
' members that System Fibonacci calls: plots are kept in world coordinates (prices, and dates as
' DateTime ticks), axes stretch to take in every plot added, and the surface maps world to pixel
' coordinates both ways and draws lines, points, candles and both axes on the control.
Imports System.Drawing.Drawing2D

Namespace NPlot

    Public Class Axis
        Public WorldMin As Double = Double.NaN
        Public WorldMax As Double = Double.NaN
        Friend IsDate As Boolean

        Friend Sub Include(ByVal low As Double, ByVal high As Double)
            If Double.IsNaN(WorldMin) OrElse low < WorldMin Then WorldMin = low
            If Double.IsNaN(WorldMax) OrElse high > WorldMax Then WorldMax = high
        End Sub

        ' A range that draws: no NaN and never empty.
        Friend Sub Span(ByRef low As Double, ByRef high As Double)
            low = If(Double.IsNaN(WorldMin), 0, WorldMin)
            high = If(Double.IsNaN(WorldMax), low + 1, WorldMax)
            If high <= low Then high = low + If(IsDate, TimeSpan.TicksPerDay, 1)
        End Sub

        Friend Function Label(ByVal value As Double) As String
            ' Dates are always written as "dd MMM yy" here, whatever the span shown. NPlot's date
            ' axes choose their label format by the span instead.
            If IsDate Then Return New DateTime(CLng(Math.Max(0, value))).ToString("dd MMM yy")
            Return value.ToString("0.##")
        End Function
    End Class

    Public Class TradingDateTimeAxis
        Inherits Axis
        Public Sub New()
            IsDate = True
        End Sub
    End Class

    ''' <summary>An axis laid on the control: world values along the pixels from PMin to PMax.</summary>
    Public Class PhysicalAxis
        Private ReadOnly Low As Double, High As Double
        Private ReadOnly PMin As Point, PMax As Point

        Friend Sub New(ByVal anAxis As Axis, ByVal physicalMin As Point, ByVal physicalMax As Point)
            If anAxis Is Nothing Then anAxis = New Axis
            anAxis.Span(Low, High)
            PMin = physicalMin
            PMax = physicalMax
        End Sub

        Private ReadOnly Property Horizontal() As Boolean
            Get
                Return PMin.Y = PMax.Y
            End Get
        End Property

        Public Function PhysicalToWorld(ByVal p As Point, ByVal clip As Boolean) As Double
            Dim share As Double
            If Horizontal Then
                share = (p.X - PMin.X) / CDbl(PMax.X - PMin.X)
            Else
                share = (p.Y - PMin.Y) / CDbl(PMax.Y - PMin.Y)
            End If
            If clip Then share = Math.Max(0, Math.Min(1, share))
            Return Low + share * (High - Low)
        End Function

        Public Function WorldToPhysical(ByVal coord As Double, ByVal clip As Boolean) As PointF
            Dim share As Double = (coord - Low) / (High - Low)
            If clip Then share = Math.Max(0, Math.Min(1, share))
            Return New PointF(CSng(PMin.X + share * (PMax.X - PMin.X)), CSng(PMin.Y + share * (PMax.Y - PMin.Y)))
        End Function
    End Class

    Public MustInherit Class BasePlot
        Public AbscissaData As Object

        Friend Shared Function Values(ByVal data As Object) As Double()
            Dim result As New List(Of Double)
            If data IsNot Nothing Then
                For Each item As Object In CType(data, IEnumerable)
                    If TypeOf item Is DateTime Then result.Add(CType(item, DateTime).Ticks) Else result.Add(CDbl(item))
                Next
            End If
            Return result.ToArray()
        End Function

        Friend Function Xs(ByVal count As Integer) As Double()
            If AbscissaData Is Nothing Then Return Enumerable.Range(0, count).Select(Function(i) CDbl(i)).ToArray()
            Return Values(AbscissaData)
        End Function

        Friend ReadOnly Property XIsDate() As Boolean
            Get
                Return TypeOf AbscissaData Is DateTime()
            End Get
        End Property

        Friend MustOverride Function Ordinates() As Double()
        Friend MustOverride Sub Draw(ByVal g As Graphics, ByVal xAxis As PhysicalAxis, ByVal yAxis As PhysicalAxis)

        Protected Shared Function At(ByVal x As Double, ByVal y As Double, ByVal xAxis As PhysicalAxis, ByVal yAxis As PhysicalAxis) As PointF
            Return New PointF(xAxis.WorldToPhysical(x, False).X, yAxis.WorldToPhysical(y, False).Y)
        End Function
    End Class

    Public Class LinePlot
        Inherits BasePlot
        Public DataSource As Object
        Public Pen As New Pen(System.Drawing.Color.Black)

        Public Property Color() As Color
            Get
                Return Pen.Color
            End Get
            Set(ByVal value As Color)
                Pen.Color = value
            End Set
        End Property

        Friend Overrides Function Ordinates() As Double()
            Return Values(DataSource)
        End Function

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal xAxis As PhysicalAxis, ByVal yAxis As PhysicalAxis)
            Dim ys As Double() = Ordinates(), abscissas As Double() = Xs(ys.Length)
            If ys.Length < 2 Then Return
            g.DrawLines(Pen, Enumerable.Range(0, ys.Length).Select(Function(i) At(abscissas(i), ys(i), xAxis, yAxis)).ToArray())
        End Sub
    End Class

    Public Class Marker
        Public Enum MarkerType
            Circle
        End Enum
        ''' <summary>
        ''' Circle is the only marker type this stub knows. NPlot's Marker offers many more, such as
        ''' squares, crosses and triangles.
        ''' </summary>
        Public Type As MarkerType = MarkerType.Circle
        Public Size As Integer = 6
        Public Color As Color = System.Drawing.Color.Black
    End Class

    Public Class PointPlot
        Inherits BasePlot
        Public DataSource As Object
        Public Marker As New Marker

        Friend Overrides Function Ordinates() As Double()
            Return Values(DataSource)
        End Function

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal xAxis As PhysicalAxis, ByVal yAxis As PhysicalAxis)
            Dim ys As Double() = Ordinates(), abscissas As Double() = Xs(ys.Length)
            Using aPen As New Pen(Marker.Color)
                For i As Integer = 0 To ys.Length - 1
                    Dim p As PointF = At(abscissas(i), ys(i), xAxis, yAxis)
                    g.DrawEllipse(aPen, p.X - Marker.Size / 2.0F, p.Y - Marker.Size / 2.0F, Marker.Size, Marker.Size)
                Next
            End Using
        End Sub
    End Class

    Public Class CandlePlot
        Inherits BasePlot
        Public OpenData As Object, LowData As Object, HighData As Object, CloseData As Object
        Public StickWidth As Integer = 1
        Public Centered As Boolean = True
        Public BearishColor As Color = System.Drawing.Color.Red
        Public BullishColor As Color = System.Drawing.Color.White

        Friend Overrides Function Ordinates() As Double()
            Return Values(LowData).Concat(Values(HighData)).ToArray()
        End Function

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal xAxis As PhysicalAxis, ByVal yAxis As PhysicalAxis)
            Dim opens As Double() = Values(OpenData), lows As Double() = Values(LowData)
            Dim highs As Double() = Values(HighData), closes As Double() = Values(CloseData)
            Dim abscissas As Double() = Xs(opens.Length)
            Dim half As Single = Math.Max(1, StickWidth) / 2.0F
            For i As Integer = 0 To opens.Length - 1
                Dim x As Single = xAxis.WorldToPhysical(abscissas(i), False).X
                If Not Centered Then x += half
                Dim yOpen As Single = yAxis.WorldToPhysical(opens(i), False).Y
                Dim yClose As Single = yAxis.WorldToPhysical(closes(i), False).Y
                g.DrawLine(Pens.Black, x, yAxis.WorldToPhysical(lows(i), False).Y, x, yAxis.WorldToPhysical(highs(i), False).Y)
                Dim top As Single = Math.Min(yOpen, yClose), height As Single = Math.Max(1, Math.Abs(yOpen - yClose))
                Using aBrush As New SolidBrush(If(closes(i) >= opens(i), BullishColor, BearishColor))
                    g.FillRectangle(aBrush, x - half, top, half * 2, height)
                End Using
                g.DrawRectangle(Pens.Black, x - half, top, half * 2, height)
            Next
        End Sub
    End Class

End Namespace

Namespace NPlot.Windows

    Public Class PlotSurface2D
        Inherits System.Windows.Forms.Control

        Private Const LeftMargin As Integer = 60, RightMargin As Integer = 60, TopMargin As Integer = 20, BottomMargin As Integer = 30
        Private ReadOnly Plots As New List(Of BasePlot)

        Public XAxis1 As Axis, XAxis2 As Axis, YAxis1 As Axis, YAxis2 As Axis
        ''' <summary>
        ''' This stub stores Legend, RightMenu, ShowCoordinates, DateTimeToolTip and the two
        ''' AutoScale flags but never reads them. So no legend, context menu or coordinate display
        ''' ever appears, unlike in NPlot's PlotSurface2D.
        ''' </summary>
        Public AutoScaleAutoGeneratedAxes As Boolean
        Public AutoScaleTitle As Boolean
        Public DateTimeToolTip As Boolean
        Public Legend As Object
        Public LegendZOrder As Integer
        Public RightMenu As Object
        Public ShowCoordinates As Boolean
        Public SmoothingMode As SmoothingMode = SmoothingMode.None
        Public Title As String = ""
        Public TitleFont As Font = SystemFonts.DefaultFont

        Public Sub New()
            SetStyle(System.Windows.Forms.ControlStyles.AllPaintingInWmPaint Or System.Windows.Forms.ControlStyles.OptimizedDoubleBuffer Or System.Windows.Forms.ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub Add(ByVal p As BasePlot)
            Plots.Add(p)
            Stretch(p)
        End Sub

        Public Sub Remove(ByVal p As BasePlot, ByVal updateAxes As Boolean)
            Plots.Remove(p)
            If updateAxes Then
                XAxis1 = Nothing : YAxis1 = Nothing
                Plots.ForEach(AddressOf Stretch)
            End If
        End Sub

        Public Sub Clear()
            Plots.Clear()
            XAxis1 = Nothing : XAxis2 = Nothing : YAxis1 = Nothing : YAxis2 = Nothing
        End Sub

        Private Sub Stretch(ByVal p As BasePlot)
            Dim ys As Double() = p.Ordinates()
            If ys.Length = 0 Then Return
            Dim abscissas As Double() = p.Xs(ys.Length)
            If XAxis1 Is Nothing Then XAxis1 = New Axis With {.IsDate = p.XIsDate}
            If YAxis1 Is Nothing Then YAxis1 = New Axis
            XAxis1.Include(abscissas.Min(), abscissas.Max())
            YAxis1.Include(ys.Min(), ys.Max())
        End Sub

        Private ReadOnly Property PlotArea() As Rectangle
            Get
                ' Only the part of the control above its parent's bottom-docked strips is drawn.
                Dim visible As Integer = Height
                If Parent IsNot Nothing Then
                    visible = Math.Min(visible, Parent.ClientSize.Height - Top)
                    For Each sibling As System.Windows.Forms.Control In Parent.Controls
                        If sibling.Dock = System.Windows.Forms.DockStyle.Bottom Then visible = Math.Min(visible, sibling.Top - Top)
                    Next
                End If
                Return Rectangle.FromLTRB(LeftMargin, TopMargin, Math.Max(LeftMargin + 1, Width - RightMargin), Math.Max(TopMargin + 1, visible - BottomMargin))
            End Get
        End Property

        Public ReadOnly Property PhysicalXAxis1Cache() As PhysicalAxis
            Get
                Dim area As Rectangle = PlotArea
                Return New PhysicalAxis(XAxis1, New Point(area.Left, area.Bottom), New Point(area.Right, area.Bottom))
            End Get
        End Property

        Public ReadOnly Property PhysicalYAxis1Cache() As PhysicalAxis
            Get
                Dim area As Rectangle = PlotArea
                Return New PhysicalAxis(YAxis1, New Point(area.Left, area.Bottom), New Point(area.Left, area.Top))
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            g.SmoothingMode = SmoothingMode
            Dim area As Rectangle = PlotArea
            If Title <> "" Then g.DrawString(Title, TitleFont, Brushes.Black, area.Left + area.Width / 2.0F - g.MeasureString(Title, TitleFont).Width / 2, 2)
            If XAxis1 Is Nothing OrElse YAxis1 Is Nothing Then Return
            Dim xAxis As PhysicalAxis = PhysicalXAxis1Cache, yAxis As PhysicalAxis = PhysicalYAxis1Cache
            g.SetClip(area)
            For Each p As BasePlot In Plots
                p.Draw(g, xAxis, yAxis)
            Next
            g.ResetClip()
            g.DrawRectangle(Pens.Gray, area)
            Using aBrush As New SolidBrush(ForeColor)
                ' The stub draws six labels on each axis at fixed fifths of the plot area, so they
                ' fall on unrounded prices and dates. NPlot places its ticks at rounded values and
                ' adds small ticks between them.
                For tick As Integer = 0 To 5
                    Dim y As Integer = area.Bottom - CInt(tick * area.Height / 5)
                    Dim price As Double = yAxis.PhysicalToWorld(New Point(area.Left, y), False)
                    g.DrawString(YAxis1.Label(price), Font, aBrush, 2, y - 7)
                    If YAxis2 IsNot Nothing Then g.DrawString(YAxis2.Label(price), Font, aBrush, area.Right + 4, y - 7)
                    Dim x As Integer = area.Left + CInt(tick * area.Width / 5)
                    Dim label As String = XAxis1.Label(xAxis.PhysicalToWorld(New Point(x, area.Bottom), False))
                    g.DrawLine(Pens.Gray, x, area.Bottom, x, area.Bottom + 4)
                    g.DrawString(label, Font, aBrush, x - g.MeasureString(label, Font).Width / 2, area.Bottom + 6)
                Next
            End Using
        End Sub
    End Class

End Namespace
