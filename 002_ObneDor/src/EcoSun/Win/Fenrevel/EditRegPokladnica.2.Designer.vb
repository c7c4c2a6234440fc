Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditRegPokladnica
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub InitializeComponentPart2()
        Me.BLabelDKP.Size = New System.Drawing.Size(113, 20)
        Me.BLabelDKP.TabIndex = 73
        Me.BLabelDKP.Text = "DKP:"
        Me.BLabelDKP.Visible = False
        Me.BMemoEditLog.EditValue = "Log:"
        Me.BMemoEditLog.Location = New System.Drawing.Point(13, 403)
        Me.BMemoEditLog.MenuManager = Me.BarManagerEdit
        Me.BMemoEditLog.Name = "BMemoEditLog"
        Me.BMemoEditLog.NoUpAndDown = False
        Me.BMemoEditLog.Size = New System.Drawing.Size(653, 105)
        Me.BMemoEditLog.StyleController = Me.BLayoutControl1
        Me.BMemoEditLog.TabIndex = 75
        '
        'UPanelGridRpKarta1
        '
        Me.UPanelGridRpKarta1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRpKarta1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRpKarta1.ChangeColumnsDict = Nothing
        Me.UPanelGridRpKarta1.DataObjectType = Nothing
        Me.UPanelGridRpKarta1.DataSource = Nothing
        Me.UPanelGridRpKarta1.DataTypeCollection = Nothing
        Me.UPanelGridRpKarta1.DC_Postfix = ""
        Me.UPanelGridRpKarta1.ExportImport = False
        Me.UPanelGridRpKarta1.filteringUIContext = Nothing
        Me.UPanelGridRpKarta1.FormatColumnsDict = Nothing
        Me.UPanelGridRpKarta1.GridID = Nothing
        Me.UPanelGridRpKarta1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridRpKarta1.IsLinqDatasource = False
        Me.UPanelGridRpKarta1.jePrezeraciMod = False
        Me.UPanelGridRpKarta1.KontrolovatChybneSumare = False
        Me.UPanelGridRpKarta1.LinqIFSource = Nothing
        Me.UPanelGridRpKarta1.Location = New System.Drawing.Point(13, 36)
        Me.UPanelGridRpKarta1.Margin = New System.Windows.Forms.Padding(4)
        Me.UPanelGridRpKarta1.MaSumary = False
        Me.UPanelGridRpKarta1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRpKarta1.Name = "UPanelGridRpKarta1"
        Me.UPanelGridRpKarta1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRpKarta1.NechcemNacitavatPohlady = False
        Me.UPanelGridRpKarta1.NechcemSpravuFiltrov = False
        Me.UPanelGridRpKarta1.NedavatMesiacDoTextu = False
        Me.UPanelGridRpKarta1.NotSaveRestore = False
        Me.UPanelGridRpKarta1.oAplikaciaData = Nothing
        Me.UPanelGridRpKarta1.oAplikaciaWin = Nothing
        Me.UPanelGridRpKarta1.ObdobiePanelu = Nothing
        Me.UPanelGridRpKarta1.Oid = ""
        Me.UPanelGridRpKarta1.oStlpceHelper = Nothing
        Me.UPanelGridRpKarta1.ParentPanel = Nothing
        Me.UPanelGridRpKarta1.PivotForm = Nothing
        Me.UPanelGridRpKarta1.PomObjectType = Nothing
        Me.UPanelGridRpKarta1.PovolDragDropNaPaneli = False
        Me.UPanelGridRpKarta1.PriamaTlac = False
        Me.UPanelGridRpKarta1.QuickSearchEnabled = False
        Me.UPanelGridRpKarta1.RiadkovaEditacia = False
        Me.UPanelGridRpKarta1.RokVisible = False
        Me.UPanelGridRpKarta1.SchovavatTooBar = False
        Me.UPanelGridRpKarta1.SchovavatZalozku = False
        Me.UPanelGridRpKarta1.Size = New System.Drawing.Size(653, 347)
        Me.UPanelGridRpKarta1.SpravcaRozlozeni = Nothing
        Me.UPanelGridRpKarta1.StlpcePostFix = Nothing
        Me.UPanelGridRpKarta1.StlpcePostFixPivot = Nothing
        Me.UPanelGridRpKarta1.TabIndex = 4
        Me.UPanelGridRpKarta1.Uow = Nothing
        Me.UPanelGridRpKarta1.UseQuickSearch = True
        Me.UPanelGridRpKarta1.ZakazKopia = False
        Me.UPanelGridRpKarta1.ZobrazitBarNadpis = False
        '
        'UPanelGridRpPolozky1
        '
        Me.UPanelGridRpPolozky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRpPolozky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRpPolozky1.ChangeColumnsDict = Nothing
        Me.UPanelGridRpPolozky1.DataObjectType = Nothing
        Me.UPanelGridRpPolozky1.DataSource = Nothing
        Me.UPanelGridRpPolozky1.DataTypeCollection = Nothing
        Me.UPanelGridRpPolozky1.DC_Postfix = ""
        Me.UPanelGridRpPolozky1.ExportImport = False
        Me.UPanelGridRpPolozky1.filteringUIContext = Nothing
        Me.UPanelGridRpPolozky1.FormatColumnsDict = Nothing
        Me.UPanelGridRpPolozky1.GridID = Nothing
        Me.UPanelGridRpPolozky1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridRpPolozky1.IsLinqDatasource = False
        Me.UPanelGridRpPolozky1.jePrezeraciMod = False
        Me.UPanelGridRpPolozky1.KontrolovatChybneSumare = False
        Me.UPanelGridRpPolozky1.LinqIFSource = Nothing
        Me.UPanelGridRpPolozky1.Location = New System.Drawing.Point(8, 31)
        Me.UPanelGridRpPolozky1.Margin = New System.Windows.Forms.Padding(4)
        Me.UPanelGridRpPolozky1.MaSumary = False
        Me.UPanelGridRpPolozky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRpPolozky1.Name = "UPanelGridRpPolozky1"
        Me.UPanelGridRpPolozky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRpPolozky1.NechcemNacitavatPohlady = False
        Me.UPanelGridRpPolozky1.NechcemSpravuFiltrov = False
        Me.UPanelGridRpPolozky1.NedavatMesiacDoTextu = False
        Me.UPanelGridRpPolozky1.NotSaveRestore = False
        Me.UPanelGridRpPolozky1.oAplikaciaData = Nothing
        Me.UPanelGridRpPolozky1.oAplikaciaWin = Nothing
        Me.UPanelGridRpPolozky1.ObdobiePanelu = Nothing
        Me.UPanelGridRpPolozky1.Oid = ""
        Me.UPanelGridRpPolozky1.oStlpceHelper = Nothing
        Me.UPanelGridRpPolozky1.ParentPanel = Nothing
        Me.UPanelGridRpPolozky1.PivotForm = Nothing
        Me.UPanelGridRpPolozky1.PomObjectType = Nothing
        Me.UPanelGridRpPolozky1.PovolDragDropNaPaneli = False
        Me.UPanelGridRpPolozky1.PriamaTlac = False
        Me.UPanelGridRpPolozky1.QuickSearchEnabled = False
        Me.UPanelGridRpPolozky1.RiadkovaEditacia = False
        Me.UPanelGridRpPolozky1.RokVisible = False
        Me.UPanelGridRpPolozky1.SchovavatTooBar = False
        Me.UPanelGridRpPolozky1.SchovavatZalozku = False
        Me.UPanelGridRpPolozky1.Size = New System.Drawing.Size(663, 482)
        Me.UPanelGridRpPolozky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridRpPolozky1.StlpcePostFix = Nothing
        Me.UPanelGridRpPolozky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridRpPolozky1.TabIndex = 72
        Me.UPanelGridRpPolozky1.Uow = Nothing
        Me.UPanelGridRpPolozky1.UseQuickSearch = True
        Me.UPanelGridRpPolozky1.ZakazKopia = False
        Me.UPanelGridRpPolozky1.ZobrazitBarNadpis = True
        '
        'BLookUpEditXnoTypDokladu
        '
        Me.BLookUpEditXnoTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditXnoTypDokladu.DetailMember = Nothing
        Me.BLookUpEditXnoTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditXnoTypDokladu.EnterIndex = 0
        Me.BLookUpEditXnoTypDokladu.EnterStop = False
        Me.BLookUpEditXnoTypDokladu.Funkcie = Nothing
        Me.BLookUpEditXnoTypDokladu.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTypDokladu.Location = New System.Drawing.Point(141, 254)
        Me.BLookUpEditXnoTypDokladu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTypDokladu.Name = "BLookUpEditXnoTypDokladu"
        Me.BLookUpEditXnoTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTypDokladu.NoUpAndDown = True
        Me.BLookUpEditXnoTypDokladu.ParentObject = Nothing
        Me.BLookUpEditXnoTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.BLookUpEditXnoTypDokladu.Properties.NullText = "-"
        Me.BLookUpEditXnoTypDokladu.Size = New System.Drawing.Size(228, 20)
        Me.BLookUpEditXnoTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTypDokladu.TabIndex = 71
        Me.BLookUpEditXnoTypDokladu.VypniEditTlacitka = True
        Me.BLookUpEditXnoTypDokladu.VypniGridTlacitko = False
        Me.BLookUpEditXnoTypDokladu.VypniNovy = False
        Me.BLookUpEditXnoTypDokladu.VypniTriBodkyTlacitka = True
        '
        'BCheckEditZmenaCeny
        '
        Me.BCheckEditZmenaCeny.EnterIndex = 0
        Me.BCheckEditZmenaCeny.EnterStop = False
        Me.BCheckEditZmenaCeny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZmenaCeny.Location = New System.Drawing.Point(144, 302)
        Me.BCheckEditZmenaCeny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZmenaCeny.Name = "BCheckEditZmenaCeny"
        Me.BCheckEditZmenaCeny.Properties.Caption = "Povoliť zmenu ceny na RP"
        Me.BCheckEditZmenaCeny.Size = New System.Drawing.Size(222, 20)
        Me.BCheckEditZmenaCeny.StyleController = Me.BLayoutControl1
        Me.BCheckEditZmenaCeny.TabIndex = 67
        '
        'UPanelGridSkupiny
        '
        Me.UPanelGridSkupiny.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridSkupiny.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridSkupiny.ChangeColumnsDict = Nothing
        Me.UPanelGridSkupiny.DataObjectType = Nothing
        Me.UPanelGridSkupiny.DataSource = Nothing
        Me.UPanelGridSkupiny.DataTypeCollection = Nothing
        Me.UPanelGridSkupiny.DC_Postfix = ""
        Me.UPanelGridSkupiny.ExportImport = False
        Me.UPanelGridSkupiny.filteringUIContext = Nothing
        Me.UPanelGridSkupiny.FormatColumnsDict = Nothing
        Me.UPanelGridSkupiny.GridID = Nothing
        Me.UPanelGridSkupiny.GridStatusBar = CType(0, Byte)
        Me.UPanelGridSkupiny.IsLinqDatasource = False
        Me.UPanelGridSkupiny.jePrezeraciMod = False
        Me.UPanelGridSkupiny.KontrolovatChybneSumare = False
        Me.UPanelGridSkupiny.LinqIFSource = Nothing
        Me.UPanelGridSkupiny.Location = New System.Drawing.Point(8, 275)
        Me.UPanelGridSkupiny.Margin = New System.Windows.Forms.Padding(4)
        Me.UPanelGridSkupiny.MaSumary = False
        Me.UPanelGridSkupiny.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridSkupiny.Name = "UPanelGridSkupiny"
        Me.UPanelGridSkupiny.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridSkupiny.NechcemNacitavatPohlady = False
        Me.UPanelGridSkupiny.NechcemSpravuFiltrov = False
        Me.UPanelGridSkupiny.NedavatMesiacDoTextu = False
        Me.UPanelGridSkupiny.NotSaveRestore = False
        Me.UPanelGridSkupiny.oAplikaciaData = Nothing
        Me.UPanelGridSkupiny.oAplikaciaWin = Nothing
        Me.UPanelGridSkupiny.ObdobiePanelu = Nothing
        Me.UPanelGridSkupiny.Oid = ""
        Me.UPanelGridSkupiny.oStlpceHelper = Nothing
        Me.UPanelGridSkupiny.ParentPanel = Nothing
        Me.UPanelGridSkupiny.PivotForm = Nothing
        Me.UPanelGridSkupiny.PomObjectType = Nothing
        Me.UPanelGridSkupiny.PovolDragDropNaPaneli = False
        Me.UPanelGridSkupiny.PriamaTlac = False
        Me.UPanelGridSkupiny.QuickSearchEnabled = False
        Me.UPanelGridSkupiny.RiadkovaEditacia = False
        Me.UPanelGridSkupiny.RokVisible = False
        Me.UPanelGridSkupiny.SchovavatTooBar = False
        Me.UPanelGridSkupiny.SchovavatZalozku = False
        Me.UPanelGridSkupiny.Size = New System.Drawing.Size(663, 238)
        Me.UPanelGridSkupiny.SpravcaRozlozeni = Nothing
        Me.UPanelGridSkupiny.StlpcePostFix = Nothing
        Me.UPanelGridSkupiny.StlpcePostFixPivot = Nothing
        Me.UPanelGridSkupiny.TabIndex = 65
        Me.UPanelGridSkupiny.Uow = Nothing
        Me.UPanelGridSkupiny.UseQuickSearch = True
        Me.UPanelGridSkupiny.ZakazKopia = False
        Me.UPanelGridSkupiny.ZobrazitBarNadpis = True
        '
        'UPanelGridDepartmenty
        '
        Me.UPanelGridDepartmenty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDepartmenty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDepartmenty.ChangeColumnsDict = Nothing
        Me.UPanelGridDepartmenty.DataObjectType = Nothing
        Me.UPanelGridDepartmenty.DataSource = Nothing
        Me.UPanelGridDepartmenty.DataTypeCollection = Nothing
        Me.UPanelGridDepartmenty.DC_Postfix = ""
        Me.UPanelGridDepartmenty.ExportImport = False
        Me.UPanelGridDepartmenty.filteringUIContext = Nothing
        Me.UPanelGridDepartmenty.FormatColumnsDict = Nothing
        Me.UPanelGridDepartmenty.GridID = Nothing
        Me.UPanelGridDepartmenty.GridStatusBar = CType(0, Byte)
        Me.UPanelGridDepartmenty.IsLinqDatasource = False
        Me.UPanelGridDepartmenty.jePrezeraciMod = False
        Me.UPanelGridDepartmenty.KontrolovatChybneSumare = False
        Me.UPanelGridDepartmenty.LinqIFSource = Nothing
        Me.UPanelGridDepartmenty.Location = New System.Drawing.Point(8, 31)
        Me.UPanelGridDepartmenty.Margin = New System.Windows.Forms.Padding(4)
        Me.UPanelGridDepartmenty.MaSumary = False
        Me.UPanelGridDepartmenty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDepartmenty.Name = "UPanelGridDepartmenty"
        Me.UPanelGridDepartmenty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDepartmenty.NechcemNacitavatPohlady = False
        Me.UPanelGridDepartmenty.NechcemSpravuFiltrov = False
        Me.UPanelGridDepartmenty.NedavatMesiacDoTextu = False
        Me.UPanelGridDepartmenty.NotSaveRestore = False
        Me.UPanelGridDepartmenty.oAplikaciaData = Nothing
        Me.UPanelGridDepartmenty.oAplikaciaWin = Nothing
        Me.UPanelGridDepartmenty.ObdobiePanelu = Nothing
        Me.UPanelGridDepartmenty.Oid = ""
        Me.UPanelGridDepartmenty.oStlpceHelper = Nothing
        Me.UPanelGridDepartmenty.ParentPanel = Nothing
        Me.UPanelGridDepartmenty.PivotForm = Nothing
        Me.UPanelGridDepartmenty.PomObjectType = Nothing
        Me.UPanelGridDepartmenty.PovolDragDropNaPaneli = False
        Me.UPanelGridDepartmenty.PriamaTlac = False
        Me.UPanelGridDepartmenty.QuickSearchEnabled = False
        Me.UPanelGridDepartmenty.RiadkovaEditacia = False
        Me.UPanelGridDepartmenty.RokVisible = False
        Me.UPanelGridDepartmenty.SchovavatTooBar = False
        Me.UPanelGridDepartmenty.SchovavatZalozku = False
        Me.UPanelGridDepartmenty.Size = New System.Drawing.Size(663, 234)
        Me.UPanelGridDepartmenty.SpravcaRozlozeni = Nothing
        Me.UPanelGridDepartmenty.StlpcePostFix = Nothing
        Me.UPanelGridDepartmenty.StlpcePostFixPivot = Nothing
        Me.UPanelGridDepartmenty.TabIndex = 64
        Me.UPanelGridDepartmenty.Uow = Nothing
        Me.UPanelGridDepartmenty.UseQuickSearch = True
        Me.UPanelGridDepartmenty.ZakazKopia = False
        Me.UPanelGridDepartmenty.ZobrazitBarNadpis = True
        '
        'BLookUpEditXnoSklad
        '
        Me.BLookUpEditXnoSklad.DajLenPrezeranie = False
        Me.BLookUpEditXnoSklad.DetailMember = Nothing
        Me.BLookUpEditXnoSklad.EditValueObject = Nothing
        Me.BLookUpEditXnoSklad.EnterIndex = 0
        Me.BLookUpEditXnoSklad.EnterStop = False
        Me.BLookUpEditXnoSklad.Funkcie = Nothing
        Me.BLookUpEditXnoSklad.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoSklad.Location = New System.Drawing.Point(141, 206)
        Me.BLookUpEditXnoSklad.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSklad.Name = "BLookUpEditXnoSklad"
        Me.BLookUpEditXnoSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSklad.NoUpAndDown = True
        Me.BLookUpEditXnoSklad.ParentObject = Nothing
        Me.BLookUpEditXnoSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.BLookUpEditXnoSklad.Properties.NullText = "-"
        Me.BLookUpEditXnoSklad.Size = New System.Drawing.Size(228, 20)
        Me.BLookUpEditXnoSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSklad.TabIndex = 63
        Me.BLookUpEditXnoSklad.VypniEditTlacitka = False
        Me.BLookUpEditXnoSklad.VypniGridTlacitko = False
        Me.BLookUpEditXnoSklad.VypniNovy = False
        Me.BLookUpEditXnoSklad.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonGFXHeaderUpload
        '
        Me.BSimpleButtonGFXHeaderUpload.EnterIndex = 0
        Me.BSimpleButtonGFXHeaderUpload.EnterMoveNextControl = False
        Me.BSimpleButtonGFXHeaderUpload.EnterStop = False
        Me.BSimpleButtonGFXHeaderUpload.ImageOptions.Image = My.Resources.Resources.toERP
        Me.BSimpleButtonGFXHeaderUpload.Location = New System.Drawing.Point(438, 338)
        Me.BSimpleButtonGFXHeaderUpload.Name = "BSimpleButtonGFXHeaderUpload"
        Me.BSimpleButtonGFXHeaderUpload.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGFXHeaderUpload.Size = New System.Drawing.Size(226, 22)
        Me.BSimpleButtonGFXHeaderUpload.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonGFXHeaderUpload.TabIndex = 62
        Me.BSimpleButtonGFXHeaderUpload.Text = "Zapísať logá do RP"
        '
        'BSimpleButtonGFXHeaderDownload
        '
        Me.BSimpleButtonGFXHeaderDownload.EnterIndex = 0
        Me.BSimpleButtonGFXHeaderDownload.EnterMoveNextControl = False
        Me.BSimpleButtonGFXHeaderDownload.EnterStop = False
        Me.BSimpleButtonGFXHeaderDownload.ImageOptions.Image = My.Resources.Resources.fromERP
        Me.BSimpleButtonGFXHeaderDownload.Location = New System.Drawing.Point(438, 312)
        Me.BSimpleButtonGFXHeaderDownload.Name = "BSimpleButtonGFXHeaderDownload"
        Me.BSimpleButtonGFXHeaderDownload.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGFXHeaderDownload.Size = New System.Drawing.Size(226, 22)
        Me.BSimpleButtonGFXHeaderDownload.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonGFXHeaderDownload.TabIndex = 61
        Me.BSimpleButtonGFXHeaderDownload.Text = "Načítať logá z RP"
        '
        'SeparatorControl3
        '
        Me.SeparatorControl3.Location = New System.Drawing.Point(18, 288)
        Me.SeparatorControl3.Name = "SeparatorControl3"
        Me.SeparatorControl3.Size = New System.Drawing.Size(643, 20)
        Me.SeparatorControl3.TabIndex = 60
        '
        'BTextEditDGL
        '
        Me.BTextEditDGL.EnterIndex = 0
        Me.BTextEditDGL.EnterStop = False
        Me.BTextEditDGL.HodnotaAutomatickyPamatat = False
        Me.BTextEditDGL.Location = New System.Drawing.Point(351, 239)
        Me.BTextEditDGL.MenuManager = Me.BarManagerEdit
        Me.BTextEditDGL.Name = "BTextEditDGL"
        Me.BTextEditDGL.NoUpAndDown = True
        Me.BTextEditDGL.ReadOnlyKeepNormalColors = True
        Me.BTextEditDGL.Size = New System.Drawing.Size(281, 20)
        Me.BTextEditDGL.StyleController = Me.BLayoutControl1
        Me.BTextEditDGL.TabIndex = 59
        '
        'BTextEditHGL
        '
        Me.BTextEditHGL.EnterIndex = 0
        Me.BTextEditHGL.EnterStop = False
        Me.BTextEditHGL.HodnotaAutomatickyPamatat = False
        Me.BTextEditHGL.Location = New System.Drawing.Point(15, 239)
        Me.BTextEditHGL.MenuManager = Me.BarManagerEdit
        Me.BTextEditHGL.Name = "BTextEditHGL"
        Me.BTextEditHGL.NoUpAndDown = True
        Me.BTextEditHGL.ReadOnlyKeepNormalColors = True
        Me.BTextEditHGL.Size = New System.Drawing.Size(290, 20)
        Me.BTextEditHGL.StyleController = Me.BLayoutControl1
        Me.BTextEditHGL.TabIndex = 58
        '
        'BLabelInfoDolneLogo
        '
        Me.BLabelInfoDolneLogo.Appearance.Options.UseTextOptions = True
        Me.BLabelInfoDolneLogo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLabelInfoDolneLogo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLabelInfoDolneLogo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelInfoDolneLogo.FontAutoSize = False
        Me.BLabelInfoDolneLogo.Location = New System.Drawing.Point(305, 281)
        Me.BLabelInfoDolneLogo.Name = "BLabelInfoDolneLogo"
        Me.BLabelInfoDolneLogo.Size = New System.Drawing.Size(270, 38)
        Me.BLabelInfoDolneLogo.StyleController = Me.BLayoutControl1
        Me.BLabelInfoDolneLogo.TabIndex = 50
        Me.BLabelInfoDolneLogo.Text = "BLayoutControl1"
        '
        'BLabelInfoHorneLogo
        '
        Me.BLabelInfoHorneLogo.Appearance.Options.UseTextOptions = True
        Me.BLabelInfoHorneLogo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.BLabelInfoHorneLogo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.BLabelInfoHorneLogo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BLabelInfoHorneLogo.FontAutoSize = False
        Me.BLabelInfoHorneLogo.Location = New System.Drawing.Point(18, 329)
        Me.BLabelInfoHorneLogo.Name = "BLabelInfoHorneLogo"
        Me.BLabelInfoHorneLogo.Size = New System.Drawing.Size(248, 38)
        Me.BLabelInfoHorneLogo.StyleController = Me.BLayoutControl1
        Me.BLabelInfoHorneLogo.TabIndex = 49
        Me.BLabelInfoHorneLogo.Text = "BLabelControl4"
        '
        'BTextEditHorneLogo11
        '
        Me.BTextEditHorneLogo11.EnterIndex = 0
        Me.BTextEditHorneLogo11.EnterStop = False
        Me.BTextEditHorneLogo11.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo11.Location = New System.Drawing.Point(15, 302)
        Me.BTextEditHorneLogo11.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo11.Name = "BTextEditHorneLogo11"
        Me.BTextEditHorneLogo11.NoUpAndDown = True
        Me.BTextEditHorneLogo11.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo11.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo11.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo11.TabIndex = 48
        Me.BTextEditHorneLogo11.Tag = "11"
        '
        'BTextEditHorneLogo10
        '
        Me.BTextEditHorneLogo10.EnterIndex = 0
        Me.BTextEditHorneLogo10.EnterStop = False
        Me.BTextEditHorneLogo10.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo10.Location = New System.Drawing.Point(15, 278)
        Me.BTextEditHorneLogo10.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo10.Name = "BTextEditHorneLogo10"
        Me.BTextEditHorneLogo10.NoUpAndDown = True
        Me.BTextEditHorneLogo10.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo10.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo10.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo10.TabIndex = 47
        Me.BTextEditHorneLogo10.Tag = "10"
        '
        'BTextEditDolneLogo9
        '
        Me.BTextEditDolneLogo9.EnterIndex = 0
        Me.BTextEditDolneLogo9.EnterStop = False
        Me.BTextEditDolneLogo9.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo9.Location = New System.Drawing.Point(302, 254)
        Me.BTextEditDolneLogo9.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo9.Name = "BTextEditDolneLogo9"
        Me.BTextEditDolneLogo9.NoUpAndDown = True
        Me.BTextEditDolneLogo9.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo9.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo9.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo9.TabIndex = 46
        Me.BTextEditDolneLogo9.Tag = "09"
        '
        'BTextEditDolneLogo8
        '
        Me.BTextEditDolneLogo8.EnterIndex = 0
        Me.BTextEditDolneLogo8.EnterStop = False
        Me.BTextEditDolneLogo8.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo8.Location = New System.Drawing.Point(302, 230)
        Me.BTextEditDolneLogo8.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo8.Name = "BTextEditDolneLogo8"
        Me.BTextEditDolneLogo8.NoUpAndDown = True
        Me.BTextEditDolneLogo8.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo8.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo8.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo8.TabIndex = 45
        Me.BTextEditDolneLogo8.Tag = "08"
        '
        'BTextEditDolneLogo7
        '
        Me.BTextEditDolneLogo7.EnterIndex = 0
        Me.BTextEditDolneLogo7.EnterStop = False
        Me.BTextEditDolneLogo7.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo7.Location = New System.Drawing.Point(302, 206)
        Me.BTextEditDolneLogo7.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo7.Name = "BTextEditDolneLogo7"
        Me.BTextEditDolneLogo7.NoUpAndDown = True
        Me.BTextEditDolneLogo7.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo7.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo7.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo7.TabIndex = 44
        Me.BTextEditDolneLogo7.Tag = "07"
        '
        'BTextEditDolneLogo6
        '
        Me.BTextEditDolneLogo6.EnterIndex = 0
        Me.BTextEditDolneLogo6.EnterStop = False
        Me.BTextEditDolneLogo6.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo6.Location = New System.Drawing.Point(302, 182)
        Me.BTextEditDolneLogo6.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo6.Name = "BTextEditDolneLogo6"
        Me.BTextEditDolneLogo6.NoUpAndDown = True
        Me.BTextEditDolneLogo6.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo6.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo6.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo6.TabIndex = 43
        Me.BTextEditDolneLogo6.Tag = "06"
        '
        'BTextEditDolneLogo5
        '
        Me.BTextEditDolneLogo5.EnterIndex = 0
        Me.BTextEditDolneLogo5.EnterStop = False
        Me.BTextEditDolneLogo5.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo5.Location = New System.Drawing.Point(302, 158)
        Me.BTextEditDolneLogo5.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo5.Name = "BTextEditDolneLogo5"
        Me.BTextEditDolneLogo5.NoUpAndDown = True
        Me.BTextEditDolneLogo5.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo5.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo5.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo5.TabIndex = 42
        Me.BTextEditDolneLogo5.Tag = "05"
        '
        'BLabelInfo
        '
        Me.BLabelInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Default
        Me.BLabelInfo.FontAutoSize = False
        Me.BLabelInfo.Location = New System.Drawing.Point(5, 522)
        Me.BLabelInfo.Name = "BLabelInfo"
        Me.BLabelInfo.Size = New System.Drawing.Size(665, 14)
        Me.BLabelInfo.StyleController = Me.BLayoutControl1
        Me.BLabelInfo.TabIndex = 41
        Me.BLabelInfo.Text = "BLabelControl4"
        '
        'BLabelJeFiskalData
        '
        Me.BLabelJeFiskalData.Location = New System.Drawing.Point(15, 300)
        Me.BLabelJeFiskalData.Name = "BLabelJeFiskalData"
        Me.BLabelJeFiskalData.Padding = New System.Windows.Forms.Padding(10)
        Me.BLabelJeFiskalData.Size = New System.Drawing.Size(431, 20)
        Me.BLabelJeFiskalData.TabIndex = 14
        Me.BLabelJeFiskalData.Text = "Nie"
        Me.BLabelJeFiskalData.Visible = False
        '
        'BLabelJeFiskal
        '
        Me.BLabelJeFiskal.Location = New System.Drawing.Point(15, 300)
        Me.BLabelJeFiskal.Name = "BLabelJeFiskal"
        Me.BLabelJeFiskal.Padding = New System.Windows.Forms.Padding(10)
        Me.BLabelJeFiskal.Size = New System.Drawing.Size(113, 20)
        Me.BLabelJeFiskal.TabIndex = 11
        Me.BLabelJeFiskal.Text = "Fiškálna:"
        Me.BLabelJeFiskal.Visible = False
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Location = New System.Drawing.Point(18, 374)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Size = New System.Drawing.Size(557, 20)
        Me.SeparatorControl2.TabIndex = 40
        '
        'BLabelControl2
        '
        Me.BLabelControl2.Appearance.FontSizeDelta = 1
        Me.BLabelControl2.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLabelControl2.Appearance.Options.UseFont = True
        Me.BLabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Default
        Me.BLabelControl2.FontAutoSize = False
        Me.BLabelControl2.Location = New System.Drawing.Point(305, 41)
        Me.BLabelControl2.Name = "BLabelControl2"
        Me.BLabelControl2.Size = New System.Drawing.Size(270, 14)
        Me.BLabelControl2.StyleController = Me.BLayoutControl1
        Me.BLabelControl2.TabIndex = 36
        Me.BLabelControl2.Text = "Dolné textové logo"
        '
        'BLabelControl1
        '
        Me.BLabelControl1.Appearance.FontSizeDelta = 1
        Me.BLabelControl1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BLabelControl1.Appearance.Options.UseFont = True
        Me.BLabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Default
        Me.BLabelControl1.FontAutoSize = False
        Me.BLabelControl1.Location = New System.Drawing.Point(18, 41)
        Me.BLabelControl1.Name = "BLabelControl1"
        Me.BLabelControl1.Size = New System.Drawing.Size(248, 14)
        Me.BLabelControl1.StyleController = Me.BLayoutControl1
        Me.BLabelControl1.TabIndex = 35
        Me.BLabelControl1.Text = "Horné textové logo"
        '
        'BTextEditDolneLogo4
        '
        Me.BTextEditDolneLogo4.EnterIndex = 0
        Me.BTextEditDolneLogo4.EnterStop = False
        Me.BTextEditDolneLogo4.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo4.Location = New System.Drawing.Point(302, 134)
        Me.BTextEditDolneLogo4.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo4.Name = "BTextEditDolneLogo4"
        Me.BTextEditDolneLogo4.NoUpAndDown = True
        Me.BTextEditDolneLogo4.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo4.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo4.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo4.TabIndex = 34
        Me.BTextEditDolneLogo4.Tag = "04"
        '
        'BTextEditDolneLogo3
        '
        Me.BTextEditDolneLogo3.EnterIndex = 0
        Me.BTextEditDolneLogo3.EnterStop = False
        Me.BTextEditDolneLogo3.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo3.Location = New System.Drawing.Point(302, 110)
        Me.BTextEditDolneLogo3.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo3.Name = "BTextEditDolneLogo3"
        Me.BTextEditDolneLogo3.NoUpAndDown = True
        Me.BTextEditDolneLogo3.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo3.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo3.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo3.TabIndex = 33
        Me.BTextEditDolneLogo3.Tag = "03"
        '
        'BTextEditDolneLogo2
        '
        Me.BTextEditDolneLogo2.EnterIndex = 0
        Me.BTextEditDolneLogo2.EnterStop = False
        Me.BTextEditDolneLogo2.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo2.Location = New System.Drawing.Point(302, 86)
        Me.BTextEditDolneLogo2.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo2.Name = "BTextEditDolneLogo2"
        Me.BTextEditDolneLogo2.NoUpAndDown = True
        Me.BTextEditDolneLogo2.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo2.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo2.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo2.TabIndex = 32
        Me.BTextEditDolneLogo2.Tag = "02"
        '
        'BTextEditDolneLogo1
        '
        Me.BTextEditDolneLogo1.EnterIndex = 0
        Me.BTextEditDolneLogo1.EnterStop = False
        Me.BTextEditDolneLogo1.HodnotaAutomatickyPamatat = False
        Me.BTextEditDolneLogo1.Location = New System.Drawing.Point(302, 62)
        Me.BTextEditDolneLogo1.MenuManager = Me.BarManagerEdit
        Me.BTextEditDolneLogo1.Name = "BTextEditDolneLogo1"
        Me.BTextEditDolneLogo1.NoUpAndDown = True
        Me.BTextEditDolneLogo1.ReadOnlyKeepNormalColors = True
        Me.BTextEditDolneLogo1.Size = New System.Drawing.Size(276, 20)
        Me.BTextEditDolneLogo1.StyleController = Me.BLayoutControl1
        Me.BTextEditDolneLogo1.TabIndex = 31
        Me.BTextEditDolneLogo1.Tag = "01"
        '
        'BSimpleButtonTXTHeaderUpload
        '
        Me.BSimpleButtonTXTHeaderUpload.EnterIndex = 0
        Me.BSimpleButtonTXTHeaderUpload.EnterMoveNextControl = False
        Me.BSimpleButtonTXTHeaderUpload.EnterStop = False
        Me.BSimpleButtonTXTHeaderUpload.ImageOptions.Image = My.Resources.Resources.toERP
        Me.BSimpleButtonTXTHeaderUpload.Location = New System.Drawing.Point(276, 424)
        Me.BSimpleButtonTXTHeaderUpload.Name = "BSimpleButtonTXTHeaderUpload"
        Me.BSimpleButtonTXTHeaderUpload.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTXTHeaderUpload.Size = New System.Drawing.Size(302, 22)
        Me.BSimpleButtonTXTHeaderUpload.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonTXTHeaderUpload.TabIndex = 27
        Me.BSimpleButtonTXTHeaderUpload.Text = "Zapísať logá do RP"
        '
        'BSimpleButtonTXTHeaderDownload
        '
        Me.BSimpleButtonTXTHeaderDownload.EnterIndex = 0
        Me.BSimpleButtonTXTHeaderDownload.EnterMoveNextControl = False
        Me.BSimpleButtonTXTHeaderDownload.EnterStop = False
        Me.BSimpleButtonTXTHeaderDownload.ImageOptions.Image = My.Resources.Resources.fromERP
        Me.BSimpleButtonTXTHeaderDownload.Location = New System.Drawing.Point(276, 398)
        Me.BSimpleButtonTXTHeaderDownload.Name = "BSimpleButtonTXTHeaderDownload"
        Me.BSimpleButtonTXTHeaderDownload.PaintDisabledAsEnabled = False
        Me.BSimpleButtonTXTHeaderDownload.Size = New System.Drawing.Size(302, 22)
        Me.BSimpleButtonTXTHeaderDownload.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonTXTHeaderDownload.TabIndex = 26
        Me.BSimpleButtonTXTHeaderDownload.Text = "Načítať logá z RP"
        '
        'BTextEditHorneLogo9
        '
        Me.BTextEditHorneLogo9.EnterIndex = 0
        Me.BTextEditHorneLogo9.EnterStop = False
        Me.BTextEditHorneLogo9.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo9.Location = New System.Drawing.Point(15, 254)
        Me.BTextEditHorneLogo9.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo9.Name = "BTextEditHorneLogo9"
        Me.BTextEditHorneLogo9.NoUpAndDown = True
        Me.BTextEditHorneLogo9.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo9.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo9.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo9.TabIndex = 25
        Me.BTextEditHorneLogo9.Tag = "09"
        '
        'BTextEditHorneLogo8
        '
        Me.BTextEditHorneLogo8.EnterIndex = 0
        Me.BTextEditHorneLogo8.EnterStop = False
        Me.BTextEditHorneLogo8.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo8.Location = New System.Drawing.Point(15, 230)
        Me.BTextEditHorneLogo8.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo8.Name = "BTextEditHorneLogo8"
        Me.BTextEditHorneLogo8.NoUpAndDown = True
        Me.BTextEditHorneLogo8.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo8.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo8.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo8.TabIndex = 24
        Me.BTextEditHorneLogo8.Tag = "08"
        '
        'BTextEditHorneLogo7
        '
        Me.BTextEditHorneLogo7.EnterIndex = 0
        Me.BTextEditHorneLogo7.EnterStop = False
        Me.BTextEditHorneLogo7.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo7.Location = New System.Drawing.Point(15, 206)
        Me.BTextEditHorneLogo7.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo7.Name = "BTextEditHorneLogo7"
        Me.BTextEditHorneLogo7.NoUpAndDown = True
        Me.BTextEditHorneLogo7.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo7.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo7.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo7.TabIndex = 23
        Me.BTextEditHorneLogo7.Tag = "07"
        '
        'BTextEditHorneLogo6
        '
        Me.BTextEditHorneLogo6.EnterIndex = 0
        Me.BTextEditHorneLogo6.EnterStop = False
        Me.BTextEditHorneLogo6.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo6.Location = New System.Drawing.Point(15, 182)
        Me.BTextEditHorneLogo6.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo6.Name = "BTextEditHorneLogo6"
        Me.BTextEditHorneLogo6.NoUpAndDown = True
        Me.BTextEditHorneLogo6.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo6.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo6.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo6.TabIndex = 22
        Me.BTextEditHorneLogo6.Tag = "06"
        '
        'BTextEditHorneLogo5
        '
        Me.BTextEditHorneLogo5.EnterIndex = 0
        Me.BTextEditHorneLogo5.EnterStop = False
        Me.BTextEditHorneLogo5.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo5.Location = New System.Drawing.Point(15, 158)
        Me.BTextEditHorneLogo5.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo5.Name = "BTextEditHorneLogo5"
        Me.BTextEditHorneLogo5.NoUpAndDown = True
        Me.BTextEditHorneLogo5.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo5.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo5.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo5.TabIndex = 21
        Me.BTextEditHorneLogo5.Tag = "05"
        '
        'BTextEditHorneLogo4
        '
        Me.BTextEditHorneLogo4.EnterIndex = 0
        Me.BTextEditHorneLogo4.EnterStop = False
        Me.BTextEditHorneLogo4.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo4.Location = New System.Drawing.Point(15, 134)
        Me.BTextEditHorneLogo4.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo4.Name = "BTextEditHorneLogo4"
        Me.BTextEditHorneLogo4.NoUpAndDown = True
        Me.BTextEditHorneLogo4.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo4.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo4.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo4.TabIndex = 20
        Me.BTextEditHorneLogo4.Tag = "04"
        '
        'BTextEditHorneLogo3
        '
        Me.BTextEditHorneLogo3.EnterIndex = 0
        Me.BTextEditHorneLogo3.EnterStop = False
        Me.BTextEditHorneLogo3.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo3.Location = New System.Drawing.Point(15, 110)
        Me.BTextEditHorneLogo3.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo3.Name = "BTextEditHorneLogo3"
        Me.BTextEditHorneLogo3.NoUpAndDown = True
        Me.BTextEditHorneLogo3.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo3.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo3.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo3.TabIndex = 19
        Me.BTextEditHorneLogo3.Tag = "03"
        '
        'BTextEditHorneLogo2
        '
        Me.BTextEditHorneLogo2.EnterIndex = 0
        Me.BTextEditHorneLogo2.EnterStop = False
        Me.BTextEditHorneLogo2.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo2.Location = New System.Drawing.Point(15, 86)
        Me.BTextEditHorneLogo2.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo2.Name = "BTextEditHorneLogo2"
        Me.BTextEditHorneLogo2.NoUpAndDown = True
        Me.BTextEditHorneLogo2.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo2.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo2.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo2.TabIndex = 18
        Me.BTextEditHorneLogo2.Tag = "02"
        '
        'BTextEditHorneLogo1
        '
        Me.BTextEditHorneLogo1.EnterIndex = 0
        Me.BTextEditHorneLogo1.EnterStop = False
        Me.BTextEditHorneLogo1.HodnotaAutomatickyPamatat = False
        Me.BTextEditHorneLogo1.Location = New System.Drawing.Point(15, 62)
        Me.BTextEditHorneLogo1.MenuManager = Me.BarManagerEdit
        Me.BTextEditHorneLogo1.Name = "BTextEditHorneLogo1"
        Me.BTextEditHorneLogo1.NoUpAndDown = True
        Me.BTextEditHorneLogo1.ReadOnlyKeepNormalColors = True
        Me.BTextEditHorneLogo1.Size = New System.Drawing.Size(254, 20)
        Me.BTextEditHorneLogo1.StyleController = Me.BLayoutControl1
        Me.BTextEditHorneLogo1.TabIndex = 17
        Me.BTextEditHorneLogo1.Tag = "01"
        '
        'BSimpleButtonRead
        '
        Me.BSimpleButtonRead.EnterIndex = 0
        Me.BSimpleButtonRead.EnterMoveNextControl = False
        Me.BSimpleButtonRead.EnterStop = False

    End Sub


End Class
End Namespace
