' Draws five Fibonacci back-projection levels (0.786, 0.618, 0.5, 0.382, 0.236) for a drawn trend
' onto the NPlot chart surface and shows each level's price in status-bar labels. For each ratio,
' GetProjection finds the screen point where the level begins and GetProjectionLine finds its
' price. Each result becomes a horizontal LinePlot that is stored in the trend's FibLines slot and
' added to Surface. The label set that gets the text depends on ChartSetting.DrawingTool, not on
' the Trend argument. Once both 0.786 labels are showing, MarkClosestFibs runs.
Imports NPlot
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Fibonacci Back Projections"

    ''' <summary>
    ''' Fills Trend.FibLines slots 0 to 4 in falling ratio order. Any exception goes to ReportError
    ''' and is not rethrown, so a failure partway leaves the earlier levels drawn and the later
    ''' slots untouched.
    ''' </summary>
    Private Sub DrawProjectionLines(ByVal Trend As aTrend, ByVal StartingPt As Point, ByVal StartingPrice As Double)
        Try
            'StartPt & StartingPrice represents the cross section of the two trendlines 
            '1st Draw 0.786 Projection 
            'Get Physical bar location for 0.786 projection and draw from StartingPt to it
            Dim TrendStartPrice As Double = Math.Round(Surface.PhysicalYAxis1Cache.PhysicalToWorld(Trend.LineStart, False), ChartSetting.DecimalPlaces)
            Dim TrendEndPrice As Double = Math.Round(Surface.PhysicalYAxis1Cache.PhysicalToWorld(Trend.LineEnd, False), ChartSetting.DecimalPlaces)
            Dim Pt As Point
            Dim Prc As Double
            ' Each ratio gets two separate calls: a screen point that fixes where the line starts
            ' horizontally, and a price that fixes its height.
            Pt = GetProjection(Trend.LineStart, Trend.LineEnd, StartingPt, 0.786)
            Prc = GetProjectionLine(TrendStartPrice, TrendEndPrice, StartingPrice, 0.786)
            ' Prices are floored at zero, so a projection that works out below zero is drawn at
            ' zero.
            If Prc < 0 Then Prc = 0

            Trend.FibLines(0) = New LinePlot()
            Trend.FibLines(0).Pen.Color = Trend.TrendLine.Color
            ' Two equal Y values make the line horizontal; a price of 12.35 gives the points
            ' (start, 12.35) and (ChartMax, 12.35).
            Trend.FibLines(0).DataSource = New Double() {Prc, Prc}
            ' X-axis world values are DateTime binary values, so FromBinary turns the projected
            ' point's X back into a time. The line then runs from that time to ChartMax.
            Trend.FibLines(0).AbscissaData = New DateTime() {DateTime.FromBinary(Surface.PhysicalXAxis1Cache.PhysicalToWorld(Pt, False)), ChartMax}
        
            ' Both labels for this ratio get a white background, and each gets its own trend's
            ' color when that trend has a line, so the colors stay tied to Trend1 and Trend2
            ' whichever trend is being drawn.
            STFib2786.BackColor = System.Drawing.Color.White : STFib1786.BackColor = System.Drawing.Color.White
            If Not IsNothing(Trend1.TrendLine) Then STFib1786.ForeColor = Trend1.TrendLine.Color
            If Not IsNothing(Trend2.TrendLine) Then STFib2786.ForeColor = Trend2.TrendLine.Color

            ' Only the label set of the active drawing tool is made visible and given the rounded
            ' price; the other set keeps its earlier state.
            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then
                STFib1786.Visible = True : STFib1786.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            Else
                STFib2786.Visible = True : STFib2786.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            End If

            ' The plot is added to the surface only after its data and axis values are set.
            Surface.Add(Trend.FibLines(0))

            ' The same steps repeat for 0.618 in slot 1, with the STFib1618 and STFib2618 labels.
            Pt = GetProjection(Trend.LineStart, Trend.LineEnd, StartingPt, 0.618)
            Prc = GetProjectionLine(TrendStartPrice, TrendEndPrice, StartingPrice, 0.618)
            If Prc < 0 Then Prc = 0
            Trend.FibLines(1) = New LinePlot()
            Trend.FibLines(1).Pen.Color = Trend.TrendLine.Color
            Trend.FibLines(1).DataSource = New Double() {Prc, Prc}
            Trend.FibLines(1).AbscissaData = New DateTime() {DateTime.FromBinary(Surface.PhysicalXAxis1Cache.PhysicalToWorld(Pt, False)), ChartMax}

            STFib1618.BackColor = System.Drawing.Color.White : STFib2618.BackColor = System.Drawing.Color.White
            If Not IsNothing(Trend1.TrendLine) Then STFib1618.ForeColor = Trend1.TrendLine.Color
            If Not IsNothing(Trend2.TrendLine) Then STFib2618.ForeColor = Trend2.TrendLine.Color
            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then
                STFib1618.Visible = True : STFib1618.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            Else
                STFib2618.Visible = True : STFib2618.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            End If

            Surface.Add(Trend.FibLines(1))

            ' The 0.5 level uses slot 2 and the STFib150 and STFib250 labels.
            Pt = GetProjection(Trend.LineStart, Trend.LineEnd, StartingPt, 0.5)
            Prc = GetProjectionLine(TrendStartPrice, TrendEndPrice, StartingPrice, 0.5)
            If Prc < 0 Then Prc = 0
            Trend.FibLines(2) = New LinePlot()
            Trend.FibLines(2).Pen.Color = Trend.TrendLine.Color
            Trend.FibLines(2).DataSource = New Double() {Prc, Prc}
            Trend.FibLines(2).AbscissaData = New DateTime() {DateTime.FromBinary(Surface.PhysicalXAxis1Cache.PhysicalToWorld(Pt, False)), ChartMax}


            STFib250.BackColor = System.Drawing.Color.White : STFib150.BackColor = System.Drawing.Color.White
            If Not IsNothing(Trend1.TrendLine) Then STFib150.ForeColor = Trend1.TrendLine.Color
            If Not IsNothing(Trend2.TrendLine) Then STFib250.ForeColor = Trend2.TrendLine.Color
            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then
                STFib150.Visible = True : STFib150.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            Else
                STFib250.Visible = True : STFib250.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            End If

            Surface.Add(Trend.FibLines(2))

            ' The 0.382 level uses slot 3.
            Pt = GetProjection(Trend.LineStart, Trend.LineEnd, StartingPt, 0.382)
            Prc = GetProjectionLine(TrendStartPrice, TrendEndPrice, StartingPrice, 0.382)
            If Prc < 0 Then Prc = 0

            Trend.FibLines(3) = New LinePlot()
            Trend.FibLines(3).Pen.Color = Trend.TrendLine.Color
            Trend.FibLines(3).DataSource = New Double() {Prc, Prc}
            Trend.FibLines(3).AbscissaData = New DateTime() {DateTime.FromBinary(Surface.PhysicalXAxis1Cache.PhysicalToWorld(Pt, False)), ChartMax}

            STFib2382.BackColor = System.Drawing.Color.White : STFib1382.BackColor = System.Drawing.Color.White
            If Not IsNothing(Trend1.TrendLine) Then STFib1382.ForeColor = Trend1.TrendLine.Color
            If Not IsNothing(Trend2.TrendLine) Then STFib2382.ForeColor = Trend2.TrendLine.Color
            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then
                STFib1382.Visible = True : STFib1382.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            Else
                STFib2382.Visible = True : STFib2382.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            End If

            Surface.Add(Trend.FibLines(3))

            ' The 0.236 level uses slot 4, the last slot this method fills.
            Pt = GetProjection(Trend.LineStart, Trend.LineEnd, StartingPt, 0.236)
            Prc = GetProjectionLine(TrendStartPrice, TrendEndPrice, StartingPrice, 0.236)
            If Prc < 0 Then Prc = 0
            Trend.FibLines(4) = New LinePlot()
            Trend.FibLines(4).Pen.Color = Trend.TrendLine.Color
            Trend.FibLines(4).DataSource = New Double() {Prc, Prc}
            Trend.FibLines(4).AbscissaData = New DateTime() {DateTime.FromBinary(Surface.PhysicalXAxis1Cache.PhysicalToWorld(Pt, False)), ChartMax}

            STFib2236.BackColor = System.Drawing.Color.White : STFib1236.BackColor = System.Drawing.Color.White
            If Not IsNothing(Trend1.TrendLine) Then STFib1236.ForeColor = Trend1.TrendLine.Color
            If Not IsNothing(Trend2.TrendLine) Then STFib2236.ForeColor = Trend2.TrendLine.Color
            If ChartSetting.DrawingTool = DrawingTools.Trend1 Then
                STFib1236.Visible = True : STFib1236.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            Else
                STFib2236.Visible = True : STFib2236.Text = Math.Round(Prc, ChartSetting.DecimalPlaces)
            End If

            Surface.Add(Trend.FibLines(4))
            'Used to mark closest of 0.786 and 0.618 on Status Bar Right

            If STFib2786.Visible = True And STFib1786.Visible = True Then MarkClosestFibs()

        Catch ex As Exception
            ' The method name passed here identifies where the failure happened.
            ReportError("Main DrawProjectionLines ", ex)
        End Try

    End Sub

#End Region

End Class
