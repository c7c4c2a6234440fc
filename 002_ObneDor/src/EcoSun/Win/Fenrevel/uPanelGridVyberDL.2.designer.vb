Namespace EcoSun.Win.Fenrevel
Partial Class uPanelGridVyberDL
    Inherits ObneDor.Fw.Win.uPanelGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridVyberDL))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenZber = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonUkazZberFADL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRozvozy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEtikety = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUhrada = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSaldo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPredkontDokladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGenerAutoPredkonta = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKatDokl = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrehOdbyObd = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDokladPrecislovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStrono = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSenemail = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObjFa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonNulujDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem1 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItemUct = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem3 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem4 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarHeaderItem5 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemSaldoOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaIcDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPartner = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrevodSHOP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSchvalenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFinstat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGLSTlacStitkov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOprFD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepDoklad = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVymazOznac = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaNorritec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemServisOprava = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenZberZmenaDatumov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemZberneDoklady = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemPrevodSHOPZmenaPlatidiel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItemTlac = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemUhradaCezRoFiscal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUPSFunkcie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemUPS = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPocetBalikov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMailSablona = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUhradaHotovostna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemGLS = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemGLSImportStav = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonEmailPoklesObratu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonExporty = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemExporty = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPoslatNaFTP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPohoda = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMRP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTXT = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTXT2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEDItxt3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEDItxtDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEdiTxtObi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEDITXT6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTXT7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEdiTXT8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEdiTxt9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEdiTXT10 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnExportEdiTxt11SsccKody = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEdiCsvGrit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVelux = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemEsoDobrota = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportPohodaDLvp = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportPohodaSadzby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemKrosOmega = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemKrosOmegaT00Txt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKrosOmegaT01Txt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportCsvAsseco = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemMoneyS3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportSzamlakXML = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportXmlBiztalk = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemXmlOberon = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportEcoSun = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportXmlOrion = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportXmlOrionDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportXnlOrionDLbaliky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExportXmlIsDOC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemXmlTalterix = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportEcoSun = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemServisOpravaUnique = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemSPS = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPocetBalikovSPS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovanieSPS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSPS_GenerovanieXML = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemTerminalEan = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFVaPrilohy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemDPD = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPocetBalikovDPD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovanieDPD = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNacitanieStavuBalikov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDPD_GenerovanieXML = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSDS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemSDS = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemSDSgenerovanieCSV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSDS_GenerovanieXML = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSDSpocetBalikov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSdsObjednavkaPrepravyAPI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSdsNacitanieStavuBalikovAPI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem123kurier = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem123PocetBalikov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovanie123 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem123sumar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem123kurier_GenerovanieXML = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVyraditZoSkladu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem123kurierCZ = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem123PocetBalikovCZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovanie123CZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem123sumarCZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVytvoritFANaPelvinoCZ = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZmenaDatumovNaType202 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemPacketa = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemPocetBalikovPacketa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemObjednavkaPrepravyPacketa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNacitanieStavuBalikovPacketa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExpeduj = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarButtonItemGenerovatFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZrusitPrepravu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadneOdoslanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemExpediciaMail = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHeaderItem2 = New DevExpress.XtraBars.BarHeaderItem()
        Me.BarButtonItemPriraditNotifikaciaID = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovatPDF_DL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovatPDF_DL_PrinoRel = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemCalririo = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemCalririoAPI = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCalririoBaliky = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemCalririoOdstranenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUlozStitok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemStornoMinRok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemGenerovatKorekciuVyroby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZrusitKorekciuVyroby = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemImporty = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemImportPelmevexFV = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemImportVelvafen = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZaskladnenie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZobrazitSchvalovanie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDodakCezFiskal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPriradenieSSCCNaDL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarVyberDL = New DevExpress.XtraBars.Bar()
        Me.BarEditItemVsetkyDL = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.BarButtonItemZaslanieFakturPDF = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarVyberDL})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonItemGenZber, Me.BarButtonUkazZberFADL, Me.BarButtonItemRozvozy, Me.BarButtonItemEtikety, Me.BarButtonItemUhrada, Me.BarButtonItemSaldo, Me.BarButtonPredkontDokladu, Me.BarButtonGenerAutoPredkonta, Me.BarButtonItemKatDokl, Me.BarButtonItemPrehOdbyObd, Me.BarButtonItemDokladPrecislovanie, Me.BarButtonItemStrono, Me.BarButtonItemSenemail, Me.BarButtonItemObjFa, Me.BarButtonNulujDoklad, Me.BarHeaderItem1, Me.BarHeaderItemUct, Me.BarHeaderItem3, Me.BarHeaderItem4, Me.BarHeaderItem5, Me.BarButtonItemSaldoOrganizacie, Me.BarButtonItemKontrolaIcDPH, Me.BarButtonItemPartner, Me.BarButtonItemPrevodSHOP, Me.BarButtonItemSchvalenie, Me.BarButtonItemFinstat, Me.BarButtonItemGLSTlacStitkov, Me.BarButtonItemOprFD, Me.BarButtonItemPrepDoklad, Me.BarButtonItemVymazOznac, Me.BarButtonItemKontrolaNorritec, Me.BarButtonItemServisOprava, Me.BarButtonItemGenZberZmenaDatumov, Me.BarHeaderItemZberneDoklady, Me.BarButtonItemPrevodSHOPZmenaPlatidiel, Me.BarHeaderItemTlac, Me.BarButtonItemUhradaCezRoFiscal, Me.BarButtonItemUPSFunkcie, Me.BarSubItemUPS, Me.BarButtonItemPocetBalikov, Me.BarButtonItemMailSablona, Me.BarButtonItemUhradaHotovostna, Me.BarSubItemGLS, Me.BarButtonItemGLSImportStav, Me.BarButtonEmailPoklesObratu, Me.BarButtonExporty, Me.BarSubItemExporty, Me.BarButtonPohoda, Me.BarButtonCSV, Me.BarButtonTXT, Me.BarButtonMRP, Me.BarButtonTXT2, Me.BarButtonItemServisOpravaUnique, Me.BarSubItemSPS, Me.BarButtonItemPocetBalikovSPS, Me.BarButtonItemGenerovanieSPS, Me.BarButtonItemVelux, Me.BarButtonItemTerminalEan, Me.BarButtonItemFVaPrilohy, Me.BarSubItemDPD, Me.BarButtonItemPocetBalikovDPD, Me.BarButtonItemGenerovanieDPD, Me.BarButtonItemSDS, Me.BarSubItemSDS, Me.BarButtonItemSDSpocetBalikov, Me.BarButtonItemSDSgenerovanieCSV, Me.BarButtonItemSDS_GenerovanieXML, Me.BarButtonItem1, Me.BarSubItem123kurier, Me.BarButtonItem123PocetBalikov, Me.BarButtonItemGenerovanie123, Me.BarButtonItem123sumar, Me.BarButtonItemEDItxt3, Me.BarButtonItemEDItxtDL, Me.BarButtonItemVyraditZoSkladu, Me.BarButtonItemEsoDobrota, Me.BarButtonItemEdiTxtObi, Me.BarButtonItemSPS_GenerovanieXML, Me.BarButtonItemDPD_GenerovanieXML, Me.BarButtonItem123kurier_GenerovanieXML, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarSubItem123kurierCZ, Me.BarButtonItem123PocetBalikovCZ, Me.BarButtonItemGenerovanie123CZ, Me.BarButtonItem123sumarCZ, Me.BarButtonItemExportPohodaDLvp, Me.BarButtonItemVytvoritFANaPelvinoCZ, Me.BarButtonItemZmenaDatumovNaType202, Me.BarButtonItemNacitanieStavuBalikov, Me.BarButtonItemExportPohodaSadzby, Me.BarButtonItemPoslatNaFTP, Me.BarButtonItemEDITXT6, Me.BarButtonItemTXT7, Me.BarButtonItem4, Me.BarSubItemPacketa, Me.BarButtonItemPocetBalikovPacketa, Me.BarButtonItemObjednavkaPrepravyPacketa, Me.BarButtonItemNacitanieStavuBalikovPacketa, Me.BarButtonItemKontrolaDL, Me.BarSubItemKrosOmega, Me.BarButtonItemKrosOmegaT00Txt, Me.BarButtonItemKrosOmegaT01Txt, Me.BarButtonItemSdsObjednavkaPrepravyAPI, Me.BarButtonItemSdsNacitanieStavuBalikovAPI, Me.BarButtonItemExpeduj, Me.BarButtonItemGenerovatFA, Me.BarButtonItemZrusitPrepravu, Me.BarButtonItemHromadneOdoslanie, Me.BarButtonItemExpediciaMail, Me.BarHeaderItem2, Me.BarButtonItemPriraditNotifikaciaID, Me.BarButtonItemGenerovatPDF_DL, Me.BarButtonItemGenerovatPDF_DL_PrinoRel, Me.BarButtonItemExportCsvAsseco, Me.BarButtonItemExportSzamlakXML, Me.BarSubItemCalririo, Me.BarButtonItemCalririoAPI, Me.BarButtonItemCalririoBaliky, Me.BarButtonItemCalririoOdstranenie, Me.BarButtonItemUlozStitok, Me.BarButtonItemExportXmlBiztalk, Me.BarButtonItemStornoMinRok, Me.BarButtonItemEdiCsvGrit, Me.BarButtonItemGenerovatKorekciuVyroby, Me.BarButtonItemZrusitKorekciuVyroby, Me.BarButtonItem5, Me.BarButtonItemEdiTXT8, Me.BarButtonItemXmlOberon, Me.BarButtonItemMoneyS3, Me.BarButtonItemExportEcoSun, Me.BarButtonItemImportEcoSun, Me.BarSubItemImporty, Me.BarButtonItemImportPelmevexFV, Me.BarButtonItemEdiTxt9, Me.BarButtonItemZaskladnenie, Me.BarButtonItemZobrazitSchvalovanie, Me.BarButtonItemExportXmlOrion, Me.BarButtonItemExportXmlOrionDL, Me.BarButtonItemDodakCezFiskal, Me.BarButtonItemExportXmlIsDOC, Me.BarButtonItemEdiTXT10, Me.BarButtonItemExportXnlOrionDLbaliky, Me.BarButtonItemImportVelvafen, Me.BarButtonItemXmlTalterix, Me.BarButtonItemPriradenieSSCCNaDL, Me.btnExportEdiTxt11SsccKody, Me.BarEditItemVsetkyDL, Me.BarButtonItemZaslanieFakturPDF})
        Me.BarManagerGrid.MaxItemId = 197
        Me.BarManagerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEdit1})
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
        Me.GridControl.EmbeddedNavigator.Margin = CType(resources.GetObject("GridControl.EmbeddedNavigator.Margin"), System.Windows.Forms.Padding)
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
        Me.Bar2.DockRow = 1
        '
        'BarSubItemTlac
        '
        Me.BarSubItemTlac.ImageOptions.Image = CType(resources.GetObject("BarSubItemTlac.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemVyber1
        '
        Me.BarButtonItemVyber1.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVyber1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVyber1.ImageOptions.LargeImage"), System.Drawing.Image)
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
        Me.GridView.DetailHeight = 802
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
        Me.BarButtonItemVymaz.Enabled = False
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
        Me.BarButtonItemOprava.Enabled = False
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
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUhrada), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUhradaHotovostna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUhradaCezRoFiscal), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSaldo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrehOdbyObd), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPartner), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSaldoOrganizacie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFinstat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemUct), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPredkontDokladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonGenerAutoPredkonta), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObjFa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrevodSHOP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrevodSHOPZmenaPlatidiel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemZberneDoklady), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenZber), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonUkazZberFADL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenZberZmenaDatumov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaskladnenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKatDokl), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaDL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExpeduj), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZrusitPrepravu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatFA), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDokladPrecislovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStrono), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStornoMinRok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonNulujDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyraditZoSkladu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVytvoritFANaPelvinoCZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSchvalenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZobrazitSchvalovanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatKorekciuVyroby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZrusitKorekciuVyroby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaIcDPH), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRozvozy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemCalririo), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemGLS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemUPS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSPS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemDPD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem123kurier), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem123kurierCZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemSDS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemPacketa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemExporty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemImporty), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTerminalEan), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZmenaDatumovNaType202), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPriradenieSSCCNaDL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZaslanieFakturPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItemTlac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEtikety), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepDoklad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFVaPrilohy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatPDF_DL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovatPDF_DL_PrinoRel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDodakCezFiskal), New DevExpress.XtraBars.LinkPersistInfo(Me.BarHeaderItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSenemail), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonEmailPoklesObratu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMailSablona), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadneOdoslanie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExpediciaMail), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPriraditNotifikaciaID)})
        '
        'BarButtonItemPrezeranie
        '
        Me.BarButtonItemPrezeranie.Enabled = False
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
        Me.BarSubItemServisneNastroje.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisOprava), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOprFD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaNorritec), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymazOznac), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemServisOpravaUnique)})
        '
        'BarButtonItemZamknutDoklad
        '
        Me.BarButtonItemZamknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemZamknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemOdomknutDoklad
        '
        Me.BarButtonItemOdomknutDoklad.ImageOptions.Image = CType(resources.GetObject("BarButtonItemOdomknutDoklad.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemTlacFA
        '
        resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
        Me.BarButtonItemTlacFA.Id = 32
        Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
        '
        'BarButtonItemGenZber
        '
        resources.ApplyResources(Me.BarButtonItemGenZber, "BarButtonItemGenZber")
        Me.BarButtonItemGenZber.Id = 33
        Me.BarButtonItemGenZber.Name = "BarButtonItemGenZber"
        '
        'BarButtonUkazZberFADL
        '
        resources.ApplyResources(Me.BarButtonUkazZberFADL, "BarButtonUkazZberFADL")
        Me.BarButtonUkazZberFADL.Id = 34
        Me.BarButtonUkazZberFADL.Name = "BarButtonUkazZberFADL"
        '
        'BarButtonItemRozvozy
        '
        resources.ApplyResources(Me.BarButtonItemRozvozy, "BarButtonItemRozvozy")
        Me.BarButtonItemRozvozy.Id = 35
        Me.BarButtonItemRozvozy.Name = "BarButtonItemRozvozy"
        '
        'BarButtonItemEtikety
        '
        resources.ApplyResources(Me.BarButtonItemEtikety, "BarButtonItemEtikety")
        Me.BarButtonItemEtikety.Id = 36
        Me.BarButtonItemEtikety.Name = "BarButtonItemEtikety"
        '
        'BarButtonItemUhrada
        '
        resources.ApplyResources(Me.BarButtonItemUhrada, "BarButtonItemUhrada")
        Me.BarButtonItemUhrada.Id = 37
        Me.BarButtonItemUhrada.Name = "BarButtonItemUhrada"
        '
        'BarButtonItemSaldo
        '
        resources.ApplyResources(Me.BarButtonItemSaldo, "BarButtonItemSaldo")
        Me.BarButtonItemSaldo.Id = 38
        Me.BarButtonItemSaldo.Name = "BarButtonItemSaldo"
        '
        'BarButtonPredkontDokladu
        '
        resources.ApplyResources(Me.BarButtonPredkontDokladu, "BarButtonPredkontDokladu")
        Me.BarButtonPredkontDokladu.Id = 39
        Me.BarButtonPredkontDokladu.Name = "BarButtonPredkontDokladu"
        '
        'BarButtonGenerAutoPredkonta
        '
        resources.ApplyResources(Me.BarButtonGenerAutoPredkonta, "BarButtonGenerAutoPredkonta")
        Me.BarButtonGenerAutoPredkonta.Id = 40
        Me.BarButtonGenerAutoPredkonta.Name = "BarButtonGenerAutoPredkonta"
        '
        'BarButtonItemKatDokl
        '
        resources.ApplyResources(Me.BarButtonItemKatDokl, "BarButtonItemKatDokl")
        Me.BarButtonItemKatDokl.Id = 41
        Me.BarButtonItemKatDokl.Name = "BarButtonItemKatDokl"
        '
        'BarButtonItemPrehOdbyObd
        '
        resources.ApplyResources(Me.BarButtonItemPrehOdbyObd, "BarButtonItemPrehOdbyObd")
        Me.BarButtonItemPrehOdbyObd.Id = 42
        Me.BarButtonItemPrehOdbyObd.Name = "BarButtonItemPrehOdbyObd"
        '
        'BarButtonItemDokladPrecislovanie
        '
        resources.ApplyResources(Me.BarButtonItemDokladPrecislovanie, "BarButtonItemDokladPrecislovanie")
        Me.BarButtonItemDokladPrecislovanie.Id = 43
        Me.BarButtonItemDokladPrecislovanie.Name = "BarButtonItemDokladPrecislovanie"
        '
        'BarButtonItemStrono
        '
        resources.ApplyResources(Me.BarButtonItemStrono, "BarButtonItemStrono")
        Me.BarButtonItemStrono.Id = 44
        Me.BarButtonItemStrono.Name = "BarButtonItemStrono"
        '
        'BarButtonItemSenemail
        '
        resources.ApplyResources(Me.BarButtonItemSenemail, "BarButtonItemSenemail")
        Me.BarButtonItemSenemail.Id = 48
        Me.BarButtonItemSenemail.Name = "BarButtonItemSenemail"
        '
        'BarButtonItemObjFa
        '
        resources.ApplyResources(Me.BarButtonItemObjFa, "BarButtonItemObjFa")
        Me.BarButtonItemObjFa.Id = 49
        Me.BarButtonItemObjFa.Name = "BarButtonItemObjFa"
        '
        'BarButtonNulujDoklad
        '
        resources.ApplyResources(Me.BarButtonNulujDoklad, "BarButtonNulujDoklad")
        Me.BarButtonNulujDoklad.Id = 50
        Me.BarButtonNulujDoklad.Name = "BarButtonNulujDoklad"
        '
        'BarHeaderItem1
        '
        resources.ApplyResources(Me.BarHeaderItem1, "BarHeaderItem1")
        Me.BarHeaderItem1.Id = 51
        Me.BarHeaderItem1.Name = "BarHeaderItem1"
        '
        'BarHeaderItemUct
        '
        resources.ApplyResources(Me.BarHeaderItemUct, "BarHeaderItemUct")
        Me.BarHeaderItemUct.Id = 53
        Me.BarHeaderItemUct.Name = "BarHeaderItemUct"
        '
        'BarHeaderItem3
        '
        resources.ApplyResources(Me.BarHeaderItem3, "BarHeaderItem3")
        Me.BarHeaderItem3.Id = 54
        Me.BarHeaderItem3.Name = "BarHeaderItem3"
        '
        'BarHeaderItem4
        '
        resources.ApplyResources(Me.BarHeaderItem4, "BarHeaderItem4")
        Me.BarHeaderItem4.Id = 55
        Me.BarHeaderItem4.Name = "BarHeaderItem4"
        '
        'BarHeaderItem5
        '
        resources.ApplyResources(Me.BarHeaderItem5, "BarHeaderItem5")
        Me.BarHeaderItem5.Id = 56
        Me.BarHeaderItem5.Name = "BarHeaderItem5"
        '
        'BarButtonItemSaldoOrganizacie
        '
        resources.ApplyResources(Me.BarButtonItemSaldoOrganizacie, "BarButtonItemSaldoOrganizacie")
        Me.BarButtonItemSaldoOrganizacie.Id = 57
        Me.BarButtonItemSaldoOrganizacie.Name = "BarButtonItemSaldoOrganizacie"
        Me.BarButtonItemSaldoOrganizacie.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemKontrolaIcDPH
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaIcDPH, "BarButtonItemKontrolaIcDPH")
        Me.BarButtonItemKontrolaIcDPH.Id = 58
        Me.BarButtonItemKontrolaIcDPH.Name = "BarButtonItemKontrolaIcDPH"
        '
        'BarButtonItemPartner
        '
        resources.ApplyResources(Me.BarButtonItemPartner, "BarButtonItemPartner")
        Me.BarButtonItemPartner.Id = 59
        Me.BarButtonItemPartner.Name = "BarButtonItemPartner"
        Me.BarButtonItemPartner.ShowItemShortcut = DevExpress.Utils.DefaultBoolean.[True]
        '
        'BarButtonItemPrevodSHOP
        '
        resources.ApplyResources(Me.BarButtonItemPrevodSHOP, "BarButtonItemPrevodSHOP")
        Me.BarButtonItemPrevodSHOP.Id = 60
        Me.BarButtonItemPrevodSHOP.Name = "BarButtonItemPrevodSHOP"
        '
        'BarButtonItemSchvalenie
        '
        resources.ApplyResources(Me.BarButtonItemSchvalenie, "BarButtonItemSchvalenie")
        Me.BarButtonItemSchvalenie.Id = 61
        Me.BarButtonItemSchvalenie.Name = "BarButtonItemSchvalenie"
        '
        'BarButtonItemFinstat
        '
        resources.ApplyResources(Me.BarButtonItemFinstat, "BarButtonItemFinstat")
        Me.BarButtonItemFinstat.Id = 62
        Me.BarButtonItemFinstat.Name = "BarButtonItemFinstat"
        '
        'BarButtonItemGLSTlacStitkov
        '
        resources.ApplyResources(Me.BarButtonItemGLSTlacStitkov, "BarButtonItemGLSTlacStitkov")
        Me.BarButtonItemGLSTlacStitkov.Id = 63
        Me.BarButtonItemGLSTlacStitkov.Name = "BarButtonItemGLSTlacStitkov"
        '
        'BarButtonItemOprFD
        '
        resources.ApplyResources(Me.BarButtonItemOprFD, "BarButtonItemOprFD")
        Me.BarButtonItemOprFD.Id = 64
        Me.BarButtonItemOprFD.Name = "BarButtonItemOprFD"
        '
        'BarButtonItemPrepDoklad
        '
        resources.ApplyResources(Me.BarButtonItemPrepDoklad, "BarButtonItemPrepDoklad")
        Me.BarButtonItemPrepDoklad.Id = 65
        Me.BarButtonItemPrepDoklad.Name = "BarButtonItemPrepDoklad"
        '
        'BarButtonItemVymazOznac
        '
        resources.ApplyResources(Me.BarButtonItemVymazOznac, "BarButtonItemVymazOznac")
        Me.BarButtonItemVymazOznac.Id = 66
        Me.BarButtonItemVymazOznac.Name = "BarButtonItemVymazOznac"
        '
        'BarButtonItemKontrolaNorritec
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaNorritec, "BarButtonItemKontrolaNorritec")
        Me.BarButtonItemKontrolaNorritec.Id = 67
        Me.BarButtonItemKontrolaNorritec.Name = "BarButtonItemKontrolaNorritec"
        '
        'BarButtonItemServisOprava
        '
        resources.ApplyResources(Me.BarButtonItemServisOprava, "BarButtonItemServisOprava")
        Me.BarButtonItemServisOprava.Id = 69
        Me.BarButtonItemServisOprava.Name = "BarButtonItemServisOprava"
        '
        'BarButtonItemGenZberZmenaDatumov
        '
        resources.ApplyResources(Me.BarButtonItemGenZberZmenaDatumov, "BarButtonItemGenZberZmenaDatumov")
        Me.BarButtonItemGenZberZmenaDatumov.Id = 70
        Me.BarButtonItemGenZberZmenaDatumov.Name = "BarButtonItemGenZberZmenaDatumov"
        '
        'BarHeaderItemZberneDoklady
        '
        resources.ApplyResources(Me.BarHeaderItemZberneDoklady, "BarHeaderItemZberneDoklady")
        Me.BarHeaderItemZberneDoklady.Id = 71
        Me.BarHeaderItemZberneDoklady.Name = "BarHeaderItemZberneDoklady"
        '
        'BarButtonItemPrevodSHOPZmenaPlatidiel
        '
        resources.ApplyResources(Me.BarButtonItemPrevodSHOPZmenaPlatidiel, "BarButtonItemPrevodSHOPZmenaPlatidiel")
        Me.BarButtonItemPrevodSHOPZmenaPlatidiel.Id = 72
        Me.BarButtonItemPrevodSHOPZmenaPlatidiel.Name = "BarButtonItemPrevodSHOPZmenaPlatidiel"
        '
        'BarHeaderItemTlac
        '
        resources.ApplyResources(Me.BarHeaderItemTlac, "BarHeaderItemTlac")
        Me.BarHeaderItemTlac.Id = 73
        Me.BarHeaderItemTlac.Name = "BarHeaderItemTlac"
        '
        'BarButtonItemUhradaCezRoFiscal
        '
        resources.ApplyResources(Me.BarButtonItemUhradaCezRoFiscal, "BarButtonItemUhradaCezRoFiscal")
        Me.BarButtonItemUhradaCezRoFiscal.Id = 74
        Me.BarButtonItemUhradaCezRoFiscal.Name = "BarButtonItemUhradaCezRoFiscal"
        '
        'BarButtonItemUPSFunkcie
        '
        resources.ApplyResources(Me.BarButtonItemUPSFunkcie, "BarButtonItemUPSFunkcie")
        Me.BarButtonItemUPSFunkcie.Id = 75
        Me.BarButtonItemUPSFunkcie.Name = "BarButtonItemUPSFunkcie"
        '
        'BarSubItemUPS
        '
        resources.ApplyResources(Me.BarSubItemUPS, "BarSubItemUPS")
        Me.BarSubItemUPS.Id = 76
        Me.BarSubItemUPS.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPocetBalikov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUPSFunkcie)})
        Me.BarSubItemUPS.Name = "BarSubItemUPS"
        '
        'BarButtonItemPocetBalikov
        '
        resources.ApplyResources(Me.BarButtonItemPocetBalikov, "BarButtonItemPocetBalikov")
        Me.BarButtonItemPocetBalikov.Id = 77
        Me.BarButtonItemPocetBalikov.Name = "BarButtonItemPocetBalikov"
        '
        'BarButtonItemMailSablona
        '
        resources.ApplyResources(Me.BarButtonItemMailSablona, "BarButtonItemMailSablona")
        Me.BarButtonItemMailSablona.Id = 78
        Me.BarButtonItemMailSablona.Name = "BarButtonItemMailSablona"
        '
        'BarButtonItemUhradaHotovostna
        '
        resources.ApplyResources(Me.BarButtonItemUhradaHotovostna, "BarButtonItemUhradaHotovostna")
        Me.BarButtonItemUhradaHotovostna.Id = 79
        Me.BarButtonItemUhradaHotovostna.Name = "BarButtonItemUhradaHotovostna"
        '
        'BarSubItemGLS
        '
        resources.ApplyResources(Me.BarSubItemGLS, "BarSubItemGLS")
        Me.BarSubItemGLS.Id = 80
        Me.BarSubItemGLS.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGLSTlacStitkov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGLSImportStav)})
        Me.BarSubItemGLS.Name = "BarSubItemGLS"
        '
        'BarButtonItemGLSImportStav
        '
        resources.ApplyResources(Me.BarButtonItemGLSImportStav, "BarButtonItemGLSImportStav")
        Me.BarButtonItemGLSImportStav.Id = 81
        Me.BarButtonItemGLSImportStav.Name = "BarButtonItemGLSImportStav"
        '
        'BarButtonEmailPoklesObratu
        '
        resources.ApplyResources(Me.BarButtonEmailPoklesObratu, "BarButtonEmailPoklesObratu")
        Me.BarButtonEmailPoklesObratu.Id = 82
        Me.BarButtonEmailPoklesObratu.Name = "BarButtonEmailPoklesObratu"
        '
        'BarButtonExporty
        '
        resources.ApplyResources(Me.BarButtonExporty, "BarButtonExporty")
        Me.BarButtonExporty.Id = 83
        Me.BarButtonExporty.Name = "BarButtonExporty"
        '
        'BarSubItemExporty
        '
        resources.ApplyResources(Me.BarSubItemExporty, "BarSubItemExporty")
        Me.BarSubItemExporty.Id = 84
        Me.BarSubItemExporty.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPoslatNaFTP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPohoda), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonCSV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonMRP), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonTXT), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonTXT2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEDItxt3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEDItxtDL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEdiTxtObi), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEDITXT6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemTXT7), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEdiTXT8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEdiTxt9), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEdiTXT10), New DevExpress.XtraBars.LinkPersistInfo(Me.btnExportEdiTxt11SsccKody), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEdiCsvGrit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVelux), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemEsoDobrota), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportPohodaDLvp), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportPohodaSadzby), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemKrosOmega), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportCsvAsseco), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemMoneyS3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportSzamlakXML), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportXmlBiztalk), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXmlOberon), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportEcoSun), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportXmlOrion), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportXmlOrionDL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportXnlOrionDLbaliky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExportXmlIsDOC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemXmlTalterix)})
        Me.BarSubItemExporty.Name = "BarSubItemExporty"
        '
        'BarButtonItemPoslatNaFTP
        '
        resources.ApplyResources(Me.BarButtonItemPoslatNaFTP, "BarButtonItemPoslatNaFTP")
        Me.BarButtonItemPoslatNaFTP.Id = 135
        Me.BarButtonItemPoslatNaFTP.Name = "BarButtonItemPoslatNaFTP"
        '
        'BarButtonPohoda
        '
        resources.ApplyResources(Me.BarButtonPohoda, "BarButtonPohoda")
        Me.BarButtonPohoda.Id = 85
        Me.BarButtonPohoda.Name = "BarButtonPohoda"
        '
        'BarButtonCSV
        '
        resources.ApplyResources(Me.BarButtonCSV, "BarButtonCSV")
        Me.BarButtonCSV.Id = 86
        Me.BarButtonCSV.Name = "BarButtonCSV"
        '
        'BarButtonMRP
        '
        resources.ApplyResources(Me.BarButtonMRP, "BarButtonMRP")
        Me.BarButtonMRP.Id = 88
        Me.BarButtonMRP.Name = "BarButtonMRP"
        '
        'BarButtonTXT
        '
        resources.ApplyResources(Me.BarButtonTXT, "BarButtonTXT")
        Me.BarButtonTXT.Id = 87
        Me.BarButtonTXT.Name = "BarButtonTXT"
        '
        'BarButtonTXT2
        '
        resources.ApplyResources(Me.BarButtonTXT2, "BarButtonTXT2")
        Me.BarButtonTXT2.Id = 89
        Me.BarButtonTXT2.Name = "BarButtonTXT2"
        '
        'BarButtonItemEDItxt3
        '
        resources.ApplyResources(Me.BarButtonItemEDItxt3, "BarButtonItemEDItxt3")
        Me.BarButtonItemEDItxt3.Id = 111
        Me.BarButtonItemEDItxt3.Name = "BarButtonItemEDItxt3"
        '
        'BarButtonItemEDItxtDL
        '
        resources.ApplyResources(Me.BarButtonItemEDItxtDL, "BarButtonItemEDItxtDL")
        Me.BarButtonItemEDItxtDL.Id = 112
        Me.BarButtonItemEDItxtDL.Name = "BarButtonItemEDItxtDL"
        '
        'BarButtonItemEdiTxtObi
        '
        resources.ApplyResources(Me.BarButtonItemEdiTxtObi, "BarButtonItemEdiTxtObi")
        Me.BarButtonItemEdiTxtObi.Id = 115
        Me.BarButtonItemEdiTxtObi.Name = "BarButtonItemEdiTxtObi"
        '
        'BarButtonItemEDITXT6
        '
        resources.ApplyResources(Me.BarButtonItemEDITXT6, "BarButtonItemEDITXT6")
        Me.BarButtonItemEDITXT6.Id = 136
        Me.BarButtonItemEDITXT6.Name = "BarButtonItemEDITXT6"
        '
        'BarButtonItemTXT7
        '
        resources.ApplyResources(Me.BarButtonItemTXT7, "BarButtonItemTXT7")
        Me.BarButtonItemTXT7.Id = 137
        Me.BarButtonItemTXT7.Name = "BarButtonItemTXT7"
        '
        'BarButtonItemEdiTXT8
        '
        resources.ApplyResources(Me.BarButtonItemEdiTXT8, "BarButtonItemEdiTXT8")
        Me.BarButtonItemEdiTXT8.Id = 172
        Me.BarButtonItemEdiTXT8.Name = "BarButtonItemEdiTXT8"
        '
        'BarButtonItemEdiTxt9
        '
        resources.ApplyResources(Me.BarButtonItemEdiTxt9, "BarButtonItemEdiTxt9")
        Me.BarButtonItemEdiTxt9.Id = 179
        Me.BarButtonItemEdiTxt9.Name = "BarButtonItemEdiTxt9"
        '
        'BarButtonItemEdiTXT10
        '
        resources.ApplyResources(Me.BarButtonItemEdiTXT10, "BarButtonItemEdiTXT10")
        Me.BarButtonItemEdiTXT10.Id = 186
        Me.BarButtonItemEdiTXT10.Name = "BarButtonItemEdiTXT10"
        '
        'btnExportEdiTxt11SsccKody
        '
        resources.ApplyResources(Me.btnExportEdiTxt11SsccKody, "btnExportEdiTxt11SsccKody")
        Me.btnExportEdiTxt11SsccKody.Id = 192
        Me.btnExportEdiTxt11SsccKody.Name = "btnExportEdiTxt11SsccKody"
        '
        'BarButtonItemEdiCsvGrit
        '
        resources.ApplyResources(Me.BarButtonItemEdiCsvGrit, "BarButtonItemEdiCsvGrit")
        Me.BarButtonItemEdiCsvGrit.Id = 168
        Me.BarButtonItemEdiCsvGrit.Name = "BarButtonItemEdiCsvGrit"
        '
        'BarButtonItemVelux
        '
        resources.ApplyResources(Me.BarButtonItemVelux, "BarButtonItemVelux")
        Me.BarButtonItemVelux.Id = 94
        Me.BarButtonItemVelux.Name = "BarButtonItemVelux"
        '
        'BarButtonItemEsoDobrota
        '
        resources.ApplyResources(Me.BarButtonItemEsoDobrota, "BarButtonItemEsoDobrota")
        Me.BarButtonItemEsoDobrota.Id = 114
        Me.BarButtonItemEsoDobrota.Name = "BarButtonItemEsoDobrota"
        '
        'BarButtonItemExportPohodaDLvp
        '
        resources.ApplyResources(Me.BarButtonItemExportPohodaDLvp, "BarButtonItemExportPohodaDLvp")
        Me.BarButtonItemExportPohodaDLvp.Id = 130
        Me.BarButtonItemExportPohodaDLvp.Name = "BarButtonItemExportPohodaDLvp"
        '
        'BarButtonItemExportPohodaSadzby
        '
        resources.ApplyResources(Me.BarButtonItemExportPohodaSadzby, "BarButtonItemExportPohodaSadzby")
        Me.BarButtonItemExportPohodaSadzby.Id = 134
        Me.BarButtonItemExportPohodaSadzby.Name = "BarButtonItemExportPohodaSadzby"
        '
        'BarSubItemKrosOmega
        '
        resources.ApplyResources(Me.BarSubItemKrosOmega, "BarSubItemKrosOmega")
        Me.BarSubItemKrosOmega.Id = 144
        Me.BarSubItemKrosOmega.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKrosOmegaT00Txt), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKrosOmegaT01Txt)})
        Me.BarSubItemKrosOmega.Name = "BarSubItemKrosOmega"
        '
        'BarButtonItemKrosOmegaT00Txt
        '
        resources.ApplyResources(Me.BarButtonItemKrosOmegaT00Txt, "BarButtonItemKrosOmegaT00Txt")
        Me.BarButtonItemKrosOmegaT00Txt.Id = 145
        Me.BarButtonItemKrosOmegaT00Txt.Name = "BarButtonItemKrosOmegaT00Txt"
        '
        'BarButtonItemKrosOmegaT01Txt
        '
        resources.ApplyResources(Me.BarButtonItemKrosOmegaT01Txt, "BarButtonItemKrosOmegaT01Txt")
        Me.BarButtonItemKrosOmegaT01Txt.Id = 146
        Me.BarButtonItemKrosOmegaT01Txt.Name = "BarButtonItemKrosOmegaT01Txt"
        '
        'BarButtonItemExportCsvAsseco
        '
        resources.ApplyResources(Me.BarButtonItemExportCsvAsseco, "BarButtonItemExportCsvAsseco")
        Me.BarButtonItemExportCsvAsseco.Id = 159
        Me.BarButtonItemExportCsvAsseco.Name = "BarButtonItemExportCsvAsseco"
        '
        'BarButtonItemMoneyS3
        '
        resources.ApplyResources(Me.BarButtonItemMoneyS3, "BarButtonItemMoneyS3")
        Me.BarButtonItemMoneyS3.Id = 174
        Me.BarButtonItemMoneyS3.Name = "BarButtonItemMoneyS3"
        '
        'BarButtonItemExportSzamlakXML
        '
        resources.ApplyResources(Me.BarButtonItemExportSzamlakXML, "BarButtonItemExportSzamlakXML")
        Me.BarButtonItemExportSzamlakXML.Id = 160
        Me.BarButtonItemExportSzamlakXML.Name = "BarButtonItemExportSzamlakXML"
        '
        'BarButtonItemExportXmlBiztalk
        '
        resources.ApplyResources(Me.BarButtonItemExportXmlBiztalk, "BarButtonItemExportXmlBiztalk")
        Me.BarButtonItemExportXmlBiztalk.Id = 166
        Me.BarButtonItemExportXmlBiztalk.Name = "BarButtonItemExportXmlBiztalk"
        '
        'BarButtonItemXmlOberon
        '
        resources.ApplyResources(Me.BarButtonItemXmlOberon, "BarButtonItemXmlOberon")
        Me.BarButtonItemXmlOberon.Id = 173
        Me.BarButtonItemXmlOberon.Name = "BarButtonItemXmlOberon"
        '
        'BarButtonItemExportEcoSun
        '
        resources.ApplyResources(Me.BarButtonItemExportEcoSun, "BarButtonItemExportEcoSun")
        Me.BarButtonItemExportEcoSun.Id = 175
        Me.BarButtonItemExportEcoSun.Name = "BarButtonItemExportEcoSun"
        '
        'BarButtonItemExportXmlOrion
        '
        resources.ApplyResources(Me.BarButtonItemExportXmlOrion, "BarButtonItemExportXmlOrion")
        Me.BarButtonItemExportXmlOrion.Id = 182
        Me.BarButtonItemExportXmlOrion.Name = "BarButtonItemExportXmlOrion"
        '
        'BarButtonItemExportXmlOrionDL
        '
        resources.ApplyResources(Me.BarButtonItemExportXmlOrionDL, "BarButtonItemExportXmlOrionDL")
        Me.BarButtonItemExportXmlOrionDL.Id = 183
        Me.BarButtonItemExportXmlOrionDL.Name = "BarButtonItemExportXmlOrionDL"
        '
        'BarButtonItemExportXnlOrionDLbaliky
        '
        resources.ApplyResources(Me.BarButtonItemExportXnlOrionDLbaliky, "BarButtonItemExportXnlOrionDLbaliky")
        Me.BarButtonItemExportXnlOrionDLbaliky.Id = 187
        Me.BarButtonItemExportXnlOrionDLbaliky.Name = "BarButtonItemExportXnlOrionDLbaliky"
        '
        'BarButtonItemExportXmlIsDOC
        '
        resources.ApplyResources(Me.BarButtonItemExportXmlIsDOC, "BarButtonItemExportXmlIsDOC")
        Me.BarButtonItemExportXmlIsDOC.Id = 185
        Me.BarButtonItemExportXmlIsDOC.Name = "BarButtonItemExportXmlIsDOC"
        '
        'BarButtonItemXmlTalterix
        '
        resources.ApplyResources(Me.BarButtonItemXmlTalterix, "BarButtonItemXmlTalterix")
        Me.BarButtonItemXmlTalterix.Id = 189
        Me.BarButtonItemXmlTalterix.Name = "BarButtonItemXmlTalterix"
        '
        'BarButtonItemImportEcoSun
        '
        resources.ApplyResources(Me.BarButtonItemImportEcoSun, "BarButtonItemImportEcoSun")
        Me.BarButtonItemImportEcoSun.Id = 176
        Me.BarButtonItemImportEcoSun.Name = "BarButtonItemImportEcoSun"
        Me.BarButtonItemImportEcoSun.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemServisOpravaUnique
        '
        resources.ApplyResources(Me.BarButtonItemServisOpravaUnique, "BarButtonItemServisOpravaUnique")
        Me.BarButtonItemServisOpravaUnique.Id = 90
        Me.BarButtonItemServisOpravaUnique.Name = "BarButtonItemServisOpravaUnique"
        '
        'BarSubItemSPS
        '
        resources.ApplyResources(Me.BarSubItemSPS, "BarSubItemSPS")
        Me.BarSubItemSPS.Id = 91
        Me.BarSubItemSPS.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPocetBalikovSPS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovanieSPS)})
        Me.BarSubItemSPS.Name = "BarSubItemSPS"
        '
        'BarButtonItemPocetBalikovSPS
        '
        resources.ApplyResources(Me.BarButtonItemPocetBalikovSPS, "BarButtonItemPocetBalikovSPS")
        Me.BarButtonItemPocetBalikovSPS.Id = 92
        Me.BarButtonItemPocetBalikovSPS.Name = "BarButtonItemPocetBalikovSPS"
        '
        'BarButtonItemGenerovanieSPS
        '
        resources.ApplyResources(Me.BarButtonItemGenerovanieSPS, "BarButtonItemGenerovanieSPS")
        Me.BarButtonItemGenerovanieSPS.Id = 93
        Me.BarButtonItemGenerovanieSPS.Name = "BarButtonItemGenerovanieSPS"
        '
        'BarButtonItemSPS_GenerovanieXML
        '
        resources.ApplyResources(Me.BarButtonItemSPS_GenerovanieXML, "BarButtonItemSPS_GenerovanieXML")
        Me.BarButtonItemSPS_GenerovanieXML.Id = 116
        Me.BarButtonItemSPS_GenerovanieXML.Name = "BarButtonItemSPS_GenerovanieXML"
        '
        'BarButtonItemTerminalEan
        '
        resources.ApplyResources(Me.BarButtonItemTerminalEan, "BarButtonItemTerminalEan")
        Me.BarButtonItemTerminalEan.Id = 95
        Me.BarButtonItemTerminalEan.Name = "BarButtonItemTerminalEan"
        '
        'BarButtonItemFVaPrilohy
        '
        resources.ApplyResources(Me.BarButtonItemFVaPrilohy, "BarButtonItemFVaPrilohy")
        Me.BarButtonItemFVaPrilohy.Id = 96
        Me.BarButtonItemFVaPrilohy.Name = "BarButtonItemFVaPrilohy"
        '
        'BarSubItemDPD
        '
        resources.ApplyResources(Me.BarSubItemDPD, "BarSubItemDPD")
        Me.BarSubItemDPD.Id = 98
        Me.BarSubItemDPD.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPocetBalikovDPD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovanieDPD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNacitanieStavuBalikov)})
        Me.BarSubItemDPD.Name = "BarSubItemDPD"
        '
        'BarButtonItemPocetBalikovDPD
        '
        resources.ApplyResources(Me.BarButtonItemPocetBalikovDPD, "BarButtonItemPocetBalikovDPD")
        Me.BarButtonItemPocetBalikovDPD.Id = 99
        Me.BarButtonItemPocetBalikovDPD.Name = "BarButtonItemPocetBalikovDPD"
        '
        'BarButtonItemGenerovanieDPD
        '
        resources.ApplyResources(Me.BarButtonItemGenerovanieDPD, "BarButtonItemGenerovanieDPD")
        Me.BarButtonItemGenerovanieDPD.Id = 100
        Me.BarButtonItemGenerovanieDPD.Name = "BarButtonItemGenerovanieDPD"
        '
        'BarButtonItemNacitanieStavuBalikov
        '
        resources.ApplyResources(Me.BarButtonItemNacitanieStavuBalikov, "BarButtonItemNacitanieStavuBalikov")
        Me.BarButtonItemNacitanieStavuBalikov.Id = 133
        Me.BarButtonItemNacitanieStavuBalikov.Name = "BarButtonItemNacitanieStavuBalikov"
        '
        'BarButtonItemDPD_GenerovanieXML
        '
        resources.ApplyResources(Me.BarButtonItemDPD_GenerovanieXML, "BarButtonItemDPD_GenerovanieXML")
        Me.BarButtonItemDPD_GenerovanieXML.Id = 117
        Me.BarButtonItemDPD_GenerovanieXML.Name = "BarButtonItemDPD_GenerovanieXML"
        '
        'BarButtonItemSDS
        '
        resources.ApplyResources(Me.BarButtonItemSDS, "BarButtonItemSDS")
        Me.BarButtonItemSDS.Id = 101
        Me.BarButtonItemSDS.Name = "BarButtonItemSDS"
        '
        'BarSubItemSDS
        '
        resources.ApplyResources(Me.BarSubItemSDS, "BarSubItemSDS")
        Me.BarSubItemSDS.Id = 102
        Me.BarSubItemSDS.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSDSgenerovanieCSV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSDS_GenerovanieXML), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSDSpocetBalikov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSdsObjednavkaPrepravyAPI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSdsNacitanieStavuBalikovAPI)})
        Me.BarSubItemSDS.Name = "BarSubItemSDS"
        '
        'BarButtonItemSDSgenerovanieCSV
        '
        resources.ApplyResources(Me.BarButtonItemSDSgenerovanieCSV, "BarButtonItemSDSgenerovanieCSV")
        Me.BarButtonItemSDSgenerovanieCSV.Id = 104
        Me.BarButtonItemSDSgenerovanieCSV.Name = "BarButtonItemSDSgenerovanieCSV"
        Me.BarButtonItemSDSgenerovanieCSV.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemSDS_GenerovanieXML
        '
        resources.ApplyResources(Me.BarButtonItemSDS_GenerovanieXML, "BarButtonItemSDS_GenerovanieXML")
        Me.BarButtonItemSDS_GenerovanieXML.Id = 105
        Me.BarButtonItemSDS_GenerovanieXML.Name = "BarButtonItemSDS_GenerovanieXML"
        '
        'BarButtonItemSDSpocetBalikov
        '
        resources.ApplyResources(Me.BarButtonItemSDSpocetBalikov, "BarButtonItemSDSpocetBalikov")
        Me.BarButtonItemSDSpocetBalikov.Id = 103
        Me.BarButtonItemSDSpocetBalikov.Name = "BarButtonItemSDSpocetBalikov"
        '
        'BarButtonItemSdsObjednavkaPrepravyAPI
        '
        resources.ApplyResources(Me.BarButtonItemSdsObjednavkaPrepravyAPI, "BarButtonItemSdsObjednavkaPrepravyAPI")
        Me.BarButtonItemSdsObjednavkaPrepravyAPI.Id = 147
        Me.BarButtonItemSdsObjednavkaPrepravyAPI.Name = "BarButtonItemSdsObjednavkaPrepravyAPI"
        '
        'BarButtonItemSdsNacitanieStavuBalikovAPI
        '
        resources.ApplyResources(Me.BarButtonItemSdsNacitanieStavuBalikovAPI, "BarButtonItemSdsNacitanieStavuBalikovAPI")
        Me.BarButtonItemSdsNacitanieStavuBalikovAPI.Id = 148
        Me.BarButtonItemSdsNacitanieStavuBalikovAPI.Name = "BarButtonItemSdsNacitanieStavuBalikovAPI"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 106
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarSubItem123kurier
        '
        resources.ApplyResources(Me.BarSubItem123kurier, "BarSubItem123kurier")
        Me.BarSubItem123kurier.Id = 107
        Me.BarSubItem123kurier.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem123PocetBalikov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovanie123), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem123sumar)})
        Me.BarSubItem123kurier.Name = "BarSubItem123kurier"
        '
        'BarButtonItem123PocetBalikov
        '
        resources.ApplyResources(Me.BarButtonItem123PocetBalikov, "BarButtonItem123PocetBalikov")
        Me.BarButtonItem123PocetBalikov.Id = 108
        Me.BarButtonItem123PocetBalikov.Name = "BarButtonItem123PocetBalikov"
        '
        'BarButtonItemGenerovanie123
        '
        resources.ApplyResources(Me.BarButtonItemGenerovanie123, "BarButtonItemGenerovanie123")
        Me.BarButtonItemGenerovanie123.Id = 109
        Me.BarButtonItemGenerovanie123.Name = "BarButtonItemGenerovanie123"
        '
        'BarButtonItem123sumar
        '
        resources.ApplyResources(Me.BarButtonItem123sumar, "BarButtonItem123sumar")
        Me.BarButtonItem123sumar.Id = 110
        Me.BarButtonItem123sumar.Name = "BarButtonItem123sumar"
        '
        'BarButtonItem123kurier_GenerovanieXML
        '
        resources.ApplyResources(Me.BarButtonItem123kurier_GenerovanieXML, "BarButtonItem123kurier_GenerovanieXML")
        Me.BarButtonItem123kurier_GenerovanieXML.Id = 118
        Me.BarButtonItem123kurier_GenerovanieXML.Name = "BarButtonItem123kurier_GenerovanieXML"
        '
        'BarButtonItemVyraditZoSkladu
        '
        resources.ApplyResources(Me.BarButtonItemVyraditZoSkladu, "BarButtonItemVyraditZoSkladu")
        Me.BarButtonItemVyraditZoSkladu.Id = 113
        Me.BarButtonItemVyraditZoSkladu.Name = "BarButtonItemVyraditZoSkladu"
        '
        'BarButtonItem2
        '
        resources.ApplyResources(Me.BarButtonItem2, "BarButtonItem2")
        Me.BarButtonItem2.Id = 119
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        resources.ApplyResources(Me.BarButtonItem3, "BarButtonItem3")
        Me.BarButtonItem3.Id = 120
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarSubItem123kurierCZ
        '
        resources.ApplyResources(Me.BarSubItem123kurierCZ, "BarSubItem123kurierCZ")
        Me.BarSubItem123kurierCZ.Id = 124
        Me.BarSubItem123kurierCZ.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem123PocetBalikovCZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemGenerovanie123CZ), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem123sumarCZ)})
        Me.BarSubItem123kurierCZ.Name = "BarSubItem123kurierCZ"
        '
        'BarButtonItem123PocetBalikovCZ
        '
        resources.ApplyResources(Me.BarButtonItem123PocetBalikovCZ, "BarButtonItem123PocetBalikovCZ")
        Me.BarButtonItem123PocetBalikovCZ.Id = 125
        Me.BarButtonItem123PocetBalikovCZ.Name = "BarButtonItem123PocetBalikovCZ"
        '
        'BarButtonItemGenerovanie123CZ
        '
        resources.ApplyResources(Me.BarButtonItemGenerovanie123CZ, "BarButtonItemGenerovanie123CZ")
        Me.BarButtonItemGenerovanie123CZ.Id = 128
        Me.BarButtonItemGenerovanie123CZ.Name = "BarButtonItemGenerovanie123CZ"
        '
        'BarButtonItem123sumarCZ
        '
        resources.ApplyResources(Me.BarButtonItem123sumarCZ, "BarButtonItem123sumarCZ")
        Me.BarButtonItem123sumarCZ.Id = 129
        Me.BarButtonItem123sumarCZ.Name = "BarButtonItem123sumarCZ"
        '
        'BarButtonItemVytvoritFANaPelvinoCZ
        '
        resources.ApplyResources(Me.BarButtonItemVytvoritFANaPelvinoCZ, "BarButtonItemVytvoritFANaPelvinoCZ")
        Me.BarButtonItemVytvoritFANaPelvinoCZ.Id = 131
        Me.BarButtonItemVytvoritFANaPelvinoCZ.Name = "BarButtonItemVytvoritFANaPelvinoCZ"
        '
        'BarButtonItemZmenaDatumovNaType202
        '
        resources.ApplyResources(Me.BarButtonItemZmenaDatumovNaType202, "BarButtonItemZmenaDatumovNaType202")
        Me.BarButtonItemZmenaDatumovNaType202.Id = 132
        Me.BarButtonItemZmenaDatumovNaType202.Name = "BarButtonItemZmenaDatumovNaType202"
        '
        'BarButtonItem4
        '
        resources.ApplyResources(Me.BarButtonItem4, "BarButtonItem4")
        Me.BarButtonItem4.Id = 138
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarSubItemPacketa
        '
        resources.ApplyResources(Me.BarSubItemPacketa, "BarSubItemPacketa")
        Me.BarSubItemPacketa.Id = 139
        Me.BarSubItemPacketa.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPocetBalikovPacketa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemObjednavkaPrepravyPacketa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNacitanieStavuBalikovPacketa)})
        Me.BarSubItemPacketa.Name = "BarSubItemPacketa"
        '
        'BarButtonItemPocetBalikovPacketa
        '
        resources.ApplyResources(Me.BarButtonItemPocetBalikovPacketa, "BarButtonItemPocetBalikovPacketa")
        Me.BarButtonItemPocetBalikovPacketa.Id = 140
        Me.BarButtonItemPocetBalikovPacketa.Name = "BarButtonItemPocetBalikovPacketa"
        '
        'BarButtonItemObjednavkaPrepravyPacketa
        '
        resources.ApplyResources(Me.BarButtonItemObjednavkaPrepravyPacketa, "BarButtonItemObjednavkaPrepravyPacketa")
        Me.BarButtonItemObjednavkaPrepravyPacketa.Id = 141
        Me.BarButtonItemObjednavkaPrepravyPacketa.Name = "BarButtonItemObjednavkaPrepravyPacketa"
        '
        'BarButtonItemNacitanieStavuBalikovPacketa
        '
        resources.ApplyResources(Me.BarButtonItemNacitanieStavuBalikovPacketa, "BarButtonItemNacitanieStavuBalikovPacketa")
        Me.BarButtonItemNacitanieStavuBalikovPacketa.Id = 142
        Me.BarButtonItemNacitanieStavuBalikovPacketa.Name = "BarButtonItemNacitanieStavuBalikovPacketa"
        '
        'BarButtonItemKontrolaDL
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaDL, "BarButtonItemKontrolaDL")
        Me.BarButtonItemKontrolaDL.Id = 143
        Me.BarButtonItemKontrolaDL.Name = "BarButtonItemKontrolaDL"
        '
        'BarButtonItemExpeduj
        '
        resources.ApplyResources(Me.BarButtonItemExpeduj, "BarButtonItemExpeduj")
        Me.BarButtonItemExpeduj.Id = 149
        Me.BarButtonItemExpeduj.Name = "BarButtonItemExpeduj"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'BarButtonItemGenerovatFA
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatFA, "BarButtonItemGenerovatFA")
        Me.BarButtonItemGenerovatFA.Id = 151
        Me.BarButtonItemGenerovatFA.Name = "BarButtonItemGenerovatFA"
        '
        'BarButtonItemZrusitPrepravu
        '
        resources.ApplyResources(Me.BarButtonItemZrusitPrepravu, "BarButtonItemZrusitPrepravu")
        Me.BarButtonItemZrusitPrepravu.Id = 152
        Me.BarButtonItemZrusitPrepravu.Name = "BarButtonItemZrusitPrepravu"
        '
        'BarButtonItemHromadneOdoslanie
        '
        resources.ApplyResources(Me.BarButtonItemHromadneOdoslanie, "BarButtonItemHromadneOdoslanie")
        Me.BarButtonItemHromadneOdoslanie.Id = 153
        Me.BarButtonItemHromadneOdoslanie.Name = "BarButtonItemHromadneOdoslanie"
        '
        'BarButtonItemExpediciaMail
        '
        resources.ApplyResources(Me.BarButtonItemExpediciaMail, "BarButtonItemExpediciaMail")
        Me.BarButtonItemExpediciaMail.Id = 154
        Me.BarButtonItemExpediciaMail.Name = "BarButtonItemExpediciaMail"
        '
        'BarHeaderItem2
        '
        resources.ApplyResources(Me.BarHeaderItem2, "BarHeaderItem2")
        Me.BarHeaderItem2.Id = 155
        Me.BarHeaderItem2.Name = "BarHeaderItem2"
        '
        'BarButtonItemPriraditNotifikaciaID
        '
        resources.ApplyResources(Me.BarButtonItemPriraditNotifikaciaID, "BarButtonItemPriraditNotifikaciaID")
        Me.BarButtonItemPriraditNotifikaciaID.Id = 156
        Me.BarButtonItemPriraditNotifikaciaID.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItemPriraditNotifikaciaID.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItemPriraditNotifikaciaID.Name = "BarButtonItemPriraditNotifikaciaID"
        '
        'BarButtonItemGenerovatPDF_DL
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatPDF_DL, "BarButtonItemGenerovatPDF_DL")
        Me.BarButtonItemGenerovatPDF_DL.Id = 157
        Me.BarButtonItemGenerovatPDF_DL.Name = "BarButtonItemGenerovatPDF_DL"
        '
        'BarButtonItemGenerovatPDF_DL_PrinoRel
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatPDF_DL_PrinoRel, "BarButtonItemGenerovatPDF_DL_PrinoRel")
        Me.BarButtonItemGenerovatPDF_DL_PrinoRel.Id = 158
        Me.BarButtonItemGenerovatPDF_DL_PrinoRel.Name = "BarButtonItemGenerovatPDF_DL_PrinoRel"
        '
        'BarSubItemCalririo
        '
        resources.ApplyResources(Me.BarSubItemCalririo, "BarSubItemCalririo")
        Me.BarSubItemCalririo.Id = 161
        Me.BarSubItemCalririo.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPocetBalikovDPD), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCalririoAPI), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCalririoBaliky), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemCalririoOdstranenie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUlozStitok)})
        Me.BarSubItemCalririo.Name = "BarSubItemCalririo"
        '
        'BarButtonItemCalririoAPI
        '
        resources.ApplyResources(Me.BarButtonItemCalririoAPI, "BarButtonItemCalririoAPI")
        Me.BarButtonItemCalririoAPI.Id = 162
        Me.BarButtonItemCalririoAPI.Name = "BarButtonItemCalririoAPI"
        '
        'BarButtonItemCalririoBaliky
        '
        resources.ApplyResources(Me.BarButtonItemCalririoBaliky, "BarButtonItemCalririoBaliky")
        Me.BarButtonItemCalririoBaliky.Id = 163
        Me.BarButtonItemCalririoBaliky.Name = "BarButtonItemCalririoBaliky"
        '
        'BarButtonItemCalririoOdstranenie
        '
        resources.ApplyResources(Me.BarButtonItemCalririoOdstranenie, "BarButtonItemCalririoOdstranenie")
        Me.BarButtonItemCalririoOdstranenie.Id = 164
        Me.BarButtonItemCalririoOdstranenie.Name = "BarButtonItemCalririoOdstranenie"
        '
        'BarButtonItemUlozStitok
        '
        resources.ApplyResources(Me.BarButtonItemUlozStitok, "BarButtonItemUlozStitok")
        Me.BarButtonItemUlozStitok.Id = 165
        Me.BarButtonItemUlozStitok.Name = "BarButtonItemUlozStitok"
        '
        'BarButtonItem5
        '
        resources.ApplyResources(Me.BarButtonItem5, "BarButtonItem5")
        Me.BarButtonItem5.Id = 171
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItemStornoMinRok
        '
        resources.ApplyResources(Me.BarButtonItemStornoMinRok, "BarButtonItemStornoMinRok")
        Me.BarButtonItemStornoMinRok.Id = 167
        Me.BarButtonItemStornoMinRok.Name = "BarButtonItemStornoMinRok"
        '
        'BarButtonItemGenerovatKorekciuVyroby
        '
        resources.ApplyResources(Me.BarButtonItemGenerovatKorekciuVyroby, "BarButtonItemGenerovatKorekciuVyroby")
        Me.BarButtonItemGenerovatKorekciuVyroby.Id = 169
        Me.BarButtonItemGenerovatKorekciuVyroby.ImageOptions.Image = My.Resources.Resources.listnumbers_16x16
        Me.BarButtonItemGenerovatKorekciuVyroby.Name = "BarButtonItemGenerovatKorekciuVyroby"
        '
        'BarButtonItemZrusitKorekciuVyroby
        '
        resources.ApplyResources(Me.BarButtonItemZrusitKorekciuVyroby, "BarButtonItemZrusitKorekciuVyroby")
        Me.BarButtonItemZrusitKorekciuVyroby.Id = 170
        Me.BarButtonItemZrusitKorekciuVyroby.ImageOptions.Image = My.Resources.Resources.listnumbers_16x16
        Me.BarButtonItemZrusitKorekciuVyroby.Name = "BarButtonItemZrusitKorekciuVyroby"
        '
        'BarSubItemImporty
        '
        resources.ApplyResources(Me.BarSubItemImporty, "BarSubItemImporty")
        Me.BarSubItemImporty.Id = 177
        Me.BarSubItemImporty.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportEcoSun), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportPelmevexFV), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportVelvafen)})
        Me.BarSubItemImporty.Name = "BarSubItemImporty"
        '
        'BarButtonItemImportPelmevexFV
        '
        resources.ApplyResources(Me.BarButtonItemImportPelmevexFV, "BarButtonItemImportPelmevexFV")
        Me.BarButtonItemImportPelmevexFV.Id = 178
        Me.BarButtonItemImportPelmevexFV.Name = "BarButtonItemImportPelmevexFV"
        '
        'BarButtonItemImportVelvafen
        '
        resources.ApplyResources(Me.BarButtonItemImportVelvafen, "BarButtonItemImportVelvafen")
        Me.BarButtonItemImportVelvafen.Id = 188
        Me.BarButtonItemImportVelvafen.Name = "BarButtonItemImportVelvafen"
        '
        'BarButtonItemZaskladnenie
        '
        resources.ApplyResources(Me.BarButtonItemZaskladnenie, "BarButtonItemZaskladnenie")
        Me.BarButtonItemZaskladnenie.Id = 180
        Me.BarButtonItemZaskladnenie.Name = "BarButtonItemZaskladnenie"
        '
        'BarButtonItemZobrazitSchvalovanie
        '
        resources.ApplyResources(Me.BarButtonItemZobrazitSchvalovanie, "BarButtonItemZobrazitSchvalovanie")
        Me.BarButtonItemZobrazitSchvalovanie.Id = 181
        Me.BarButtonItemZobrazitSchvalovanie.Name = "BarButtonItemZobrazitSchvalovanie"
        '
        'BarButtonItemDodakCezFiskal
        '
        resources.ApplyResources(Me.BarButtonItemDodakCezFiskal, "BarButtonItemDodakCezFiskal")
        Me.BarButtonItemDodakCezFiskal.Id = 184
        Me.BarButtonItemDodakCezFiskal.Name = "BarButtonItemDodakCezFiskal"
        '
        'BarButtonItemPriradenieSSCCNaDL
        '
        resources.ApplyResources(Me.BarButtonItemPriradenieSSCCNaDL, "BarButtonItemPriradenieSSCCNaDL")
        Me.BarButtonItemPriradenieSSCCNaDL.Id = 190
        Me.BarButtonItemPriradenieSSCCNaDL.Name = "BarButtonItemPriradenieSSCCNaDL"
        '
        'BarVyberDL
        '
        Me.BarVyberDL.BarName = "Custom 6"
        Me.BarVyberDL.DockCol = 0
        Me.BarVyberDL.DockRow = 2
        Me.BarVyberDL.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarVyberDL.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemVsetkyDL)})
        resources.ApplyResources(Me.BarVyberDL, "BarVyberDL")
        Me.BarVyberDL.Visible = False
        '
        'BarEditItemVsetkyDL
        '
        resources.ApplyResources(Me.BarEditItemVsetkyDL, "BarEditItemVsetkyDL")
        Me.BarEditItemVsetkyDL.Edit = Me.RepositoryItemCheckEdit1
        Me.BarEditItemVsetkyDL.Id = 193
        Me.BarEditItemVsetkyDL.Name = "BarEditItemVsetkyDL"
        Me.BarEditItemVsetkyDL.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'RepositoryItemCheckEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCheckEdit1, "RepositoryItemCheckEdit1")
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'BarButtonItemZaslanieFakturPDF
        '
        resources.ApplyResources(Me.BarButtonItemZaslanieFakturPDF, "BarButtonItemZaslanieFakturPDF")
        Me.BarButtonItemZaslanieFakturPDF.Id = 196
        Me.BarButtonItemZaslanieFakturPDF.Name = "BarButtonItemZaslanieFakturPDF"
        '
        'uPanelGridVyberDL
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridVyberDL"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
