Imports SystemFibonacci
Imports SystemFibonacci.SFBDataSetTableAdapters

<Collection("Program")>
Public Class DataLayerTests

    <Fact>
    Public Sub SettingsAndSysSetupRowsWrittenWithUpdateComeBackWithFill()
        StandIns.EmptyDatabase()
        Dim Data As New SFBDataSet
        Dim Settings As New SettingsTableAdapter
        ' The arguments are positional: the third (True) is High, the fourth (10) is MA1 and the
        ' last (3) is LastTicker.
        Dim Row As SFBDataSet.SettingsRow = Data.Settings.AddSettingsRow(1, False, True, 10, 0, 5, True, "Blue", "Red", "Orange", "Black", False, "Navy", "Green", True, "Purple", False, False, 2, True, 2, 1, 0, 1, True, 3)
        Settings.Update(Data.Settings)
        ' Changing the row after its insert makes the second Update send it as a change, so Fill
        ' must return these values, not the first ones.
        Row.MA1Color = "#123456"
        Row.ZigZagVisible = False
        Settings.Update(Data.Settings)
        Dim Setup As New SysSetupTableAdapter
        ' A 5000-character code string shows that a long text column comes back whole.
        Dim Codes As New String("7"c, 5000)
        ' Nothing for CodeVal must come back as a database null, which IsCodeValNull checks below.
        Data.SysSetup.AddSysSetupRow("999999999", "SABCD1232", Codes, 0, Nothing, "", "Sam")
        Setup.Update(Data.SysSetup)

        Dim Again As New SFBDataSet
        Settings.Fill(Again.Settings)
        Setup.Fill(Again.SysSetup)
        With Again.Settings.Single()
            Assert.Equal(Row.RecID, .RecID)
            Assert.Equal("#123456", .MA1Color)
            Assert.False(.ZigZagVisible)
            Assert.True(.High)
            ' The long and short literals check the column types as well as the values.
            Assert.Equal(10L, .MA1)
            Assert.Equal(3S, .LastTicker)
        End With
        With Again.SysSetup.Single()
            Assert.Equal(Codes, .SetupCodes)
            Assert.True(.IsCodeValNull)
            Assert.Equal("Sam", .UserName)
        End With
    End Sub

    <Fact>
    Public Sub AnInsertedHistoryRowGetsItsIdentityBack()
        StandIns.EmptyDatabase()
        Dim Data As New SFBDataSet
        ' Both rows name ticker 7, and no ticker row exists yet.
        Dim First As SFBDataSet.HistoryRow = Data.History.AddHistoryRow("12/14/2026", 10.25D, 11D, 9.75D, 10.5D, 1000, 10.5D, 7)
        Dim Second As SFBDataSet.HistoryRow = Data.History.AddHistoryRow("12/15/2026", 10.5D, 12D, 10D, 11.75D, 2000, 11.75D, 7)
        ' Update returns the number of rows written and fills in each new row's ID, which the next
        ' two lines rely on.
        Assert.Equal(2, New HistoryTableAdapter().Update(Data.History))
        Assert.True(First.ID > 0)
        Assert.Equal(First.ID + 1, Second.ID)
        Dim Again As SFBDataSet.HistoryDataTable = New HistoryTableAdapter().GetData()
        Assert.Equal(11.75D, Again.FindByID(Second.ID).Close)
        ' The cleanup takes history whose ticker is gone, even while a ticker has no history yet.
        Dim Tickers As New TickersTableAdapter
        Tickers.Insert("ABC", 4, "ABC (1 Year) ", 10.5D, "12/15/2026", "4:00pm", 0.25D, 10.1D, 10.9D, 10D)
        ' The query returns how many history rows it removed, here both of the rows inserted
        ' above.
        Assert.Equal(2, New HistoryTableAdapter().CleanupHistoryQuery())
        Assert.Empty(New HistoryTableAdapter().GetData())
    End Sub

    <Fact>
    Public Sub AChangedRowWhoseOriginalNoLongerMatchesIsRefused()
        StandIns.EmptyDatabase()
        Dim Tickers As New TickersTableAdapter
        Tickers.Insert("ABC", 4, "ABC (1 Year) ", 10.5D, "12/15/2026", "4:00pm", 0.25D, 10.1D, 10.9D, 10D)
        ' Two separate fetches stand for two users holding the same row, each with an original
        ' LastTrade of 10.5.
        Dim Mine As SFBDataSet.TickersDataTable = Tickers.GetData()
        Dim Theirs As SFBDataSet.TickersDataTable = Tickers.GetData()
        Theirs(0).LastTrade = 11D
        Tickers.Update(Theirs)
        Mine(0).LastTrade = 12D
        ' Theirs has already stored 11, so Mine's original value no longer matches and the adapter
        ' throws instead of overwriting.
        Assert.Throws(Of DBConcurrencyException)(Sub() Tickers.Update(Mine))
        ' Deleting is refused the same way, because the row still carries the stale original, and
        ' the stored 11 survives both attempts.
        Mine(0).Delete()
        Assert.Throws(Of DBConcurrencyException)(Sub() Tickers.Update(Mine))
        Assert.Equal(11D, Tickers.GetData()(0).LastTrade)
    End Sub

End Class
