Imports System.IO
Imports SystemFibonacci
Imports SystemFibonacci.SFBDataSetTableAdapters

''' <summary>
''' Shares the "Program" collection, since it starts the same default forms and database as the
''' other test classes.
''' </summary>
<Collection("Program")>
Public Class DownloadTests

    ''' <summary>Writes a price file of the weekdays from Days ago to today, closing 10, 10.5, 11, ...</summary>
    Public Shared Function WritePrices(ByVal Symbol As String, ByVal Days As Integer) As Integer
        Dim Lines As New List(Of String) From {"Date,Open,High,Low,Close,Volume"}
        Dim Close As Decimal = 10D
        For Each Day As Date In Enumerable.Range(0, Days + 1).Select(Function(i) Today.AddDays(i - Days)).Where(Function(d) d.DayOfWeek <> DayOfWeek.Saturday And d.DayOfWeek <> DayOfWeek.Sunday)
            ' Dates are written as yyyy-MM-dd in the invariant culture, so the stub's ordinal
            ' compare and sort order them by date.
            Lines.Add(String.Format(Globalization.CultureInfo.InvariantCulture, "{0:yyyy-MM-dd},{1},{2},{3},{4},1000", Day, Close - 0.25D, Close + 1D, Close - 1D, Close))
            Close += 0.5D
        Next
        ' The file goes to the folder the stub reads, under the symbol as given.
        File.WriteAllLines(Path.Combine(StandIns.PricesFolder, Symbol & ".csv"), Lines)
        Return Lines.Count - 1
    End Function

    Public Shared Function StartProgram() As frmParent
        ' Setting the default instances to Nothing disposes them, so the next access builds fresh
        ' forms and no test sees another's window.
        SystemFibonacci.My.MyProject.Forms.Main = Nothing
        SystemFibonacci.My.MyProject.Forms.frmParent = Nothing
        Dim Parent As frmParent = SystemFibonacci.My.MyProject.Forms.frmParent
        Parent.Show()
        ' Lets the messages queued by Show run before the test drives the forms.
        Application.DoEvents()
        Return Parent
    End Function

    Private Shared Sub Download(ByVal Symbol As String, ByVal Range As aDuration)
        Using aForm As New DownloadForm
            aForm.Show()
            aForm.TextBoxSymbol.Text = Symbol
            ' The range enum is used directly as the combo's index.
            aForm.cboRange.SelectedIndex = Range
            aForm.btnDownload.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub ADownloadWritesTheTickerAndItsHistoryAndMakesItCurrent()
        StandIns.EmptyDatabase()
        Dim Count As Integer = WritePrices("ABC", 40)
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = StartProgram()
            ' The symbol is given in lower case; the ticker is stored and shown as "ABC".
            Download("abc", aDuration.OneMonth)
            Dim aMain As Main = SystemFibonacci.My.MyProject.Forms.Main
            Assert.Equal("ABC (1 Month) ", aMain.TScboTickers.SelectedItem)
            Assert.Equal("ABC", curTicker.Symbol)
            Parent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
        Dim Ticker As SFBDataSet.TickersRow = New TickersTableAdapter().GetData().Single()
        Assert.Equal("ABC", Ticker.Symbol)
        Assert.Equal(CShort(aDuration.OneMonth), Ticker.Range)
        ' The last close is 10 + 0.5 for each later day; with 29 weekdays it is 24, and the change
        ' is the 0.5 between the last two closes.
        Assert.Equal(10D + (Count - 1) * 0.5D, Ticker.LastTrade)
        Assert.Equal(0.5D, Ticker.Change)
        Assert.Equal(Today, CDate(Ticker.LastTradeDate))
        Dim History As SFBDataSet.HistoryDataTable = New HistoryTableAdapter().GetData()
        Assert.Equal(Count, History.Count)
        Assert.All(History, Sub(Day) Assert.Equal(Ticker.RecID, Day.TickerID))
        ' The saved LastTicker setting is 0 after this single download.
        Assert.Equal(0, New SettingsTableAdapter().GetData().Single().LastTicker)
    End Sub

    <Fact>
    Public Sub AnEmptyOrUnknownSymbolIsRefusedAndWritesNothing()
        StandIns.EmptyDatabase()
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = StartProgram()
            ' A blank symbol is refused with "No Symbol"; "NOPE" has no price file, so the stub
            ' answers 404 and the program says "Unknown Symbol".
            Download("  ", aDuration.OneYear)
            Download("NOPE", aDuration.OneYear)
            Parent.Close()
            Assert.Equal({"No Symbol", "Unknown Symbol"}, Dialogs.Said)
        End Using
        Assert.Equal(0, New TickersTableAdapter().GetData().Count)
        Assert.Equal(0, New HistoryTableAdapter().GetData().Count)
    End Sub

    <Fact>
    Public Sub RefreshKeepsOneTickerAndTakesTheNewerPrices()
        StandIns.EmptyDatabase()
        WritePrices("XYZ", 30)
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = StartProgram()
            Download("XYZ", aDuration.OneMonth)
            ' Rewriting the file with one more day can add a weekday at the start, which moves
            ' every close up by 0.5, so the refreshed ticker must take the rewritten file's
            ' values.
            Dim Count As Integer = WritePrices("XYZ", 31)
            ' Refresh runs on the default DownloadForm instance, not on the one the Download
            ' helper disposed.
            SystemFibonacci.My.MyProject.Forms.DownloadForm.PerformRefresh()
            Parent.Close()
            Assert.Empty(Dialogs.Said)
            Dim Ticker As SFBDataSet.TickersRow = New TickersTableAdapter().GetData().Single()
            Assert.Equal(10D + (Count - 1) * 0.5D, Ticker.LastTrade)
            Assert.Equal(Count, New HistoryTableAdapter().GetData().Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteTakesTheShownTickerWithItsHistoryAndLeavesTheOtherWhole()
        StandIns.EmptyDatabase()
        Dim Count As Integer = WritePrices("ABC", 20)
        WritePrices("XYZ", 30)
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = StartProgram()
            Download("ABC", aDuration.OneMonth)
            Download("XYZ", aDuration.OneMonth)
            Dim aMain As Main = SystemFibonacci.My.MyProject.Forms.Main
            ' The last download becomes the shown ticker, and that is the one deleted.
            Assert.Equal("XYZ (1 Month) ", aMain.TScboTickers.Text)
            aMain.DeleteTicker(False)
            Assert.Equal({"ABC (1 Month) "}, aMain.TScboTickers.Items.Cast(Of String)())
            Parent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
        Dim Ticker As SFBDataSet.TickersRow = New TickersTableAdapter().GetData().Single()
        Assert.Equal("ABC", Ticker.Symbol)
        Dim History As SFBDataSet.HistoryDataTable = New HistoryTableAdapter().GetData()
        ' ABC's history stays whole: every row is still there and points at ABC.
        Assert.Equal(Count, History.Count)
        Assert.All(History, Sub(Day) Assert.Equal(Ticker.RecID, Day.TickerID))
    End Sub

    <Fact>
    Public Sub TheQuoteDateAndTheRangesConvertAsTheirCallersGiveThem()
        ' ConvertDate uses the global DateFormat, so it is set to this machine's short date
        ' pattern first.
        DateFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        ' A date quoted as in the quote's CSV line is read without its quotes; the leap day checks
        ' that Feb 29 is accepted.
        Assert.Equal(#2/29/2024#, ConvertDate("""2/29/2024"""))
        Assert.Equal(#1/31/2027#, ConvertDate("1/31/2027"))
        Dim DateFrom As Date
        Assert.Equal(" (1 Year) ", GetDurationDesc(aDuration.OneYear, DateFrom))
        ' GetDurationDesc returns the label and sets DateFrom through its ByRef argument, four
        ' months earlier than the range: 12 + 4 = 16 months back for a year and 120 + 4 = 124 for
        ' a decade.
        Assert.Equal(Today.AddMonths(-16), DateFrom.Date)
        Assert.Equal(" (1 Decade) ", GetDurationDesc(aDuration.OneDecade, DateFrom))
        Assert.Equal(Today.AddMonths(-124), DateFrom.Date)
    End Sub

End Class
