<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridSchvalovanie
    Inherits ObneDor.EcoSun.Win.uPanelGridProjekt

    'Je vyžadované pre Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje ho Windows Form Designer
    Friend WithEvents BarSchvalovanie As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemNaSchvalenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemLikvidovatFakturu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarRychleFiltre As DevExpress.XtraBars.Bar
    Friend WithEvents RychlyFilterStavSchvalovania As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxStavSchvalovania As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemSendMailCC As DevExpress.XtraBars.BarButtonItem

    'POZNÁMKA: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môže sa modifikovať pomocou programu Windows Form Designer.  
    'Nemodifikujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridSchvalovanie))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarSchvalovanie = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemNaSchvalenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemLikvidovatFakturu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarRychleFiltre = New DevExpress.XtraBars.Bar()
        Me.RychlyFilterStavSchvalovania = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxStavSchvalovania = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemSendMailCC = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxStavSchvalovania, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarFunkcie
        '
        Me.BarFunkcie.Offset = 431
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarSchvalovanie, Me.BarRychleFiltre})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemNaSchvalenie, Me.BarButtonItemLikvidovatFakturu, Me.BarButtonItemImport, Me.RychlyFilterStavSchvalovania, Me.BarButtonItemSendMailCC})
        Me.BarManagerGrid.MaxItemId = 40
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxStavSchvalovania})
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = False
        Me.BarStatic.OptionsBar.DrawDragBorder = False
        Me.BarStatic.OptionsBar.UseWholeRow = True
        '
        'GridControl
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 91)
        Me.GridControl.Size = New System.Drawing.Size(657, 297)
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarSchvalovanie
        '
        Me.BarSchvalovanie.BarName = "Schvalovanie"
        Me.BarSchvalovanie.DockCol = 2
        Me.BarSchvalovanie.DockRow = 1
        Me.BarSchvalovanie.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarSchvalovanie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNaSchvalenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemLikvidovatFakturu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSendMailCC)})
        Me.BarSchvalovanie.Offset = 309
        Me.BarSchvalovanie.Text = resources.GetString("BarSchvalovanie.Text")
        Me.BarSchvalovanie.Visible = False
        '
        'BarButtonItemNaSchvalenie
        '
        Me.BarButtonItemNaSchvalenie.Caption = resources.GetString("BarButtonItemNaSchvalenie.Caption")
        Me.BarButtonItemNaSchvalenie.Glyph = My.Resources.Resources.document_check
        Me.BarButtonItemNaSchvalenie.Id = 54
        Me.BarButtonItemNaSchvalenie.Name = "BarButtonItemNaSchvalenie"
        Me.BarButtonItemNaSchvalenie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemLikvidovatFakturu
        '
        Me.BarButtonItemLikvidovatFakturu.Caption = resources.GetString("BarButtonItemLikvidovatFakturu.Caption")
        Me.BarButtonItemLikvidovatFakturu.Glyph = My.Resources.Resources.document_export
        Me.BarButtonItemLikvidovatFakturu.Id = 55
        Me.BarButtonItemLikvidovatFakturu.Name = "BarButtonItemLikvidovatFakturu"
        Me.BarButtonItemLikvidovatFakturu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemImport
        '
        Me.BarButtonItemImport.Caption = resources.GetString("BarButtonItemImport.Caption")
        Me.BarButtonItemImport.Glyph = My.Resources.Resources.dbTable_Import
        Me.BarButtonItemImport.Id = 56
        Me.BarButtonItemImport.Name = "BarButtonItemImport"
        Me.BarButtonItemImport.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarRychleFiltre
        '
        Me.BarRychleFiltre.BarName = "RychleFiltre"
        Me.BarRychleFiltre.DockCol = 0
        Me.BarRychleFiltre.DockRow = 2
        Me.BarRychleFiltre.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarRychleFiltre.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RychlyFilterStavSchvalovania)})
        Me.BarRychleFiltre.Text = resources.GetString("BarRychleFiltre.Text")
        Me.BarRychleFiltre.Visible = False
        '
        'RychlyFilterStavSchvalovania
        '
        Me.RychlyFilterStavSchvalovania.Caption = resources.GetString("RychlyFilterStavSchvalovania.Caption")
        Me.RychlyFilterStavSchvalovania.Edit = Me.RepositoryItemComboBoxStavSchvalovania
        Me.RychlyFilterStavSchvalovania.Id = 38
        Me.RychlyFilterStavSchvalovania.Name = "RychlyFilterStavSchvalovania"
        ToolTipTitleItem1.Text = resources.GetString("ToolTipTitleItem2.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.RychlyFilterStavSchvalovania.SuperTip = SuperToolTip1
        Me.RychlyFilterStavSchvalovania.Width = 100
        '
        'RepositoryItemComboBoxStavSchvalovania
        '
        Me.RepositoryItemComboBoxStavSchvalovania.AutoHeight = False
        Me.RepositoryItemComboBoxStavSchvalovania.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxStavSchvalovania.DropDownRows = 5
        Me.RepositoryItemComboBoxStavSchvalovania.Name = "RepositoryItemComboBoxStavSchvalovania"
        Me.RepositoryItemComboBoxStavSchvalovania.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'BarButtonItemSendMailCC
        '
        Me.BarButtonItemSendMailCC.Caption = resources.GetString("BarButtonItemSendMailCC.Caption")
        Me.BarButtonItemSendMailCC.Glyph = My.Resources.Resources.Letter
        Me.BarButtonItemSendMailCC.Id = 39
        Me.BarButtonItemSendMailCC.Name = "BarButtonItemSendMailCC"
        Me.BarButtonItemSendMailCC.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'uPanelGridSchvalovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridSchvalovanie"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxStavSchvalovania, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
