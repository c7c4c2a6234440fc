Namespace EcoSun.Win.Fenrevel
Partial Class FormFenrevelAnalytika
    Inherits ObneDor.Fw.Win.bXtraForm

    Friend WithEvents PanelFiltre As TableLayoutPanel
    Friend WithEvents PanelAkcie As FlowLayoutPanel
    Friend WithEvents PanelScenar As FlowLayoutPanel
    Friend WithEvents cmbPrehlad As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents cmbZdroj As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents cmbClenenie As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents datumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents datumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents txtProdukt As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtPartner As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtSklad As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents txtZakazka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents lblZakazka As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents cmbPlanSkupina As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents lblPlanSkupina As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents txtStredisko As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents btnNacitaj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnReset As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnGrafVyberu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnOtvorDoklad As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnDetail As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnExport As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents lblStav As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents karty As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents kartaSuhrn As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents kartaDetail As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Rozdelenie As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents graf As DevExpress.XtraCharts.ChartControl
    Friend WithEvents gridSuhrn As ObneDor.Fw.Win.bGridControl
    Friend WithEvents viewSuhrn As ObneDor.Fw.Win.bGridView
    Friend WithEvents gridDetail As ObneDor.Fw.Win.bGridControl
    Friend WithEvents viewDetail As ObneDor.Fw.Win.bGridView
    Friend WithEvents cmbKrivka1 As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents cmbKrivka2 As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents cmbKrivka3 As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents spinHorizont As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents spinPredaj As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents spinNakup As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents spinMnozstvo As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents spinMarza As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents checkMarza As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents checkMnozstvoAbsolutne As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents spinMnozstvoAbsolutne As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents btnPrepocitaj As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents txtMetodika As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents lblPrehlad As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblZdroj As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblOd As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblDo As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents lblClenenie As ObneDor.Fw.Win.bLabelControl
End Class
End Namespace
