Imports SystemFibonacci.SFBDataSetTableAdapters

<Collection("Program")>
Public Class StartTests

    <Fact>
    Public Sub TheFirstStartWritesTheSetupAndSettingsRowsAndTheNextStartChecksThem()
        StandIns.EmptyDatabase()
        Using Dialogs As New DialogWatch
            For Start As Integer = 1 To 2
                Dim Parent As SystemFibonacci.frmParent = SystemFibonacci.My.MyProject.Forms.frmParent
                Parent.Show()
                Application.DoEvents()
                Parent.Close()
            Next
            Assert.Empty(Dialogs.Said)
        End Using
        Dim Setup As SystemFibonacci.SFBDataSet.SysSetupDataTable = New SysSetupTableAdapter().GetData()
        Assert.Equal(1, Setup.Count)
        Assert.Matches("^S[A-Z]{4}[0-9]{3}2$", Setup(0).PID)
        Assert.Equal("999999999", Setup(0).CLK)
        Assert.NotEmpty(Setup(0).SetupCodes)
        Assert.Equal(1, New SettingsTableAdapter().GetData().Count)
    End Sub

    <Fact>
    Public Sub MainListsTheStoredTickersAndSelectsTheLastOneChosen()
        StandIns.EmptyDatabase()
        Dim Tickers As New TickersTableAdapter
        Tickers.Insert("ABC", 4, "ABC (1 Year) ", 10.5D, "12/15/2026", "4:00pm", 0.25D, 10.1D, 10.9D, 10D)
        Tickers.Insert("XYZ", 0, "XYZ (1 Month) ", 20D, "12/15/2026", "4:00pm", -1D, 21D, 21.5D, 19.5D)
        Using Dialogs As New DialogWatch
            Dim First As New SystemFibonacci.Main
            First.Show()
            First.SettingsBindingSource.Current("LastTicker") = 1
            First.Close()
            Dim aMain As New SystemFibonacci.Main
            aMain.Show()
            Assert.Equal({"ABC (1 Year) ", "XYZ (1 Month) "}, aMain.TScboTickers.Items.Cast(Of String)())
            Assert.Equal(1, aMain.TScboTickers.SelectedIndex)
            aMain.Close()
            Assert.Empty(Dialogs.Said)
        End Using
    End Sub

End Class
