Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormKontrolaSaldoHk
    Inherits ObneDor.Fw.Win.bXtraForm

    Friend WithEvents panelFiltre As FlowLayoutPanel
    Friend WithEvents panelAkcie As FlowLayoutPanel
    Friend WithEvents lblRok As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblOd As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblDo As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblUcty As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblTolerancia As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblStav As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents spinOd As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents spinDo As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents spinTolerancia As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents txtUcty As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents cmbObdobie As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents chkRozdiely As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents btnKontrola As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnVsetko As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnSaldo As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnDennik As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZdroj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnExport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnTlac As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents karty As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents kartaSuhrn As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents kartaPartneri As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents kartaDoklady As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents kartaPolozky As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents kartaKontroly As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lblPomocSuhrn As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPomocPartneri As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPomocDoklady As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPomocPolozky As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPomocKontroly As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents gridSuhrn As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents gridPartneri As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents gridDoklady As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents gridPolozky As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents gridKontroly As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents progressNacitanie As DevExpress.XtraEditors.MarqueeProgressBarControl

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.panelFiltre = New FlowLayoutPanel()
        Me.panelAkcie = New FlowLayoutPanel()
        Me.lblRok = New ObneDor.Fw.Win.bLabelControl()
        Me.lblOd = New ObneDor.Fw.Win.bLabelControl()
        Me.lblDo = New ObneDor.Fw.Win.bLabelControl()
        Me.lblUcty = New ObneDor.Fw.Win.bLabelControl()
        Me.lblTolerancia = New ObneDor.Fw.Win.bLabelControl()
        Me.spinOd = New ObneDor.Fw.Win.bSpinEdit()
        Me.spinDo = New ObneDor.Fw.Win.bSpinEdit()
        Me.spinTolerancia = New ObneDor.Fw.Win.bSpinEdit()
        Me.txtUcty = New ObneDor.Fw.Win.bTextEdit()
        Me.cmbObdobie = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.chkRozdiely = New ObneDor.Fw.Win.bCheckEdit()
        Me.btnKontrola = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnVsetko = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnSaldo = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnDennik = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZdroj = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnExport = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnTlac = New ObneDor.Fw.Win.bSimpleButton()
        Me.lblStav = New ObneDor.Fw.Win.bLabelControl()
        Me.progressNacitanie = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.karty = New DevExpress.XtraTab.XtraTabControl()
        Me.kartaSuhrn = New DevExpress.XtraTab.XtraTabPage()
        Me.kartaPartneri = New DevExpress.XtraTab.XtraTabPage()
        Me.kartaDoklady = New DevExpress.XtraTab.XtraTabPage()
        Me.kartaPolozky = New DevExpress.XtraTab.XtraTabPage()
        Me.kartaKontroly = New DevExpress.XtraTab.XtraTabPage()
        Me.gridSuhrn = New ObneDor.Fw.Win.uPanelGrid()
        Me.gridPartneri = New ObneDor.Fw.Win.uPanelGrid()
        Me.gridDoklady = New ObneDor.Fw.Win.uPanelGrid()
        Me.gridPolozky = New ObneDor.Fw.Win.uPanelGrid()
        Me.gridKontroly = New ObneDor.Fw.Win.uPanelGrid()
        Me.lblPomocSuhrn = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPomocPartneri = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPomocDoklady = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPomocPolozky = New ObneDor.Fw.Win.bLabelControl()
        Me.lblPomocKontroly = New ObneDor.Fw.Win.bLabelControl()
        Me.SuspendLayout()
        Me.panelFiltre.SuspendLayout()
        Me.panelAkcie.SuspendLayout()
        CType(Me.karty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progressNacitanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'panelFiltre
        '
        Me.panelFiltre.Name = "panelFiltre"
        Me.panelFiltre.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelFiltre.AutoSize = True
        Me.panelFiltre.Padding = New System.Windows.Forms.Padding(6)
        Me.panelFiltre.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblRok, Me.lblOd, Me.spinOd, Me.lblDo, Me.spinDo, Me.lblUcty, Me.txtUcty, Me.cmbObdobie, Me.lblTolerancia, Me.spinTolerancia})
        '
        'lblRok
        '
        Me.lblRok.Name = "lblRok"
        Me.lblRok.Text = "Účtovný rok"
        Me.lblRok.Padding = New System.Windows.Forms.Padding(0, 5, 10, 0)
        '
        'lblOd
        '
        Me.lblOd.Name = "lblOd"
        Me.lblOd.Text = "Obdobie od"
        Me.lblOd.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'lblDo
        '
        Me.lblDo.Name = "lblDo"
        Me.lblDo.Text = "do"
        Me.lblDo.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        '
        'spinOd
        '
        Me.spinOd.Name = "spinOd"
        Me.spinOd.Width = 55
        Me.spinOd.Properties.IsFloatValue = False
        Me.spinOd.Properties.MinValue = 0
        Me.spinOd.Properties.MaxValue = 12
        '
        'spinDo
        '
        Me.spinDo.Name = "spinDo"
        Me.spinDo.Width = 55
        Me.spinDo.Properties.IsFloatValue = False
        Me.spinDo.Properties.MinValue = 0
        Me.spinDo.Properties.MaxValue = 12
        Me.spinDo.Value = 12
        '
        'lblUcty
        '
        Me.lblUcty.Name = "lblUcty"
        Me.lblUcty.Text = "Účty"
        Me.lblUcty.Padding = New System.Windows.Forms.Padding(8, 5, 0, 0)
        '
        'txtUcty
        '
        Me.txtUcty.Name = "txtUcty"
        Me.txtUcty.Width = 110
        Me.txtUcty.Text = "*"
        Me.txtUcty.ToolTip = "Všetky saldokontné účty: *. Napríklad 311*;321* alebo konkrétna analytika."
        '
        'cmbObdobie
        '
        Me.cmbObdobie.Name = "cmbObdobie"
        Me.cmbObdobie.Width = 190
        Me.cmbObdobie.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cmbObdobie.Properties.Items.AddRange(New Object() {"Podľa obdobia zdroja", "Podľa dátumu norritec"})
        Me.cmbObdobie.SelectedIndex = 0
        '
        'lblTolerancia
        '
        Me.lblTolerancia.Name = "lblTolerancia"
        Me.lblTolerancia.Text = "Tolerancia"
        Me.lblTolerancia.Padding = New System.Windows.Forms.Padding(5, 5, 0, 0)
        '
        'spinTolerancia
        '
        Me.spinTolerancia.Name = "spinTolerancia"
        Me.spinTolerancia.Width = 65
        Me.spinTolerancia.Properties.MinValue = 0
        Me.spinTolerancia.Properties.MaxValue = 1
        Me.spinTolerancia.Properties.Increment = 0.01D
        Me.spinTolerancia.Properties.Mask.EditMask = "n2"
        Me.spinTolerancia.Properties.Mask.UseMaskAsDisplayFormat = True
        '
        'panelAkcie
        '
        Me.panelAkcie.Name = "panelAkcie"
        Me.panelAkcie.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelAkcie.AutoSize = True
        Me.panelAkcie.Padding = New System.Windows.Forms.Padding(6)
        Me.panelAkcie.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnKontrola, Me.btnZrusit, Me.chkRozdiely, Me.btnVsetko, Me.btnSaldo, Me.btnDennik, Me.btnZdroj, Me.btnExport, Me.btnTlac})
        '
        'btnKontrola
        '
        Me.btnKontrola.Name = "btnKontrola"
        Me.btnKontrola.Text = "Spustiť kontrolu"
        Me.btnKontrola.Width = 120
        '
        'btnZrusit
        '
        Me.btnZrusit.Name = "btnZrusit"
        Me.btnZrusit.Text = "Zrušiť beh"
        Me.btnZrusit.Enabled = False
        Me.btnZrusit.Width = 85
        '
        'chkRozdiely
        '
        Me.chkRozdiely.Name = "chkRozdiely"
        Me.chkRozdiely.Text = "Len rozdiely a upozornenia"
        Me.chkRozdiely.Width = 170
        '
        'btnVsetko
        '
        Me.btnVsetko.Name = "btnVsetko"
        Me.btnVsetko.Text = "Celý rozsah"
        Me.btnVsetko.Width = 90
        '
        'btnSaldo
        '
        Me.btnSaldo.Name = "btnSaldo"
        Me.btnSaldo.Text = "Otvoriť saldo"
        Me.btnSaldo.Width = 100
        Me.btnSaldo.Enabled = False
        '
        'btnDennik
        '
        Me.btnDennik.Name = "btnDennik"
        Me.btnDennik.Text = "Otvoriť denník"
        Me.btnDennik.Width = 100
        Me.btnDennik.Enabled = False
        '
        'btnZdroj
        '
        Me.btnZdroj.Name = "btnZdroj"
        Me.btnZdroj.Text = "Prvotný doklad"
        Me.btnZdroj.Width = 110
        Me.btnZdroj.Enabled = False
        '
        'btnExport
        '
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Text = "Export karty"
        Me.btnExport.Width = 100
        Me.btnExport.Enabled = False
        '
        'btnTlac
        '
        Me.btnTlac.Name = "btnTlac"
        Me.btnTlac.Text = "Tlač karty"
        Me.btnTlac.Width = 90
        Me.btnTlac.Enabled = False
        '
        'karty
        '
        Me.karty.Name = "karty"
        Me.karty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.karty.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.kartaSuhrn, Me.kartaPartneri, Me.kartaDoklady, Me.kartaPolozky, Me.kartaKontroly})
        '
        'kartaSuhrn
        '
        Me.kartaSuhrn.Name = "kartaSuhrn"
        Me.kartaSuhrn.Text = "Kontrola účtov"
        Me.kartaSuhrn.Controls.Add(Me.gridSuhrn)
        Me.kartaSuhrn.Controls.Add(Me.lblPomocSuhrn)
        '
        'kartaPartneri
        '
        Me.kartaPartneri.Name = "kartaPartneri"
        Me.kartaPartneri.Text = "Obraty podľa partnerov"
        Me.kartaPartneri.Controls.Add(Me.gridPartneri)
        Me.kartaPartneri.Controls.Add(Me.lblPomocPartneri)
        '
        'kartaDoklady
        '
        Me.kartaDoklady.Name = "kartaDoklady"
        Me.kartaDoklady.Text = "Kontrola po dokladoch"
        Me.kartaDoklady.Controls.Add(Me.gridDoklady)
        Me.kartaDoklady.Controls.Add(Me.lblPomocDoklady)
        '
        'kartaPolozky
        '
        Me.kartaPolozky.Name = "kartaPolozky"
        Me.kartaPolozky.Text = "Pohyby norritec a denníka"
        Me.kartaPolozky.Controls.Add(Me.gridPolozky)
        Me.kartaPolozky.Controls.Add(Me.lblPomocPolozky)
        '
        'kartaKontroly
        '
        Me.kartaKontroly.Name = "kartaKontroly"
        Me.kartaKontroly.Text = "Nálezy kontroly"
        Me.kartaKontroly.Controls.Add(Me.gridKontroly)
        Me.kartaKontroly.Controls.Add(Me.lblPomocKontroly)
        '
        'gridSuhrn
        '
        Me.gridSuhrn.Name = "gridSuhrn"
        Me.gridSuhrn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSuhrn.DC_Postfix = "KontrolaSaldoHkSuhrn"
        Me.gridSuhrn.NechcemNacitavatPohlady = True
        Me.gridSuhrn.NechcemSpravuFiltrov = False
        Me.gridSuhrn.RobLogikuprechadzamGrid = True
        Me.gridSuhrn.ZakazEdit = True
        Me.gridSuhrn.ZobrazitBarNadpis = False
        Me.gridSuhrn.BarStatic.Visible = True
        Me.gridSuhrn.GridView.OptionsBehavior.Editable = False
        Me.gridSuhrn.GridView.OptionsView.ColumnAutoWidth = False
        '
        'gridPartneri
        '
        Me.gridPartneri.Name = "gridPartneri"
        Me.gridPartneri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPartneri.DC_Postfix = "KontrolaSaldoHkPartneri"
        Me.gridPartneri.NechcemNacitavatPohlady = True
        Me.gridPartneri.NechcemSpravuFiltrov = False
        Me.gridPartneri.RobLogikuprechadzamGrid = True
        Me.gridPartneri.ZakazEdit = True
        Me.gridPartneri.ZobrazitBarNadpis = False
        Me.gridPartneri.BarStatic.Visible = True
        Me.gridPartneri.GridView.OptionsBehavior.Editable = False
        Me.gridPartneri.GridView.OptionsView.ColumnAutoWidth = False
        '
        'gridDoklady
        '
        Me.gridDoklady.Name = "gridDoklady"
        Me.gridDoklady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDoklady.DC_Postfix = "KontrolaSaldoHkDoklady"
        Me.gridDoklady.NechcemNacitavatPohlady = True
        Me.gridDoklady.NechcemSpravuFiltrov = False
        Me.gridDoklady.RobLogikuprechadzamGrid = True
        Me.gridDoklady.ZakazEdit = True
        Me.gridDoklady.ZobrazitBarNadpis = False
        Me.gridDoklady.BarStatic.Visible = True
        Me.gridDoklady.GridView.OptionsBehavior.Editable = False
        Me.gridDoklady.GridView.OptionsView.ColumnAutoWidth = False
        '
        'gridPolozky
        '
        Me.gridPolozky.Name = "gridPolozky"
        Me.gridPolozky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridPolozky.DC_Postfix = "KontrolaSaldoHkPolozky"
        Me.gridPolozky.NechcemNacitavatPohlady = True
        Me.gridPolozky.NechcemSpravuFiltrov = False
        Me.gridPolozky.RobLogikuprechadzamGrid = True
        Me.gridPolozky.ZakazEdit = True
        Me.gridPolozky.ZobrazitBarNadpis = False
        Me.gridPolozky.BarStatic.Visible = True
        Me.gridPolozky.GridView.OptionsBehavior.Editable = False
        Me.gridPolozky.GridView.OptionsView.ColumnAutoWidth = False
        '
        'gridKontroly
        '
        Me.gridKontroly.Name = "gridKontroly"
        Me.gridKontroly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridKontroly.DC_Postfix = "KontrolaSaldoHkKontroly"
        Me.gridKontroly.NechcemNacitavatPohlady = True
        Me.gridKontroly.NechcemSpravuFiltrov = False
        Me.gridKontroly.RobLogikuprechadzamGrid = True
        Me.gridKontroly.ZakazEdit = True
        Me.gridKontroly.ZobrazitBarNadpis = False
        Me.gridKontroly.BarStatic.Visible = True
        Me.gridKontroly.GridView.OptionsBehavior.Editable = False
        Me.gridKontroly.GridView.OptionsView.ColumnAutoWidth = False
        '
        'lblPomocSuhrn
        '
        Me.lblPomocSuhrn.Name = "lblPomocSuhrn"
        Me.lblPomocSuhrn.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPomocSuhrn.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPomocSuhrn.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblPomocSuhrn.Padding = New System.Windows.Forms.Padding(8)
        Me.lblPomocSuhrn.Text = "Porovnanie norritec, zaúčtovaného denníka a hlavnej knihy za každý účet a obdobie (00 = počiatočný stav)." & Global.System.Environment.NewLine & "Začnite tu. Zapnite ""Len rozdiely a upozornenia"" a dvojklikom na riadok zobrazte partnerov vyb" &
                        "raného účtu a obdobia."
        '
        'lblPomocPartneri
        '
        Me.lblPomocPartneri.Name = "lblPomocPartneri"
        Me.lblPomocPartneri.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPomocPartneri.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPomocPartneri.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblPomocPartneri.Padding = New System.Windows.Forms.Padding(8)
        Me.lblPomocPartneri.Text = "Porovnanie obratov MD a Dal norritec a denníka za partnera, účet a obdobie. Počiatoč" &
                        "né stavy sa kontrolujú súhrnne za účet." & Global.System.Environment.NewLine & "Dvojklikom na partnera zobrazte jeho doklady. Tlačidlom ""Celý rozsah"" zrušte obmedze" &
                        "nie z predchádzajúcich dvojklikov."
        '
        'lblPomocDoklady
        '
        Me.lblPomocDoklady.Name = "lblPomocDoklady"
        Me.lblPomocDoklady.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPomocDoklady.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPomocDoklady.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblPomocDoklady.Padding = New System.Windows.Forms.Padding(8)
        Me.lblPomocDoklady.Text = "Porovnanie súvisiacich položiek norritec a zápisov denníka podľa dokladu alebo úhrad" &
                        "y, vrátane rozúčtovania na viac riadkov." & Global.System.Environment.NewLine & "Vyhľadajte rozdiel alebo stav ""Preveriť"". Dvojklikom zobrazte konkrétne riadky" &
                        " na karte ""Pohyby norritec a denníka""."
        '
        'lblPomocPolozky
        '
        Me.lblPomocPolozky.Name = "lblPomocPolozky"
        Me.lblPomocPolozky.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPomocPolozky.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPomocPolozky.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblPomocPolozky.Padding = New System.Windows.Forms.Padding(8)
        Me.lblPomocPolozky.Text = "Jednotlivé pohyby norritec a zápisy denníka, z ktorých vzniklo porovnanie. Stĺpec ""E" &
                        "videncia"" rozlišuje zdroj riadka." & Global.System.Environment.NewLine & "Vyberte riadok a príslušným tlačidlom otvorte súvisiace saldo, denník alebo pr" &
                        "votný doklad podľa dostupnej väzby."
        '
        'lblPomocKontroly
        '
        Me.lblPomocKontroly.Name = "lblPomocKontroly"
        Me.lblPomocKontroly.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPomocKontroly.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPomocKontroly.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.lblPomocKontroly.Padding = New System.Windows.Forms.Padding(8)
        Me.lblPomocKontroly.Text = "Problémy v podkladoch a upozornenia z porovnania, ktoré pomáhajú vysvetliť rozdie" &
                        "l alebo stav ""Preveriť""." & Global.System.Environment.NewLine & "Prečítajte popis a závažnosť nálezu. Podľa dostupnej väzby otvorte saldo alebo denní" &
                        "k; ""Celý rozsah"" zobrazí všetky načítané nálezy."
        '
        'lblStav
        '
        Me.lblStav.Name = "lblStav"
        Me.lblStav.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStav.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblStav.Padding = New System.Windows.Forms.Padding(8)
        Me.lblStav.Text = "Kontrola saldokonta a HK"
        '
        'progressNacitanie
        '
        Me.progressNacitanie.Name = "progressNacitanie"
        Me.progressNacitanie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.progressNacitanie.Height = 16
        Me.progressNacitanie.TabStop = False
        Me.progressNacitanie.Properties.Stopped = True
        Me.progressNacitanie.Visible = False
        '
        'FormKontrolaSaldoHk
        '
        Me.Controls.Add(Me.karty)
        Me.Controls.Add(Me.progressNacitanie)
        Me.Controls.Add(Me.panelAkcie)
        Me.Controls.Add(Me.panelFiltre)
        Me.Controls.Add(Me.lblStav)
        Me.Name = "FormKontrolaSaldoHk"
        Me.Text = "Kontrola saldokonta a HK"
        Me.ClientSize = New System.Drawing.Size(1280, 740)
        Me.MinimumSize = New System.Drawing.Size(1000, 520)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.panelFiltre.ResumeLayout(False)
        Me.panelFiltre.PerformLayout()
        Me.panelAkcie.ResumeLayout(False)
        CType(Me.karty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progressNacitanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
