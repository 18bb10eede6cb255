' Draws five horizontal Fibonacci retracement lines for a trend line on the chart surface and
' shows each line's price in a pair of label sets. DrawFibLines turns the trend's pixel start and
' end into world prices. For each level it builds an NPlot line plot that starts at a date found
' through GetLoc, runs to ChartMax, and sits at a price from GetLocation. The plots fill
' Trend.FibLines slots 0 to 4, are added to Surface, and the surface is refreshed once at the end.
' The current drawing tool decides which label set receives the values.
#Region "Option Statements"

Option Explicit On
Option Strict Off

#End Region

#Region "Imports"

Imports System.Math
Imports System.Drawing.Text

#End Region

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Methods"


#Region "Draw Line"

    ''' <summary>
    ''' Trend must already hold a TrendLine and a FibLines array with at least five slots. Each call
    ''' puts new plots into all five slots and adds them to Surface, and this method removes no
    ''' earlier plots.
    ''' </summary>
    Private Sub DrawFibLines(ByVal Trend As aTrend)

        Try

            ' The trend's end points are held in pixels, and PhysicalToWorld maps them to Y-axis
            ' values rounded to the chart's decimal places. For example, 101.23456 with two places
            ' gives 101.23. These rounded prices feed GetLocation for every level below.
            Dim YStart As Double = Math.Round(Surface.PhysicalYAxis1Cache.PhysicalToWorld(Trend.LineStart, False), ChartSetting.DecimalPlaces)
            Dim YEnd As Double = Math.Round(Surface.PhysicalYAxis1Cache.PhysicalToWorld(Trend.LineEnd, False), ChartSetting.DecimalPlaces)

            Dim PixDatapoint As Point

#Region "786"
            '786
            Dim Level As Double = 0.786
            ' Only the X of this point is used, converted below through the X axis, to set where
            ' the level's line begins.
            PixDatapoint = GetLoc(Trend.LineStart, Trend.LineEnd, Level)

            'FIB 1 NLine 
            Trend.FibLines(0) = New NPlot.LinePlot
            Trend.FibLines(0).Pen.Color = Trend.TrendLine.Color
            ' Both Y values are the same, so the plot is a flat line at the level's price.
            Trend.FibLines(0).DataSource = (New Double() {GetLocation(YStart, YEnd, Level), GetLocation(YStart, YEnd, Level)})
            ' The X world value is cast to Long and read as a DateTime binary value. The line
            ' therefore spans from the level's point to ChartMax.
            Trend.FibLines(0).AbscissaData = New Date() {DateTime.FromBinary(CLng(Surface.PhysicalXAxis1Cache.PhysicalToWorld(PixDatapoint, False))), ChartMax}

            ' Both label sets are recoloured on every call, so set 1 follows Trend1's color and
            ' set 2 follows Trend2's, whichever trend is being drawn. A trend without a TrendLine
            ' leaves its labels' colour as it was.
            STFib2786.BackColor = Color.White
            STFib1786.BackColor = Color.White

            If Not IsNothing(Trend1.TrendLine) Then
                STFib1786.ForeColor = Trend1.TrendLine.Color
            End If

            If Not IsNothing(Trend2.TrendLine) Then
                STFib2786.ForeColor = Trend2.TrendLine.Color
            End If

            ' The tool picks the label set: Trend1 fills set 1 and any other tool fills set 2.
            ' Labels are only ever made visible here, never hidden.
            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then

                STFib1786.Visible = True

                ' Option Strict Off allows the late-bound DataSource(0) read and lets the rounded
                ' Double be assigned to Text.
                STFib1786.Text = Math.Round(Trend.FibLines(0).DataSource(0), ChartSetting.DecimalPlaces)

            Else

                STFib2786.Visible = True

                STFib2786.Text = Math.Round(Trend.FibLines(0).DataSource(0), ChartSetting.DecimalPlaces)

            End If


            'Add to Surface
            Surface.Add(Trend.FibLines(0))
#End Region

#Region "618"
            '618
            Level = 0.618
            ' Same steps as the 0.786 block, with the result stored in slot 1.
            PixDatapoint = GetLoc(Trend.LineStart, Trend.LineEnd, Level)

            'FIB 1 NLine 
            Trend.FibLines(1) = New NPlot.LinePlot
            Trend.FibLines(1).Pen.Color = Trend.TrendLine.Color
            Trend.FibLines(1).DataSource = (New Double() {GetLocation(YStart, YEnd, Level), GetLocation(YStart, YEnd, Level)})
            Trend.FibLines(1).AbscissaData = New Date() {DateTime.FromBinary(CLng(Surface.PhysicalXAxis1Cache.PhysicalToWorld(PixDatapoint, False))), ChartMax}

            STFib1618.BackColor = Color.White
            STFib2618.BackColor = Color.White

            If Not IsNothing(Trend1.TrendLine) Then
                STFib1618.ForeColor = Trend1.TrendLine.Color
            End If

            If Not IsNothing(Trend2.TrendLine) Then
                STFib2618.ForeColor = Trend2.TrendLine.Color
            End If

            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then

                STFib1618.Visible = True

                STFib1618.Text = Math.Round(Trend.FibLines(1).DataSource(0), ChartSetting.DecimalPlaces)

            Else

                STFib2618.Visible = True

                STFib2618.Text = Math.Round(Trend.FibLines(1).DataSource(0), ChartSetting.DecimalPlaces)

            End If


            'Add to Surface
            Surface.Add(Trend.FibLines(1))
#End Region

#Region "50"
            '50
            Level = 0.5
            ' Same steps again; the 0.5 line goes in slot 2.
            PixDatapoint = GetLoc(Trend.LineStart, Trend.LineEnd, Level)

            'FIB 1 NLine 
            Trend.FibLines(2) = New NPlot.LinePlot
            Trend.FibLines(2).Pen.Color = Trend.TrendLine.Color
            Trend.FibLines(2).DataSource = (New Double() {GetLocation(YStart, YEnd, Level), GetLocation(YStart, YEnd, Level)})
            Trend.FibLines(2).AbscissaData = New Date() {DateTime.FromBinary(CLng(Surface.PhysicalXAxis1Cache.PhysicalToWorld(PixDatapoint, False))), ChartMax}

            STFib250.BackColor = Color.White
            STFib150.BackColor = Color.White

            If Not IsNothing(Trend1.TrendLine) Then
                STFib150.ForeColor = Trend1.TrendLine.Color
            End If

            If Not IsNothing(Trend2.TrendLine) Then
                STFib250.ForeColor = Trend2.TrendLine.Color
            End If

            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then

                STFib150.Visible = True

                STFib150.Text = Math.Round(Trend.FibLines(2).DataSource(0), ChartSetting.DecimalPlaces)

            Else

                STFib250.Visible = True

                STFib250.Text = Math.Round(Trend.FibLines(2).DataSource(0), ChartSetting.DecimalPlaces)

            End If


            'Add to Surface
            Surface.Add(Trend.FibLines(2))
#End Region

#Region "382"
            '382
            Level = 0.382
            PixDatapoint = GetLoc(Trend.LineStart, Trend.LineEnd, Level)

            'FIB 1 NLine 
            Trend.FibLines(3) = New NPlot.LinePlot
            Trend.FibLines(3).Pen.Color = Trend.TrendLine.Color
            Trend.FibLines(3).DataSource = (New Double() {GetLocation(YStart, YEnd, Level), GetLocation(YStart, YEnd, Level)})
            Trend.FibLines(3).AbscissaData = New Date() {DateTime.FromBinary(CLng(Surface.PhysicalXAxis1Cache.PhysicalToWorld(PixDatapoint, False))), ChartMax}

            STFib2382.BackColor = Color.White
            STFib1382.BackColor = Color.White

            If Not IsNothing(Trend1.TrendLine) Then
                STFib1382.ForeColor = Trend1.TrendLine.Color
            End If

            If Not IsNothing(Trend2.TrendLine) Then
                STFib2382.ForeColor = Trend2.TrendLine.Color
            End If

            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then

                STFib1382.Visible = True

                STFib1382.Text = Math.Round(Trend.FibLines(3).DataSource(0), ChartSetting.DecimalPlaces)

            Else

                STFib2382.Visible = True

                STFib2382.Text = Math.Round(Trend.FibLines(3).DataSource(0), ChartSetting.DecimalPlaces)

            End If


            'Add to Surface
            Surface.Add(Trend.FibLines(3))
#End Region

#Region "236"
            '236
            Level = 0.236
            ' The last level uses slot 4, so FibLines needs at least five elements or the Catch
            ' below runs.
            PixDatapoint = GetLoc(Trend.LineStart, Trend.LineEnd, Level)

            'FIB 1 NLine 
            Trend.FibLines(4) = New NPlot.LinePlot
            Trend.FibLines(4).Pen.Color = Trend.TrendLine.Color
            Trend.FibLines(4).DataSource = (New Double() {GetLocation(YStart, YEnd, Level), GetLocation(YStart, YEnd, Level)})
            Trend.FibLines(4).AbscissaData = New Date() {DateTime.FromBinary(CLng(Surface.PhysicalXAxis1Cache.PhysicalToWorld(PixDatapoint, False))), ChartMax}

            STFib2236.BackColor = Color.White
            STFib1236.BackColor = Color.White

            If Not IsNothing(Trend1.TrendLine) Then
                STFib1236.ForeColor = Trend1.TrendLine.Color
            End If

            If Not IsNothing(Trend2.TrendLine) Then
                STFib2236.ForeColor = Trend2.TrendLine.Color
            End If

            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then

                STFib1236.Visible = True

                STFib1236.Text = Math.Round(Trend.FibLines(4).DataSource(0), ChartSetting.DecimalPlaces)

            Else

                STFib2236.Visible = True

                STFib2236.Text = Math.Round(Trend.FibLines(4).DataSource(0), ChartSetting.DecimalPlaces)

            End If

            'Add to Surface
            Surface.Add(Trend.FibLines(4))
#End Region

            'Reload
            Surface.Refresh()

            ' Visibility is never reset in this method, so both 0.786 labels are visible once
            ' lines have been drawn under both tool settings. Only then does closest-fib marking
            ' run.
            If STFib2786.Visible And STFib1786.Visible Then MarkClosestFibs()

        Catch ex As Exception

            ' Any failure goes to ReportError with the method name. Plots added before the failure
            ' stay on the surface, and the refresh is skipped.
            ReportError("Main DrawFibLines ", ex)

        End Try

    End Sub

#End Region

#End Region

End Class
