<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DownloadForm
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
        Me.LabelSymbol = New System.Windows.Forms.Label
        Me.TextBoxSymbol = New System.Windows.Forms.TextBox
        Me.LabelRange = New System.Windows.Forms.Label
        Me.cboRange = New System.Windows.Forms.ComboBox
        Me.btnDownload = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'LabelSymbol
        '
        Me.LabelSymbol.AutoSize = True
        Me.LabelSymbol.Location = New System.Drawing.Point(12, 15)
        Me.LabelSymbol.Name = "LabelSymbol"
        Me.LabelSymbol.Text = "Symbol"
        '
        'TextBoxSymbol
        '
        Me.TextBoxSymbol.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxSymbol.Location = New System.Drawing.Point(70, 12)
        Me.TextBoxSymbol.Name = "TextBoxSymbol"
        Me.TextBoxSymbol.Size = New System.Drawing.Size(120, 20)
        '
        'LabelRange
        '
        Me.LabelRange.AutoSize = True
        Me.LabelRange.Location = New System.Drawing.Point(12, 45)
        Me.LabelRange.Name = "LabelRange"
        Me.LabelRange.Text = "Range"
        '
        'cboRange
        '
        Me.cboRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRange.Location = New System.Drawing.Point(70, 42)
        Me.cboRange.Name = "cboRange"
        Me.cboRange.Size = New System.Drawing.Size(120, 21)
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(34, 78)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(75, 23)
        Me.btnDownload.Text = "Download"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(115, 78)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.Text = "Cancel"
        '
        'DownloadForm
        '
        Me.AcceptButton = Me.btnDownload
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(204, 113)
        Me.Controls.Add(Me.LabelSymbol)
        Me.Controls.Add(Me.TextBoxSymbol)
        Me.Controls.Add(Me.LabelRange)
        Me.Controls.Add(Me.cboRange)
        Me.Controls.Add(Me.btnDownload)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DownloadForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Download a Ticker"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelSymbol As System.Windows.Forms.Label
    Friend WithEvents TextBoxSymbol As System.Windows.Forms.TextBox
    Friend WithEvents LabelRange As System.Windows.Forms.Label
    Friend WithEvents cboRange As System.Windows.Forms.ComboBox
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

End Class
