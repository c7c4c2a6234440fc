Imports DevExpress.XtraCharts
Imports ObneDor.EcoSun.Data.Fenrevel
Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Formulár pre analýzu a plánovanie skladu.
''' Zobrazuje prehľad dát, grafy, detail a umožňuje vedenie plánu zásob.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormFenrevelAnalytika
    Inherits Fw.Win.bXtraForm

#Region "Premenné"
    ''' <summary>Dáta prehľadu.</summary>
    Private DataPrehladu As FenrevelAnalytikaData
    Private Vysledok As FenrevelAnalytikaVysledok
    ''' <summary>Aktuálny načítaný filter.</summary>
    Private NacitanyFilter As FenrevelAnalytikaFilter
    ''' <summary>Token na zrušenie načítania dát.</summary>
    Private Zrusenie As Threading.CancellationTokenSource
    ''' <summary>Snímka dát v stave, ktorý chceme uchovať pri resete(Nastáva počas načítania dát v prípade výberu pohl'adu)</summary>
    Private SnimkaPriOtvoreni As FenrevelAnalytikaData
    ''' <summary>Kópia filtra, ktorý bol platný pri prvom načítaní formulára</summary>
    Private FilterPriOtvoreni As FenrevelAnalytikaFilter
    ''' <summary>Filter bez povoleného rozšírenia rozbalenia zoskupení do jednoduchého filtra</summary>
    Private PresnyFilter As FenrevelAnalytikaFilter
    ''' <summary>Tabuľka parametrov scenára</summary>
    Private TabulkaParametrov As DataTable
    ''' <summary>Tabuľka peňažných parametrov</summary>
    Private TabulkaPenaznychParametrov As DataTable
    ''' <summary>Tabuľka prepočítaných cieľov plánu</summary>
    Private TabulkaCielov As DataTable
    ''' <summary>Kniha pohľadov</summary>
    Private KnihaPohladov As FenrevelAnalytikaKnihaPohladov
    ''' <summary>Nastavenie práve obnovovaneho pohľadu</summary>
    Private ObnovovanyPohlad As FenrevelAnalytikaUlozenyPohlad
    ''' <summary>Či boli dokončené práce inicializácie pohľadov</summary>
    Private PohladyInicializovane As Boolean
    ''' <summary>Či sa nenačítala kniha pohľadov zo súboru</summary>
    Private ChybaSuboruPohladov As Boolean
    ''' <summary>Uložený pohľad grafu</summary>
    Private GrafPohlad As FenrevelAnalytikaPohlad?
    ''' <summary>Uložený pohlad detailu</summary>
    Private DetailPohlad As FenrevelAnalytikaUlozenyGrid
#End Region

    ''' <summary>
    ''' This is the container the Windows Forms designer uses for the form's non-visual components.
    ''' The DesignerGenerated attribute on the class marks these declarations as designer-managed,
    ''' so change them through the designer.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblProdukt As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPartner As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblSklad As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblStredisko As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblKrivky As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblHorizont As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPredaj As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblNakup As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblMnozstvo As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblMarza As ObneDor.Fw.Win.bLabelControl

    Friend WithEvents PanelPorovnanie As System.Windows.Forms.FlowLayoutPanel

    ''' <summary>
    ''' These are the period comparison inputs: a mode choice plus a second date range, next to the
    ''' main datumOd and datumDo.
    ''' </summary>
    Friend WithEvents cmbPorovnanie As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents datumPorovnanieOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents datumPorovnanieDo As ObneDor.Fw.Win.bDateEdit

    Friend WithEvents lblPorovnanie As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPorovnanieOd As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPorovnanieDo As ObneDor.Fw.Win.bLabelControl

    ''' <summary>
    ''' These are the stock planning inputs and their own recalculation button. They are separate
    ''' from btnPrepocitaj, which belongs to the price, quantity and margin scenario.
    ''' </summary>
    Friend WithEvents PanelPlanZasob As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents spinDodaciaLehota As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents spinPokrytie As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents spinRezerva As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents lblDodaciaLehota As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblPokrytie As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblRezerva As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents btnPlanPrepocitaj As ObneDor.Fw.Win.bSimpleButton
    ''' <summary>
    ''' The product scenario parameters page has its own grid, view and recalculation button. The
    ''' TabulkaParametrov and ParametreProduktov fields above hold the data for product parameters.
    ''' </summary>
    Friend WithEvents kartaParametreScenara As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gridParametreScenara As ObneDor.Fw.Win.bGridControl
    Friend WithEvents viewParametreScenara As ObneDor.Fw.Win.bGridView
    Friend WithEvents panelParametreScenara As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnProduktyPrepocitaj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents lblParametreScenara As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents cmbObdobie As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents lblObdobie As ObneDor.Fw.Win.bLabelControl
    ''' <summary>
    ''' These are the saved view controls: a selector plus save, restore and delete buttons. The
    ''' KnihaPohladov, ObnovovanyPohlad and ChybaSuboruPohladov fields above hold the view book, the
    ''' view being restored and whether the book failed to load from its file.
    ''' </summary>
    Friend WithEvents cmbUlozenyPohlad As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents lblUlozenyPohlad As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents panelUlozenePohlady As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnUlozPohlad As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnObnovPohlad As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZmazPohlad As ObneDor.Fw.Win.bSimpleButton
End Class
End Namespace
