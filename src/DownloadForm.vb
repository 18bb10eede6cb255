Imports System.Globalization
Imports System.Net

''' <summary>
''' Downloads a ticker: its daily prices from GetDurationDesc's DateFrom to today and its latest
''' quote, from the quote service. The prices are kept as a CSV file in TickerFolder, read into
''' DownloadedPrices and written with the quote to Main's History and Tickers tables.
''' </summary>
Public Class DownloadForm

    ' The quote service writes its numbers and dates the same way whatever this machine's culture.
    Private Shared ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture

    Private Sub DownloadForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim DateFrom As Date
        cboRange.Items.Clear()
        For Duration As Integer = aDuration.OneMonth To aDuration.OneDecade
            cboRange.Items.Add(GetDurationDesc(Duration, DateFrom))
        Next
        cboRange.SelectedIndex = aDuration.OneYear
    End Sub

    Private Sub btnDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownload.Click
        If Download(Trim(TextBoxSymbol.Text).ToUpper, CType(cboRange.SelectedIndex, aDuration), False) Then Me.Close()
    End Sub

    ''' <summary>Downloads the current ticker again and replaces its prices.</summary>
    Friend Sub PerformRefresh()
        Download(curTicker.Symbol, curTicker.Duration, True)
    End Sub

    ''' <summary>
    ''' Returns True when the ticker's rows were written. Replacing, the current ticker's History
    ''' rows are replaced and its Tickers row updated; otherwise a new ticker is added.
    ''' </summary>
    Friend Function Download(ByVal Symbol As String, ByVal Duration As aDuration, ByVal Replacing As Boolean) As Boolean
        If Symbol = "" Then
            MsgBox("Please type the ticker's symbol", MsgBoxStyle.Information, "No Symbol")
            Return False
        End If
        Dim DateFrom As Date
        Dim Desc As String = Symbol & GetDurationDesc(Duration, DateFrom)
        Dim Quote As String()
        Dim Client As New WebClient
        Dim FileName As String = System.IO.Path.Combine(TickerFolder, Symbol & ".csv")
        Try
            Cursor = Cursors.WaitCursor
            Client.DownloadFile(My.Settings.QuoteService & "history?s=" & Uri.EscapeDataString(Symbol) & "&from=" & DateFrom.ToString("yyyy-MM-dd") & "&to=" & Now.ToString("yyyy-MM-dd"), FileName)
            Quote = Client.DownloadString(My.Settings.QuoteService & "quote?s=" & Uri.EscapeDataString(Symbol)).Trim.Split(","c)
        Catch ex As WebException When TypeOf ex.Response Is HttpWebResponse AndAlso CType(ex.Response, HttpWebResponse).StatusCode = HttpStatusCode.NotFound
            Cursor = Cursors.Default
            MsgBox(Symbol & " was not found", MsgBoxStyle.Information, "Unknown Symbol")
            Return False
        Catch ex As Exception
            Cursor = Cursors.Default
            ReportError("DownloadForm Download ", ex)
            Return False
        End Try
        Try
            ReadPrices(FileName)
            With Main
                Dim Ticker As SFBDataSet.TickersRow
                If Replacing Then
                    .TickersBindingSource.Position = .TickersBindingSource.Find("Desc", curTicker.Desc)
                    Ticker = CType(CType(.TickersBindingSource.Current, DataRowView).Row, SFBDataSet.TickersRow)
                    For Each Day As SFBDataSet.HistoryRow In .SFBDataSet.History.Select("TickerID=" & Ticker.RecID)
                        Day.Delete()
                    Next
                Else
                    Ticker = .SFBDataSet.Tickers.NewTickersRow()
                    Ticker.Symbol = Symbol
                    Ticker.Range = Duration
                    Ticker.Desc = Desc
                End If
                Ticker.LastTrade = Decimal.Parse(Quote(1), Invariant)
                Ticker.LastTradeDate = Format(ConvertDate(Quote(2)), DateFormat)
                Ticker.LastTradeTime = Replace(Quote(3), """", "")
                Ticker.Change = Decimal.Parse(Quote(4), Invariant)
                Ticker.LastOpen = Decimal.Parse(Quote(5), Invariant)
                Ticker.LastHigh = Decimal.Parse(Quote(6), Invariant)
                Ticker.LastLow = Decimal.Parse(Quote(7), Invariant)
                If Not Replacing Then .SFBDataSet.Tickers.AddTickersRow(Ticker)
                .TickersTableAdapter.Update(.SFBDataSet.Tickers)
                For Each Day As DataRow In DownloadedPrices.Rows
                    .SFBDataSet.History.AddHistoryRow(Format(Day("Date"), DateFormat), Day("Open"), Day("High"), Day("Low"), Day("Close"), Day("Volume"), Day("AdjClose"), Ticker.RecID)
                Next
                .HistoryTableAdapter.Update(.SFBDataSet.History)
                If Not Replacing Then .TScboTickers.Items.Add(Desc)
                .TScboTickers.SelectedIndex = -1
                .TScboTickers.SelectedItem = Ticker.Desc
            End With
            Return True
        Catch ex As Exception
            ReportError("DownloadForm Download ", ex)
            Return False
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>Reads the downloaded CSV (Date,Open,High,Low,Close,Volume,Adj Close) into DownloadedPrices.</summary>
    Private Sub ReadPrices(ByVal FileName As String)
        DownloadedPrices = New DataTable
        DownloadedPrices.Columns.Add("Date", GetType(Date))
        For Each Name As String In {"Open", "High", "Low", "Close"}
            DownloadedPrices.Columns.Add(Name, GetType(Decimal))
        Next
        DownloadedPrices.Columns.Add("Volume", GetType(Long))
        DownloadedPrices.Columns.Add("AdjClose", GetType(Decimal))
        For Each Line As String In System.IO.File.ReadAllLines(FileName).Skip(1)
            If Line.Trim = "" Then Continue For
            Dim Fields As String() = Line.Split(","c)
            DownloadedPrices.Rows.Add(Date.ParseExact(Fields(0), "yyyy-MM-dd", Invariant), _
                Decimal.Parse(Fields(1), Invariant), Decimal.Parse(Fields(2), Invariant), _
                Decimal.Parse(Fields(3), Invariant), Decimal.Parse(Fields(4), Invariant), _
                Long.Parse(Fields(5), Invariant), Decimal.Parse(Fields(6), Invariant))
        Next
    End Sub
End Class
