<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSbtnLineColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSsplitDraw As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents DrawLineTS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSsplitThin As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ThinToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThickToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TScboTickers As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSbtnDownload As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSbtnDrawChart As System.Windows.Forms.ToolStripButton
    Friend WithEvents DrawTrend1TS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DrawTrend2TS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents STPrice As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STdate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STprogressbar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TSChartSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents STFib1618 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STFib150 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STFib1382 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STFib1236 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STFib1786 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STFib2236 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STFib2618 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STFib250 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STFib2382 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSbtnWeekly As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSbtnDaily As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSbtnMonthly As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSClrLastLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBtnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSClearAllLines As System.Windows.Forms.ToolStripButton
    Friend WithEvents CLRSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CASeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSRetrace1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSProject1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSRetrace2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSProject2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents STFib2786 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSRetraceWithArcs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Surface As NPlot.Windows.PlotSurface2D
    Friend WithEvents TSPrintBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsBtnConnect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents FeedbackAndQuestionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectUserNameTSM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpgradeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HomePageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSClearTrend1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Trend1Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSClearTrend2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Trend2Separator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents HistoryBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SFBDataSet As SystemFibonacci.SFBDataSet
    Friend WithEvents HistoryTableAdapter As SystemFibonacci.SFBDataSetTableAdapters.HistoryTableAdapter
    Friend WithEvents SettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SettingsTableAdapter As SystemFibonacci.SFBDataSetTableAdapters.SettingsTableAdapter
    Friend WithEvents SysSetupBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SysSetupTableAdapter As SystemFibonacci.SFBDataSetTableAdapters.SysSetupTableAdapter
    Friend WithEvents TickersTableAdapter As SystemFibonacci.SFBDataSetTableAdapters.TickersTableAdapter
End Class
