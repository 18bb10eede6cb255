Imports SystemFibonacci
Imports SystemFibonacci.SFBDataSetTableAdapters

<Collection("Program")>
Public Class SettingsFormTests

    ''' <summary>
    ''' Shows a settings form with three changes made (candlesticks, MA1 of 10, coordinates on) but
    ''' not yet saved, so each test chooses between Save and Cancel.
    ''' </summary>
    Private Shared Function ChangedForm() As ChartSettingsForm
        Dim aForm As New ChartSettingsForm
        aForm.Show()
        aForm.RadioCandleSticks.Checked = True
        aForm.TextBoxMA1.Text = "10"
        aForm.CheckBoxCoordinates.Checked = True
        Return aForm
    End Function

    <Fact>
    Public Sub ASavedChangeReachesTheSettingsRowAndChartSetting()
        ' Clearing every table lets StartProgram write a fresh settings row, so the defaults are
        ' known.
        StandIns.EmptyDatabase()
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = DownloadTests.StartProgram()
            ChangedForm().ButtonSave.PerformClick()
            Assert.Equal(ChartStyle.CandleSticks, ChartSetting.Style)
            ' Typing a length of 10 is expected to both set MA1 and make it visible.
            Assert.Equal(10, ChartSetting.MA1.Length)
            Assert.True(ChartSetting.MA1.isVisible)
            Assert.True(ChartSetting.Coordinates)
            Parent.Close()
            Assert.Empty(Dialogs.Said)
        End Using
        Dim Row As SFBDataSet.SettingsRow = New SettingsTableAdapter().GetData().Single()
        Assert.Equal(CShort(ChartStyle.CandleSticks), Row.Style)
        ' MA1 is stored as a Long, hence 10L.
        Assert.Equal(10L, Row.MA1)
        Assert.True(Row.Coordinates)
    End Sub

    <Fact>
    Public Sub ACancelledOrUnfitChangeLeavesTheDatabaseAsItWas()
        StandIns.EmptyDatabase()
        Using Dialogs As New DialogWatch
            Dim Parent As frmParent = DownloadTests.StartProgram()
            Dim aForm As ChartSettingsForm = ChangedForm()
            ' A zigzag value that is not a number must be refused: the form stays open and a
            ' "Chart Settings" message is raised.
            aForm.TextBoxZigZag.Text = "abc"
            aForm.ButtonSave.PerformClick()
            Assert.True(aForm.Visible)
            ' An empty zigzag is refused too, which gives the second "Chart Settings" message.
            aForm.TextBoxZigZag.Text = ""
            aForm.ButtonSave.PerformClick()
            aForm.ButtonCancel.PerformClick()
            ' After Cancel, none of the form's changes reach ChartSetting.
            Assert.Equal(ChartStyle.Line, ChartSetting.Style)
            Assert.Equal({"Chart Settings", "Chart Settings"}, Dialogs.Said)
            Parent.Close()
        End Using
        Dim Row As SFBDataSet.SettingsRow = New SettingsTableAdapter().GetData().Single()
        Assert.Equal(CShort(ChartStyle.Line), Row.Style)
        Assert.Equal(0L, Row.MA1)
        ' The row keeps the values the fresh start wrote: Line style, MA1 0 and ZigZag 5.
        Assert.Equal(5L, Row.ZigZag)
    End Sub

End Class
