Imports NPlot
Imports System.Drawing.Printing

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ' Simple lines drawn on the chart, used from index 1 up to DrawingLineCount.
    Friend DrawingLine(0) As LinePlot
    Friend DrawingLineCount As Integer

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.TickersTableAdapter.Fill(Me.SFBDataSet.Tickers)
            Me.HistoryTableAdapter.Fill(Me.SFBDataSet.History)
            Me.SettingsTableAdapter.Fill(Me.SFBDataSet.Settings)
            Me.SysSetupTableAdapter.Fill(Me.SFBDataSet.SysSetup)
            If SettingsBindingSource.Count = 0 Then
                'A new database: write the first Settings row
                SettingsBindingSource.AddNew()
                With SettingsBindingSource
                    .Current("Style") = ChartStyle.Line : .Current("Wide") = False : .Current("High") = False
                    .Current("MA1") = 0 : .Current("MA2") = 0 : .Current("MA1Color") = "Blue" : .Current("MA2Color") = "Red"
                    .Current("ZigZag") = 5 : .Current("ZigZagVisible") = False : .Current("ZigZagColor") = "Orange"
                    .Current("MainLineColor") = "Navy" : .Current("LineColor") = "Black" : .Current("LineThick") = False
                    .Current("Trend1LineColor") = "Green" : .Current("Trend1LineThick") = False
                    .Current("Trend2LineColor") = "Purple" : .Current("Trend2LineThick") = False
                    .Current("Progressive") = False : .Current("DecimalPlaces") = 2 : .Current("Coordinates") = False
                    .Current("Period") = aPeriod.Daily : .Current("DrawingTool") = DrawingTools.Line
                    .Current("Trend1DrawMode") = DrawMode.Retracements : .Current("Trend2DrawMode") = DrawMode.Retracements
                    .Current("Trend1DrawArcs") = False : .Current("LastTicker") = -1
                    .EndEdit()
                End With
                SettingsTableAdapter.Update(SFBDataSet.Settings)
            End If
            ReadSettings()
            For Each aTicker As SFBDataSet.TickersRow In SFBDataSet.Tickers
                TScboTickers.Items.Add(aTicker.Desc)
            Next
            If ChartSetting.LastTicker >= 0 And ChartSetting.LastTicker < TScboTickers.Items.Count Then TScboTickers.SelectedIndex = ChartSetting.LastTicker
            'Show the stored period and drawing tool
            TSbtnDaily_Click(New ToolStripButton() {TSbtnDaily, TSbtnWeekly, TSbtnMonthly}(ChartSetting.Period), EventArgs.Empty)
            DrawLineTS.Checked = ChartSetting.DrawingTool = DrawingTools.Line
            DrawTrend1TS.Checked = ChartSetting.DrawingTool = DrawingTools.Trend1
            DrawTrend2TS.Checked = ChartSetting.DrawingTool = DrawingTools.Trend2
            ShowToolStyle()
            TSRetrace1.Checked = ChartSetting.Trend1DrawMode = DrawMode.Retracements And Not ChartSetting.Trend1DrawArcs
            TSRetraceWithArcs.Checked = ChartSetting.Trend1DrawMode = DrawMode.Retracements And ChartSetting.Trend1DrawArcs
            TSProject1.Checked = ChartSetting.Trend1DrawMode = DrawMode.Projections
            TSRetrace2.Checked = ChartSetting.Trend2DrawMode = DrawMode.Retracements
            TSProject2.Checked = ChartSetting.Trend2DrawMode = DrawMode.Projections
            frmParent.Text = "System Fibonacci"
        Catch ex As Exception
            ReportError("Main Load ", ex)
        End Try
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            SettingsBindingSource.EndEdit()
            SettingsTableAdapter.Update(SFBDataSet.Settings)
        Catch ex As Exception
            ReportError("Main FormClosing ", ex)
        End Try
    End Sub

    ''' <summary>Reads the Settings row into ChartSetting.</summary>
    Friend Sub ReadSettings()
        Dim Row As SFBDataSet.SettingsRow = CType(CType(SettingsBindingSource.Current, DataRowView).Row, SFBDataSet.SettingsRow)
        With ChartSetting
            .Style = Row.Style
            .Wide = Row.Wide
            .High = Row.High
            .MA1 = New aMovingAverage(Row.MA1, ColorTranslator.FromHtml(Row.MA1Color))
            .MA2 = New aMovingAverage(Row.MA2, ColorTranslator.FromHtml(Row.MA2Color))
            .ZigZag = Row.ZigZag
            .ZigZagColor = ColorTranslator.FromHtml(Row.ZigZagColor)
            .ZigZagVisible = Row.ZigZagVisible
            .MainLineColor = ColorTranslator.FromHtml(Row.MainLineColor)
            .LineColor = ColorTranslator.FromHtml(Row.LineColor)
            .LineThick = Row.LineThick
            .DrawingTool = Row.DrawingTool
            .Trend1LineColor = ColorTranslator.FromHtml(Row.Trend1LineColor)
            .Trend1LineThick = Row.Trend1LineThick
            .Trend1DrawMode = Row.Trend1DrawMode
            .Trend1DrawArcs = Row.Trend1DrawArcs
            .Trend2LineColor = ColorTranslator.FromHtml(Row.Trend2LineColor)
            .Trend2LineThick = Row.Trend2LineThick
            .Trend2DrawMode = Row.Trend2DrawMode
            .Progressive = Row.Progressive
            .DecimalPlaces = Row.DecimalPlaces
            .Coordinates = Row.Coordinates
            .Period = Row.Period
            .LastTicker = Row.LastTicker
        End With
    End Sub

    ''' <summary>
    ''' Draws the current ticker: its History rows in date order as daily, weekly or monthly bars,
    ''' over the window that its range gives. Lines drawn before are cleared unless KeepDrawingLines.
    ''' </summary>
    Friend Sub DrawChart(ByVal KeepDrawingLines As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            Dim Days As New List(Of PriceData)
            For Each aDay As SFBDataSet.HistoryRow In SFBDataSet.History.Select("TickerID=" & TickersBindingSource.Current("RecID"))
                Days.Add(New PriceData With {.TradeDate = CDate(aDay._Date), .Open = aDay.Open, .High = aDay.High, .Low = aDay.Low, .Close = aDay.Close, .AdjClose = aDay.AdjClose})
            Next
            Trades = Bars(Days.OrderBy(Function(aDay) aDay.TradeDate).ToList(), ChartSetting.Period)
            ChartSetting.MA1 = New aMovingAverage(ChartSetting.MA1.Length, ChartSetting.MA1.colour)
            ChartSetting.MA2 = New aMovingAverage(ChartSetting.MA2.Length, ChartSetting.MA2.colour)
            Surface.Clear()
            If Not KeepDrawingLines Then
                ReDim DrawingLine(0)
                DrawingLineCount = 0
                TSClrLastLine.Visible = False
            End If
            ' PlotChart leaves the last bar out for weekly and monthly charts.
            Dim Last As Integer = Trades.GetUpperBound(0) - If(ChartSetting.Period = aPeriod.Daily, 0, 1)
            If Last > 0 Then
                Dim Months As Integer = New Integer() {1, 2, 3, 6, 12, 24, 36, 60, 120}(TickersBindingSource.Current("Range"))
                PlotChart(Trades(Last).TradeDate.AddMonths(-Months), Trades(Last).TradeDate.AddDays(Months * 10))
                For i As Integer = 1 To DrawingLineCount
                    Surface.Add(DrawingLine(i))
                Next
            End If
            Surface.Refresh()
        Catch ex As Exception
            ReportError("Main DrawChart ", ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Daily bars as they are; weekly and monthly bars take each period's first date and open,
    ''' highest high, lowest low and last close.
    ''' </summary>
    Friend Shared Function Bars(ByVal Days As List(Of PriceData), ByVal Period As aPeriod) As PriceData()
        If Period = aPeriod.Daily Then Return Days.ToArray()
        Return Days.GroupBy(Function(aDay) If(Period = aPeriod.Weekly, aDay.TradeDate.Date.AddDays(-((aDay.TradeDate.DayOfWeek + 6) Mod 7)), New Date(aDay.TradeDate.Year, aDay.TradeDate.Month, 1))) _
            .Select(Function(aBar) New PriceData With {.TradeDate = aBar.First.TradeDate, .Open = aBar.First.Open, .High = aBar.Max(Function(aDay) aDay.High), _
                .Low = aBar.Min(Function(aDay) aDay.Low), .Close = aBar.Last.Close, .AdjClose = aBar.Last.AdjClose}).ToArray()
    End Function

    ''' <summary>
    ''' Takes a trend's line, levels and arcs off the chart and its levels off the status bar; the
    ''' levels of a trend still drawn show unmarked, in its own colour on white.
    ''' </summary>
    Friend Sub ClearFibs(ByRef Trend As aTrend)
        Try
            Dim Plots As New List(Of LinePlot) From {Trend.TrendLine, Trend.ProjLine}
            If Trend.FibLines IsNot Nothing Then Plots.AddRange(Trend.FibLines)
            If Trend.ProjLines IsNot Nothing Then Plots.AddRange(Trend.ProjLines)
            For Each aPlot As LinePlot In Plots
                If aPlot IsNot Nothing Then Surface.Remove(aPlot, False)
            Next
            Trend.TrendLine = Nothing
            Trend.ProjLine = Nothing
            Trend.FibLines = Nothing
            Trend.ProjLines = Nothing
            ' Trend is Trend1 or Trend2 itself (ByRef), so the one just cleared has no line now.
            For Each Levels As Tuple(Of LinePlot, ToolStripStatusLabel()) In {Tuple.Create(Trend1.TrendLine, {STFib1786, STFib1618, STFib150, STFib1382, STFib1236}), _
                                                                              Tuple.Create(Trend2.TrendLine, {STFib2786, STFib2618, STFib250, STFib2382, STFib2236})}
                For Each Label As ToolStripStatusLabel In Levels.Item2
                    Label.BackColor = Color.White
                    If Levels.Item1 Is Nothing Then Label.Visible = False Else Label.ForeColor = Levels.Item1.Color
                Next
            Next
            Surface.Refresh()
        Catch ex As Exception
            ReportError("Main ClearFibs ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks what the program holds: the stored setup codes (GetProdStatus) and the stored CLK
    ''' (KWorks). A failed check leaves no days; nothing here adds any.
    ''' </summary>
    Friend Sub Authorize()
        Try
            With SysSetupBindingSource
                ProdStatus.GetProdStatus(Convert.ToString(.Current("SetupCodes")), Convert.ToString(.Current("PID")), _
                    Convert.ToString(.Current("CLK")), Convert.ToString(.Current("UserName")))
            End With
            If Not ProdStatus.KWorks() Then
                ProdStatus.StatusInfo.DaysLeft = 0
                ProdStatus.StatusInfo.ExpReason.ReasonCode = RCode.KnoWork
                ProdStatus.StatusInfo.ExpReason.CodeValue = ProdStatus.StatusInfo.CLK
            End If
        Catch ex As Exception
            ProdStatus.StatusInfo.DaysLeft = 0
            ReportError("Main Authorize ", ex)
        End Try
    End Sub

    Private Sub TSbtnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnDownload.Click
        Try
            Using aForm As New DownloadForm
                aForm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            ReportError("Main TSbtnDownload_Click ", ex)
        End Try
    End Sub

    ''' <summary>Makes the chosen ticker current and remembers it as Settings.LastTicker.</summary>
    Private Sub TScboTickers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TScboTickers.SelectedIndexChanged
        Try
            If TScboTickers.SelectedIndex < 0 Then Exit Sub
            TickersBindingSource.Position = TickersBindingSource.Find("Desc", TScboTickers.SelectedItem)
            UpdateTicker(TickersBindingSource)
            ChartSetting.LastTicker = TScboTickers.SelectedIndex
            SettingsBindingSource.Current("LastTicker") = ChartSetting.LastTicker
        Catch ex As Exception
            ReportError("Main TScboTickers_SelectedIndexChanged ", ex)
        End Try
    End Sub

#Region "Drawing tools"

    ' Where the mouse was pressed on the chart, while a line is being drawn.
    Private DragStart As Point
    Private Dragging As Boolean

    Private Sub DrawLineTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawLineTS.Click
        SelectTool(sender, DrawingTools.Line)
    End Sub

    Private Sub DrawTrend1TS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawTrend1TS.Click
        SelectTool(sender, DrawingTools.Trend1)
    End Sub

    Private Sub DrawTrend2TS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawTrend2TS.Click
        SelectTool(sender, DrawingTools.Trend2)
    End Sub

    ''' <summary>DrawLineTS, DrawTrend1TS and DrawTrend2TS act as one exclusive group.</summary>
    Private Sub SelectTool(ByVal sender As Object, ByVal Tool As DrawingTools)
        Try
            Me.DrawLineTS.Checked = False
            Me.DrawTrend1TS.Checked = False
            Me.DrawTrend2TS.Checked = False
            ChartSetting.DrawingTool = Tool
            SettingsBindingSource.Current("DrawingTool") = ChartSetting.DrawingTool
            sender.checked = True
            frmParent.Text = "Click and drag on the chart to draw a trendline"
            ShowToolStyle()
        Catch ex As Exception
            ReportError("Main SelectTool ", ex)
        End Try
    End Sub

    ''' <summary>The Color button shows the selected tool's colour and the split button its thickness.</summary>
    Private Sub ShowToolStyle()
        Select Case ChartSetting.DrawingTool
            Case DrawingTools.Line
                TSbtnLineColor.BackColor = ChartSetting.LineColor : TSsplitThin.Text = If(ChartSetting.LineThick, "Thick", "Thin")
            Case DrawingTools.Trend1
                TSbtnLineColor.BackColor = ChartSetting.Trend1LineColor : TSsplitThin.Text = If(ChartSetting.Trend1LineThick, "Thick", "Thin")
            Case DrawingTools.Trend2
                TSbtnLineColor.BackColor = ChartSetting.Trend2LineColor : TSsplitThin.Text = If(ChartSetting.Trend2LineThick, "Thick", "Thin")
        End Select
    End Sub

    Private Sub TSbtnLineColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnLineColor.Click
        Try
            ColorDialog1.Color = TSbtnLineColor.BackColor
            If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            Select Case ChartSetting.DrawingTool
                Case DrawingTools.Line : ChartSetting.LineColor = ColorDialog1.Color
                Case DrawingTools.Trend1 : ChartSetting.Trend1LineColor = ColorDialog1.Color
                Case DrawingTools.Trend2 : ChartSetting.Trend2LineColor = ColorDialog1.Color
            End Select
            SettingsBindingSource.Current(New String() {"LineColor", "Trend1LineColor", "Trend2LineColor"}(ChartSetting.DrawingTool)) = ColorTranslator.ToHtml(ColorDialog1.Color)
            ShowToolStyle()
        Catch ex As Exception
            ReportError("Main TSbtnLineColor_Click ", ex)
        End Try
    End Sub

    Private Sub ThinToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThinToolStripMenuItem.Click, ThickToolStripMenuItem.Click
        Try
            Dim Thick As Boolean = sender Is ThickToolStripMenuItem
            Select Case ChartSetting.DrawingTool
                Case DrawingTools.Line : ChartSetting.LineThick = Thick
                Case DrawingTools.Trend1 : ChartSetting.Trend1LineThick = Thick
                Case DrawingTools.Trend2 : ChartSetting.Trend2LineThick = Thick
            End Select
            SettingsBindingSource.Current(New String() {"LineThick", "Trend1LineThick", "Trend2LineThick"}(ChartSetting.DrawingTool)) = Thick
            ShowToolStyle()
        Catch ex As Exception
            ReportError("Main ThinToolStripMenuItem_Click ", ex)
        End Try
    End Sub

    Private Sub TSClearTrend1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClearTrend1.Click
        ClearTrend1()
    End Sub

    Private Sub TSClearTrend2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClearTrend2.Click
        ClearTrend2()
    End Sub

    ''' <summary>Each trend's separator follows its CLR button.</summary>
    Private Sub TSClearTrend1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSClearTrend1.VisibleChanged, TSClearTrend2.VisibleChanged
        If sender Is TSClearTrend1 Then Trend1Separator.Visible = sender.Available Else Trend2Separator.Visible = sender.Available
    End Sub

    Private Sub Surface_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Surface.MouseDown
        Dragging = e.Button = MouseButtons.Left And Surface.XAxis1 IsNot Nothing
        DragStart = e.Location
    End Sub

    Private Sub Surface_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Surface.MouseMove
        If Not ChartSetting.Coordinates Or Surface.XAxis1 Is Nothing Then Exit Sub
        STdate.Visible = True : STPrice.Visible = True
        STdate.Text = BreakUp(CDate(GetDate(Surface, e.Location)))
        STPrice.Text = GetPrice(Surface, e.Location)
    End Sub

    Private Sub Surface_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Surface.MouseUp
        If Not Dragging Then Exit Sub
        Dragging = False
        If e.Location = DragStart Then Exit Sub
        DrawWith(DragStart, e.Location)
    End Sub

    ''' <summary>Draws from StartPt to EndPt (pixels on the chart) with the selected tool.</summary>
    Private Sub DrawWith(ByVal StartPt As Point, ByVal EndPt As Point)
        Try
            Select Case ChartSetting.DrawingTool
                Case DrawingTools.Line
                    DrawingLineCount += 1
                    ReDim Preserve DrawingLine(DrawingLineCount)
                    DrawingLine(DrawingLineCount) = NewLine(StartPt, EndPt, ChartSetting.LineColor, ChartSetting.LineThick)
                    Surface.Add(DrawingLine(DrawingLineCount))
                    Me.TSClrLastLine.Visible = True
                Case DrawingTools.Trend1
                    DrawTrend(Trend1, StartPt, EndPt, ChartSetting.Trend1LineColor, ChartSetting.Trend1LineThick, ChartSetting.Trend1DrawMode, ChartSetting.Trend1DrawArcs)
                    Me.TSClearTrend1.Visible = True
                Case DrawingTools.Trend2
                    DrawTrend(Trend2, StartPt, EndPt, ChartSetting.Trend2LineColor, ChartSetting.Trend2LineThick, ChartSetting.Trend2DrawMode, False)
                    Me.TSClearTrend2.Visible = True
            End Select
            Surface.Refresh()
        Catch ex As Exception
            ReportError("Main DrawWith ", ex)
        End Try
    End Sub

    Private Function NewLine(ByVal StartPt As Point, ByVal EndPt As Point, ByVal LineColor As Color, ByVal Thick As Boolean) As LinePlot
        NewLine = New LinePlot
        NewLine.Pen.Color = LineColor
        NewLine.Pen.Width = If(Thick, 3, 1)
        NewLine.DataSource = New Double() {GetPrice(Surface, StartPt), GetPrice(Surface, EndPt)}
        NewLine.AbscissaData = New DateTime() {DateTime.FromBinary(CLng(Surface.PhysicalXAxis1Cache.PhysicalToWorld(StartPt, False))), _
            DateTime.FromBinary(CLng(Surface.PhysicalXAxis1Cache.PhysicalToWorld(EndPt, False)))}
    End Function

    ''' <summary>
    ''' A new trend replaces the old one: its line, then its retracement levels (with the Fibonacci
    ''' arcs around its end when Arcs), or its projection levels from its end.
    ''' </summary>
    Private Sub DrawTrend(ByRef Trend As aTrend, ByVal StartPt As Point, ByVal EndPt As Point, ByVal LineColor As Color, ByVal Thick As Boolean, ByVal Mode As DrawMode, ByVal Arcs As Boolean)
        ClearFibs(Trend)
        Trend.LineStart = StartPt
        Trend.LineEnd = EndPt
        Trend.LineLength = Math.Sqrt((EndPt.X - StartPt.X) ^ 2 + (EndPt.Y - StartPt.Y) ^ 2)
        Trend.StartingPrice = GetPrice(Surface, StartPt)
        Trend.StartingDate = GetDate(Surface, StartPt)
        Trend.EndingPrice = GetPrice(Surface, EndPt)
        Trend.EndingDate = CDate(GetDate(Surface, EndPt))
        Trend.TrendLine = NewLine(StartPt, EndPt, LineColor, Thick)
        Trend.Drawn = True
        ReDim Trend.FibLines(4)
        Surface.Add(Trend.TrendLine)
        If Mode = DrawMode.Projections Then
            DrawProjectionLines(Trend, EndPt, Trend.EndingPrice)
        Else
            DrawFibLines(Trend)
            If Arcs Then
                ' Arcs of 38.2, 50 and 61.8 percent of the trend's length, around its end and
                ' facing its start.
                Dim Facing As Double = Math.Atan2(StartPt.Y - EndPt.Y, StartPt.X - EndPt.X)
                Dim Levels As Double() = {0.382, 0.5, 0.618}
                ReDim Trend.ProjLines(Levels.Length - 1)
                For l As Integer = 0 To Levels.Length - 1
                    Dim Radius As Double = Trend.LineLength * Levels(l)
                    Dim Arc As New LinePlot
                    Arc.Pen.Color = LineColor
                    Dim Prices(30) As Double, Dates(30) As DateTime
                    For a As Integer = 0 To 30
                        Dim Angle As Double = Facing - Math.PI / 2 + Math.PI * a / 30
                        Dim Pt As New Point(CInt(EndPt.X + Radius * Math.Cos(Angle)), CInt(EndPt.Y + Radius * Math.Sin(Angle)))
                        Prices(a) = Surface.PhysicalYAxis1Cache.PhysicalToWorld(Pt, False)
                        Dates(a) = DateTime.FromBinary(CLng(Surface.PhysicalXAxis1Cache.PhysicalToWorld(Pt, False)))
                    Next
                    Arc.DataSource = Prices
                    Arc.AbscissaData = Dates
                    Trend.ProjLines(l) = Arc
                    Surface.Add(Arc)
                Next
                Trend.ArcsDrawn = True
            End If
        End If
    End Sub

#End Region

    ''' <summary>Saves this form's settings first, so the settings form starts from them.</summary>
    Private Sub TSChartSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSChartSettings.Click
        Try
            SettingsBindingSource.EndEdit()
            SettingsTableAdapter.Update(SFBDataSet.Settings)
            Using aForm As New ChartSettingsForm
                aForm.ShowDialog(Me)
            End Using
        Catch ex As Exception
            ReportError("Main TSChartSettings_Click ", ex)
        End Try
    End Sub

    Private Sub FeedbackAndQuestionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeedbackAndQuestionsToolStripMenuItem.Click
        Try
            Dim aForm As New Feedback
            aForm.ShowDialog(Me)
        Catch ex As Exception
            ReportError("Main FeedbackAndQuestionsToolStripMenuItem_Click ", ex)
        End Try
    End Sub

#Region "Toolbar and Help commands"

    Private Declare Auto Function RegisterWindowMessage Lib "user32.dll" (ByVal lpString As String) As Integer
    Private Declare Auto Function PostMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Boolean
    Private ReadOnly HWND_BROADCAST As New IntPtr(&HFFFF)
    ' True while the market timer program is connected.
    Friend MarketTimerConnected As Boolean

    ''' <summary>Prints the chart on the printer that PrintDialog1 chooses.</summary>
    Private Sub TSPrintBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSPrintBtn.Click
        Try
            Dim Document As New PrintDocument
            AddHandler Document.PrintPage, AddressOf PrintChart
            PrintDialog1.Document = Document
            If PrintDialog1.ShowDialog() = DialogResult.OK Then Document.Print()
        Catch ex As Exception
            ReportError("Main TSPrintBtn_Click ", ex)
        End Try
    End Sub

    Private Sub PrintChart(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Using Chart As New Bitmap(Surface.Width, Surface.Height)
            Surface.DrawToBitmap(Chart, New Rectangle(0, 0, Chart.Width, Chart.Height))
            Dim Scale As Double = Math.Min(e.MarginBounds.Width / Chart.Width, e.MarginBounds.Height / Chart.Height)
            e.Graphics.DrawImage(Chart, e.MarginBounds.Left, e.MarginBounds.Top, CInt(Chart.Width * Scale), CInt(Chart.Height * Scale))
        End Using
    End Sub

    Private Sub TSClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClose.Click
        frmParent.Close()
    End Sub

    ''' <summary>
    ''' Connects to, or disconnects from, the market timer program with the window messages that
    ''' MessageType names, registered into aMessage.
    ''' </summary>
    Private Sub tsBtnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsBtnConnect.Click
        Try
            If Not MarketTimerConnected Then
                With aMessage
                    .SFBConnect = RegisterWindowMessage("SFBConnect")
                    .SFBBegin = RegisterWindowMessage("SFBBegin")
                    .SFBHigh = RegisterWindowMessage("SFBHigh")
                    .SFBLow = RegisterWindowMessage("SFBLow")
                    .SFBEnd = RegisterWindowMessage("SFBEnd")
                    .SFBDisconnect = RegisterWindowMessage("SFBDisconnect")
                    .SFBMsg = RegisterWindowMessage("SFBMsg")
                    .MktHigh = RegisterWindowMessage("MktHigh")
                    .MktLow = RegisterWindowMessage("MktLow")
                    PostMessage(HWND_BROADCAST, .SFBConnect, Me.Handle, IntPtr.Zero)
                End With
                MarketTimerConnected = True
            Else
                MarketTimerConnected = False
                PostMessage(HWND_BROADCAST, aMessage.SFBDisconnect, Me.Handle, IntPtr.Zero)
            End If
        Catch ex As Exception
            MarketTimerConnected = False
            ReportError("Main tsBtnConnect_Click ", ex)
        Finally
            tsBtnConnect.Image = If(MarketTimerConnected, My.Resources.connected, My.Resources.disconnected)
        End Try
    End Sub

    ''' <summary>Stores the user's name in the SysSetup row; an empty answer changes nothing.</summary>
    Private Sub SelectUserNameTSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectUserNameTSM.Click
        Try
            Dim UserName As String = Trim(InputBox("Your name", "User Name", Convert.ToString(SysSetupBindingSource.Current("UserName"))))
            If UserName = "" Then Exit Sub
            SysSetupBindingSource.Current("UserName") = UserName
            SysSetupBindingSource.EndEdit()
            SysSetupTableAdapter.Update(SFBDataSet.SysSetup)
            ProdStatus.StatusInfo.UserName = UserName
        Catch ex As Exception
            ReportError("Main SelectUserNameTSM_Click ", ex)
        End Try
    End Sub

    Private Sub HomePageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomePageToolStripMenuItem.Click
        Try
            Process.Start(My.Settings.HomePage)
        Catch ex As Exception
            ReportError("Main HomePageToolStripMenuItem_Click ", ex)
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        With My.Application.Info
            MsgBox(.Title & " " & .Version.ToString & vbCrLf & .Copyright, MsgBoxStyle.Information, "About " & .Title)
        End With
    End Sub

#End Region

End Class
