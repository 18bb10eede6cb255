<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartSettingsForm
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
        Me.components = New System.ComponentModel.Container
        Me.SFBDataSet = New SystemFibonacci.SFBDataSet
        Me.SettingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SettingsTableAdapter = New SystemFibonacci.SFBDataSetTableAdapters.SettingsTableAdapter
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.RadioLine = New System.Windows.Forms.RadioButton
        Me.RadioJustPricePoints = New System.Windows.Forms.RadioButton
        Me.RadioPricePoints = New System.Windows.Forms.RadioButton
        Me.RadioCandleSticks = New System.Windows.Forms.RadioButton
        Me.CheckBoxWide = New System.Windows.Forms.CheckBox
        Me.CheckBoxHigh = New System.Windows.Forms.CheckBox
        Me.CheckBoxZigZagVisible = New System.Windows.Forms.CheckBox
        Me.CheckBoxProgressive = New System.Windows.Forms.CheckBox
        Me.CheckBoxCoordinates = New System.Windows.Forms.CheckBox
        Me.TextBoxMA1 = New System.Windows.Forms.TextBox
        Me.TextBoxMA2 = New System.Windows.Forms.TextBox
        Me.TextBoxZigZag = New System.Windows.Forms.TextBox
        Me.TextBoxDecimalPlaces = New System.Windows.Forms.TextBox
        Me.LabelMA1 = New System.Windows.Forms.Label
        Me.LabelMA2 = New System.Windows.Forms.Label
        Me.LabelZigZag = New System.Windows.Forms.Label
        Me.LabelDecimalPlaces = New System.Windows.Forms.Label
        Me.ButtonMA1Color = New System.Windows.Forms.Button
        Me.ButtonMA2Color = New System.Windows.Forms.Button
        Me.ButtonZigZagColor = New System.Windows.Forms.Button
        Me.ButtonMainLineColor = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        CType(Me.SFBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SFBDataSet
        '
        Me.SFBDataSet.DataSetName = "SFBDataSet"
        '
        'SettingsBindingSource
        '
        Me.SettingsBindingSource.DataMember = "Settings"
        Me.SettingsBindingSource.DataSource = Me.SFBDataSet
        '
        'SettingsTableAdapter
        '
        Me.SettingsTableAdapter.ClearBeforeFill = True
        '
        'RadioLine
        '
        Me.RadioLine.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioLine.Location = New System.Drawing.Point(12, 12)
        Me.RadioLine.Name = "RadioLine"
        Me.RadioLine.Size = New System.Drawing.Size(54, 40)
        Me.RadioLine.Tag = "Line.jpg"
        Me.RadioLine.Text = "Line"
        Me.RadioLine.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioJustPricePoints
        '
        Me.RadioJustPricePoints.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioJustPricePoints.Location = New System.Drawing.Point(72, 12)
        Me.RadioJustPricePoints.Name = "RadioJustPricePoints"
        Me.RadioJustPricePoints.Size = New System.Drawing.Size(54, 40)
        Me.RadioJustPricePoints.Tag = "JustPricePoints.JPG"
        Me.RadioJustPricePoints.Text = "Points"
        Me.RadioJustPricePoints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioPricePoints
        '
        Me.RadioPricePoints.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioPricePoints.Location = New System.Drawing.Point(132, 12)
        Me.RadioPricePoints.Name = "RadioPricePoints"
        Me.RadioPricePoints.Size = New System.Drawing.Size(54, 40)
        Me.RadioPricePoints.Tag = "PricePoints.JPG"
        Me.RadioPricePoints.Text = "Line and Points"
        Me.RadioPricePoints.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RadioCandleSticks
        '
        Me.RadioCandleSticks.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioCandleSticks.Location = New System.Drawing.Point(192, 12)
        Me.RadioCandleSticks.Name = "RadioCandleSticks"
        Me.RadioCandleSticks.Size = New System.Drawing.Size(54, 40)
        Me.RadioCandleSticks.Tag = "CandleSticks.jpg"
        Me.RadioCandleSticks.Text = "Candles"
        Me.RadioCandleSticks.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBoxWide
        '
        Me.CheckBoxWide.AutoSize = True
        Me.CheckBoxWide.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "Wide", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxWide.Location = New System.Drawing.Point(12, 62)
        Me.CheckBoxWide.Name = "CheckBoxWide"
        Me.CheckBoxWide.Text = "Wide"
        '
        'CheckBoxHigh
        '
        Me.CheckBoxHigh.AutoSize = True
        Me.CheckBoxHigh.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "High", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxHigh.Location = New System.Drawing.Point(12, 86)
        Me.CheckBoxHigh.Name = "CheckBoxHigh"
        Me.CheckBoxHigh.Text = "High (no padding on the price axis)"
        '
        'CheckBoxZigZagVisible
        '
        Me.CheckBoxZigZagVisible.AutoSize = True
        Me.CheckBoxZigZagVisible.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "ZigZagVisible", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxZigZagVisible.Location = New System.Drawing.Point(12, 110)
        Me.CheckBoxZigZagVisible.Name = "CheckBoxZigZagVisible"
        Me.CheckBoxZigZagVisible.Text = "Show ZigZag"
        '
        'CheckBoxProgressive
        '
        Me.CheckBoxProgressive.AutoSize = True
        Me.CheckBoxProgressive.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "Progressive", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxProgressive.Location = New System.Drawing.Point(12, 134)
        Me.CheckBoxProgressive.Name = "CheckBoxProgressive"
        Me.CheckBoxProgressive.Text = "Progressive drawing"
        '
        'CheckBoxCoordinates
        '
        Me.CheckBoxCoordinates.AutoSize = True
        Me.CheckBoxCoordinates.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.SettingsBindingSource, "Coordinates", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxCoordinates.Location = New System.Drawing.Point(12, 158)
        Me.CheckBoxCoordinates.Name = "CheckBoxCoordinates"
        Me.CheckBoxCoordinates.Text = "Show Coordinates"
        '
        'LabelMA1
        '
        Me.LabelMA1.AutoSize = True
        Me.LabelMA1.Location = New System.Drawing.Point(12, 185)
        Me.LabelMA1.Name = "LabelMA1"
        Me.LabelMA1.Text = "Moving Average 1 (days)"
        '
        'TextBoxMA1
        '
        Me.TextBoxMA1.Tag = "MA1"
        Me.TextBoxMA1.Location = New System.Drawing.Point(160, 182)
        Me.TextBoxMA1.Name = "TextBoxMA1"
        Me.TextBoxMA1.Size = New System.Drawing.Size(60, 20)
        '
        'LabelMA2
        '
        Me.LabelMA2.AutoSize = True
        Me.LabelMA2.Location = New System.Drawing.Point(12, 211)
        Me.LabelMA2.Name = "LabelMA2"
        Me.LabelMA2.Text = "Moving Average 2 (days)"
        '
        'TextBoxMA2
        '
        Me.TextBoxMA2.Tag = "MA2"
        Me.TextBoxMA2.Location = New System.Drawing.Point(160, 208)
        Me.TextBoxMA2.Name = "TextBoxMA2"
        Me.TextBoxMA2.Size = New System.Drawing.Size(60, 20)
        '
        'LabelZigZag
        '
        Me.LabelZigZag.AutoSize = True
        Me.LabelZigZag.Location = New System.Drawing.Point(12, 237)
        Me.LabelZigZag.Name = "LabelZigZag"
        Me.LabelZigZag.Text = "ZigZag (percent)"
        '
        'TextBoxZigZag
        '
        Me.TextBoxZigZag.Tag = "ZigZag"
        Me.TextBoxZigZag.Location = New System.Drawing.Point(160, 234)
        Me.TextBoxZigZag.Name = "TextBoxZigZag"
        Me.TextBoxZigZag.Size = New System.Drawing.Size(60, 20)
        '
        'LabelDecimalPlaces
        '
        Me.LabelDecimalPlaces.AutoSize = True
        Me.LabelDecimalPlaces.Location = New System.Drawing.Point(12, 263)
        Me.LabelDecimalPlaces.Name = "LabelDecimalPlaces"
        Me.LabelDecimalPlaces.Text = "Decimal Places"
        '
        'TextBoxDecimalPlaces
        '
        Me.TextBoxDecimalPlaces.Tag = "DecimalPlaces"
        Me.TextBoxDecimalPlaces.Location = New System.Drawing.Point(160, 260)
        Me.TextBoxDecimalPlaces.Name = "TextBoxDecimalPlaces"
        Me.TextBoxDecimalPlaces.Size = New System.Drawing.Size(60, 20)
        '
        'ButtonMA1Color
        '
        Me.ButtonMA1Color.Location = New System.Drawing.Point(12, 292)
        Me.ButtonMA1Color.Name = "ButtonMA1Color"
        Me.ButtonMA1Color.Size = New System.Drawing.Size(56, 36)
        Me.ButtonMA1Color.Tag = "MA1Color"
        Me.ButtonMA1Color.Text = "MA1 Color"
        '
        'ButtonMA2Color
        '
        Me.ButtonMA2Color.Location = New System.Drawing.Point(72, 292)
        Me.ButtonMA2Color.Name = "ButtonMA2Color"
        Me.ButtonMA2Color.Size = New System.Drawing.Size(56, 36)
        Me.ButtonMA2Color.Tag = "MA2Color"
        Me.ButtonMA2Color.Text = "MA2 Color"
        '
        'ButtonZigZagColor
        '
        Me.ButtonZigZagColor.Location = New System.Drawing.Point(132, 292)
        Me.ButtonZigZagColor.Name = "ButtonZigZagColor"
        Me.ButtonZigZagColor.Size = New System.Drawing.Size(56, 36)
        Me.ButtonZigZagColor.Tag = "ZigZagColor"
        Me.ButtonZigZagColor.Text = "ZigZag Color"
        '
        'ButtonMainLineColor
        '
        Me.ButtonMainLineColor.Location = New System.Drawing.Point(192, 292)
        Me.ButtonMainLineColor.Name = "ButtonMainLineColor"
        Me.ButtonMainLineColor.Size = New System.Drawing.Size(56, 36)
        Me.ButtonMainLineColor.Tag = "MainLineColor"
        Me.ButtonMainLineColor.Text = "Line Color"
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(82, 340)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSave.Text = "Save"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(163, 340)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.Text = "Cancel"
        '
        'ChartSettingsForm
        '
        Me.AcceptButton = Me.ButtonSave
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(254, 375)
        Me.Controls.Add(Me.RadioLine)
        Me.Controls.Add(Me.RadioJustPricePoints)
        Me.Controls.Add(Me.RadioPricePoints)
        Me.Controls.Add(Me.RadioCandleSticks)
        Me.Controls.Add(Me.CheckBoxWide)
        Me.Controls.Add(Me.CheckBoxHigh)
        Me.Controls.Add(Me.CheckBoxZigZagVisible)
        Me.Controls.Add(Me.CheckBoxProgressive)
        Me.Controls.Add(Me.CheckBoxCoordinates)
        Me.Controls.Add(Me.TextBoxMA1)
        Me.Controls.Add(Me.TextBoxMA2)
        Me.Controls.Add(Me.TextBoxZigZag)
        Me.Controls.Add(Me.TextBoxDecimalPlaces)
        Me.Controls.Add(Me.LabelMA1)
        Me.Controls.Add(Me.LabelMA2)
        Me.Controls.Add(Me.LabelZigZag)
        Me.Controls.Add(Me.LabelDecimalPlaces)
        Me.Controls.Add(Me.ButtonMA1Color)
        Me.Controls.Add(Me.ButtonMA2Color)
        Me.Controls.Add(Me.ButtonZigZagColor)
        Me.Controls.Add(Me.ButtonMainLineColor)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChartSettingsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chart Settings"
        CType(Me.SFBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SFBDataSet As SystemFibonacci.SFBDataSet
    Friend WithEvents SettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SettingsTableAdapter As SystemFibonacci.SFBDataSetTableAdapters.SettingsTableAdapter
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents RadioLine As System.Windows.Forms.RadioButton
    Friend WithEvents RadioJustPricePoints As System.Windows.Forms.RadioButton
    Friend WithEvents RadioPricePoints As System.Windows.Forms.RadioButton
    Friend WithEvents RadioCandleSticks As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxWide As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxHigh As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxZigZagVisible As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxProgressive As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoordinates As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxMA1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMA2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxZigZag As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDecimalPlaces As System.Windows.Forms.TextBox
    Friend WithEvents LabelMA1 As System.Windows.Forms.Label
    Friend WithEvents LabelMA2 As System.Windows.Forms.Label
    Friend WithEvents LabelZigZag As System.Windows.Forms.Label
    Friend WithEvents LabelDecimalPlaces As System.Windows.Forms.Label
    Friend WithEvents ButtonMA1Color As System.Windows.Forms.Button
    Friend WithEvents ButtonMA2Color As System.Windows.Forms.Button
    Friend WithEvents ButtonZigZagColor As System.Windows.Forms.Button
    Friend WithEvents ButtonMainLineColor As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button

End Class
