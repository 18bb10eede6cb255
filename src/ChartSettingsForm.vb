''' <summary>
''' The chart settings of the Settings row, bound to this form's own SFBDataSet. Save writes them
''' with SaveSettingsToDB and Main reads them back into ChartSetting; Cancel leaves the database
''' as it was.
''' </summary>
Public Class ChartSettingsForm

    ' The style buttons in ChartStyle order.
    Private Function StyleButtons() As RadioButton()
        Return New RadioButton() {RadioLine, RadioCandleSticks, RadioJustPricePoints, RadioPricePoints}
    End Function

    ' The number boxes, each Tagged with its column.
    Private Function NumberBoxes() As TextBox()
        Return New TextBox() {TextBoxMA1, TextBoxMA2, TextBoxZigZag, TextBoxDecimalPlaces}
    End Function

    Private Function ColorButtons() As Button()
        Return New Button() {ButtonMA1Color, ButtonMA2Color, ButtonZigZagColor, ButtonMainLineColor}
    End Function

    Private Sub ChartSettingsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.SettingsTableAdapter.Fill(Me.SFBDataSet.Settings)
            For Each Style As RadioButton In StyleButtons()
                Style.Image = Main.ImageList1.Images(CStr(Style.Tag))
            Next
            StyleButtons()(SettingsBindingSource.Current("Style")).Checked = True
            For Each Box As TextBox In NumberBoxes()
                Box.Text = SettingsBindingSource.Current(Box.Tag).ToString
            Next
            For Each ColorButton As Button In ColorButtons()
                ColorButton.BackColor = ColorTranslator.FromHtml(SettingsBindingSource.Current(ColorButton.Tag))
            Next
        Catch ex As Exception
            ReportError("ChartSettingsForm Load ", ex)
        End Try
    End Sub

    Private Sub RadioLine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioLine.CheckedChanged, RadioCandleSticks.CheckedChanged, RadioJustPricePoints.CheckedChanged, RadioPricePoints.CheckedChanged
        If sender.Checked Then SettingsBindingSource.Current("Style") = Array.IndexOf(StyleButtons(), sender)
    End Sub

    Private Sub ButtonMA1Color_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonMA1Color.Click, ButtonMA2Color.Click, ButtonZigZagColor.Click, ButtonMainLineColor.Click
        ColorDialog1.Color = sender.BackColor
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        sender.BackColor = ColorDialog1.Color
        SettingsBindingSource.Current(sender.Tag) = ColorTranslator.ToHtml(ColorDialog1.Color)
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' A number box whose text its column can't hold is refused before anything is saved.
        Dim Boxes As TextBox() = NumberBoxes()
        Dim Values As New List(Of Object)
        For Each Box As TextBox In Boxes
            Try
                Values.Add(Convert.ChangeType(Box.Text, SFBDataSet.Settings.Columns(Box.Tag).DataType))
            Catch ex As Exception
                MsgBox("Please type a whole number", MsgBoxStyle.Exclamation, "Chart Settings")
                Box.Focus()
                Exit Sub
            End Try
        Next
        For i As Integer = 0 To Values.Count - 1
            SettingsBindingSource.Current(Boxes(i).Tag) = Values(i)
        Next
        SaveSettingsToDB(Me, SettingsBindingSource, SettingsTableAdapter, SFBDataSet)
        Main.ReadSettings()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
