' Draws the loaded price history onto this form's NPlot surface as lines, points or candlesticks,
' with optional moving averages and a zig-zag trend line. PlotChart walks the Trades array once,
' from index 1 to a bound that drops the last bar unless the period is daily. For each bar it
' builds small plot objects, and it adds them only when the bar's date falls inside the requested
' StartDate to EndDate range. While walking, it tracks the in-range lowest and highest prices in
' curTicker and the running zig-zag leg in Slope. After the loop those extremes set the price
' axis. The duration read from the bound ticker row sets curTicker's own date window, which also
' decides when the zig-zag starts building legs.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bars in date order. PlotChart never draws element 0, and it reads each bar's successor to
    ''' end line and moving-average segments.
    ''' </summary>
    Dim Trades As PriceData()
    ''' <summary>
    ''' Its current row supplies the "Range" value that PlotChart stores as the ticker's duration.
    ''' </summary>
    Friend WithEvents TickersBindingSource As System.Windows.Forms.BindingSource

    Private Sub PlotChart(ByVal StartDate As Date, ByVal EndDate As Date)

        Dim TradeDate As Date, CurrentPrice As Double, Price As Double, NextPrice As Double
        Dim PrevX As Double, PrevY As Double, PrevX2 As Double
        ' -1 means no close has been seen yet. The first pass replaces it with that bar's close,
        ' and every later pass with the latest close.
        Dim ClosingPrice As Double = -1
        Dim TradingDateTimeAxis As New NPlot.TradingDateTimeAxis()
        Try
            'Clear the slope information
            Slope = New aSlope
            'Loop through all trades and plot the chart
            Dim UpperBound As Int32
            ' Non-daily periods leave the last element out of the drawing, while daily uses every
            ' element up to the end.
            If ChartSetting.Period = aPeriod.Daily Then
                UpperBound = Trades.GetUpperBound(0)
            Else
                UpperBound = Trades.GetUpperBound(0) - 1
            End If
            ' Drawing starts at index 1, so a bound of 0 or less leaves nothing to draw. A bound of
            ' 0 would also divide by zero in the progress and stick width sums.
            If UpperBound <= 0 Then Exit Sub
            ClearFibs(Trend1)
            ClearFibs(Trend2)
            STprogressbar.Visible = True
            Surface.XAxis1 = TradingDateTimeAxis
            With curTicker
                ' The lowest point starts at the largest Decimal and the highest at zero, so the
                ' first in-range bar with a positive price replaces both.
                .LowestPoint = Decimal.MaxValue
                .HighestPoint = 0
                .Duration = TickersBindingSource.Current("Range")
                ' The window is anchored on the last drawn bar. It reaches back by the chosen
                ' duration and forward by 10 days per month of duration. For example, OneMonth
                ' from a last bar on day D gives one month before D to D plus 10 days, and OneYear
                ' gives D minus a year to D plus 120 days. Any other duration leaves the dates
                ' unchanged.
                With Trades(UpperBound)
                    Select Case curTicker.Duration
                        Case aDuration.OneMonth
                            curTicker.StartDate = DateAdd(DateInterval.Month, -1, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 10, .TradeDate)
                        Case aDuration.TwoMonths
                            curTicker.StartDate = DateAdd(DateInterval.Month, -2, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 20, .TradeDate)
                        Case aDuration.ThreeMonths
                            curTicker.StartDate = DateAdd(DateInterval.Month, -3, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 30, .TradeDate)
                        Case aDuration.SixMonths
                            curTicker.StartDate = DateAdd(DateInterval.Month, -6, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 60, .TradeDate)
                        Case aDuration.OneYear
                            curTicker.StartDate = DateAdd(DateInterval.Year, -1, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 120, .TradeDate)
                        Case aDuration.TwoYears
                            curTicker.StartDate = DateAdd(DateInterval.Year, -2, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 240, .TradeDate)
                        Case aDuration.ThreeYears
                            curTicker.StartDate = DateAdd(DateInterval.Year, -3, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 360, .TradeDate)
                        Case aDuration.FiveYears
                            curTicker.StartDate = DateAdd(DateInterval.Year, -5, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 600, .TradeDate)
                        Case aDuration.OneDecade
                            curTicker.StartDate = DateAdd(DateInterval.Year, -10, .TradeDate)
                            curTicker.EndDate = DateAdd(DateInterval.Day, 1200, .TradeDate)
                    End Select
                End With
            End With
            ' An invisible two-point line at the last adjusted close, running from StartDate to
            ' EndDate, stretches the X axis over the whole requested range even where no bars
            ' fall.
            Dim RangePlot As New NPlot.LinePlot
            With RangePlot
                With .Pen
                    .Color = Color.Transparent
                End With
                .DataSource = New Double() {Trades(UpperBound).AdjClose, Trades(UpperBound).AdjClose}
                .AbscissaData = New DateTime() {StartDate, EndDate}
                ChartMax = EndDate
                Surface.Add(RangePlot)
            End With

            Dim i As Integer = 1, z As Integer = 1, xi As Integer
            Do While i <= UpperBound
                Dim MA1Plot As New NPlot.LinePlot
                Dim MA2Plot As New NPlot.LinePlot
                Dim PointPlot As New NPlot.PointPlot
                ' z counts from 1, so with a bound of 200 the bar reads 0.5, 1, 1.5 and so on,
                ' reaching 100 on the last bar. Fractions are converted when assigned to the
                ' integer Value.
                STprogressbar.Value = z / UpperBound * 100
                z += 1
                PointPlot.Marker.Type = NPlot.Marker.MarkerType.Circle
                MA1Plot.Color = ChartSetting.MA1.colour
                MA1Plot.Pen.Width = 1
                MA2Plot.Color = ChartSetting.MA2.colour
                MA2Plot.Pen.Width = 1
                ' The date goes through Format with DateFormat and is converted back to a Date.
                ' Every later range test and abscissa therefore uses this formatted value, not the
                ' raw timestamp.
                TradeDate = Format(Trades(i).TradeDate, DateFormat)
                Dim LastOpen As Double = Math.Round(Trades(i).Open, ChartSetting.DecimalPlaces)
                Dim LastHigh As Double = Math.Round(Trades(i).High, ChartSetting.DecimalPlaces)
                Dim LastLow As Double = Math.Round(Trades(i).Low, ChartSetting.DecimalPlaces)
                Dim LastClose As Double = Math.Round(Trades(i).Close, ChartSetting.DecimalPlaces)
                If ClosingPrice = -1 Then ClosingPrice = LastClose
                Price = LastClose
                ' On the last bar xi stays at UpperBound, so the "next" close equals the current
                ' one and segments end on that same bar.
                If i < UpperBound Then xi = i + 1 Else xi = UpperBound
                NextPrice = Math.Round(Trades(xi).Close, ChartSetting.DecimalPlaces)
                Dim ChartLine As New ListViewItem
                'Get the moving average
                If ChartSetting.MA1.isVisible Then ChartSetting.MA1.CalculateMA(Price)
                If ChartSetting.MA2.isVisible Then ChartSetting.MA2.CalculateMA(Price)

                'Find the lowest and highest points in the selected range
                If (TradeDate >= StartDate And TradeDate <= EndDate) Then
                    ' Only in-range bars can change the extremes. DoEvents lets the form handle
                    ' pending messages during a long drawing loop.
                    Application.DoEvents()
                    ' Comparison is made at two decimals, so a difference under 0.005 does not
                    ' replace the stored extreme. The stored value keeps the DecimalPlaces
                    ' rounding.
                    If Math.Round(LastLow, 2) < Math.Round(curTicker.LowestPoint, 2) Then
                        curTicker.LowestPoint = LastLow
                    End If
                    If Math.Round(LastHigh, 2) > Math.Round(curTicker.HighestPoint, 2) Then
                        curTicker.HighestPoint = LastHigh
                    End If
                End If

                PointPlot.DataSource = New Double() {Price}
                PointPlot.AbscissaData = New DateTime() {TradeDate}
                Select Case ChartSetting.Style
                    Case ChartStyle.Line, ChartStyle.PricePoints
                        Dim MainPlot As New NPlot.LinePlot
                        With MainPlot
                            .Pen.Color = ChartSetting.MainLineColor
                            ' Each bar adds a segment from its close to the next bar's close. On
                            ' the first bar both ends share that bar's date, so the segment is
                            ' vertical.
                            .DataSource = New Double() {Price, NextPrice}
                            If i = 1 Then
                                .AbscissaData = New DateTime() {TradeDate, TradeDate}
                            Else
                                .AbscissaData = New DateTime() {TradeDate, Trades(xi).TradeDate}
                            End If
                            If (TradeDate >= StartDate And TradeDate <= EndDate) Then
                                Surface.Add(MainPlot)
                            End If
                            If ChartSetting.Style = ChartStyle.PricePoints Then
                                .Pen.Width = 1
                                If (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(PointPlot)
                            Else
                                .Pen.Width = 2
                            End If
                        End With
                        MainPlot = Nothing
                    Case ChartStyle.JustPricePoints
                        If (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(PointPlot)
                    Case ChartStyle.CandleSticks
                        Dim Candle As New NPlot.CandlePlot
                        ' Stick width divides the surface width across all bars with spacing and
                        ' is floored at 0.6. For example, a width of 600 and a bound of 200 give
                        ' 2, while a width of 60 gives 0.2, which is raised to 0.6.
                        Dim stw = Surface.Width / UpperBound / 1.5
                        If stw < 0.6 Then stw = 0.6
                        With Candle
                            .StickWidth = stw
                            .Centered = True
                            .BearishColor = Color.Red
                            .BullishColor = Color.White
                            .OpenData = New Double() {LastOpen}
                            .LowData = New Double() {LastLow}
                            .HighData = New Double() {LastHigh}
                            .CloseData = New Double() {LastClose}
                            .AbscissaData = New DateTime() {TradeDate}
                            If (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(Candle)
                        End With
                        Candle = Nothing
                End Select

                If ChartSetting.ZigZagVisible Then
                    Dim rZigZagPlot As New NPlot.LinePlot
                    rZigZagPlot.Pen.Color = ChartSetting.ZigZagColor
                    rZigZagPlot.Pen.Width = 2
                    ' And binds tighter than Or, so the leg resets when none has started or when
                    ' the bar lies before the duration window. Before the window, the leg is
                    ' restarted on every bar from this close toward the next close, and Peak ends
                    ' as NextPrice.
                    If Slope.Peak = 0 And Slope.Start = 0 Or TradeDate < curTicker.StartDate Then
                        Slope.Peak = Price
                        Slope.X1 = TradeDate
                        Slope.Start = Price
                        Slope.X2 = Trades(xi).TradeDate
                        Slope.Peak = NextPrice
                        Slope.Uptrend = If(NextPrice >= Price, True, False)
                    Else
                        ' On the final bar, the open leg is closed at that bar's high in an
                        ' uptrend or its low in a downtrend, ending at its date.
                        If i = UpperBound Then
                            If Slope.Uptrend Then
                                Slope.Peak = LastHigh
                            Else
                                Slope.Peak = LastLow
                            End If
                            Slope.X2 = TradeDate
                            With rZigZagPlot
                                .DataSource = New Double() {Slope.Start, Slope.Peak}
                                .AbscissaData = New DateTime() {CDate(Slope.X1), CDate(Slope.X2)}
                            End With
                        End If
                        If Slope.Uptrend Then
                            ' A reversal needs the close to fall below the peak by more than
                            ' ZigZag percent of the peak, or the data to end. For example, ZigZag
                            ' 5 with a peak of 100 reverses on a close of 94 (gap 6 > 5) but not
                            ' on 96.
                            If LastClose < Slope.Peak Then  'change direction on close
                                If (Math.Abs(LastClose - Slope.Peak) > Slope.Peak * (ChartSetting.ZigZag / 100) Or i = UpperBound) Then

                                    ' The finished leg from Start to Peak is drawn, and the new
                                    ' leg then starts at the old peak with this bar's low as its
                                    ' first extreme.
                                    Slope.Uptrend = False
                                    With rZigZagPlot
                                        .DataSource = New Double() {Slope.Start, Slope.Peak}
                                        .AbscissaData = New DateTime() {Slope.X1, Slope.X2}
                                    End With
                                    Slope.Start = Slope.Peak
                                    Slope.Peak = LastLow
                                    Slope.X1 = Slope.X2
                                    If (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(rZigZagPlot)
                                    Slope.X2 = TradeDate
                                End If
                            Else
                                ' A close at or above the peak extends the leg to this bar's high.
                                ' The extended leg is added to the surface only on the final bar,
                                ' so a running leg otherwise appears only once it reverses.
                                Slope.Peak = LastHigh
                                With rZigZagPlot
                                    .DataSource = New Double() {Slope.Start, Slope.Peak}
                                    .AbscissaData = New DateTime() {Slope.X1, Slope.X2}
                                    Slope.X2 = TradeDate
                                End With
                                If i = UpperBound And (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(rZigZagPlot)
                            End If
                        Else
                            ' This mirrors the uptrend case. A close above the trough by more than
                            ' ZigZag percent of it, or the last bar, turns the trend up and draws
                            ' the finished down leg.
                            If LastClose > Slope.Peak Then
                                If (Math.Abs(LastClose - Slope.Peak) > (Slope.Peak * (ChartSetting.ZigZag / 100)) Or i = UpperBound) Then

                                    Slope.Uptrend = True
                                    With rZigZagPlot
                                        .DataSource = New Double() {Slope.Start, Slope.Peak}
                                        .AbscissaData = New DateTime() {Slope.X1, Slope.X2}
                                    End With
                                    Slope.Start = Slope.Peak
                                    Slope.Peak = LastHigh
                                    Slope.X1 = Slope.X2
                                    If (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(rZigZagPlot)
                                    Slope.X2 = TradeDate
                                End If
                            Else
                                ' A close at or below the trough moves the trough to this bar's
                                ' low and carries the leg's end date forward.
                                Slope.Peak = LastLow
                                With rZigZagPlot
                                    .DataSource = New Double() {Slope.Start, Slope.Peak}
                                    .AbscissaData = New DateTime() {Slope.X1, Slope.X2}
                                    Slope.X2 = TradeDate
                                End With
                                If i = UpperBound And (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(rZigZagPlot)
                            End If
                        End If
                        rZigZagPlot = Nothing
                    End If
                End If

                If ChartSetting.MA1.isVisible And i > 0 Then
                    With MA1Plot
                        ' Each moving average is drawn as a segment from its previous to its
                        ' current value, spanning this bar's date to the next bar's date.
                        .DataSource = New Double() {ChartSetting.MA1.PrevPoint, ChartSetting.MA1.CurPoint}
                        .AbscissaData = New DateTime() {TradeDate, Trades(xi).TradeDate}
                    End With
                    If (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(MA1Plot)
                End If
                If ChartSetting.MA2.isVisible And i > 0 Then
                    With MA2Plot
                        .DataSource = New Double() {ChartSetting.MA2.PrevPoint, ChartSetting.MA2.CurPoint}
                        .AbscissaData = New DateTime() {TradeDate, Trades(xi).TradeDate}
                        If (TradeDate >= StartDate And TradeDate <= EndDate) Then Surface.Add(MA2Plot)
                    End With
                End If
                i += 1
                MA1Plot = Nothing
                MA2Plot = Nothing
                ' Progressive mode repaints after every bar so the chart builds visibly. Otherwise
                ' painting waits for the single refresh after the loop.
                If ChartSetting.Progressive Then Surface.Refresh()
                ClosingPrice = LastClose
            Loop
            ' On the last pass NextPrice is the last bar's close, so each visible moving average
            ' receives that close once more here.
            Price = NextPrice
            If ChartSetting.MA1.isVisible Then ChartSetting.MA1.CalculateMA(Price)
            If ChartSetting.MA2.isVisible Then ChartSetting.MA2.CalculateMA(Price)
            Dim PricePlot = New NPlot.LinePlot
            Dim PointPricePlot = New NPlot.PointPlot

            ' Without High, the axis is padded by the full price span on each side and floored at
            ' zero. For example, low 50 and high 60 give 40 to 70, and low 5 and high 20 give 0 to
            ' 35. With High, the axis fits the extremes exactly.
            If Not ChartSetting.High Then
                Surface.YAxis1.WorldMin = curTicker.LowestPoint
                Surface.YAxis1.WorldMax = curTicker.HighestPoint
                Dim Ymove As Double = Surface.YAxis1.WorldMax - Surface.YAxis1.WorldMin
                Surface.YAxis1.WorldMin = IIf(Surface.YAxis1.WorldMin - Ymove < 0, 0, Surface.YAxis1.WorldMin - Ymove)
                Surface.YAxis1.WorldMax = Surface.YAxis1.WorldMax + Ymove
            Else
                Surface.YAxis1.WorldMin = curTicker.LowestPoint
                Surface.YAxis1.WorldMax = curTicker.HighestPoint
            End If
            ' The right-hand axis is set from the left one so both sides show the same price
            ' scale.
            Surface.YAxis2 = New NPlot.Axis
            Surface.YAxis2 = Surface.YAxis1
            Surface.Refresh()
            STprogressbar.Value = 0
            STprogressbar.Visible = False
            'Display status in the title bar
            frmParent.Text = curTicker.LastTradeDate & " [" & curTicker.LastTrade & " " & IIf(curTicker.Change > 0, "+" & curTicker.Change, curTicker.Change) & " at " & curTicker.LastTradeTime & "] [Open " & curTicker.LastOpen & "] [Low " & curTicker.LastLow & "] [High " & curTicker.LastHigh & "]"
        Catch ex As Exception
            ' Any exception raised while drawing is passed to ReportError with a label naming this
            ' routine.
            ReportError("Main PlotChart ", ex)
        End Try

    End Sub
End Class
