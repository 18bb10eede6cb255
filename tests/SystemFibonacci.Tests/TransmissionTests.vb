Imports System.IO
Imports SystemFibonacci

<Collection("Program")>
Public Class TransmissionTests

    ''' <summary>
    ''' Reads each mail file in name order, so Last() is the one whose name sorts last.
    ''' </summary>
    Private Shared Function Mail() As String()
        Return Directory.GetFiles(StandIns.MailFolder).OrderBy(Function(f) f).Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    <Fact>
    Public Sub DrawAndRefreshAnswerPleaseRechargeWhenTheLicenceServiceRefuses()
        StandIns.EmptyDatabase()
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = DownloadTests.StartProgram()
            Dim aMain As Main = SystemFibonacci.My.MyProject.Forms.Main
            aMain.TSbtnDrawChart.PerformClick()
            Assert.Equal(0, ProdStatus.StatusInfo.DaysLeft)
            Assert.Equal(RCode.KnoWork, ProdStatus.StatusInfo.ExpReason.ReasonCode)
            ' DaysLeft is put back to 30 so that the zero seen after RefreshUsage must come from
            ' asking the service again.
            ProdStatus.StatusInfo.DaysLeft = 30
            Dim aForm As New TransmissionForm
            aForm.Show()
            aForm.RefreshUsage()
            Assert.Equal(0, ProdStatus.StatusInfo.DaysLeft)
            Assert.Equal(RCode.ServerAnswer, ProdStatus.StatusInfo.ExpReason.ReasonCode)
            aMain.TSBtnRefresh.PerformClick()
            Parent.Close()
            Assert.Equal({"You have run out of usage days", "You have run out of usage days"}, Dialogs.Said)
        End Using
    End Sub

    <Fact>
    Public Sub FeedbackTakenStepByStepArrivesAtTheEmailService()
        StandIns.EmptyDatabase()
        Dim Before As Integer = Mail().Length
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = DownloadTests.StartProgram()
            Dim aForm As New Feedback
            aForm.Show()
            ' The steps are an empty name (refused), a name, an address without @ (refused), a
            ' valid address, a verification that does not match (refused), and the matching one.
            ' Each refused entry leaves the page title unchanged, as the expected titles show.
            Dim Steps As String() = {"", "Sam", "sam.example.org", "sam@example.org", "sam@example.com", "sam@example.org"}
            Dim Pages As New List(Of String)
            For Each Typed As String In Steps
                aForm.TextBoxInput.Text = Typed
                aForm.btnNext.PerformClick()
                Pages.Add(aForm.TabPage1.Text)
            Next
            Assert.Equal({"Your Email Address", "Your Email Address", "Please Verify Your Email Address", "Please Verify Your Email Address", "Your Comments/Questions "}, Pages.Skip(1))
            Assert.Equal("Please Enter Your Name", Pages(0))
            aForm.TextBoxComments.Text = "Where is the zigzag?"
            ' The Next press on the comments page sends the mail.
            aForm.btnNext.PerformClick()
            Parent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
        Dim Message As String = Mail().Last()
        Assert.Equal(Before + 1, Mail().Length)
        Assert.StartsWith("Subject: Feedback from Sam about ", Message)
        Assert.Contains("Reply-To: sam@example.org", Message)
        ' The body ends with a blank line, an empty Status, the PID, the HDSN, the OS version and
        ' then the typed comments.
        Assert.EndsWith(vbLf & vbLf & "Status: " & vbLf & "PID: " & ProdStatus.StatusInfo.PID & vbLf & "HDSN: " & ProdStatus.StatusInfo.HDSN & vbLf & " OS:" & Environment.OSVersion.ToString & vbLf & "Where is the zigzag?", Message)
    End Sub

    <Fact>
    Public Sub AnErrorDialogSendsItsReport()
        StandIns.EmptyDatabase()
        Dim Before As Integer = Mail().Length
        ' SendReports makes the dialog watcher click Report rather than close the error dialog.
        Using Dialogs As New DialogWatch With {.SendReports = True}
            Dim Parent As frmParent = DownloadTests.StartProgram()
            ReportError("Main Test ", New InvalidOperationException("Boom"))
            Parent.Close()
            Assert.Equal({"Main Test  Boom"}, Dialogs.Said)
        End Using
        ' Exactly one new mail file appears for the sent report.
        Assert.Equal(Before + 1, Mail().Length)
        Dim Message As String = Mail().Last()
        Assert.StartsWith("Subject: Error Report from ", Message)
        Assert.Contains("Module: Main Test", Message)
        Assert.Contains("Boom", Message)
        Assert.Contains("PID: " & ProdStatus.StatusInfo.PID, Message)
    End Sub

End Class
