' A multi-step feedback wizard on a single tab page, which collects a name, an email address, a
' repeat of that address and free-text comments, then passes the message to a TransmissionForm.
' Seq records the current step. GoNext checks the input for that step, saves it into FeedbackEmail
' and sets up the next prompt. GoBack restores earlier values into the same controls. Load must
' run first, because GoNext writes into the FeedbackEmail instance that Load creates.
Imports System.Drawing.Drawing2D
Public Class Feedback


    ''' <summary>
    ''' Steps in wizard order. Seq only ever takes Name, Email, VerifyEmail and Comments.
    ''' </summary>
    Enum EmailSequence
        Name
        Email
        VerifyEmail
        Business
        Employees
        Comments
    End Enum

    ''' <summary>
    ''' Current step. GoNext and GoBack both branch on it, so each must leave it matching the prompt
    ''' on screen.
    ''' </summary>
    Dim Seq As EmailSequence = EmailSequence.Name
    ''' <summary>
    ''' TextBoxInput is reused for every step, so the name is kept here for GoBack to put back.
    ''' </summary>
    Dim SenderName As String

    Private Sub Feedback_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' FormClosed is raised by the Cancel button and after transmission starts, so the form is
        ' released either way.
        Me.Dispose()

    End Sub


    Private Sub Feedback_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress

    End Sub

 
    Private Sub Feedback_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' A new instance each time the form loads, so a new session starts with an empty message.
        FeedbackEmail = New com.belvirio.Email.EmailInfo

    End Sub


    ''' <summary>
    ''' Fills a rectangle the size of the form's outer bounds, starting at the origin, so the blend
    ''' covers the whole client area.
    ''' </summary>
    Private Sub DrawGradient( _
            ByVal color1 As Color, _
            ByVal color2 As Color, _
            ByVal mode As LinearGradientMode)

        ' Create a gradient brush that defines the
        ' colors and direction of the blend.

        Dim brush As New LinearGradientBrush( _
            New RectangleF(0, 0, Me.Width, Me.Height), color1, color2, mode)

        ' Create a graphics object from the form,
        ' and then draw a rectangle filled with a 
        ' gradient brush.
        Dim graphics As Graphics = Me.CreateGraphics()
        ' The brush and the Graphics are disposed straight after the fill, because a new pair is
        ' made on every paint.
        graphics.FillRectangle(brush, New RectangleF(0, 0, Me.Width, Me.Height))
        graphics.Dispose()
        brush.Dispose()

    End Sub

    Private Sub Feedback_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Try

            Me.DrawGradient(Color.White, Color.OldLace, LinearGradientMode.Vertical)
            ' Only one input box is visible at a time. Return stops the comments box from taking
            ' focus while the single-line box is active.
            If TextBoxInput.Visible Then TextBoxInput.Focus() : Return
            If TextBoxComments.Visible Then TextBoxComments.Focus()

        Catch ex As Exception
            ' Errors are reported and swallowed, so a paint failure does not close the form.
            ReportError("Feedback Paint", ex)
        End Try
    End Sub
 

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.GoNext()
    End Sub
    Private Sub GoNext()
        Try

            Select Case Seq
                Case EmailSequence.Name
                    ' An empty name shows a tooltip and stays on this step; Seq is left unchanged.
                    If TextBoxInput.TextLength = 0 Then ToolTip1.Show("A Name is Required", TextBoxInput) : Return
                    SenderName = TextBoxInput.Text
                    ' For example, the name "Ann" gives "Feedback from Ann about " followed by the
                    ' product name and version.
                    FeedbackEmail.Subject = "Feedback from " + TextBoxInput.Text + " about " + Me.ProductName + " " + Me.ProductVersion

                    ' Prefills the box with whatever sender the message already holds, such as an
                    ' address typed before going back.
                    TextBoxInput.Text = FeedbackEmail.Sender
                    TabPage1.Text = "Your Email Address"
                    Seq = EmailSequence.Email
                    TextBoxInput.Focus()
                    Return


                Case EmailSequence.Email
                    ' A loose check that only needs an "@" and a "." somewhere. "a.b@c" passes,
                    ' but "ab@c" fails for lack of a dot.
                    If TextBoxInput.TextLength = 0 Or _
                       InStr(TextBoxInput.Text, "@") = 0 Or _
                       InStr(TextBoxInput.Text, ".") = 0 Then ToolTip1.Show("A valid Email Address is Required", TextBoxInput) : Return


                    FeedbackEmail.Sender = TextBoxInput.Text
                    FeedbackEmail.ReplyTo = TextBoxInput.Text
                    FeedbackEmail.Recipient = "feedback@support.example"

                    ' The box is cleared so the address must be typed again, not copied from the
                    ' previous step.
                    TextBoxInput.Text = ""
                    TabPage1.Text = "Please Verify Your Email Address"

                    Seq = EmailSequence.VerifyEmail
                    TextBoxInput.Focus()
                    Return


                Case EmailSequence.VerifyEmail

                    ' On a mismatch Seq stays at VerifyEmail, so the user can retype.
                    If Not (TextBoxInput.Text = FeedbackEmail.Sender) Then ToolTip1.Show("Email Addresses don't Match", TextBoxInput) : Return

                    TabPage1.Text = "Your Comments/Questions "

                    Seq = EmailSequence.Comments
                    TextBoxInput.Visible = False
                    TextBoxComments.Visible = True


                Case EmailSequence.Business


                Case EmailSequence.Employees


                Case EmailSequence.Comments

                    ' Body is assigned here, not appended to, so a retry after the empty-comment
                    ' check below rebuilds the body without repeating earlier lines.
                    Dim UnLockCode As String = ""

                    FeedbackEmail.Body = "Status: " & UnLockCode & vbCrLf

                    If UnLockCode = "Expired" Then
                        Dim ExpirationReason As String = ProdStatus.StatusInfo.ExpReason.ReasonCode & " <> " & _
                                                         ProdStatus.StatusInfo.ExpReason.CodeValue & " <> " & _
                                                         ProdStatus.StatusInfo.ExpReason.DBValue

                        FeedbackEmail.Body &= "Reason: " & ExpirationReason & vbCrLf

                    End If


                    With FeedbackEmail
                        .Body &= "PID: " & ProdStatus.StatusInfo.PID & vbCrLf
                        .Body &= "HDSN: " & ProdStatus.StatusInfo.HDSN & vbCrLf
                        .Body &= " OS:" & Environment.OSVersion.ToString & vbCrLf
                    End With


                    ' Line breaks are removed and the text trimmed only for this check. Comments
                    ' made only of blank lines or spaces are rejected, while the original text,
                    ' line breaks included, is what gets appended.
                    Dim Check As String = TextBoxComments.Text.Replace(vbCrLf, "")
                    Check = Trim(Check)
                    If String.IsNullOrEmpty(Check) Then ToolTip1.Show("Please Type your Comments/Questions", TextBoxComments) : Return

                    FeedbackEmail.Body &= TextBoxComments.Text


                    TabPage1.Text = "Transmitting.."

                    ' The transmission form is shown and started before this form closes, so it
                    ' keeps running after the wizard is gone.
                    Dim F As New TransmissionForm
                    F.Transmission = TransmissionType.FeedbackQuestions
                    F.Show()
                    F.BeginTransmission()

                    Me.Close()


            End Select
        Catch ex As Exception
            ReportError("FeedBack GoNext", ex)
        End Try
    End Sub

    Private Sub GoBack()
        Try
            Select Case Seq

                Case EmailSequence.Email
                    Seq = EmailSequence.Name
                    TabPage1.Text = "Please Enter Your Name"
                    TextBoxInput.Text = SenderName
                    TextBoxInput.Focus()

                    Return


                Case EmailSequence.VerifyEmail
                    Seq = EmailSequence.Email
                    TabPage1.Text = "Your Email Address"
                    TextBoxInput.Text = FeedbackEmail.Sender
                    TextBoxInput.Focus()

                Case EmailSequence.Comments
                    TextBoxInput.Visible = True
                    TextBoxComments.Visible = False
                    ' Goes back to the address step, not to verification, so the address must be
                    ' confirmed again on the way forward.
                    Seq = EmailSequence.Email
                    TabPage1.Text = "Your Email Address"
                    TextBoxInput.Text = FeedbackEmail.Sender
                    TextBoxInput.Focus()


                Case EmailSequence.Business


                Case EmailSequence.Employees


            End Select

        Catch ex As Exception
            ReportError("Feedback GoBack", ex)
        End Try
    End Sub

    Private Sub TextBoxInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxInput.KeyPress
        If ToolTip1.Active Then ToolTip1.Hide(TextBoxInput)

        ' Enter is marked handled so it is not typed into the box, and it acts like the Next
        ' button. The comments box has no such handler, so Enter there stays in the text.
        If e.KeyChar = ControlChars.Cr Then e.Handled = True : Me.GoNext()

    End Sub

    Private Sub ToolTip1_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles ToolTip1.Disposed
        ' Returns focus to the form once the tooltip component is released.
        Me.Focus()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Me.GoBack()
    End Sub

    Private Sub TextBoxComments_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxComments.KeyPress
        ' Any keystroke in the comments box hides the prompt left by the empty-comment check.
        If ToolTip1.Active Then ToolTip1.Hide(TextBoxComments)
    End Sub
End Class
