Imports System.Reflection
Imports SystemFibonacci
Imports SystemFibonacci.SFBDataSetTableAdapters

''' <summary>
''' The "Program" collection gives these tests the collection's shared fixture, and xUnit runs the
''' classes in one collection one after another rather than in parallel.
''' </summary>
<Collection("Program")>
Public Class DrawingTests

    ''' <summary>Presses the mouse at From on the chart, moves it and lets it go at Upto.</summary>
    Private Shared Sub Drag(ByVal aMain As Main, ByVal From As Point, ByVal Upto As Point)
        ' Each pass is one pointer event: a press at From, a move to Upto, then a release at Upto.
        ' Step1 is an Object array, so Step1(1).X and .Y are resolved late.
        For Each Step1 As Object() In {New Object() {"OnMouseDown", From}, New Object() {"OnMouseMove", Upto}, New Object() {"OnMouseUp", Upto}}
            ' OnMouseDown, OnMouseMove and OnMouseUp are protected members of Control, so they are
            ' found by name through reflection. Invoking them on Surface raises its mouse events
            ' as a real left-button drag would.
            GetType(Control).GetMethod(Step1(0), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(aMain.Surface, {New MouseEventArgs(MouseButtons.Left, 1, Step1(1).X, Step1(1).Y, 0)})
        Next
    End Sub

    ''' <summary>
    ''' Turns a day and a price into surface pixels through the cached physical axes. The X axis is
    ''' fed Day.Ticks and the Y axis the price, and only X from one and Y from the other are kept.
    ''' </summary>
    Private Shared Function Pixel(ByVal aMain As Main, ByVal Day As Date, ByVal Price As Double) As Point
        Return New Point(aMain.Surface.PhysicalXAxis1Cache.WorldToPhysical(Day.Ticks, False).X, aMain.Surface.PhysicalYAxis1Cache.WorldToPhysical(Price, False).Y)
    End Function

    <Fact>
    Public Sub SimpleLinesAreDrawnWithTheMouseAndTakenOffWithClrAndCa()
        Using Dialogs As New DialogWatch
            Dim aMain As Main = ChartTests.DrawnChart(20)
            ' Plot count before drawing; each drawn line must add exactly one plot and clearing
            ' must return to this number.
            Dim Before As Integer = ChartTests.Plots(aMain).Count
            aMain.DrawLineTS.PerformClick()
            aMain.ThickToolStripMenuItem.PerformClick()
            Drag(aMain, New Point(100, 100), New Point(300, 200))
            Drag(aMain, New Point(120, 250), New Point(320, 150))
            Assert.Equal(2, aMain.DrawingLineCount)
            Assert.Equal(Before + 2, ChartTests.Plots(aMain).Count)
            ' With two lines drawn, index 2 is read and must carry the thick pen's width of 3.
            Assert.Equal(3.0F, aMain.DrawingLine(2).Pen.Width)
            Assert.True(aMain.TSClearAllLines.Available)
            aMain.TSClrLastLine.PerformClick()
            Assert.Equal(1, aMain.DrawingLineCount)
            aMain.TSClearAllLines.PerformClick()
            Assert.Equal(0, aMain.DrawingLineCount)
            Assert.Equal(Before, ChartTests.Plots(aMain).Count)
            ' Once no lines remain, the clear-last item is expected to be hidden.
            Assert.False(aMain.TSClrLastLine.Available)
            SystemFibonacci.My.MyProject.Forms.frmParent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
        ' Single() fails unless exactly one settings row exists; it is read only after frmParent
        ' has closed.
        Dim Row As SFBDataSet.SettingsRow = New SettingsTableAdapter().GetData().Single()
        Assert.True(Row.LineThick)
        Assert.Equal(CShort(DrawingTools.Line), Row.DrawingTool)
    End Sub

    <Fact>
    Public Sub TrendOneRetracementsAndTrendTwoProjectionsShowTheirLevelsAndMarkTheClosestPair()
        Using Dialogs As New DialogWatch
            Dim aMain As Main = ChartTests.DrawnChart(20)
            ' Rows are ordered by ID, so Days(1) is the second stored day and the drag runs from
            ' its low to the last day's high.
            Dim Days As SFBDataSet.HistoryRow() = aMain.SFBDataSet.History.OrderBy(Function(d) d.ID).ToArray()
            Dim Low As Point = Pixel(aMain, CDate(Days(1)._Date), Days(1).Low)
            Dim High As Point = Pixel(aMain, CDate(Days(Days.Length - 1)._Date), Days(Days.Length - 1).High)
            ' The expected prices are read back from the pixels rather than taken from the rows,
            ' so pixel rounding does not upset the label checks.
            Dim LowPrice As Double = GetPrice(aMain.Surface, Low), HighPrice As Double = GetPrice(aMain.Surface, High)
            Dim Before As Integer = ChartTests.Plots(aMain).Count

            aMain.TSRetrace1.PerformClick()
            Drag(aMain, Low, High)
            Dim Labels1 As ToolStripStatusLabel() = {aMain.STFib1786, aMain.STFib1618, aMain.STFib150, aMain.STFib1382, aMain.STFib1236}
            Dim Levels As Double() = {0.786, 0.618, 0.5, 0.382, 0.236}
            ' Retracement labels must show GetLocation for each level, in the order 0.786 down to
            ' 0.236.
            Assert.Equal(Levels.Select(Function(l) CStr(GetLocation(LowPrice, HighPrice, l))), Labels1.Select(Function(l) l.Text))
            Assert.True(aMain.TSClearTrend1.Available And aMain.Trend1Separator.Available)
            ' One retracement adds six plots.
            Assert.Equal(Before + 6, ChartTests.Plots(aMain).Count)

            aMain.TSProject2.PerformClick()
            Drag(aMain, Low, High)
            Dim Labels2 As ToolStripStatusLabel() = {aMain.STFib2786, aMain.STFib2618, aMain.STFib250, aMain.STFib2382, aMain.STFib2236}
            ' Projections extend past the high by range × level, rounded to 2 places. For example,
            ' low 10 and high 12 at 0.618 give 12 + 2 × 0.618 = 13.236, shown as 13.24.
            Assert.Equal(Levels.Select(Function(l) CStr(Math.Round(HighPrice + (HighPrice - LowPrice) * l, 2))), Labels2.Select(Function(l) l.Text))
            ' Across both label sets, exactly two get a blue background: the closest pair.
            Assert.Equal(2, Labels1.Concat(Labels2).Count(Function(l) l.BackColor = Color.Blue))

            aMain.TSClearTrend1.PerformClick()
            ' The count is unchanged because Trend 1's six plots are removed while Trend 2's six
            ' remain.
            Assert.Equal(Before + 6, ChartTests.Plots(aMain).Count)
            Assert.All(Labels1, Sub(l) Assert.False(l.Available))
            ' With Trend 1 gone, no pair is marked: Trend 2 labels stay visible in their line
            ' colour on white.
            Assert.All(Labels2, Sub(l) Assert.True(l.Available And l.ForeColor = ChartSetting.Trend2LineColor And l.BackColor = Color.White))
            Assert.False(aMain.TSClearTrend1.Available Or aMain.Trend1Separator.Available)

            aMain.TSRetrace1.PerformClick()
            Drag(aMain, Low, High)
            ' A full redraw is expected to hide every level label of both trends.
            aMain.DrawChart(False)
            Assert.All(Labels1.Concat(Labels2), Sub(l) Assert.False(l.Available))
            SystemFibonacci.My.MyProject.Forms.frmParent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
    End Sub

    <Fact>
    Public Sub RetracementsWithArcsDrawThreeArcsAndCoordinatesFollowThePointer()
        Using Dialogs As New DialogWatch
            Dim aMain As Main = ChartTests.DrawnChart(20)
            Dim Before As Integer = ChartTests.Plots(aMain).Count
            aMain.TSRetraceWithArcs.PerformClick()
            Drag(aMain, New Point(150, 250), New Point(300, 120))
            Assert.True(Trend1.ArcsDrawn)
            Assert.Equal(Before + 9, ChartTests.Plots(aMain).Count)
            ChartSetting.Coordinates = True
            Dim Pointer As New Point(200, 150)
            ' No button and zero clicks, so this is a hover and not a drag.
            GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(aMain.Surface, {New MouseEventArgs(MouseButtons.None, 0, Pointer.X, Pointer.Y, 0)})
            Assert.Equal(CStr(GetPrice(aMain.Surface, Pointer)), aMain.STPrice.Text)
            ' The date label is expected in BreakUp's format of the date under the pointer.
            Assert.Equal(BreakUp(CDate(GetDate(aMain.Surface, Pointer))), aMain.STdate.Text)
            SystemFibonacci.My.MyProject.Forms.frmParent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
    End Sub

End Class
