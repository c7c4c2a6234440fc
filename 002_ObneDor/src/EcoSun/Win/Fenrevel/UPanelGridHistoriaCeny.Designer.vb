Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelGridHistoriaCeny
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridHistoriaCeny))
        Me.RepositoryItemGridLookUpEditZamestnanec = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarEditItemMENY = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditZamestnanec = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItemRychlyFilterDatum = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBoxFilterDatum = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItemGD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemIDOrd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocitatMzdu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVykazPracePoDnoch = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVykazPracePrePersonalistu = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEditZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxFilterDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemMENY, Me.BarEditItemRychlyFilterDatum, Me.BarButtonItemGD, Me.BarButtonItemIDOrd, Me.BarButtonItemPrepocitatMzdu, Me.BarButtonVykazPracePoDnoch, Me.BarButtonVykazPracePrePersonalistu})
        Me.BarManagerGrid.MaxItemId = 59
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemGridLookUpEditZamestnanec, Me.RepositoryItemLookUpEditZamestnanec, Me.RepositoryItemComboBoxFilterDatum})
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
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        'Bar2
        '
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditItemMENY, CType((DevExpress.XtraBars.BarItemPaintStyle.Caption Or DevExpress.XtraBars.BarItemPaintStyle.Standard), DevExpress.XtraBars.BarItemPaintStyle)), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemRychlyFilterDatum)})
        '
        'BarItemMenu
        '
        Me.BarItemMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemPrepocitatMzdu, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarButtonItemVymaz
        '
        Me.BarButtonItemVymaz.Enabled = False
        '
        'BarButtonItemOprava
        '
        Me.BarButtonItemOprava.Enabled = False
        '
        'RepositoryItemGridLookUpEditZamestnanec
        '
        resources.ApplyResources(Me.RepositoryItemGridLookUpEditZamestnanec, "RepositoryItemGridLookUpEditZamestnanec")
        Me.RepositoryItemGridLookUpEditZamestnanec.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemGridLookUpEditZamestnanec.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemGridLookUpEditZamestnanec.Name = "RepositoryItemGridLookUpEditZamestnanec"
        Me.RepositoryItemGridLookUpEditZamestnanec.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BarEditItemMENY
        '
        resources.ApplyResources(Me.BarEditItemMENY, "BarEditItemMENY")
        Me.BarEditItemMENY.Edit = Me.RepositoryItemLookUpEditZamestnanec
        Me.BarEditItemMENY.Id = 49
        Me.BarEditItemMENY.Name = "BarEditItemMENY"
        '
        'RepositoryItemLookUpEditZamestnanec
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditZamestnanec, "RepositoryItemLookUpEditZamestnanec")
        Me.RepositoryItemLookUpEditZamestnanec.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditZamestnanec.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEditZamestnanec.Name = "RepositoryItemLookUpEditZamestnanec"
        '
        'BarEditItemRychlyFilterDatum
        '
        resources.ApplyResources(Me.BarEditItemRychlyFilterDatum, "BarEditItemRychlyFilterDatum")
        Me.BarEditItemRychlyFilterDatum.Edit = Me.RepositoryItemComboBoxFilterDatum
        Me.BarEditItemRychlyFilterDatum.Id = 50
        Me.BarEditItemRychlyFilterDatum.Name = "BarEditItemRychlyFilterDatum"
        '
        'RepositoryItemComboBoxFilterDatum
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxFilterDatum, "RepositoryItemComboBoxFilterDatum")
        Me.RepositoryItemComboBoxFilterDatum.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxFilterDatum.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxFilterDatum.DropDownRows = 20
        Me.RepositoryItemComboBoxFilterDatum.Name = "RepositoryItemComboBoxFilterDatum"
        Me.RepositoryItemComboBoxFilterDatum.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'BarButtonItemGD
        '
        resources.ApplyResources(Me.BarButtonItemGD, "BarButtonItemGD")
        Me.BarButtonItemGD.Id = 53
        Me.BarButtonItemGD.Name = "BarButtonItemGD"
        '
        'BarButtonItemIDOrd
        '
        resources.ApplyResources(Me.BarButtonItemIDOrd, "BarButtonItemIDOrd")
        Me.BarButtonItemIDOrd.Id = 54
        Me.BarButtonItemIDOrd.Name = "BarButtonItemIDOrd"
        '
        'BarButtonItemPrepocitatMzdu
        '
        resources.ApplyResources(Me.BarButtonItemPrepocitatMzdu, "BarButtonItemPrepocitatMzdu")
        Me.BarButtonItemPrepocitatMzdu.Glyph = CType(resources.GetObject("BarButtonItemPrepocitatMzdu.Glyph"), System.Drawing.Image)
        Me.BarButtonItemPrepocitatMzdu.Id = 56
        Me.BarButtonItemPrepocitatMzdu.Name = "BarButtonItemPrepocitatMzdu"
        '
        'BarButtonVykazPracePoDnoch
        '
        resources.ApplyResources(Me.BarButtonVykazPracePoDnoch, "BarButtonVykazPracePoDnoch")
        Me.BarButtonVykazPracePoDnoch.Glyph = CType(resources.GetObject("BarButtonVykazPracePoDnoch.Glyph"), System.Drawing.Image)
        Me.BarButtonVykazPracePoDnoch.Id = 57
        Me.BarButtonVykazPracePoDnoch.Name = "BarButtonVykazPracePoDnoch"
        Me.BarButtonVykazPracePoDnoch.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonVykazPracePrePersonalistu
        '
        resources.ApplyResources(Me.BarButtonVykazPracePrePersonalistu, "BarButtonVykazPracePrePersonalistu")
        Me.BarButtonVykazPracePrePersonalistu.Glyph = CType(resources.GetObject("BarButtonVykazPracePrePersonalistu.Glyph"), System.Drawing.Image)
        Me.BarButtonVykazPracePrePersonalistu.Id = 58
        Me.BarButtonVykazPracePrePersonalistu.Name = "BarButtonVykazPracePrePersonalistu"
        Me.BarButtonVykazPracePrePersonalistu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'uPanelGridHistoriaCeny
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridHistoriaCeny"
        Me.SchovavatZalozku = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEditZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxFilterDatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RepositoryItemGridLookUpEditZamestnanec As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarEditItemMENY As DevExpress.XtraBars.BarEditItem
    Friend WithEvents BarEditItemRychlyFilterDatum As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxFilterDatum As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItemGD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemIDOrd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocitatMzdu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVykazPracePoDnoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVykazPracePrePersonalistu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemLookUpEditZamestnanec As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
End Namespace
