<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelResourceTreeUzivatelUlohaKalendar
    Inherits ObneDor.Fw.Win.uPanelResourceTree

    'UserControl1 overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelResourceTreeUzivatelUlohaKalendar))
        Me.LoginMeno = New DevExpress.XtraScheduler.Native.ResourceTreeColumn()
        Me.ResourceTreeColumn1 = New DevExpress.XtraScheduler.Native.ResourceTreeColumn()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BResourceTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 275, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Controls.SetChildIndex(Me.BResourceTree1, 0)
        '
        'BResourceTree1
        '
        Me.BResourceTree1.Appearance.EvenRow.Options.UseBackColor = True
        Me.BResourceTree1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.BResourceTree1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.BResourceTree1.Appearance.HideSelectionRow.Options.UseBackColor = True
        Me.BResourceTree1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.LoginMeno, Me.ResourceTreeColumn1})
        Me.BResourceTree1.Cursor = System.Windows.Forms.Cursors.Default
        Me.BResourceTree1.CustomizationFormBounds = New System.Drawing.Rectangle(612, 209, 216, 318)
        Me.BResourceTree1.OptionsBehavior.Editable = False
        Me.BResourceTree1.OptionsBehavior.EnableFiltering = True
        Me.BResourceTree1.OptionsBehavior.ResizeNodes = False
        Me.BResourceTree1.OptionsFind.AllowFindPanel = True
        Me.BResourceTree1.OptionsLayout.RemoveOldColumns = True
        Me.BResourceTree1.OptionsView.AutoCalcPreviewLineCount = True
        Me.BResourceTree1.OptionsView.AutoWidth = False
        Me.BResourceTree1.OptionsView.EnableAppearanceEvenRow = True
        Me.BResourceTree1.OptionsView.ShowFilterPanelMode = DevExpress.XtraTreeList.ShowFilterPanelMode.ShowAlways
        Me.BResourceTree1.OptionsView.ShowIndicator = True
        resources.ApplyResources(Me.BResourceTree1, "BResourceTree1")
        Me.BResourceTree1.TreeLineStyle = DevExpress.XtraTreeList.LineStyle.None
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Size = New System.Drawing.Size(782, 447)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(782, 447)
        '
        'Bar2
        '
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        '
        'LoginMeno
        '
        resources.ApplyResources(Me.LoginMeno, "LoginMeno")
        Me.LoginMeno.FieldName = "LoginMeno"
        Me.LoginMeno.Name = "LoginMeno"
        Me.LoginMeno.OptionsColumn.AllowEdit = False
        '
        'ResourceTreeColumn1
        '
        resources.ApplyResources(Me.ResourceTreeColumn1, "ResourceTreeColumn1")
        Me.ResourceTreeColumn1.FieldName = "Oid"
        Me.ResourceTreeColumn1.Name = "ResourceTreeColumn1"
        Me.ResourceTreeColumn1.OptionsColumn.AllowEdit = False
        '
        'uPanelResourceTreeUzivatelUlohaKalendar
        '
        Me.Name = "uPanelResourceTreeUzivatelUlohaKalendar"
        resources.ApplyResources(Me, "$this")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BResourceTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LoginMeno As DevExpress.XtraScheduler.Native.ResourceTreeColumn
    Friend WithEvents ResourceTreeColumn1 As DevExpress.XtraScheduler.Native.ResourceTreeColumn

End Class
