' Toolbar handlers for the Main form that highlight the closest pair of Fibonacci labels, delete a
' ticker with its history, gate chart drawing and quote refresh behind a usage check, pick the
' chart period, remove drawn lines, and choose how the two trendline tools draw. They share form
' state: ChartSetting mirrors values written into the current row of SettingsBindingSource, and
' TickersBindingSource must sit on the ticker named in TScboTickers. DrawingLine holds drawn lines
' in slots 1 to DrawingLineCount. ToolStrip1.Tag holds the time of the last authorization that
' found usage days left.
Imports NPlot
Imports System.Math

Partial Public Class Main
    Inherits Form

    ''' <summary>
    ''' Each of the five first-group labels is compared with all five second-group labels, and its
    ''' nearest partner and distance are kept. The overall smallest distance then picks one pair to
    ''' colour. For example, if STFib150 reads 105.2 and STFib2618 reads 105.0, their distance is
    ''' 0.2, and both turn blue if no other pair is nearer. All ten label texts must parse with
    ''' CDbl; a blank or non-numeric text throws and ends in ReportError with nothing highlighted.
    ''' </summary>
    Private Sub MarkClosestFibs()
        'Find which two fibonacci are closest to each other
        'Display them with a blue background

        Dim ClosestFibs(0 To 4) As ClosestFib
        ' Second-group labels, indexed in the same order as the first group, so index i of both
        ' arrays refers to the same level.
        Dim FibNameBX(0 To 4) As ToolStripStatusLabel
        Dim i As Integer
        Dim CurFibVal As Double
        Dim ClosestFibPos As Integer
        Try

            ClosestFibs(0).Box1 = STFib1786
            ClosestFibs(1).Box1 = STFib1618
            ClosestFibs(2).Box1 = STFib150
            ClosestFibs(3).Box1 = STFib1382
            ClosestFibs(4).Box1 = STFib1236

            FibNameBX(0) = STFib2786
            FibNameBX(1) = STFib2618
            FibNameBX(2) = STFib250
            FibNameBX(3) = STFib2382
            FibNameBX(4) = STFib2236


            ' Each search is seeded with the distance to index 0 (STFib2786 is FibNameBX(0)). The
            ' test below uses a strict greater-than, so on a tie the lower index keeps the match.
            CurFibVal = Abs(CDbl(ClosestFibs(0).Box1.Text) - CDbl(STFib2786.Text))
            ClosestFibs(0).Box2 = FibNameBX(0)
            ClosestFibs(0).Value = CurFibVal
            For i = 0 To 4
                If CurFibVal > Math.Abs((CDbl(ClosestFibs(0).Box1.Text)) - (CDbl(FibNameBX(i).Text))) Then
                    CurFibVal = Math.Abs((CDbl(ClosestFibs(0).Box1.Text)) - (CDbl(FibNameBX(i).Text)))

                    ClosestFibs(0).Box2 = FibNameBX(i)

                    ClosestFibs(0).Value = CurFibVal
                End If
            Next
            CurFibVal = Abs(CDbl(ClosestFibs(1).Box1.Text) - CDbl(STFib2786.Text))
            ClosestFibs(1).Box2 = FibNameBX(0)
            ClosestFibs(1).Value = CurFibVal
            For i = 0 To 4
                If CurFibVal > Math.Abs((CDbl(ClosestFibs(1).Box1.Text)) - (CDbl(FibNameBX(i).Text))) Then
                    CurFibVal = Math.Abs((CDbl(ClosestFibs(1).Box1.Text)) - (CDbl(FibNameBX(i).Text)))

                    ClosestFibs(1).Box2 = FibNameBX(i)

                    ClosestFibs(1).Value = CurFibVal
                End If
            Next

            CurFibVal = Abs(CDbl(ClosestFibs(2).Box1.Text) - CDbl(STFib2786.Text))
            ClosestFibs(2).Box2 = FibNameBX(0)
            ClosestFibs(2).Value = CurFibVal
            For i = 0 To 4
                If CurFibVal > Math.Abs((CDbl(ClosestFibs(2).Box1.Text)) - (CDbl(FibNameBX(i).Text))) Then
                    CurFibVal = Math.Abs((CDbl(ClosestFibs(2).Box1.Text)) - (CDbl(FibNameBX(i).Text)))

                    ClosestFibs(2).Box2 = FibNameBX(i)

                    ClosestFibs(2).Value = CurFibVal
                End If
            Next
            CurFibVal = Abs(CDbl(ClosestFibs(3).Box1.Text) - CDbl(STFib2786.Text))
            ClosestFibs(3).Box2 = FibNameBX(0)
            ClosestFibs(3).Value = CurFibVal
            For i = 0 To 4
                If CurFibVal > Math.Abs((CDbl(ClosestFibs(3).Box1.Text)) - (CDbl(FibNameBX(i).Text))) Then
                    CurFibVal = Math.Abs((CDbl(ClosestFibs(3).Box1.Text)) - (CDbl(FibNameBX(i).Text)))

                    ClosestFibs(3).Box2 = FibNameBX(i)

                    ClosestFibs(3).Value = CurFibVal
                End If
            Next

            CurFibVal = Abs(CDbl(ClosestFibs(4).Box1.Text) - CDbl(STFib2786.Text))
            ClosestFibs(4).Box2 = FibNameBX(0)
            ClosestFibs(4).Value = CurFibVal
            For i = 0 To 4
                If CurFibVal > Math.Abs((CDbl(ClosestFibs(4).Box1.Text)) - (CDbl(FibNameBX(i).Text))) Then
                    CurFibVal = Math.Abs((CDbl(ClosestFibs(4).Box1.Text)) - (CDbl(FibNameBX(i).Text)))

                    ClosestFibs(4).Box2 = FibNameBX(i)

                    ClosestFibs(4).Value = CurFibVal
                End If
            Next

            ' Scans the five best distances for the minimum; the strict less-than means the first
            ' of equal minima wins.
            CurFibVal = ClosestFibs(0).Value
            ClosestFibPos = 0
            For i = 0 To 4
                If ClosestFibs(i).Value < CurFibVal Then
                    CurFibVal = ClosestFibs(i).Value
                    ClosestFibPos = i
                End If
            Next

            With ClosestFibs(ClosestFibPos).Box1
                .BackColor = Color.Blue
                .ForeColor = Color.White
            End With
            With ClosestFibs(ClosestFibPos).Box2
                .BackColor = Color.Blue
                .ForeColor = Color.White
            End With
        Catch ex As Exception
            ReportError("Main MarkClosestFibs ", ex)
        End Try
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click

        DeleteTicker(True)
    End Sub
    ''' <summary>
    ''' Prompt False skips the confirmation box for callers that delete without asking. An empty
    ''' combo text means no ticker is chosen, so nothing is touched.
    ''' </summary>
    Friend Sub DeleteTicker(ByVal Prompt As Boolean)
        Dim Counter As Integer
        Dim CurIndx As Integer
        Try
            If TScboTickers.Text = "" Then Exit Sub
            If Prompt Then
                If MsgBox("Delete " & TScboTickers.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Please Confirm") = vbNo Then Exit Sub
            End If
            Cursor = Cursors.WaitCursor 'Change the cursor while working

            frmParent.Text = "Deleting " & TScboTickers.Text & ".."
            ' Lets the title bar repaint with the deleting message before the slower database work
            ' starts.
            Application.DoEvents()
            TickersBindingSource.Position = TickersBindingSource.Find("Desc", TScboTickers.Text)

            With HistoryBindingSource
                ' The filter narrows the view to this ticker's history rows. Each RemoveCurrent
                ' brings the next row into Current, so removing Count times empties the view.
                .Filter = "TickerID=" & TickersBindingSource.Current("RecID")
                For Counter = 0 To .Count - 1
                    .RemoveCurrent()
                Next
                .EndEdit()
                ' History is deleted and saved before the ticker row, so no saved history row is
                ' left naming a ticker that no longer exists.
                HistoryTableAdapter.Update(SFBDataSet.History)
            End With


            With TickersBindingSource
                'Delete the ticker that is being viewed
                .RemoveCurrent()
                .EndEdit()

                TickersTableAdapter.Update(SFBDataSet.Tickers)
            End With

            ' Moves the selection to the previous entry. Deleting the first entry sets -1, which
            ' leaves the combo with no selection.
            CurIndx = TScboTickers.SelectedIndex
            TScboTickers.Items.Remove(TScboTickers.Text)
            TScboTickers.SelectedIndex = CurIndx - 1

            Cursor = Cursors.Default
            Surface.Clear()
            frmParent.Text = "System Fibonacci"

            ' With no tickers left, LastTicker -1 is written into the settings row so a stale
            ' ticker index is not kept.
            If TickersBindingSource.Count = 0 Then
                curTicker.Symbol = ""
                ChartSetting.LastTicker = -1
                SettingsBindingSource.Current("LastTicker") = ChartSetting.LastTicker
            End If
            Surface.Clear()
            Surface.Refresh()
        Catch ex As Exception
            Cursor = Cursors.Default
            ReportError("Main DeleteTicker ", ex)
        End Try
    End Sub

    Private Sub TSbtnDrawChart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSbtnDrawChart.Click
        Try

            ' Re-authorizes once more than 11 hours have passed since the stored time. The time is
            ' stored only when days remain, so an exhausted account is re-checked on every click.
            If DateDiff(DateInterval.Hour, CDate(ToolStrip1.Tag), Now()) > 11 Then
                CheckUsageLeft()
                Authorize()
                If ProdStatus.StatusInfo.DaysLeft > 0 Then
                    ToolStrip1.Tag = Now
                End If
            End If
            ' Only exactly zero days left blocks drawing.
            If ProdStatus.StatusInfo.DaysLeft = 0 Then
                MsgBox("Please Recharge", MsgBoxStyle.Information, "You have run out of usage days")
                Exit Sub
            End If
            If TickersBindingSource.Count = 0 Then
                MsgBox("You have not downloaded any tickers", MsgBoxStyle.Information, "Download a Ticker First")
                Exit Sub
            End If
            ' Reads the binding source's current row as it stands. Unlike the refresh handler, it
            ' does not first re-find the row from the combo text.
            curTicker.Symbol = TickersBindingSource.Current("Symbol") 'Ticker name
            curTicker.Duration = TickersBindingSource.Current("Range")

            curTicker.Desc = TScboTickers.Text

            DrawChart(False)
        Catch ex As Exception
            ReportError("Main TSbtnDrawChart_Click ", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The drawing tool is switched to Trend1 only for the ClearFibs call, then put back, so the
    ''' user's chosen tool survives the clear. The arcs flag is reset here for Trend1 only.
    ''' </summary>
    Private Sub ClearTrend1()
        Dim SavedTool As DrawingTools
        Try
            SavedTool = ChartSetting.DrawingTool
            ChartSetting.DrawingTool = DrawingTools.Trend1
            ClearFibs(Trend1)

            ChartSetting.DrawingTool = SavedTool
            Me.TSClearTrend1.Visible = False

            Trend1.ArcsDrawn = False
        Catch ex As Exception
            ReportError("Main ClearTrend1 ", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as ClearTrend1 for the second trendline, which keeps no arcs flag.
    ''' </summary>
    Private Sub ClearTrend2()
        Dim SavedTool As DrawingTools
        Try
            SavedTool = ChartSetting.DrawingTool
            ChartSetting.DrawingTool = DrawingTools.Trend2
            ClearFibs(Trend2)

            ChartSetting.DrawingTool = SavedTool
            Me.TSClearTrend2.Visible = False
        Catch ex As Exception
            ReportError("Main ClearTrend2 ", ex)
        End Try
    End Sub


    ''' <summary>
    ''' One handler serves the Daily, Weekly and Monthly buttons, telling them apart by control name
    ''' through late binding. The active button is shown in MediumAquamarine and the others in Navy.
    ''' </summary>
    Private Sub TSbtnDaily_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSbtnWeekly.Click, TSbtnDaily.Click, TSbtnMonthly.Click

        Dim btnName As Object
        Try

            btnName = sender.name
            If btnName = "TSbtnDaily" Then
                ChartSetting.Period = aPeriod.Daily
                TSbtnDaily.ForeColor = Color.MediumAquamarine
                TSbtnWeekly.ForeColor = Color.Navy
                TSbtnMonthly.ForeColor = Color.Navy
            ElseIf btnName = "TSbtnWeekly" Then
                ChartSetting.Period = aPeriod.Weekly
                TSbtnDaily.ForeColor = Color.Navy
                TSbtnWeekly.ForeColor = Color.MediumAquamarine
                TSbtnMonthly.ForeColor = Color.Navy
            ElseIf btnName = "TSbtnMonthly" Then
                ChartSetting.Period = aPeriod.Monthly
                TSbtnDaily.ForeColor = Color.Navy
                TSbtnWeekly.ForeColor = Color.Navy
                TSbtnMonthly.ForeColor = Color.MediumAquamarine
            End If
            ' Runs for every branch, so a sender with an unknown name rewrites the period that is
            ' already set.
            SettingsBindingSource.Current("Period") = ChartSetting.Period
        Catch ex As Exception
            ReportError("Main TSbtnDaily_Click ", ex)
        End Try
    End Sub

    Private Sub TSClearAllLines_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClearAllLines.Click
        Try
            ' Lines live in slots 1 to DrawingLineCount and are removed from the newest down. The
            ' surface is refreshed once after all removals.
            Do While DrawingLineCount > 0
                Surface.Remove(DrawingLine(DrawingLineCount), False)
                DrawingLineCount -= 1
            Loop
            Surface.Refresh()
            ' Shrinks the array back to the single unused slot 0, matching a count of zero.
            ReDim DrawingLine(0)
            ' Hiding this button fires its VisibleChanged handler, which also hides Clear All and
            ' both separators.
            Me.TSClrLastLine.Visible = False
        Catch ex As Exception
            ReportError("Main TSClearAllLines_Click ", ex)
        End Try
    End Sub

    Private Sub TSClrLastLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSClrLastLine.Click
        Try
            ' Removes only the newest line. For example, with a count of 3, DrawingLine(3) goes,
            ' the array becomes 0 to 2 keeping the first two lines, and the count becomes 2.
            Surface.Remove(DrawingLine(DrawingLineCount), False)

            ReDim Preserve DrawingLine(0 To DrawingLineCount - 1)
            DrawingLineCount -= 1
            If DrawingLineCount = 0 Then
                Me.TSClrLastLine.Visible = False
            End If
            Surface.Refresh()
        Catch ex As Exception
            ReportError("Main TSClrLastLine_Click ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The Clear All button and both separators always follow this button's visibility (its own
    ''' Available state: under Mono, Visible still reads False while the tool strip lays it out).
    ''' </summary>
    Private Sub TSClrLastLine_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSClrLastLine.VisibleChanged
        TSClearAllLines.Visible = sender.Available
        CLRSeparator.Visible = sender.Available
        CASeparator.Visible = sender.Available
    End Sub

    ''' <summary>
    ''' Returns a screen point at the high point's X, with Y offset from the retrace point by Perc
    ''' of the low-to-high height.
    ''' </summary>
    Private Function GetProjection(ByVal Lowpt As Point, ByVal Hipt As Point, ByVal RetracePt As Point, ByVal Perc As Double) As Point
        Dim Projection As Point

        Projection = New Point

        Projection.X = CInt(Hipt.X - ((Hipt.X - Lowpt.X) * Perc))
        ' Screen Y grows downward, so Lowpt.Y minus Hipt.Y is the swing height. For example, low Y
        ' 200, high Y 100 and Perc 0.618 give 61.8, which CInt rounds to 62. From a retrace Y of
        ' 150 this yields 88, a point higher on screen.
        Projection.Y = CInt((Lowpt.Y - Hipt.Y) * Perc)
        Projection.Y = RetracePt.Y - Projection.Y

        Projection.X = Hipt.X
        Return Projection

    End Function
    ''' <summary>
    ''' Price-space form of the projection: it adds Perc of the low-to-high range to the retrace
    ''' value. For example, low 10, high 20, retrace 15 and Perc 1.618 give 15 + 16.18 = 31.18.
    ''' </summary>
    Private Function GetProjectionLine(ByVal Lowpt As Double, ByVal Hipt As Double, ByVal RetracePt As Double, ByVal Perc As Double) As Double
        Dim Projection As Double
        Projection = (Hipt - Lowpt) * Perc

        GetProjectionLine = RetracePt + Projection

    End Function

    ''' <summary>
    ''' Shared by all six drawing items. Any item becoming checked, including when a click handler
    ''' sets its Checked, shows the drawing hint in the title. Unchecking leaves the title as it is.
    ''' </summary>
    Private Sub TSRetrace1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSRetrace1.CheckedChanged, TSProject1.CheckedChanged, TSRetrace2.CheckedChanged, TSProject2.CheckedChanged, TSRetraceWithArcs.CheckedChanged, DrawLineTS.CheckedChanged

        If sender.checked Then
            frmParent.Text = "Click and drag on the chart to draw a trendline"
        End If
    End Sub

    ''' <summary>
    ''' The other Trend1 items are unchecked so only one Trend1 mode shows as chosen. The mode, tool
    ''' and arcs flag are copied into the settings row so the choice is stored with the other chart
    ''' settings.
    ''' </summary>
    Private Sub TSRetrace1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSRetrace1.Click
        Try
            Me.TSProject1.Checked = False
            Me.TSRetraceWithArcs.Checked = False

            ChartSetting.Trend1DrawMode = DrawMode.Retracements
            ChartSetting.DrawingTool = DrawingTools.Trend1
            ChartSetting.Trend1DrawArcs = False
            Trend1.Drawn = True
            With SettingsBindingSource
                .Current("Trend1DrawMode") = ChartSetting.Trend1DrawMode
                .Current("DrawingTool") = ChartSetting.DrawingTool
                .Current("Trend1DrawArcs") = ChartSetting.Trend1DrawArcs

            End With
            ' Forces the item back to checked even if the click toggled it off, so clicking the
            ' active mode never leaves no mode selected.
            sender.checked = True
        Catch ex As Exception
            ReportError("Main TSRetrace1_Click ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as the Trend1 retracement handler, but selects projections.
    ''' </summary>
    Private Sub TSProject1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSProject1.Click
        Try
            Me.TSRetrace1.Checked = False
            Me.TSRetraceWithArcs.Checked = False

            'Reset the tsretrace1 menu to projection..checked, etc..
            ChartSetting.Trend1DrawMode = DrawMode.Projections
            ChartSetting.DrawingTool = DrawingTools.Trend1
            ChartSetting.Trend1DrawArcs = False
            Trend1.Drawn = True
            With SettingsBindingSource
                .Current("Trend1DrawMode") = ChartSetting.Trend1DrawMode
                .Current("DrawingTool") = ChartSetting.DrawingTool
                .Current("Trend1DrawArcs") = ChartSetting.Trend1DrawArcs
            End With
            sender.checked = True
        Catch ex As Exception
            ReportError("Main TSProject1_Click ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Trend2 has only the retrace and project items and no arcs option, so only one sibling is
    ''' unchecked and no arcs flag is stored.
    ''' </summary>
    Private Sub TSRetrace2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSRetrace2.Click
        Try
            Me.TSProject2.Checked = False

            ChartSetting.Trend2DrawMode = DrawMode.Retracements
            ChartSetting.DrawingTool = DrawingTools.Trend2
            Trend2.Drawn = True
            With SettingsBindingSource
                .Current("Trend2DrawMode") = ChartSetting.Trend2DrawMode
                .Current("DrawingTool") = ChartSetting.DrawingTool
            End With

            sender.checked = True
        Catch ex As Exception
            ReportError("Main TSRetrace2_Click ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Projection counterpart of the Trend2 retracement handler.
    ''' </summary>
    Private Sub TSProject2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSProject2.Click
        Try
            Me.TSRetrace2.Checked = False

            'Reset the tsretrace2 menu to projection..checked, etc..
            ChartSetting.Trend2DrawMode = DrawMode.Projections
            ChartSetting.DrawingTool = DrawingTools.Trend2
            Trend2.Drawn = True
            With SettingsBindingSource
                .Current("Trend2DrawMode") = ChartSetting.Trend2DrawMode
                .Current("DrawingTool") = ChartSetting.DrawingTool
            End With

            sender.checked = True
        Catch ex As Exception
            ReportError("Main TSProject2_Click ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same 11-hour authorization gate and zero-days block as chart drawing.
    ''' </summary>
    Private Sub TSBtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSBtnRefresh.Click

        'Get the ticker quotes based on daily, weekly or monthly
        Try

            If DateDiff(DateInterval.Hour, CDate(ToolStrip1.Tag), Now()) > 11 Then
                CheckUsageLeft()
                Authorize()
                If ProdStatus.StatusInfo.DaysLeft > 0 Then
                    ToolStrip1.Tag = Now
                End If
            End If
            If ProdStatus.StatusInfo.DaysLeft = 0 Then
                MsgBox("Please Recharge", MsgBoxStyle.Information, "You have run out of usage days")
                Exit Sub
            End If
            If TickersBindingSource.Count = 0 Then
                MsgBox("You have not downloaded any tickers", MsgBoxStyle.Information, "Download a Ticker First")
                Exit Sub
            End If
            ' Re-finds the ticker row from the combo text before reading Symbol and Range, so the
            ' refresh targets the ticker shown in the combo.
            Me.TickersBindingSource.Position = Me.TickersBindingSource.Find("Desc", TScboTickers.Text)
            curTicker.Symbol = TickersBindingSource.Current("Symbol") 'Ticker name
            curTicker.Duration = TickersBindingSource.Current("Range")

            curTicker.Desc = TScboTickers.Text

            Cursor = Cursors.WaitCursor 'Change the cursor while working

            DownloadForm.PerformRefresh()

            Cursor = Cursors.Default
        Catch ex As Exception
            ' Restores the cursor on failure as well, because the wait cursor was set before the
            ' download.
            Cursor = Cursors.Default
            ReportError("Main TSBtnRefresh_Click ", ex)
        End Try

    End Sub


    ''' <summary>
    ''' Arcs mode is Trend1 retracements with Trend1DrawArcs set to True, whatever the item's
    ''' checked state was on entry. The item is then forced checked, as with the other mode items.
    ''' </summary>
    Private Sub TSRetraceWithArcs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSRetraceWithArcs.Click
        Try

            Me.TSRetrace1.Checked = False
            Me.TSProject1.Checked = False
            ChartSetting.Trend1DrawArcs = sender.checked

            ChartSetting.DrawingTool = DrawingTools.Trend1
            ChartSetting.Trend1DrawMode = DrawMode.Retracements

            ChartSetting.Trend1DrawArcs = True
            Trend1.Drawn = True

            With SettingsBindingSource
                .Current("Trend1DrawMode") = ChartSetting.Trend1DrawMode
                .Current("DrawingTool") = ChartSetting.DrawingTool
                .Current("Trend1DrawArcs") = ChartSetting.Trend1DrawArcs
            End With
            sender.checked = True
        Catch ex As Exception
            ReportError("Main TSRetraceWithArcs_Click ", ex)
        End Try
    End Sub

End Class
