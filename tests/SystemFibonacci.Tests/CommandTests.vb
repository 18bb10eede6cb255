Imports SystemFibonacci
Imports SystemFibonacci.SFBDataSetTableAdapters

<Collection("Program")>
Public Class CommandTests

    <Fact>
    Public Sub TheUserNameReachesTheDatabaseAndAnEmptyOneChangesNothing()
        StandIns.EmptyDatabase()
        ' Answer is what the watched input prompt returns; the spaces around "Sam" are there to
        ' show that the stored name is trimmed.
        Using Dialogs As New DialogWatch With {.Answer = " Sam "}
            Dim Parent As frmParent = DownloadTests.StartProgram()
            Dim aMain As Main = SystemFibonacci.My.MyProject.Forms.Main
            aMain.SelectUserNameTSM.PerformClick()
            ' The second click gets an empty answer, and the name must stay "Sam" in both the
            ' table and ProdStatus.
            Dialogs.Answer = ""
            aMain.SelectUserNameTSM.PerformClick()
            Parent.Close()
            ' Each click asks for the name once, so two prompts.
            Assert.Equal({"User Name", "User Name"}, Dialogs.Said)
        End Using
        Assert.Equal("Sam", New SysSetupTableAdapter().GetData().Single().UserName)
        Assert.Equal("Sam", ProdStatus.StatusInfo.UserName)
    End Sub

    <Fact>
    Public Sub TheMarketTimerWithoutWindowMessagesStaysDisconnected()
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = DownloadTests.StartProgram()
            Dim aMain As Main = SystemFibonacci.My.MyProject.Forms.Main
            ' Connecting fails here and is reported as one dialog whose text starts with the form
            ' and handler name, while the timer stays disconnected.
            aMain.tsBtnConnect.PerformClick()
            Assert.False(aMain.MarketTimerConnected)
            Parent.Close()
            Assert.StartsWith("Main tsBtnConnect_Click ", Dialogs.Said.Single())
        End Using
    End Sub

End Class
