Imports SystemFibonacci.SFBDataSetTableAdapters

<Collection("Program")>
Public Class StartTests

    ''' <summary>
    ''' Starts the program and closes it twice, with no error dialog, and gives back the one setup
    ''' row left, once its setup codes are seen to read back (GetProdStatus) to its PID.
    ''' </summary>
    Private Shared Function StartTwice() As SystemFibonacci.SFBDataSet.SysSetupRow
        Using Dialogs As New DialogWatch
            ' The first start writes the setup and settings rows, and the second start has to
            ' accept them.
            For Start As Integer = 1 To 2
                ' My.Forms hands back a new default frmParent after the previous one was closed
                ' and disposed, so each pass starts a new form.
                Dim Parent As SystemFibonacci.frmParent = SystemFibonacci.My.MyProject.Forms.frmParent
                Parent.Show()
                ' DoEvents runs any messages queued by showing the form before it is closed.
                Application.DoEvents()
                Parent.Close()
            Next
            Assert.Empty(Dialogs.Said)
        End Using
        ' Single() requires that exactly one setup row is left after both starts.
        Dim Setup As SystemFibonacci.SFBDataSet.SysSetupRow = New SysSetupTableAdapter().GetData().Single()
        Dim Status As New SystemFibonacci.SystemStatus
        Status.GetSystemInfo()
        ' The stored setup codes are decoded with the row's PID and CLK, and reading the same PID
        ' back shows the codes were made for that row.
        Status.GetProdStatus(Setup.SetupCodes, Setup.PID, Setup.CLK, "")
        Assert.Equal(Setup.PID, Status.StatusInfo.PID)
        Return Setup
    End Function

    <Fact>
    Public Sub TheFirstStartWritesTheSetupAndSettingsRowsAndTheNextStartChecksThem()
        StandIns.EmptyDatabase()
        Dim Setup As SystemFibonacci.SFBDataSet.SysSetupRow = StartTwice()
        ' PID shape: S, four capitals, three digits and a final 2.
        Assert.Matches("^S[A-Z]{4}[0-9]{3}2$", Setup.PID)
        Assert.Equal("999999999", Setup.CLK)
        Assert.Equal(1, New SettingsTableAdapter().GetData().Count)
    End Sub

    <Fact>
    Public Sub AStartOnTwoSetupRowsWritesOneNewRowThatTheNextStartChecks()
        StandIns.EmptyDatabase()
        Dim Data As New SystemFibonacci.SFBDataSet
        ' Two setup rows with fixed PIDs; the start must replace them with a single row under a
        ' new PID.
        For Each PID As String In {"SABCD1232", "SEFGH4562"}
            Data.SysSetup.AddSysSetupRow("999999999", PID, "1", 0, Nothing, "", "Sam")
        Next
        Call New SysSetupTableAdapter().Update(Data.SysSetup)
        Assert.DoesNotContain(StartTwice().PID, {"SABCD1232", "SEFGH4562"})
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
            ' LastTicker is set to 1 through the first Main, and a second Main must then select
            ' index 1, the XYZ entry, with both entries listed in insertion order.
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
