<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SQLMonitorForm
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControlSql = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSql = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnCas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSql = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GridControlSql, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSql, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControlSql
        '
        Me.GridControlSql.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlSql.Location = New System.Drawing.Point(0, 0)
        Me.GridControlSql.MainView = Me.GridViewSql
        Me.GridControlSql.Name = "GridControlSql"
        Me.GridControlSql.Size = New System.Drawing.Size(800, 450)
        Me.GridControlSql.TabIndex = 0
        Me.GridControlSql.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSql})
        '
        'GridViewSql
        '
        Me.GridViewSql.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnCas, Me.GridColumnSql})
        Me.GridViewSql.GridControl = Me.GridControlSql
        Me.GridViewSql.Name = "GridViewSql"
        Me.GridViewSql.OptionsBehavior.Editable = False
        '
        'GridColumnCas
        '
        Me.GridColumnCas.Caption = "Čas"
        Me.GridColumnCas.DisplayFormat.FormatString = "HH:mm:ss.fff"
        Me.GridColumnCas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnCas.FieldName = "Cas"
        Me.GridColumnCas.Name = "GridColumnCas"
        Me.GridColumnCas.Visible = True
        Me.GridColumnCas.VisibleIndex = 0
        Me.GridColumnCas.Width = 90
        '
        'GridColumnSql
        '
        Me.GridColumnSql.Caption = "SQL"
        Me.GridColumnSql.FieldName = "Sql"
        Me.GridColumnSql.Name = "GridColumnSql"
        Me.GridColumnSql.Visible = True
        Me.GridColumnSql.VisibleIndex = 1
        Me.GridColumnSql.Width = 690
        '
        'SQLMonitorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.GridControlSql)
        Me.Name = "SQLMonitorForm"
        Me.Text = "SQL monitor"
        CType(Me.GridControlSql, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSql, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControlSql As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSql As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnCas As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSql As DevExpress.XtraGrid.Columns.GridColumn
End Class
