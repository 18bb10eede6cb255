<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogError
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelModule = New System.Windows.Forms.Label
        Me.TextBoxError = New System.Windows.Forms.TextBox
        Me.OK_Button = New System.Windows.Forms.Button
        Me.ButtonReport = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelModule
        '
        Me.LabelModule.AutoSize = True
        Me.LabelModule.Location = New System.Drawing.Point(12, 9)
        Me.LabelModule.Name = "LabelModule"
        '
        'TextBoxError
        '
        Me.TextBoxError.Location = New System.Drawing.Point(12, 30)
        Me.TextBoxError.Multiline = True
        Me.TextBoxError.Name = "TextBoxError"
        Me.TextBoxError.ReadOnly = True
        Me.TextBoxError.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxError.Size = New System.Drawing.Size(360, 90)
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.Location = New System.Drawing.Point(297, 130)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(75, 23)
        Me.OK_Button.Text = "OK"
        '
        'ButtonReport
        '
        Me.ButtonReport.Location = New System.Drawing.Point(12, 130)
        Me.ButtonReport.Name = "ButtonReport"
        Me.ButtonReport.Size = New System.Drawing.Size(120, 23)
        Me.ButtonReport.Text = "Send Error Report"
        '
        'DialogError
        '
        Me.AcceptButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(384, 165)
        Me.Controls.Add(Me.LabelModule)
        Me.Controls.Add(Me.TextBoxError)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.ButtonReport)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogError"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "System Fibonacci Error"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelModule As System.Windows.Forms.Label
    Friend WithEvents TextBoxError As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents ButtonReport As System.Windows.Forms.Button

End Class
