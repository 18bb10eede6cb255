Imports SystemFibonacci
Imports SystemFibonacci.SFBDataSetTableAdapters

''' <summary>
''' Every test class in the "Program" collection drives the same default forms and database, and
''' xUnit runs a collection's tests one at a time, so they never share that state at once.
''' </summary>
<Collection("Program")>
Public Class ChartTests

    ''' <summary>
    ''' NPlot keeps the drawn plots in a non-public instance field, so reflection is the only way
    ''' these tests can count what DrawChart put on aMain.Surface.
    ''' </summary>
    Public Shared Function Plots(ByVal aMain As Main) As IList
        Return GetType(NPlot.Windows.PlotSurface2D).GetField("Plots", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(aMain.Surface)
    End Function

    ''' <summary>Starts the program on a downloaded ticker of Days days and draws its daily chart.</summary>
    Public Shared Function DrawnChart(ByVal Days As Integer) As Main
        ' The order matters: the database is emptied and the price file written before the program
        ' starts, so the download meets no earlier ticker and the stub has the file to serve.
        StandIns.EmptyDatabase()
        DownloadTests.WritePrices("ABC", Days)
        DownloadTests.StartProgram()
        Using aForm As New DownloadForm
            aForm.Show()
            aForm.TextBoxSymbol.Text = "ABC"
            ' The aDuration value is used directly as the combo's index.
            aForm.cboRange.SelectedIndex = aDuration.OneMonth
            aForm.btnDownload.PerformClick()
        End Using
        ' The download has made ABC the current ticker on the default Main form, so
        ' DrawChart(False) draws it.
        Dim aMain As Main = SystemFibonacci.My.MyProject.Forms.Main
        aMain.DrawChart(False)
        Return aMain
    End Function

    <Fact>
    Public Sub DrawChartPlotsTheTickerAndPadsThePriceAxisAroundItsLowAndHigh()
        Using Dialogs As New DialogWatch
            Dim aMain As Main = DrawnChart(20)
            ' The number of weekdays in the last 20 days depends on today's weekday, so the count
            ' is read back rather than fixed.
            Dim Count As Integer = aMain.SFBDataSet.History.Count
            ' Closes run 10, 10.5, ...; index 0 is not drawn, so the low is 10.5 - 1.
            Dim Low As Double = 9.5, High As Double = 10 + (Count - 1) * 0.5 + 1
            ' The axis is padded by one full price range on each side and held at zero or above.
            ' With 15 days the last close is 17, so High is 18, Low is 9.5 and the range is 8.5,
            ' giving WorldMin 1 and WorldMax 26.5.
            Assert.Equal(Math.Max(0, Low - (High - Low)), aMain.Surface.YAxis1.WorldMin, 6)
            Assert.Equal(High + (High - Low), aMain.Surface.YAxis1.WorldMax, 6)
            ' Both price axes are one object, so the left and right scales always agree.
            Assert.Same(aMain.Surface.YAxis1, aMain.Surface.YAxis2)
            Assert.Equal(Count, Plots(aMain).Count)
            ' The parent window's title begins with the last trade date and then the last trade in
            ' brackets.
            Assert.StartsWith(curTicker.LastTradeDate & " [" & curTicker.LastTrade, SystemFibonacci.My.MyProject.Forms.frmParent.Text)
            ' With the zigzag shown, a last trade that closes at its high still ends the open leg.
            Dim LastDay As SFBDataSet.HistoryRow = aMain.SFBDataSet.History.OrderBy(Function(Day) CDate(Day._Date)).Last()
            ' Raising High to Close is a no-op here, because WritePrices sets every High to Close
            ' + 1, so this lowers the last day's high to its close.
            LastDay.High = LastDay.Close
            ChartSetting.ZigZagVisible = True
            aMain.DrawChart(False)
            Dim Leg As NPlot.LinePlot = Plots(aMain).OfType(Of NPlot.LinePlot)().Last(Function(Line) Line.Color = ChartSetting.ZigZagColor)
            ' Index 1 of the last zigzag-coloured line is its end point, which must be the last
            ' day at its close.
            Assert.Equal(CDate(LastDay._Date), CType(Leg.AbscissaData, DateTime())(1))
            Assert.Equal(CDbl(LastDay.Close), CType(Leg.DataSource, Double())(1))
            ' The parent is closed before the check, so a dialog raised while closing is also
            ' caught.
            SystemFibonacci.My.MyProject.Forms.frmParent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
    End Sub

    <Fact>
    Public Sub WeeklyAndMonthlyBarsTakeEachPeriodsFirstOpenHighestHighLowestLowAndLastClose()
        Dim Days As New List(Of PriceData)
        ' Each field comes from the day of the month (Open = day, High = day + 10, Low = day - 1,
        ' Close = day + 0.5), so any bar value can be traced to the day it came from.
        For Each Day As Date In {#12/28/2026#, #12/29/2026#, #12/31/2026#, #1/4/2027#, #1/5/2027#}
            Days.Add(New PriceData With {.TradeDate = Day, .Open = Day.Day, .High = Day.Day + 10, .Low = Day.Day - 1, .Close = Day.Day + 0.5, .AdjClose = Day.Day + 0.5})
        Next
        Dim Weeks As PriceData() = Main.Bars(Days, aPeriod.Weekly)
        ' Dec 28, 2026 and Jan 4, 2027 are Mondays, so Dec 31 joins the first week, and each bar
        ' carries the date of its period's first trading day.
        Assert.Equal({#12/28/2026#, #1/4/2027#}, Weeks.Select(Function(w) w.TradeDate))
        ' The first week takes Dec 28's open of 28, the high of 41 from Dec 31, the low of 27 from
        ' Dec 28 and the close of 31.5 from Dec 31.
        Assert.Equal(28, Weeks(0).Open)
        Assert.Equal(41, Weeks(0).High)
        Assert.Equal(27, Weeks(0).Low)
        Assert.Equal(31.5, Weeks(0).Close)
        Dim Months As PriceData() = Main.Bars(Days, aPeriod.Monthly)
        ' Month bars are also dated by their first day present, so December's bar is Dec 28 rather
        ' than Dec 1.
        Assert.Equal({#12/28/2026#, #1/4/2027#}, Months.Select(Function(m) m.TradeDate))
        ' January's bar covers Jan 4 and 5, so its close is 5 + 0.5 and its low is 4 - 1.
        Assert.Equal(5.5, Months(1).Close)
        Assert.Equal(3, Months(1).Low)
        ' Daily bars keep every day as it is.
        Assert.Equal(5, Main.Bars(Days, aPeriod.Daily).Length)
    End Sub

    <Fact>
    Public Sub TheMovingAverageTakesTheLastLengthPrices()
        Dim Average As New aMovingAverage(3, Color.Blue)
        Assert.True(Average.isVisible)
        ' With one price seen, both points equal that price.
        Average.CalculateMA(1)
        Assert.Equal(1, Average.PrevPoint)
        Assert.Equal(1, Average.CurPoint)
        For Each Price As Double In {2, 3, 4}
            Average.CalculateMA(Price)
        Next
        ' After 1, 2, 3, 4 the current average is (2 + 3 + 4) / 3 = 3 and the previous one is (1 +
        ' 2 + 3) / 3 = 2.
        Assert.Equal(2, Average.PrevPoint)
        Assert.Equal(3, Average.CurPoint)
        ' A length of 0 makes the average hidden.
        Assert.False(New aMovingAverage(0, Color.Blue).isVisible)
    End Sub

    <Fact>
    Public Sub ATickerWithOneDayDrawsNothingAndShowsNoError()
        Using Dialogs As New DialogWatch
            ' Zero days writes only today's row, so the ticker has a single day, and the chart
            ' must draw nothing without raising a dialog.
            Dim aMain As Main = DrawnChart(0)
            Assert.Equal(1, aMain.SFBDataSet.History.Count)
            Assert.Equal(0, Plots(aMain).Count)
            SystemFibonacci.My.MyProject.Forms.frmParent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
    End Sub

End Class
