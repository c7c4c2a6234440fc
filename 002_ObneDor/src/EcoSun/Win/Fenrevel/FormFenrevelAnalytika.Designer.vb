Namespace EcoSun.Win.Fenrevel
Partial Class FormFenrevelAnalytika
    Inherits ObneDor.Fw.Win.bXtraForm

    '''<summary>
    '''Vyžadovaná metóda pre podporu Designera - neupravovať
    '''obsah tejto metódy v editore kódu.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PanelFiltre = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelAkcie = New System.Windows.Forms.FlowLayoutPanel()
        Me.PanelPorovnanie = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmbPorovnanie = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.datumPorovnanieOd = New ObneDor.Fw.Win.bDateEdit()
        Me.datumPorovnanieDo = New ObneDor.Fw.Win.bDateEdit()
        Me.lblPorovnanie = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPorovnanieOd = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPorovnanieDo = New ObneDor.Fw.Win.bLabelControl()
        Me.PanelScenar = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmbPrehlad = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.cmbZdroj = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.cmbClenenie = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.datumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.datumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.txtProdukt = New ObneDor.Fw.Win.bTextEdit()
        Me.txtPartner = New ObneDor.Fw.Win.bTextEdit()
        Me.txtSklad = New ObneDor.Fw.Win.bTextEdit()
        Me.txtStredisko = New ObneDor.Fw.Win.bTextEdit()
        Me.txtZakazka = New ObneDor.Fw.Win.bTextEdit()
        Me.lblZakazka = New ObneDor.Fw.Win.bLabelControl()
        Me.cmbPlanSkupina = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.lblPlanSkupina = New ObneDor.Fw.Win.bLabelControl()
        Me.cmbObdobie = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.lblObdobie = New ObneDor.Fw.Win.bLabelControl()
        Me.cmbUlozenyPohlad = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.lblUlozenyPohlad = New ObneDor.Fw.Win.bLabelControl()
        Me.panelUlozenePohlady = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnUlozPohlad = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnObnovPohlad = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZmazPohlad = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnNacitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnReset = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnGrafVyberu = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnOtvorDoklad = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDetail = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.lblStav = New ObneDor.Fw.Win.bLabelControl()
        Me.karty = New DevExpress.XtraTab.XtraTabControl()
        Me.kartaSuhrn = New DevExpress.XtraTab.XtraTabPage()
        Me.kartaDetail = New DevExpress.XtraTab.XtraTabPage()
        Me.kartaParametreScenara = New DevExpress.XtraTab.XtraTabPage()
        Me.gridParametreScenara = New ObneDor.Fw.Win.bGridControl()
        Me.viewParametreScenara = New ObneDor.Fw.Win.bGridView()
        Me.panelParametreScenara = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnProduktyPrepocitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.lblParametreScenara = New ObneDor.Fw.Win.bLabelControl()
        Me.Rozdelenie = New DevExpress.XtraEditors.SplitContainerControl()
        Me.graf = New DevExpress.XtraCharts.ChartControl()
        Me.gridSuhrn = New ObneDor.Fw.Win.bGridControl()
        Me.viewSuhrn = New ObneDor.Fw.Win.bGridView()
        Me.gridDetail = New ObneDor.Fw.Win.bGridControl()
        Me.viewDetail = New ObneDor.Fw.Win.bGridView()
        Me.cmbKrivka1 = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.cmbKrivka2 = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.cmbKrivka3 = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.spinHorizont = New ObneDor.Fw.Win.bSpinEdit()
        Me.spinPredaj = New ObneDor.Fw.Win.bSpinEdit()
        Me.spinNakup = New ObneDor.Fw.Win.bSpinEdit()
        Me.spinMnozstvo = New ObneDor.Fw.Win.bSpinEdit()
        Me.spinMarza = New ObneDor.Fw.Win.bSpinEdit()
        Me.checkMarza = New ObneDor.Fw.Win.bCheckEdit()
        Me.checkMnozstvoAbsolutne = New ObneDor.Fw.Win.bCheckEdit()
        Me.spinMnozstvoAbsolutne = New ObneDor.Fw.Win.bSpinEdit()
        Me.btnPrepocitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.txtMetodika = New ObneDor.Fw.Win.bMemoEdit()
        Me.lblPrehlad = New ObneDor.Fw.Win.bLabelControl()
        Me.lblZdroj = New ObneDor.Fw.Win.bLabelControl()
        Me.lblOd = New ObneDor.Fw.Win.bLabelControl()
        Me.lblDo = New ObneDor.Fw.Win.bLabelControl()
        Me.lblClenenie = New ObneDor.Fw.Win.bLabelControl()
        Me.lblProdukt = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPartner = New ObneDor.Fw.Win.bLabelControl()
        Me.lblSklad = New ObneDor.Fw.Win.bLabelControl()
        Me.lblStredisko = New ObneDor.Fw.Win.bLabelControl()
        Me.lblKrivky = New ObneDor.Fw.Win.bLabelControl()
        Me.lblHorizont = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPredaj = New ObneDor.Fw.Win.bLabelControl()
        Me.lblNakup = New ObneDor.Fw.Win.bLabelControl()
        Me.lblMnozstvo = New ObneDor.Fw.Win.bLabelControl()
        Me.lblMarza = New ObneDor.Fw.Win.bLabelControl()
        Me.PanelPlanZasob = New System.Windows.Forms.FlowLayoutPanel()
        Me.spinDodaciaLehota = New ObneDor.Fw.Win.bSpinEdit()
        Me.spinPokrytie = New ObneDor.Fw.Win.bSpinEdit()
        Me.spinRezerva = New ObneDor.Fw.Win.bSpinEdit()
        Me.lblDodaciaLehota = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPokrytie = New ObneDor.Fw.Win.bLabelControl()
        Me.lblRezerva = New ObneDor.Fw.Win.bLabelControl()
        Me.btnPlanPrepocitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.SuspendLayout()
        '
        'PanelFiltre
        '
        Me.PanelFiltre.Name = "PanelFiltre"
        '
        'PanelPorovnanie
        '
        Me.PanelPorovnanie.Name = "PanelPorovnanie"
        Me.PanelPorovnanie.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPorovnanie.AutoSize = True
        Me.PanelPorovnanie.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelPorovnanie.Visible = False
        '
        'cmbPorovnanie
        '
        Me.cmbPorovnanie.Name = "cmbPorovnanie"
        Me.cmbPorovnanie.Width = 250
        Me.cmbPorovnanie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPorovnanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'datumPorovnanieOd
        '
        Me.datumPorovnanieOd.Name = "datumPorovnanieOd"
        Me.datumPorovnanieOd.Width = 120
        Me.datumPorovnanieOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'datumPorovnanieDo
        '
        Me.datumPorovnanieDo.Name = "datumPorovnanieDo"
        Me.datumPorovnanieDo.Width = 120
        Me.datumPorovnanieDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'lblPorovnanie
        '
        Me.lblPorovnanie.Name = "lblPorovnanie"
        Me.lblPorovnanie.Text = "Porovnať s"
        Me.lblPorovnanie.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'lblPorovnanieOd
        '
        Me.lblPorovnanieOd.Name = "lblPorovnanieOd"
        Me.lblPorovnanieOd.Text = "Od"
        Me.lblPorovnanieOd.Padding = New System.Windows.Forms.Padding(8, 5, 0, 0)
        '
        'lblPorovnanieDo
        '
        Me.lblPorovnanieDo.Name = "lblPorovnanieDo"
        Me.lblPorovnanieDo.Text = "Do"
        Me.lblPorovnanieDo.Padding = New System.Windows.Forms.Padding(8, 5, 0, 0)
        '
        'PanelPorovnanie
        '
        Me.PanelPorovnanie.Controls.Add(Me.lblPorovnanie)
        Me.PanelPorovnanie.Controls.Add(Me.cmbPorovnanie)
        Me.PanelPorovnanie.Controls.Add(Me.lblPorovnanieOd)
        Me.PanelPorovnanie.Controls.Add(Me.datumPorovnanieOd)
        Me.PanelPorovnanie.Controls.Add(Me.lblPorovnanieDo)
        Me.PanelPorovnanie.Controls.Add(Me.datumPorovnanieDo)
        '
        'PanelAkcie
        '
        Me.PanelAkcie.Name = "PanelAkcie"
        '
        'PanelScenar
        '
        Me.PanelScenar.Name = "PanelScenar"
        '
        'cmbPrehlad
        '
        CType(Me.cmbPrehlad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmbPrehlad.Name = "cmbPrehlad"
        '
        'cmbZdroj
        '
        CType(Me.cmbZdroj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmbZdroj.Name = "cmbZdroj"
        '
        'cmbClenenie
        '
        CType(Me.cmbClenenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmbClenenie.Name = "cmbClenenie"
        '
        'datumOd
        '
        CType(Me.datumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.datumOd.Name = "datumOd"
        '
        'datumDo
        '
        CType(Me.datumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.datumDo.Name = "datumDo"
        '
        'txtProdukt
        '
        CType(Me.txtProdukt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtProdukt.Name = "txtProdukt"
        '
        'txtPartner
        '
        CType(Me.txtPartner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtPartner.Name = "txtPartner"
        '
        'txtSklad
        '
        CType(Me.txtSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtSklad.Name = "txtSklad"
        '
        'txtStredisko
        '
        CType(Me.txtStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtStredisko.Name = "txtStredisko"
        '
        'txtZakazka
        '
        CType(Me.txtZakazka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtZakazka.Name = "txtZakazka"
        '
        'cmbPlanSkupina
        '
        CType(Me.cmbPlanSkupina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmbPlanSkupina.Name = "cmbPlanSkupina"
        '
        'lblZakazka
        '
        Me.lblZakazka.Name = "lblZakazka"
        Me.lblZakazka.Text = "Zákazka"
        Me.lblZakazka.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblZakazka.Margin = New System.Windows.Forms.Padding(6)
        '
        'lblPlanSkupina
        '
        Me.lblPlanSkupina.Name = "lblPlanSkupina"
        Me.lblPlanSkupina.Text = "Plán podľa"
        Me.lblPlanSkupina.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPlanSkupina.Margin = New System.Windows.Forms.Padding(6)
        Me.lblPlanSkupina.Visible = False
        '
        'cmbPlanSkupina
        '
        Me.cmbPlanSkupina.Visible = False
        Me.cmbPlanSkupina.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPlanSkupina.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'btnNacitaj
        '
        Me.btnNacitaj.Name = "btnNacitaj"
        '
        'btnZrusit
        '
        Me.btnZrusit.Name = "btnZrusit"
        '
        'btnReset
        '
        Me.btnReset.Name = "btnReset"
        '
        'btnGrafVyberu
        '
        Me.btnGrafVyberu.Name = "btnGrafVyberu"
        '
        'btnOtvorDoklad
        '
        Me.btnOtvorDoklad.Name = "btnOtvorDoklad"
        '
        'btnDetail
        '
        Me.btnDetail.Name = "btnDetail"
        '
        'btnExport
        '
        Me.btnExport.Name = "btnExport"
        '
        'lblStav
        '
        Me.lblStav.Name = "lblStav"
        '
        'karty
        '
        CType(Me.karty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.karty.Name = "karty"
        '
        'kartaSuhrn
        '
        Me.kartaSuhrn.Name = "kartaSuhrn"
        '
        'kartaDetail
        '
        Me.kartaDetail.Name = "kartaDetail"
        '
        'Rozdelenie
        '
        CType(Me.Rozdelenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Rozdelenie.Name = "Rozdelenie"
        '
        'graf
        '
        CType(Me.graf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.graf.Name = "graf"
        '
        'gridSuhrn
        '
        CType(Me.gridSuhrn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridSuhrn.Name = "gridSuhrn"
        '
        'viewSuhrn
        '
        Me.viewSuhrn.Name = "viewSuhrn"
        '
        'gridDetail
        '
        CType(Me.gridDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridDetail.Name = "gridDetail"
        '
        'viewDetail
        '
        Me.viewDetail.Name = "viewDetail"
        '
        'cmbKrivka1
        '
        CType(Me.cmbKrivka1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmbKrivka1.Name = "cmbKrivka1"
        '
        'cmbKrivka2
        '
        CType(Me.cmbKrivka2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmbKrivka2.Name = "cmbKrivka2"
        '
        'cmbKrivka3
        '
        CType(Me.cmbKrivka3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmbKrivka3.Name = "cmbKrivka3"
        '
        'spinHorizont
        '
        CType(Me.spinHorizont.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinHorizont.Name = "spinHorizont"
        '
        'spinPredaj
        '
        CType(Me.spinPredaj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinPredaj.Name = "spinPredaj"
        '
        'spinNakup
        '
        CType(Me.spinNakup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinNakup.Name = "spinNakup"
        '
        'spinMnozstvo
        '
        CType(Me.spinMnozstvo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinMnozstvo.Name = "spinMnozstvo"
        '
        'spinMarza
        '
        CType(Me.spinMarza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinMarza.Name = "spinMarza"
        '
        'checkMarza
        '
        CType(Me.checkMarza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.checkMarza.Name = "checkMarza"
        '
        'checkMnozstvoAbsolutne
        '
        CType(Me.checkMnozstvoAbsolutne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.checkMnozstvoAbsolutne.Name = "checkMnozstvoAbsolutne"
        '
        'spinMnozstvoAbsolutne
        '
        CType(Me.spinMnozstvoAbsolutne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinMnozstvoAbsolutne.Name = "spinMnozstvoAbsolutne"
        '
        'btnPrepocitaj
        '
        Me.btnPrepocitaj.Name = "btnPrepocitaj"
        '
        'txtMetodika
        '
        CType(Me.txtMetodika.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtMetodika.Name = "txtMetodika"
        '
        'lblPrehlad
        '
        Me.lblPrehlad.Name = "lblPrehlad"
        '
        'lblZdroj
        '
        Me.lblZdroj.Name = "lblZdroj"
        '
        'lblOd
        '
        Me.lblOd.Name = "lblOd"
        '
        'lblDo
        '
        Me.lblDo.Name = "lblDo"
        '
        'lblClenenie
        '
        Me.lblClenenie.Name = "lblClenenie"
        '
        'lblProdukt
        '
        Me.lblProdukt.Name = "lblProdukt"
        '
        'lblPartner
        '
        Me.lblPartner.Name = "lblPartner"
        '
        'lblSklad
        '
        Me.lblSklad.Name = "lblSklad"
        '
        'lblStredisko
        '
        Me.lblStredisko.Name = "lblStredisko"
        '
        'lblKrivky
        '
        Me.lblKrivky.Name = "lblKrivky"
        '
        'lblHorizont
        '
        Me.lblHorizont.Name = "lblHorizont"
        '
        'lblPredaj
        '
        Me.lblPredaj.Name = "lblPredaj"
        '
        'lblNakup
        '
        Me.lblNakup.Name = "lblNakup"
        '
        'lblMnozstvo
        '
        Me.lblMnozstvo.Name = "lblMnozstvo"
        '
        'lblMarza
        '
        Me.lblMarza.Name = "lblMarza"
        Me.lblPrehlad.Text = "Prehľad"
        Me.lblPrehlad.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPrehlad.Margin = New System.Windows.Forms.Padding(6)
        Me.lblZdroj.Text = "Zdroj"
        Me.lblZdroj.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblZdroj.Margin = New System.Windows.Forms.Padding(6)
        Me.lblOd.Text = "Dátum od"
        Me.lblOd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblOd.Margin = New System.Windows.Forms.Padding(6)
        Me.lblDo.Text = "Dátum do"
        Me.lblDo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDo.Margin = New System.Windows.Forms.Padding(6)
        Me.lblClenenie.Text = "Členenie"
        Me.lblClenenie.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblClenenie.Margin = New System.Windows.Forms.Padding(6)
        Me.lblProdukt.Text = "Produkt / kód"
        Me.lblProdukt.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblProdukt.Margin = New System.Windows.Forms.Padding(6)
        Me.lblPartner.Text = "Partner"
        Me.lblPartner.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPartner.Margin = New System.Windows.Forms.Padding(6)
        Me.lblSklad.Text = "Sklad"
        Me.lblSklad.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSklad.Margin = New System.Windows.Forms.Padding(6)
        Me.lblStredisko.Text = "Stredisko"
        Me.lblStredisko.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblStredisko.Margin = New System.Windows.Forms.Padding(6)
        Me.lblKrivky.Text = "Krivky grafu"
        Me.lblKrivky.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblKrivky.Margin = New System.Windows.Forms.Padding(6)
        Me.lblHorizont.Text = "Predikcia mesiacov"
        Me.lblHorizont.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblHorizont.Margin = New System.Windows.Forms.Padding(6)
        Me.lblPredaj.Text = "Predajná cena %"
        Me.lblPredaj.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPredaj.Margin = New System.Windows.Forms.Padding(6)
        Me.lblNakup.Text = "Nákupná cena %"
        Me.lblNakup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNakup.Margin = New System.Windows.Forms.Padding(6)
        Me.lblMnozstvo.Text = "Množstvo %"
        Me.lblMnozstvo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMnozstvo.Margin = New System.Windows.Forms.Padding(6)
        Me.lblMarza.Text = "Cieľová marža %"
        Me.lblMarza.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMarza.Margin = New System.Windows.Forms.Padding(6)
        '
        'PanelFiltre
        '
        Me.PanelFiltre.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFiltre.AutoSize = True
        Me.PanelFiltre.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelFiltre.ColumnCount = 6
        Me.PanelFiltre.RowCount = 6
        Me.PanelFiltre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.PanelFiltre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.PanelFiltre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.PanelFiltre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.PanelFiltre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.PanelFiltre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.PanelFiltre.Controls.Add(Me.lblPrehlad, 0, 0)
        Me.PanelFiltre.Controls.Add(Me.cmbPrehlad, 1, 0)
        Me.cmbPrehlad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblZdroj, 2, 0)
        Me.PanelFiltre.Controls.Add(Me.cmbZdroj, 3, 0)
        Me.cmbZdroj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblClenenie, 4, 0)
        Me.PanelFiltre.Controls.Add(Me.cmbClenenie, 5, 0)
        Me.cmbClenenie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblOd, 0, 1)
        Me.PanelFiltre.Controls.Add(Me.datumOd, 1, 1)
        Me.datumOd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblDo, 2, 1)
        Me.PanelFiltre.Controls.Add(Me.datumDo, 3, 1)
        Me.datumDo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblProdukt, 4, 1)
        Me.PanelFiltre.Controls.Add(Me.txtProdukt, 5, 1)
        Me.txtProdukt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblPartner, 0, 2)
        Me.PanelFiltre.Controls.Add(Me.txtPartner, 1, 2)
        Me.txtPartner.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblSklad, 2, 2)
        Me.PanelFiltre.Controls.Add(Me.txtSklad, 3, 2)
        Me.txtSklad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblStredisko, 4, 2)
        Me.PanelFiltre.Controls.Add(Me.txtStredisko, 5, 2)
        Me.txtStredisko.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblKrivky, 0, 3)
        Me.PanelFiltre.Controls.Add(Me.cmbKrivka1, 1, 3)
        Me.cmbKrivka1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.cmbKrivka2, 3, 3)
        Me.cmbKrivka2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.cmbKrivka3, 5, 3)
        Me.cmbKrivka3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'cmbUlozenyPohlad
        '
        Me.cmbUlozenyPohlad.Name = "cmbUlozenyPohlad"
        Me.cmbUlozenyPohlad.Properties.MaxLength = 120
        Me.cmbUlozenyPohlad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbUlozenyPohlad.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'lblUlozenyPohlad
        '
        Me.lblUlozenyPohlad.Name = "lblUlozenyPohlad"
        Me.lblUlozenyPohlad.Text = "Uložený pohľad"
        Me.lblUlozenyPohlad.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUlozenyPohlad.Margin = New System.Windows.Forms.Padding(6)
        '
        'panelUlozenePohlady
        '
        Me.panelUlozenePohlady.Name = "panelUlozenePohlady"
        Me.panelUlozenePohlady.AutoSize = True
        Me.panelUlozenePohlady.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'btnUlozPohlad
        '
        Me.btnUlozPohlad.Name = "btnUlozPohlad"
        Me.btnUlozPohlad.Text = "Uložiť"
        Me.btnUlozPohlad.Width = 80
        '
        'btnObnovPohlad
        '
        Me.btnObnovPohlad.Name = "btnObnovPohlad"
        Me.btnObnovPohlad.Text = "Otvoriť"
        Me.btnObnovPohlad.Width = 80
        '
        'btnZmazPohlad
        '
        Me.btnZmazPohlad.Name = "btnZmazPohlad"
        Me.btnZmazPohlad.Text = "Odstrániť"
        Me.btnZmazPohlad.Width = 80
        '
        'panelUlozenePohlady
        '
        Me.panelUlozenePohlady.Controls.Add(Me.btnUlozPohlad)
        Me.panelUlozenePohlady.Controls.Add(Me.btnObnovPohlad)
        Me.panelUlozenePohlady.Controls.Add(Me.btnZmazPohlad)
        '
        'PanelFiltre -- row 5
        '
        Me.PanelFiltre.Controls.Add(Me.lblUlozenyPohlad, 0, 5)
        Me.PanelFiltre.Controls.Add(Me.cmbUlozenyPohlad, 1, 5)
        Me.PanelFiltre.SetColumnSpan(Me.cmbUlozenyPohlad, 3)
        Me.PanelFiltre.Controls.Add(Me.panelUlozenePohlady, 4, 5)
        Me.PanelFiltre.SetColumnSpan(Me.panelUlozenePohlady, 2)
        '
        'lblObdobie
        '
        Me.lblObdobie.Name = "lblObdobie"
        Me.lblObdobie.Text = "Obdobie"
        Me.lblObdobie.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblObdobie.Margin = New System.Windows.Forms.Padding(6)
        '
        'cmbObdobie
        '
        Me.cmbObdobie.Name = "cmbObdobie"
        Me.cmbObdobie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'PanelFiltre - row 4: Obdobie + Zakazka + PlanSkupina
        '
        Me.PanelFiltre.Controls.Add(Me.lblObdobie, 4, 4)
        Me.PanelFiltre.Controls.Add(Me.cmbObdobie, 5, 4)
        Me.cmbObdobie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblZakazka, 0, 4)
        Me.PanelFiltre.Controls.Add(Me.txtZakazka, 1, 4)
        Me.txtZakazka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFiltre.Controls.Add(Me.lblPlanSkupina, 2, 4)
        Me.PanelFiltre.Controls.Add(Me.cmbPlanSkupina, 3, 4)
        Me.cmbPlanSkupina.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'cmbPrehlad
        '
        Me.cmbPrehlad.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPrehlad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'cmbZdroj
        '
        Me.cmbZdroj.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'cmbClenenie
        '
        Me.cmbClenenie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbClenenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'cmbKrivka1
        '
        Me.cmbKrivka1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbKrivka1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'cmbKrivka2
        '
        Me.cmbKrivka2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbKrivka2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'cmbKrivka3
        '
        Me.cmbKrivka3.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbKrivka3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'datumOd
        '
        Me.datumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.datumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'datumDo
        '
        Me.datumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.datumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'PanelAkcie
        '
        Me.PanelAkcie.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAkcie.AutoSize = True
        Me.PanelAkcie.Padding = New System.Windows.Forms.Padding(6)
        '
        'PanelScenar
        '
        Me.PanelScenar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelScenar.AutoSize = True
        Me.PanelScenar.Padding = New System.Windows.Forms.Padding(6)
        '
        'btnNacitaj
        '
        Me.btnNacitaj.Text = "Načítať dáta"
        Me.btnNacitaj.Size = New System.Drawing.Size(132, 27)
        Me.btnZrusit.Text = "Zrušiť načítanie"
        Me.btnZrusit.Size = New System.Drawing.Size(132, 27)
        Me.btnReset.Text = "Vymazať filtre"
        Me.btnReset.Size = New System.Drawing.Size(132, 27)
        Me.btnGrafVyberu.Text = "Graf výberu"
        Me.btnGrafVyberu.Size = New System.Drawing.Size(132, 27)
        Me.btnGrafVyberu.Enabled = False
        Me.btnOtvorDoklad.Text = "Otvoriť doklad"
        Me.btnOtvorDoklad.Size = New System.Drawing.Size(132, 27)
        Me.btnOtvorDoklad.Enabled = False
        Me.btnDetail.Text = "Podrobnosti výberu"
        Me.btnDetail.Size = New System.Drawing.Size(132, 27)
        Me.btnExport.Text = "Export XLSX"
        Me.btnExport.Size = New System.Drawing.Size(132, 27)
        Me.btnPrepocitaj.Text = "Prepočítať"
        Me.btnPrepocitaj.Size = New System.Drawing.Size(132, 27)
        Me.PanelAkcie.Controls.Add(Me.btnNacitaj)
        Me.PanelAkcie.Controls.Add(Me.btnZrusit)
        Me.PanelAkcie.Controls.Add(Me.btnReset)
        Me.PanelAkcie.Controls.Add(Me.btnDetail)
        Me.PanelAkcie.Controls.Add(Me.btnGrafVyberu)
        Me.PanelAkcie.Controls.Add(Me.btnOtvorDoklad)
        Me.PanelAkcie.Controls.Add(Me.btnExport)
        Me.PanelAkcie.Controls.Add(Me.lblStav)
        Me.btnZrusit.Enabled = False
        Me.lblStav.Padding = New System.Windows.Forms.Padding(8)
        Me.checkMarza.Properties.Caption = "Použiť cieľovú maržu"
        Me.PanelScenar.Controls.Add(Me.lblHorizont)
        Me.PanelScenar.Controls.Add(Me.spinHorizont)
        Me.PanelScenar.Controls.Add(Me.lblPredaj)
        Me.PanelScenar.Controls.Add(Me.spinPredaj)
        Me.PanelScenar.Controls.Add(Me.lblNakup)
        Me.PanelScenar.Controls.Add(Me.spinNakup)
        Me.PanelScenar.Controls.Add(Me.lblMnozstvo)
        Me.PanelScenar.Controls.Add(Me.spinMnozstvo)
        Me.PanelScenar.Controls.Add(Me.checkMnozstvoAbsolutne)
        Me.PanelScenar.Controls.Add(Me.spinMnozstvoAbsolutne)
        Me.PanelScenar.Controls.Add(Me.checkMarza)
        Me.PanelScenar.Controls.Add(Me.lblMarza)
        Me.PanelScenar.Controls.Add(Me.spinMarza)
        Me.PanelScenar.Controls.Add(Me.btnPrepocitaj)
        Me.spinHorizont.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spinHorizont.Size = New System.Drawing.Size(78, 22)
        Me.spinHorizont.Properties.MinValue = 1D
        Me.spinHorizont.Properties.MaxValue = 24D
        Me.spinPredaj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spinPredaj.Size = New System.Drawing.Size(78, 22)
        Me.spinPredaj.Properties.MinValue = -100D
        Me.spinPredaj.Properties.MaxValue = 1000D
        Me.spinNakup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spinNakup.Size = New System.Drawing.Size(78, 22)
        Me.spinNakup.Properties.MinValue = -100D
        Me.spinNakup.Properties.MaxValue = 1000D
        Me.spinMnozstvo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spinMnozstvo.Size = New System.Drawing.Size(78, 22)
        Me.spinMnozstvo.Properties.MinValue = -100D
        Me.spinMnozstvo.Properties.MaxValue = 1000D
        Me.spinMarza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spinMarza.Size = New System.Drawing.Size(78, 22)
        Me.checkMnozstvoAbsolutne.Properties.Caption = "Zmena množstva v MJ za celý výber"
        Me.checkMnozstvoAbsolutne.Size = New System.Drawing.Size(250, 22)
        Me.checkMarza.Size = New System.Drawing.Size(165, 22)
        Me.spinMnozstvoAbsolutne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spinMnozstvoAbsolutne.Size = New System.Drawing.Size(100, 22)
        Me.spinMnozstvoAbsolutne.Properties.MinValue = -1000000000D
        Me.spinMnozstvoAbsolutne.Properties.MaxValue = 1000000000D
        Me.spinMnozstvoAbsolutne.Enabled = False
        Me.spinMarza.Properties.MinValue = 0D
        Me.spinMarza.Properties.MaxValue = 99.99D
        Me.spinHorizont.Properties.IsFloatValue = False
        Me.spinHorizont.EditValue = 6D
        Me.spinMarza.EditValue = 20D
        Me.PanelScenar.Visible = False
        '
        'PanelPlanZasob
        '
        Me.PanelPlanZasob.Name = "PanelPlanZasob"
        Me.spinDodaciaLehota.Name = "spinDodaciaLehota"
        Me.spinPokrytie.Name = "spinPokrytie"
        Me.spinRezerva.Name = "spinRezerva"
        Me.lblDodaciaLehota.Name = "lblDodaciaLehota"
        Me.lblPokrytie.Name = "lblPokrytie"
        Me.lblRezerva.Name = "lblRezerva"
        Me.btnPlanPrepocitaj.Name = "btnPlanPrepocitaj"
        '
        'spinDodaciaLehota
        '
        CType(Me.spinDodaciaLehota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinDodaciaLehota.Properties.IsFloatValue = False
        Me.spinDodaciaLehota.Properties.MinValue = 0D
        Me.spinDodaciaLehota.Properties.MaxValue = 365D
        Me.spinDodaciaLehota.Size = New System.Drawing.Size(78, 22)
        Me.spinDodaciaLehota.EditValue = 7D
        Me.spinDodaciaLehota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(Me.spinPokrytie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinPokrytie.Properties.IsFloatValue = False
        Me.spinPokrytie.Properties.MinValue = 1D
        Me.spinPokrytie.Properties.MaxValue = 365D
        Me.spinPokrytie.Size = New System.Drawing.Size(78, 22)
        Me.spinPokrytie.EditValue = 30D
        Me.spinPokrytie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CType(Me.spinRezerva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spinRezerva.Properties.IsFloatValue = False
        Me.spinRezerva.Properties.MinValue = 0D
        Me.spinRezerva.Properties.MaxValue = 365D
        Me.spinRezerva.Size = New System.Drawing.Size(78, 22)
        Me.spinRezerva.EditValue = 7D
        Me.spinRezerva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        '
        'PanelPlanZasob
        '
        Me.PanelPlanZasob.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPlanZasob.AutoSize = True
        Me.PanelPlanZasob.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelPlanZasob.Visible = False
        '
        'lblDodaciaLehota
        '
        Me.lblDodaciaLehota.Text = "Dodacia lehota (dni)"
        '
        'lblPokrytie
        '
        Me.lblPokrytie.Text = "Pokrytie po dodaní (dni)"
        '
        'lblRezerva
        '
        Me.lblRezerva.Text = "Rezerva (dni)"
        '
        'btnPlanPrepocitaj
        '
        Me.btnPlanPrepocitaj.Text = "Prepočítať plán"
        Me.btnPlanPrepocitaj.Size = New System.Drawing.Size(132, 27)
        Me.lblDodaciaLehota.Padding = New System.Windows.Forms.Padding(6)
        Me.lblPokrytie.Padding = New System.Windows.Forms.Padding(6)
        Me.lblRezerva.Padding = New System.Windows.Forms.Padding(6)
        Me.PanelPlanZasob.Controls.Add(Me.lblDodaciaLehota)
        Me.PanelPlanZasob.Controls.Add(Me.spinDodaciaLehota)
        Me.PanelPlanZasob.Controls.Add(Me.lblPokrytie)
        Me.PanelPlanZasob.Controls.Add(Me.spinPokrytie)
        Me.PanelPlanZasob.Controls.Add(Me.lblRezerva)
        Me.PanelPlanZasob.Controls.Add(Me.spinRezerva)
        Me.PanelPlanZasob.Controls.Add(Me.btnPlanPrepocitaj)
        '
        'txtMetodika
        '
        Me.txtMetodika.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtMetodika.Height = 92
        Me.txtMetodika.Properties.ReadOnly = True
        Me.txtMetodika.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        '
        'karty
        '
        Me.karty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.karty.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.kartaSuhrn, Me.kartaDetail, Me.kartaParametreScenara})
        '
        'kartaParametreScenara
        '
        Me.kartaParametreScenara.Name = "kartaParametreScenara"
        Me.kartaParametreScenara.Text = "Predpoklady scenára"
        Me.kartaParametreScenara.PageVisible = False
        '
        'gridParametreScenara
        '
        Me.gridParametreScenara.Name = "gridParametreScenara"
        Me.gridParametreScenara.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridParametreScenara.MainView = Me.viewParametreScenara
        Me.gridParametreScenara.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewParametreScenara})
        Me.viewParametreScenara.Name = "viewParametreScenara"
        Me.viewParametreScenara.GridControl = Me.gridParametreScenara
        Me.viewParametreScenara.IsDataTableDatasource = True
        Me.viewParametreScenara.OptionsBehavior.Editable = True
        Me.viewParametreScenara.OptionsView.ColumnAutoWidth = False
        Me.viewParametreScenara.OptionsView.ShowAutoFilterRow = True
        Me.viewParametreScenara.OptionsFind.AlwaysVisible = True
        '
        'panelParametreScenara
        '
        Me.panelParametreScenara.Name = "panelParametreScenara"
        Me.panelParametreScenara.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelParametreScenara.AutoSize = True
        Me.panelParametreScenara.Padding = New System.Windows.Forms.Padding(6)
        Me.btnProduktyPrepocitaj.Name = "btnProduktyPrepocitaj"
        Me.btnProduktyPrepocitaj.Text = "Prepočítať produkty"
        Me.btnProduktyPrepocitaj.Size = New System.Drawing.Size(150, 27)
        Me.lblParametreScenara.Name = "lblParametreScenara"
        Me.lblParametreScenara.Text = "Upravte predpoklady v tabuľke. Prázdne MJ / cieľová marža = použiť percentá. Fixné náklady za celý výber; elasticita 0 = bez reakcie."
        Me.lblParametreScenara.Padding = New System.Windows.Forms.Padding(8, 6, 0, 0)
        Me.panelParametreScenara.Controls.Add(Me.btnProduktyPrepocitaj)
        Me.panelParametreScenara.Controls.Add(Me.lblParametreScenara)
        Me.kartaParametreScenara.Controls.Add(Me.gridParametreScenara)
        Me.kartaParametreScenara.Controls.Add(Me.panelParametreScenara)
        Me.kartaSuhrn.Text = "Prehľad a graf"
        Me.kartaDetail.Text = "Podrobnosti"
        '
        'Rozdelenie
        '
        Me.Rozdelenie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Rozdelenie.Horizontal = False
        Me.Rozdelenie.SplitterPosition = 230
        '
        'Rozdelenie Panel1 (chart layer)
        '
        Me.Rozdelenie.Panel1.Controls.Add(Me.graf)
        '
        'Rozdelenie Panel2 (grid layer)
        '
        Me.Rozdelenie.Panel2.Controls.Add(Me.gridSuhrn)
        '
        'kartaSuhrn
        '
        Me.kartaSuhrn.Controls.Add(Me.Rozdelenie)
        Me.kartaDetail.Controls.Add(Me.gridDetail)
        '
        'graf
        '
        Me.graf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.graf.CrosshairEnabled = DevExpress.Utils.DefaultBoolean.True
        Me.graf.ToolTipEnabled = DevExpress.Utils.DefaultBoolean.False
        '
        'gridSuhrn
        '
        Me.viewSuhrn.IsDataTableDatasource = True
        Me.gridSuhrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSuhrn.MainView = Me.viewSuhrn
        Me.gridSuhrn.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewSuhrn})

        '
        'viewSuhrn
        '
        Me.viewSuhrn.GridControl = Me.gridSuhrn
        Me.viewSuhrn.OptionsBehavior.Editable = False
        Me.viewSuhrn.OptionsView.ColumnAutoWidth = False
        Me.viewSuhrn.OptionsView.ShowAutoFilterRow = True
        Me.viewSuhrn.OptionsView.ShowFooter = True
        Me.viewSuhrn.OptionsFind.AlwaysVisible = True
        Me.viewSuhrn.OptionsSelection.MultiSelect = True
        Me.viewSuhrn.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        '
        'gridDetail
        '
        Me.viewDetail.IsDataTableDatasource = True
        Me.gridDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDetail.MainView = Me.viewDetail
        Me.gridDetail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewDetail})

        '
        'viewDetail
        '
        Me.viewDetail.GridControl = Me.gridDetail
        Me.viewDetail.OptionsBehavior.Editable = False
        Me.viewDetail.OptionsView.ColumnAutoWidth = False
        Me.viewDetail.OptionsView.ShowAutoFilterRow = True
        Me.viewDetail.OptionsView.ShowFooter = True
        Me.viewDetail.OptionsFind.AlwaysVisible = True
        Me.viewDetail.OptionsSelection.MultiSelect = True
        Me.viewDetail.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.RowSelect
        '
        'FormFenrevelAnalytika
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(1280, 840)
        Me.MinimumSize = New System.Drawing.Size(950, 600)
        Me.Controls.Add(Me.karty)
        Me.Controls.Add(Me.txtMetodika)
        Me.Controls.Add(Me.PanelPlanZasob)
        Me.Controls.Add(Me.PanelScenar)
        Me.Controls.Add(Me.PanelPorovnanie)
        Me.Controls.Add(Me.PanelAkcie)
        Me.Controls.Add(Me.PanelFiltre)
        Me.Name = "FormFenrevelAnalytika"
        Me.Text = "Analytické prehľady"
        CType(Me.cmbPrehlad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbZdroj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbClenenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProdukt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPartner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZakazka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPlanSkupina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.karty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Rozdelenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.graf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSuhrn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKrivka1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKrivka2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbKrivka3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinHorizont.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinPredaj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinNakup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinMnozstvo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinMarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkMarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkMnozstvoAbsolutne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinMnozstvoAbsolutne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMetodika.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinDodaciaLehota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinPokrytie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spinRezerva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
