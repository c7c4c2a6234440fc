' Extends the base grid panel with a second top toolbar, BarVyber, which sits on dock row 1 below
' BarHlavny. It holds two list-only combo boxes and a check item. Three buttons are added to the
' inherited BarSubItemFunkcieBase menu and one to BarSubItemServisneNastroje, and resource images
' are applied to the inherited bar items. InitializeComponent wraps all of this in
' BeginInit/EndInit and SuspendLayout/ResumeLayout, so the grid and bar manager apply the changes
' together.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.ViewInfo
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data.Fenrevel.Reports
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Commands
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Spreadsheet.Commands.Internal
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Fenrevel
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class uPanelGridJednostrannyZapocet
        Inherits ObneDor.Fw.Win.uPanelGrid

#Region "Premenne"
        '------------------------------------------------------------------------------------
        Private PonukaOrganizacii As Fw.Data.XPCollectionSun(Of Data.tZapocet.tVyberOrganizacie)
        ''' <summary>
        ''' Panel-wide selection state for organization, currency and the eJednostrannyZapocetTyp
        ''' value. InitializeComponent sets none of these fields.
        ''' </summary>
        Private ZvolenaOrganizacia As Data.tOrganizacia
        Private ZvolenaMena As Data.tMena
        Private ZvolenyTyp As Data.tJednostrannyZapocet.eJednostrannyZapocetTyp
        Private VyberTyp As VyberTypHelper
        ''' <summary>
        ''' The year helper's type is nested in uPanelGridVzajomnyZapocet, so its behaviour is
        ''' shared with that panel.
        ''' </summary>
        Private VyberAktualnyRok As uPanelGridVzajomnyZapocet.VyberAktualnyRokHelper
#End Region

        ''' <summary>
        ''' The bar items and combos exist only after InitializeComponent, so no member may touch
        ''' them before it returns.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Nothing in InitializeComponent assigns components, so this null check keeps Dispose
            ' from throwing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer

        'Poznámka: následujúca procedúra je vyžadovaná dizajnérom formulárov systému Windows
        'Môžete to upraviť pomocou dizajnéra formulárov systému Windows.  
        'Nepoužívajte editor kódu.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridJednostrannyZapocet))
            Me.BarButtonItemGenerovatUhrady = New DevExpress.XtraBars.BarButtonItem()
            Me.BarVyber = New DevExpress.XtraBars.Bar()
            Me.BarEditItemTyp = New DevExpress.XtraBars.BarEditItem()
            Me.RepositoryItemComboBoxTyp = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
            Me.BarEditItemAktualnyRok = New DevExpress.XtraBars.BarEditItem()
            Me.RepositoryItemComboBoxAktualnyRok = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
            Me.BarButtonItemZrusitUhrady = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemSERVIS_PoslaneZapocet = New DevExpress.XtraBars.BarButtonItem()
            Me.BarButtonItemMailSablona = New DevExpress.XtraBars.BarButtonItem()
            Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
            CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RepositoryItemComboBoxTyp, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RepositoryItemComboBoxAktualnyRok, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'BarManagerGrid
            '
            Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarVyber})
            Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemGenerovatUhrady, Me.BarEditItemTyp, Me.BarButtonItemZrusitUhrady, Me.BarEditItemAktualnyRok, Me.BarButtonItemSERVIS_PoslaneZapocet, Me.BarButtonItemMailSablona, Me.BarCheckItem1})
            Me.BarManagerGrid.MaxItemId = 40
            Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxTyp, Me.RepositoryItemComboBoxAktualnyRok})
            '
            'BarHlavny
            '
            Me.BarHlavny.DockRow = 0
            Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
            Me.BarHlavny.OptionsBar.DisableClose = True
            Me.BarHlavny.OptionsBar.DisableCustomization = True
            Me.BarHlavny.OptionsBar.DrawBorder = False
            Me.BarHlavny.OptionsBar.DrawDragBorder = False
            Me.BarHlavny.OptionsBar.UseWholeRow = True
            '
            'BarStatic
            '
            Me.BarStatic.OptionsBar.AllowQuickCustomization = False
            Me.BarStatic.OptionsBar.DrawBorder = False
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
            'BarButtonItemPohladyUlozitAktualny
            '
            Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
            '
            'Bar2
            '
            Me.Bar2.Offset = 0
            '
            'BarSubItemTlac
            '
            Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemVyber1
            '
            Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
            Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
            Me.BarButtonItemVyber1.ItemAppearance.Normal.Options.UseFont = True
            '
            'BarSubItemZaznam
            '
            Me.BarSubItemZaznam.ImageOptions.Image = CType(resources.GetObject("BarSubItemZaznam.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarSubItemTabulka
            '
            Me.BarSubItemTabulka.ImageOptions.Image = CType(resources.GetObject("BarSubItemTabulka.ImageOptions.Image"), System.Drawing.Image)
            '
            'GridView
            '
            Me.GridView.OptionsHint.ShowCellHints = False
            Me.GridView.OptionsHint.ShowFooterHints = False
            Me.GridView.OptionsView.ShowGroupPanel = False
            '
            'BarSubItemDalsie
            '
            Me.BarSubItemDalsie.ImageOptions.Image = CType(resources.GetObject("BarSubItemDalsie.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemVymaz
            '
            Me.BarButtonItemVymaz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVymaz.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemRefresh
            '
            Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarCheckItemFilter
            '
            Me.BarCheckItemFilter.ImageOptions.Image = CType(resources.GetObject("BarCheckItemFilter.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemFind
            '
            Me.BarButtonItemFind.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFind.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemNovy
            '
            Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemOprava
            '
            Me.BarButtonItemOprava.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOprava.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemPivot
            '
            Me.BarButtonItemPivot.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPivot.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemExportExcel
            '
            Me.BarButtonItemExportExcel.ImageOptions.Image = CType(resources.GetObject("BarButtonItemExportExcel.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemStromObjektu
            '
            Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemCopy
            '
            Me.BarButtonItemCopy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemCopy.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemHromadnaZmena
            '
            Me.BarButtonItemHromadnaZmena.ImageOptions.Image = CType(resources.GetObject("BarButtonItemHromadnaZmena.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemMail
            '
            Me.BarButtonItemMail.ImageOptions.Image = CType(resources.GetObject("BarButtonItemMail.ImageOptions.Image"), System.Drawing.Image)
            '
            'barButtonItemCriteriaSetting
            '
            Me.barButtonItemCriteriaSetting.ImageOptions.Image = CType(resources.GetObject("barButtonItemCriteriaSetting.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemVlastnik
            '
            Me.BarButtonItemVlastnik.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVlastnik.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemPrehladDatSnap
            '
            Me.BarButtonItemPrehladDatSnap.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrehladDatSnap.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemDash
            '
            Me.BarButtonItemDash.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDash.ImageOptions.Image"), System.Drawing.Image)
            Me.BarButtonItemDash.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDash.ImageOptions.LargeImage"), System.Drawing.Image)
            '
            'BarButtonItemKategorie
            '
            Me.BarButtonItemKategorie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKategorie.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemNastavenia
            '
            Me.BarButtonItemNastavenia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.Image"), System.Drawing.Image)
            Me.BarButtonItemNastavenia.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemNastavenia.ImageOptions.LargeImage"), System.Drawing.Image)
            '
            'barEditItemSposob1
            '
            Me.barEditItemSposob1.ImageOptions.Image = CType(resources.GetObject("barEditItemSposob1.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarSubItemFunkcieBase
            '
            Me.BarSubItemFunkcieBase.ImageOptions.Image = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.Image"), System.Drawing.Image)
            Me.BarSubItemFunkcieBase.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemFunkcieBase.ImageOptions.LargeImage"), System.Drawing.Image)
            Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatUhrady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZrusitUhrady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMailSablona)})
            '
            'BarButtonItemPrezeranie
            '
            Me.BarButtonItemPrezeranie.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.Image"), System.Drawing.Image)
            Me.BarButtonItemPrezeranie.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPrezeranie.ImageOptions.LargeImage"), System.Drawing.Image)
            '
            'BarCheckItemQuickSearch
            '
            Me.BarCheckItemQuickSearch.ImageOptions.Image = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.Image"), System.Drawing.Image)
            Me.BarCheckItemQuickSearch.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemQuickSearch.ImageOptions.LargeImage"), System.Drawing.Image)
            '
            'BarButtonItemMenu
            '
            Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta"), Integer)
            Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
            '
            'BarSubItemServisneNastroje
            '
            Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
            Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
            Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSERVIS_PoslaneZapocet)})
            '
            'BarButtonItemZamknutDoklad
            '
            Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemOdomknutDoklad
            '
            Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
            '
            'BarButtonItemGenerovatUhrady
            '
            resources.ApplyResources(Me.BarButtonItemGenerovatUhrady, "BarButtonItemGenerovatUhrady")
            Me.BarButtonItemGenerovatUhrady.Id = 33
            Me.BarButtonItemGenerovatUhrady.ImageOptions.Image = CType(resources.GetObject("BarButtonItemGenerovatUhrady.ImageOptions.Image"), System.Drawing.Image)
            Me.BarButtonItemGenerovatUhrady.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemGenerovatUhrady.ImageOptions.LargeImage"), System.Drawing.Image)
            Me.BarButtonItemGenerovatUhrady.Name = "BarButtonItemGenerovatUhrady"
            '
            'BarVyber
            '
            Me.BarVyber.BarName = "Vyber"
            Me.BarVyber.DockCol = 0
            Me.BarVyber.DockRow = 1
            Me.BarVyber.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
            Me.BarVyber.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemTyp, "", False, True, True, 148), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemAktualnyRok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1)})
            Me.BarVyber.OptionsBar.AllowQuickCustomization = False
            Me.BarVyber.OptionsBar.DrawBorder = False
            Me.BarVyber.OptionsBar.UseWholeRow = True
            resources.ApplyResources(Me.BarVyber, "BarVyber")
            '
            'BarEditItemTyp
            '
            resources.ApplyResources(Me.BarEditItemTyp, "BarEditItemTyp")
            Me.BarEditItemTyp.Edit = Me.RepositoryItemComboBoxTyp
            Me.BarEditItemTyp.Id = 34
            Me.BarEditItemTyp.Name = "BarEditItemTyp"
            '
            'RepositoryItemComboBoxTyp
            '
            resources.ApplyResources(Me.RepositoryItemComboBoxTyp, "RepositoryItemComboBoxTyp")
            Me.RepositoryItemComboBoxTyp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxTyp.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.RepositoryItemComboBoxTyp.Name = "RepositoryItemComboBoxTyp"
            Me.RepositoryItemComboBoxTyp.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            '
            'BarEditItemAktualnyRok
            '
            resources.ApplyResources(Me.BarEditItemAktualnyRok, "BarEditItemAktualnyRok")
            Me.BarEditItemAktualnyRok.Edit = Me.RepositoryItemComboBoxAktualnyRok
            Me.BarEditItemAktualnyRok.Id = 36
            Me.BarEditItemAktualnyRok.Name = "BarEditItemAktualnyRok"
            '
            'RepositoryItemComboBoxAktualnyRok
            '
            resources.ApplyResources(Me.RepositoryItemComboBoxAktualnyRok, "RepositoryItemComboBoxAktualnyRok")
            Me.RepositoryItemComboBoxAktualnyRok.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxAktualnyRok.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
            Me.RepositoryItemComboBoxAktualnyRok.Name = "RepositoryItemComboBoxAktualnyRok"
            Me.RepositoryItemComboBoxAktualnyRok.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            '
            'BarButtonItemZrusitUhrady
            '
            resources.ApplyResources(Me.BarButtonItemZrusitUhrady, "BarButtonItemZrusitUhrady")
            Me.BarButtonItemZrusitUhrady.Id = 35
            Me.BarButtonItemZrusitUhrady.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZrusitUhrady.ImageOptions.Image"), System.Drawing.Image)
            Me.BarButtonItemZrusitUhrady.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemZrusitUhrady.ImageOptions.LargeImage"), System.Drawing.Image)
            Me.BarButtonItemZrusitUhrady.Name = "BarButtonItemZrusitUhrady"
            '
            'BarButtonItemSERVIS_PoslaneZapocet
            '
            resources.ApplyResources(Me.BarButtonItemSERVIS_PoslaneZapocet, "BarButtonItemSERVIS_PoslaneZapocet")
            Me.BarButtonItemSERVIS_PoslaneZapocet.Id = 37
            Me.BarButtonItemSERVIS_PoslaneZapocet.Name = "BarButtonItemSERVIS_PoslaneZapocet"
            '
            'BarButtonItemMailSablona
            '
            resources.ApplyResources(Me.BarButtonItemMailSablona, "BarButtonItemMailSablona")
            Me.BarButtonItemMailSablona.Id = 38
            Me.BarButtonItemMailSablona.Name = "BarButtonItemMailSablona"
            '
            'BarCheckItem1
            '
            resources.ApplyResources(Me.BarCheckItem1, "BarCheckItem1")
            Me.BarCheckItem1.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
            Me.BarCheckItem1.Id = 39
            Me.BarCheckItem1.Name = "BarCheckItem1"
            '
            'uPanelGridJednostrannyZapocet
            '
            resources.ApplyResources(Me, "$this")
            Me.Name = "uPanelGridJednostrannyZapocet"
            CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RepositoryItemComboBoxTyp, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RepositoryItemComboBoxAktualnyRok, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        ''' <summary>
        ''' Items here use Ids 33 to 39 and MaxItemId is 40, so any new item needs an Id of at least
        ''' 40, with MaxItemId raised above it.
        ''' </summary>
        Friend WithEvents BarButtonItemGenerovatUhrady As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarVyber As DevExpress.XtraBars.Bar
        ''' <summary>
        ''' The link on BarVyber has a fixed width of 148. Both combos disable text editing, so a
        ''' value can only come from their item lists.
        ''' </summary>
        Friend WithEvents BarEditItemTyp As DevExpress.XtraBars.BarEditItem
        Friend WithEvents RepositoryItemComboBoxTyp As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Friend WithEvents BarButtonItemZrusitUhrady As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarEditItemAktualnyRok As DevExpress.XtraBars.BarEditItem
        Friend WithEvents RepositoryItemComboBoxAktualnyRok As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        ''' <summary>
        ''' This button is reachable only through the BarSubItemServisneNastroje menu.
        ''' </summary>
        Friend WithEvents BarButtonItemSERVIS_PoslaneZapocet As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarButtonItemMailSablona As DevExpress.XtraBars.BarButtonItem
        Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem

    End Class
End Namespace
