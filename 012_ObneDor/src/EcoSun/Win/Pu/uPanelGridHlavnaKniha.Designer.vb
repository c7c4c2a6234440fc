Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridHlavnaKniha
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl reobsahuje metódu dispose na vyčistenie zoznamu komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje sa pre Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledovná procedúra je vyžadovaná pre Windows Form Designer
    'Možno ju upraviť v programe Windows Form Designer.  
    'Neupravovujte tu pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridHlavnaKniha))
        Me.BarButtonPrehHKzaObdo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGenerHK = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVyberObdobiaHK = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAktUcetobd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPrehPohybNaUčte = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDefAnalUcet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDefSyntUcet = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemObdobie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemPrepocetHKDatum = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNacitatPoznamku = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNaplnitSkutStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGenerHKPriebez = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonPrehHKzaObdo, Me.BarButtonGenerHK, Me.BarButtonVyberObdobiaHK, Me.BarButtonAktUcetobd, Me.BarButtonPrehPohybNaUčte, Me.BarButtonItemDefAnalUcet, Me.BarButtonItemDefSyntUcet, Me.BarButtonItemObdobie, Me.BarHeaderItem1, Me.BarHeaderItem2, Me.BarButtonItemPrepocetHKDatum, Me.BarButtonItemNacitatPoznamku, Me.BarButtonItemNaplnitSkutStav, Me.BarButtonGenerHKPriebez})
        Me.BarManagerGrid.MaxItemId = 84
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
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 73)
        Me.GridControl.Size = New System.Drawing.Size(777, 332)
        '
        'BarButtonItemPohladyUlozitAktualny
        '
        Me.BarButtonItemPohladyUlozitAktualny.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPohladyUlozitAktualny.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVyber1
        '
        Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyber1.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrehHKzaObdo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonVyberObdobiaHK), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonAktUcetobd), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrehPohybNaUčte), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDefAnalUcet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDefSyntUcet), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonGenerHK), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocetHKDatum), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNacitatPoznamku), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNaplnitSkutStav), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonGenerHKPriebez)})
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
        Me.BarButtonItemMenu.ItemAppearance.Normal.FontSizeDelta = 3
        Me.BarButtonItemMenu.ItemAppearance.Normal.Options.UseFont = True
        '
        'BarSubItemServisneNastroje
        '
        Me.BarSubItemServisneNastroje.ImageOptions.Image = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.Image"), System.Drawing.Image)
        Me.BarSubItemServisneNastroje.ImageOptions.LargeImage = CType(resources.GetObject("BarSubItemServisneNastroje.ImageOptions.LargeImage"), System.Drawing.Image)
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemIkonaKopia
        '
        Me.BarButtonItemIkonaKopia.ImageOptions.Image = CType(resources.GetObject("BarButtonItemIkonaKopia.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonPrehHKzaObdo
        '
        Me.BarButtonPrehHKzaObdo.Caption = "Prehľady hlavnej knihy"
        Me.BarButtonPrehHKzaObdo.Id = 69
        Me.BarButtonPrehHKzaObdo.Name = "BarButtonPrehHKzaObdo"
        Me.BarButtonPrehHKzaObdo.ShortcutKeyDisplayString = "F3"
        '
        'BarButtonGenerHK
        '
        Me.BarButtonGenerHK.Caption = "Prepočet hlavnej knihy"
        Me.BarButtonGenerHK.Id = 70
        Me.BarButtonGenerHK.Name = "BarButtonGenerHK"
        Me.BarButtonGenerHK.ShortcutKeyDisplayString = "Alt+G"
        '
        'BarButtonVyberObdobiaHK
        '
        Me.BarButtonVyberObdobiaHK.Caption = "Výber obdobia"
        Me.BarButtonVyberObdobiaHK.Id = 71
        Me.BarButtonVyberObdobiaHK.Name = "BarButtonVyberObdobiaHK"
        Me.BarButtonVyberObdobiaHK.ShortcutKeyDisplayString = "V"
        '
        'BarButtonAktUcetobd
        '
        Me.BarButtonAktUcetobd.Caption = "Prehľad HK pre aktuálny záznam"
        Me.BarButtonAktUcetobd.Id = 72
        Me.BarButtonAktUcetobd.Name = "BarButtonAktUcetobd"
        Me.BarButtonAktUcetobd.ShortcutKeyDisplayString = "Medzerovník"
        '
        'BarButtonPrehPohybNaUčte
        '
        Me.BarButtonPrehPohybNaUčte.Caption = "Prehľad pohybov na účte"
        Me.BarButtonPrehPohybNaUčte.Id = 73
        Me.BarButtonPrehPohybNaUčte.Name = "BarButtonPrehPohybNaUčte"
        Me.BarButtonPrehPohybNaUčte.ShortcutKeyDisplayString = "Ctrl+Enter"
        '
        'BarButtonItemDefAnalUcet
        '
        Me.BarButtonItemDefAnalUcet.Caption = "Prehľad definície analytického účtu"
        Me.BarButtonItemDefAnalUcet.Id = 74
        Me.BarButtonItemDefAnalUcet.Name = "BarButtonItemDefAnalUcet"
        Me.BarButtonItemDefAnalUcet.ShortcutKeyDisplayString = "U"
        '
        'BarButtonItemDefSyntUcet
        '
        Me.BarButtonItemDefSyntUcet.Caption = "Prehľad definície syntetického účtu"
        Me.BarButtonItemDefSyntUcet.Id = 75
        Me.BarButtonItemDefSyntUcet.Name = "BarButtonItemDefSyntUcet"
        Me.BarButtonItemDefSyntUcet.ShortcutKeyDisplayString = "Ctrl+U"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 6"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObdobie)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DisableClose = True
        Me.Bar1.OptionsBar.DisableCustomization = True
        Me.Bar1.OptionsBar.DrawBorder = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Custom 6"
        '
        'BarButtonItemObdobie
        '
        Me.BarButtonItemObdobie.Caption = "Obdobie"
        Me.BarButtonItemObdobie.Hint = "Výber obdobia"
        Me.BarButtonItemObdobie.Id = 77
        Me.BarButtonItemObdobie.Name = "BarButtonItemObdobie"
        '
        'BarHeaderItem1
        '
        Me.BarHeaderItem1.Caption = "Prehľady"
        Me.BarHeaderItem1.Id = 78
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItem2
        '
        Me.BarHeaderItem2.Caption = "Prepočty"
        Me.BarHeaderItem2.Id = 79
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarButtonItemPrepocetHKDatum
        '
        Me.BarButtonItemPrepocetHKDatum.Caption = "Prepočet hlavnej knihy od dátumu k dátumu"
        Me.BarButtonItemPrepocetHKDatum.Id = 80
        Me.BarButtonItemPrepocetHKDatum.Name = "BarButtonItemPrepocetHKDatum"
        '
        'BarButtonItemNacitatPoznamku
        '
        Me.BarButtonItemNacitatPoznamku.Caption = "Načítať poznámku z predchádzajúceho roka"
        Me.BarButtonItemNacitatPoznamku.Id = 81
        Me.BarButtonItemNacitatPoznamku.Name = "BarButtonItemNacitatPoznamku"
        '
        'BarButtonItemNaplnitSkutStav
        '
        Me.BarButtonItemNaplnitSkutStav.Caption = "Naplniť skutočný stav z účtovného stavu"
        Me.BarButtonItemNaplnitSkutStav.Id = 82
        Me.BarButtonItemNaplnitSkutStav.Name = "BarButtonItemNaplnitSkutStav"
        '
        'BarButtonGenerHKPriebez
        '
        Me.BarButtonGenerHKPriebez.Caption = "Priebežný nápočet hlavnej knihy"
        Me.BarButtonGenerHKPriebez.Id = 83
        Me.BarButtonGenerHKPriebez.Name = "BarButtonGenerHKPriebez"
        '
        'uPanelGridHlavnaKniha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridHlavnaKniha"
        Me.Size = New System.Drawing.Size(777, 431)
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarButtonPrehHKzaObdo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGenerHK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVyberObdobiaHK As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonAktUcetobd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPrehPohybNaUčte As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDefAnalUcet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDefSyntUcet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemObdobie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItem1 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderItem2 As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemPrepocetHKDatum As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNacitatPoznamku As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNaplnitSkutStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGenerHKPriebez As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
