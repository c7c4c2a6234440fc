Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class upanelgridMonitor
    Inherits ObneDor.Fw.Win.uPanelGrid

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
        Bar1 = New DevExpress.XtraBars.Bar()
        Bar3 = New DevExpress.XtraBars.Bar()
        BarEditItemTypEswChyba = New DevExpress.XtraBars.BarEditItem()
        RepositoryItemLookUpEditTypEswChyba = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(BarManagerGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridControl, ComponentModel.ISupportInitialize).BeginInit()
        CType(BPopupMenuGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView, ComponentModel.ISupportInitialize).BeginInit()
        CType(BPopupMenuMail, ComponentModel.ISupportInitialize).BeginInit()
        CType(BPopupMenuNovyCopy, ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemLookUpEditTypEswChyba, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BarManagerGrid
        ' 
        BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Bar3})
        BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {BarEditItemTypEswChyba})
        BarManagerGrid.MaxItemId = 50
        BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RepositoryItemLookUpEditTypEswChyba})
        ' 
        ' BarHlavny
        ' 
        BarHlavny.OptionsBar.AllowQuickCustomization = False
        BarHlavny.OptionsBar.DisableClose = True
        BarHlavny.OptionsBar.DisableCustomization = True
        BarHlavny.OptionsBar.DrawDragBorder = False
        BarHlavny.OptionsBar.UseWholeRow = True
        ' 
        ' BarStatic
        ' 
        BarStatic.OptionsBar.AllowQuickCustomization = False
        BarStatic.OptionsBar.DrawDragBorder = False
        BarStatic.OptionsBar.UseWholeRow = True
        ' 
        ' GridControl
        ' 
        GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        GridControl.EmbeddedNavigator.Anchor = AnchorStyles.None
        GridControl.EmbeddedNavigator.BackgroundImageLayout = ImageLayout.None
        GridControl.EmbeddedNavigator.ImeMode = ImeMode.NoControl
        GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        GridControl.Location = New Point(0, 91)
        GridControl.Size = New Size(657, 299)
        ' 
        ' GridView
        ' 
        GridView.OptionsHint.ShowCellHints = False
        GridView.OptionsHint.ShowFooterHints = False
        GridView.OptionsView.ShowGroupPanel = False
        ' 
        ' Bar1
        ' 
        Bar1.BarName = "Custom 6"
        Bar1.DockCol = 0
        Bar1.DockRow = 2
        Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar1.Text = "Custom 6"
        Bar1.Visible = False
        ' 
        ' Bar3
        ' 
        Bar3.BarName = "Custom 4"
        Bar3.DockCol = 0
        Bar3.DockRow = 2
        Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, BarEditItemTypEswChyba, DevExpress.XtraBars.BarItemPaintStyle.Caption)})
        Bar3.Offset = 4
        Bar3.Text = "Custom 4"
        Bar3.Visible = False
        ' 
        ' BarEditItemTypEswChyba
        ' 
        BarEditItemTypEswChyba.Caption = "Typ"
        BarEditItemTypEswChyba.Edit = RepositoryItemLookUpEditTypEswChyba
        BarEditItemTypEswChyba.Id = 49
        BarEditItemTypEswChyba.Name = "BarEditItemTypEswChyba"
        BarEditItemTypEswChyba.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarEditItemTypEswChyba.Width = 134
        ' 
        ' RepositoryItemLookUpEditTypEswChyba
        ' 
        RepositoryItemLookUpEditTypEswChyba.AutoHeight = False
        RepositoryItemLookUpEditTypEswChyba.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryItemLookUpEditTypEswChyba.Name = "RepositoryItemLookUpEditTypEswChyba"
        ' 
        ' upanelgridMonitor
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        Name = "upanelgridMonitor"
        CType(BarManagerGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(GridControl, ComponentModel.ISupportInitialize).EndInit()
        CType(BPopupMenuGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(GridView, ComponentModel.ISupportInitialize).EndInit()
        CType(BPopupMenuMail, ComponentModel.ISupportInitialize).EndInit()
        CType(BPopupMenuNovyCopy, ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemLookUpEditTypEswChyba, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemTypEswChyba As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEditTypEswChyba As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
End Namespace
