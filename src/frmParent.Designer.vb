<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParent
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParent))
        Me.SysSetupBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SFBDataSet = New SystemFibonacci.SFBDataSet
        Me.SysSetupTableAdapter = New SystemFibonacci.SFBDataSetTableAdapters.SysSetupTableAdapter
        CType(Me.SysSetupBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SFBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SysSetupBindingSource
        '
        Me.SysSetupBindingSource.DataMember = "SysSetup"
        Me.SysSetupBindingSource.DataSource = Me.SFBDataSet
        '
        'SFBDataSet
        '
        Me.SFBDataSet.DataSetName = "SFBDataSet"
        Me.SFBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SysSetupTableAdapter
        '
        Me.SysSetupTableAdapter.ClearBeforeFill = True
        '
        'frmParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 461)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmParent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "System Fibonacci"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.SysSetupBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SFBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SysSetupBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SFBDataSet As SystemFibonacci.SFBDataSet
    Friend WithEvents SysSetupTableAdapter As SystemFibonacci.SFBDataSetTableAdapters.SysSetupTableAdapter

End Class
