''' <summary>
''' Shows what is being sent to the maker's services and closes when it is done: an email
''' (feedback or error report) through the email service, or the usage check through the
''' licence service.
''' </summary>
Public Class TransmissionForm
    Friend Transmission As TransmissionType

    Public Sub BeginTransmission()
        Try
            Dim anEmail As com.belvirio.Email.EmailInfo = If(Transmission = TransmissionType.ErrorReport, ErrorEmail, FeedbackEmail)
            LabelStatus.Text = "Sending " & anEmail.Subject
            LabelStatus.Refresh()
            Dim Service As New com.belvirio.Email.EmailService
            Service.SendEmail(anEmail)
        Catch ex As Exception
            ReportError("TransmissionForm BeginTransmission ", ex)
        Finally
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Days left come only from the licence service's answer; a refusal or a failure leaves none.
    ''' </summary>
    Public Sub RefreshUsage()
        With ProdStatus.StatusInfo
            Try
                LabelStatus.Text = "Checking the usage days left"
                LabelStatus.Refresh()
                Dim Service As New com.belvirio.www1.FB
                .DaysLeft = Service.UsageLeft(.PID)
                .ServerAnswer = .DaysLeft.ToString
            Catch ex As Exception
                .DaysLeft = 0
                .ServerAnswer = ex.Message
            Finally
                Me.Close()
            End Try
            If .DaysLeft <= 0 Then
                .DaysLeft = 0
                .ExpReason.ReasonCode = RCode.ServerAnswer
                .ExpReason.CodeValue = .ServerAnswer
            End If
        End With
    End Sub
End Class
