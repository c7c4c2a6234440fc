Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NastavenieFinPrispNaStravu
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditDoplatokNaStravu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditPVsNahradouNesled = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSprevClenaRodiny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditKlzaveVolno = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSkolskeVolno = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNemocBezNP = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNahrVolnoBezNahrady = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPracovnyUraz = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNahradneVolno = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOCRBezObmedzenia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOCR90 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOCR14 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNemoc = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPVsNahradou = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNarokDovolenka = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPrispevokSVyplatou = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditInterval = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditPrispevokZmestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPrispevokSF = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven1Od = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven1Hodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven1Do = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven2Od = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven2Hodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven2Do = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven3Od = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven3Hodnota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditUroven3Do = New ObneDor.Fw.Win.bCalcEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BTabbedGroup2 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lciPrispevokSVyplatou = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem27 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem26 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem28 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditSviatok = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem29 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditDoplatokNaStravu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPVsNahradouNesled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSprevClenaRodiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKlzaveVolno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSkolskeVolno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNemocBezNP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNahrVolnoBezNahrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPracovnyUraz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNahradneVolno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOCRBezObmedzenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOCR90.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOCR14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNemoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPVsNahradou.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNarokDovolenka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPrispevokSVyplatou.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditInterval.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokZmestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPrispevokSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven1Od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven1Hodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven1Do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven2Od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven2Hodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven2Do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven3Od.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven3Hodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditUroven3Do.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrispevokSVyplatou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSviatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSviatok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoplatokNaStravu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPVsNahradouNesled)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSprevClenaRodiny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKlzaveVolno)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkolskeVolno)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNemocBezNP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNahrVolnoBezNahrady)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPracovnyUraz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNahradneVolno)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOCRBezObmedzenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOCR90)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOCR14)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNemoc)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPVsNahradou)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNarokDovolenka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrispevokSVyplatou)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditInterval)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokZmestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokSF)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven1Od)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven1Hodnota)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven1Do)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven2Od)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven2Hodnota)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven2Do)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven3Od)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven3Hodnota)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditUroven3Do)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "5"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1556, 223, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(502, 401)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditDoplatokNaStravu
        '
        Me.BCalcEditDoplatokNaStravu.EnterIndex = 0
        Me.BCalcEditDoplatokNaStravu.EnterStop = False
        Me.BCalcEditDoplatokNaStravu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDoplatokNaStravu.Location = New System.Drawing.Point(239, 48)
        Me.BCalcEditDoplatokNaStravu.Name = "BCalcEditDoplatokNaStravu"
        Me.BCalcEditDoplatokNaStravu.NemenitDisabledColor = False
        Me.BCalcEditDoplatokNaStravu.NezobrazovatKalkulacku = True
        Me.BCalcEditDoplatokNaStravu.NezobrazovatNulu = False
        Me.BCalcEditDoplatokNaStravu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDoplatokNaStravu.Size = New System.Drawing.Size(222, 20)
        Me.BCalcEditDoplatokNaStravu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoplatokNaStravu.TabIndex = 36
        Me.BCalcEditDoplatokNaStravu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditPVsNahradouNesled
        '
        Me.BCheckEditPVsNahradouNesled.EnterIndex = 0
        Me.BCheckEditPVsNahradouNesled.EnterStop = False
        Me.BCheckEditPVsNahradouNesled.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPVsNahradouNesled.Location = New System.Drawing.Point(24, 41)
        Me.BCheckEditPVsNahradouNesled.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditPVsNahradouNesled.Name = "BCheckEditPVsNahradouNesled"
        Me.BCheckEditPVsNahradouNesled.Properties.Caption = "Pracovné voľno s náhradou - nesledované"
        Me.BCheckEditPVsNahradouNesled.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditPVsNahradouNesled.StyleController = Me.BLayoutControl1
        Me.BCheckEditPVsNahradouNesled.TabIndex = 35
        '
        'BCheckEditSprevClenaRodiny
        '
        Me.BCheckEditSprevClenaRodiny.EnterIndex = 0
        Me.BCheckEditSprevClenaRodiny.EnterStop = False
        Me.BCheckEditSprevClenaRodiny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSprevClenaRodiny.Location = New System.Drawing.Point(24, 65)
        Me.BCheckEditSprevClenaRodiny.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditSprevClenaRodiny.Name = "BCheckEditSprevClenaRodiny"
        Me.BCheckEditSprevClenaRodiny.Properties.Caption = "Sprevádzanie člena rodiny"
        Me.BCheckEditSprevClenaRodiny.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditSprevClenaRodiny.StyleController = Me.BLayoutControl1
        Me.BCheckEditSprevClenaRodiny.TabIndex = 34
        '
        'BCheckEditKlzaveVolno
        '
        Me.BCheckEditKlzaveVolno.EnterIndex = 0
        Me.BCheckEditKlzaveVolno.EnterStop = False
        Me.BCheckEditKlzaveVolno.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKlzaveVolno.Location = New System.Drawing.Point(24, 305)
        Me.BCheckEditKlzaveVolno.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditKlzaveVolno.Name = "BCheckEditKlzaveVolno"
        Me.BCheckEditKlzaveVolno.Properties.Caption = "Kĺzavé voľno"
        Me.BCheckEditKlzaveVolno.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditKlzaveVolno.StyleController = Me.BLayoutControl1
        Me.BCheckEditKlzaveVolno.TabIndex = 33
        '
        'BCheckEditSkolskeVolno
        '
        Me.BCheckEditSkolskeVolno.EnterIndex = 0
        Me.BCheckEditSkolskeVolno.EnterStop = False
        Me.BCheckEditSkolskeVolno.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSkolskeVolno.Location = New System.Drawing.Point(24, 281)
        Me.BCheckEditSkolskeVolno.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditSkolskeVolno.Name = "BCheckEditSkolskeVolno"
        Me.BCheckEditSkolskeVolno.Properties.Caption = "Školské voľno"
        Me.BCheckEditSkolskeVolno.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditSkolskeVolno.StyleController = Me.BLayoutControl1
        Me.BCheckEditSkolskeVolno.TabIndex = 30
        '
        'BCheckEditNemocBezNP
        '
        Me.BCheckEditNemocBezNP.EnterIndex = 0
        Me.BCheckEditNemocBezNP.EnterStop = False
        Me.BCheckEditNemocBezNP.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNemocBezNP.Location = New System.Drawing.Point(24, 209)
        Me.BCheckEditNemocBezNP.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditNemocBezNP.Name = "BCheckEditNemocBezNP"
        Me.BCheckEditNemocBezNP.Properties.Caption = "Nemoc bez náhradu príjmu"
        Me.BCheckEditNemocBezNP.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditNemocBezNP.StyleController = Me.BLayoutControl1
        Me.BCheckEditNemocBezNP.TabIndex = 29
        '
        'BCheckEditNahrVolnoBezNahrady
        '
        Me.BCheckEditNahrVolnoBezNahrady.EnterIndex = 0
        Me.BCheckEditNahrVolnoBezNahrady.EnterStop = False
        Me.BCheckEditNahrVolnoBezNahrady.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNahrVolnoBezNahrady.Location = New System.Drawing.Point(24, 257)
        Me.BCheckEditNahrVolnoBezNahrady.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditNahrVolnoBezNahrady.Name = "BCheckEditNahrVolnoBezNahrady"
        Me.BCheckEditNahrVolnoBezNahrady.Properties.Caption = "Náhradné voľno bez náhrady"
        Me.BCheckEditNahrVolnoBezNahrady.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditNahrVolnoBezNahrady.StyleController = Me.BLayoutControl1
        Me.BCheckEditNahrVolnoBezNahrady.TabIndex = 28
        '
        'BCheckEditPracovnyUraz
        '
        Me.BCheckEditPracovnyUraz.EnterIndex = 0
        Me.BCheckEditPracovnyUraz.EnterStop = False
        Me.BCheckEditPracovnyUraz.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPracovnyUraz.Location = New System.Drawing.Point(24, 185)
        Me.BCheckEditPracovnyUraz.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditPracovnyUraz.Name = "BCheckEditPracovnyUraz"
        Me.BCheckEditPracovnyUraz.Properties.Caption = "Pracovný úraz"
        Me.BCheckEditPracovnyUraz.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditPracovnyUraz.StyleController = Me.BLayoutControl1
        Me.BCheckEditPracovnyUraz.TabIndex = 27
        '
        'BCheckEditNahradneVolno
        '
        Me.BCheckEditNahradneVolno.EnterIndex = 0
        Me.BCheckEditNahradneVolno.EnterStop = False
        Me.BCheckEditNahradneVolno.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNahradneVolno.Location = New System.Drawing.Point(24, 233)
        Me.BCheckEditNahradneVolno.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditNahradneVolno.Name = "BCheckEditNahradneVolno"
        Me.BCheckEditNahradneVolno.Properties.Caption = "Náhradné voľno"
        Me.BCheckEditNahradneVolno.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditNahradneVolno.StyleController = Me.BLayoutControl1
        Me.BCheckEditNahradneVolno.TabIndex = 26
        '
        'BCheckEditOCRBezObmedzenia
        '
        Me.BCheckEditOCRBezObmedzenia.EnterIndex = 0
        Me.BCheckEditOCRBezObmedzenia.EnterStop = False
        Me.BCheckEditOCRBezObmedzenia.HodnotaAutomatickyPamatat = False
        Me.BCheckEditOCRBezObmedzenia.Location = New System.Drawing.Point(24, 161)
        Me.BCheckEditOCRBezObmedzenia.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditOCRBezObmedzenia.Name = "BCheckEditOCRBezObmedzenia"
        Me.BCheckEditOCRBezObmedzenia.Properties.Caption = "Ošetrovné bez obmedzenia"
        Me.BCheckEditOCRBezObmedzenia.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditOCRBezObmedzenia.StyleController = Me.BLayoutControl1
        Me.BCheckEditOCRBezObmedzenia.TabIndex = 25
        '
        'BCheckEditOCR90
        '
        Me.BCheckEditOCR90.EnterIndex = 0
        Me.BCheckEditOCR90.EnterStop = False
        Me.BCheckEditOCR90.HodnotaAutomatickyPamatat = False
        Me.BCheckEditOCR90.Location = New System.Drawing.Point(24, 137)
        Me.BCheckEditOCR90.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditOCR90.Name = "BCheckEditOCR90"
        Me.BCheckEditOCR90.Properties.Caption = "Ošetrovné 90 dní"
        Me.BCheckEditOCR90.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditOCR90.StyleController = Me.BLayoutControl1
        Me.BCheckEditOCR90.TabIndex = 24
        '
        'BCheckEditOCR14
        '
        Me.BCheckEditOCR14.EnterIndex = 0
        Me.BCheckEditOCR14.EnterStop = False
        Me.BCheckEditOCR14.HodnotaAutomatickyPamatat = False
        Me.BCheckEditOCR14.Location = New System.Drawing.Point(24, 113)
        Me.BCheckEditOCR14.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditOCR14.Name = "BCheckEditOCR14"
        Me.BCheckEditOCR14.Properties.Caption = "Ošetrovné 14 dní"
        Me.BCheckEditOCR14.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditOCR14.StyleController = Me.BLayoutControl1
        Me.BCheckEditOCR14.TabIndex = 23
        '
        'BCheckEditNemoc
        '
        Me.BCheckEditNemoc.EnterIndex = 0
        Me.BCheckEditNemoc.EnterStop = False
        Me.BCheckEditNemoc.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNemoc.Location = New System.Drawing.Point(24, 89)
        Me.BCheckEditNemoc.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditNemoc.Name = "BCheckEditNemoc"
        Me.BCheckEditNemoc.Properties.Caption = "Nemoc"
        Me.BCheckEditNemoc.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditNemoc.StyleController = Me.BLayoutControl1
        Me.BCheckEditNemoc.TabIndex = 22
        '
        'BCheckEditPVsNahradou
        '
        Me.BCheckEditPVsNahradou.EnterIndex = 0
        Me.BCheckEditPVsNahradou.EnterStop = False
        Me.BCheckEditPVsNahradou.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPVsNahradou.Location = New System.Drawing.Point(24, 17)
        Me.BCheckEditPVsNahradou.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditPVsNahradou.Name = "BCheckEditPVsNahradou"
        Me.BCheckEditPVsNahradou.Properties.Caption = "Pracovné voľno s náhradou"
        Me.BCheckEditPVsNahradou.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditPVsNahradou.StyleController = Me.BLayoutControl1
        Me.BCheckEditPVsNahradou.TabIndex = 21
        '
        'BCheckEditNarokDovolenka
        '
        Me.BCheckEditNarokDovolenka.EnterIndex = 0
        Me.BCheckEditNarokDovolenka.EnterStop = False
        Me.BCheckEditNarokDovolenka.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNarokDovolenka.Location = New System.Drawing.Point(24, -7)
        Me.BCheckEditNarokDovolenka.Margin = New System.Windows.Forms.Padding(2)
        Me.BCheckEditNarokDovolenka.Name = "BCheckEditNarokDovolenka"
        Me.BCheckEditNarokDovolenka.Properties.Caption = "Dovolenku"
        Me.BCheckEditNarokDovolenka.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditNarokDovolenka.StyleController = Me.BLayoutControl1
        Me.BCheckEditNarokDovolenka.TabIndex = 20
        '
        'BCheckEditPrispevokSVyplatou
        '
        Me.BCheckEditPrispevokSVyplatou.EnterIndex = 0
        Me.BCheckEditPrispevokSVyplatou.EnterStop = False
        Me.BCheckEditPrispevokSVyplatou.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPrispevokSVyplatou.Location = New System.Drawing.Point(315, -24)
        Me.BCheckEditPrispevokSVyplatou.Name = "BCheckEditPrispevokSVyplatou"
        Me.BCheckEditPrispevokSVyplatou.Properties.Caption = "Príspevok s výplatou"
        Me.BCheckEditPrispevokSVyplatou.Size = New System.Drawing.Size(146, 20)
        Me.BCheckEditPrispevokSVyplatou.StyleController = Me.BLayoutControl1
        Me.BCheckEditPrispevokSVyplatou.TabIndex = 19
        '
        'BImageComboBoxEditInterval
        '
        Me.BImageComboBoxEditInterval.EnterIndex = 0
        Me.BImageComboBoxEditInterval.EnterStop = False
        Me.BImageComboBoxEditInterval.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditInterval.Location = New System.Drawing.Point(242, -24)
        Me.BImageComboBoxEditInterval.Name = "BImageComboBoxEditInterval"
        Me.BImageComboBoxEditInterval.NoUpAndDown = True
        Me.BImageComboBoxEditInterval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditInterval.Size = New System.Drawing.Size(69, 20)
        Me.BImageComboBoxEditInterval.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditInterval.TabIndex = 18
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(391, 368)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(83, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 16
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'BCalcEditPrispevokZmestnavatel
        '
        Me.BCalcEditPrispevokZmestnavatel.EnterIndex = 0
        Me.BCalcEditPrispevokZmestnavatel.EnterStop = False
        Me.BCalcEditPrispevokZmestnavatel.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokZmestnavatel.Location = New System.Drawing.Point(239, 0)
        Me.BCalcEditPrispevokZmestnavatel.Name = "BCalcEditPrispevokZmestnavatel"
        Me.BCalcEditPrispevokZmestnavatel.NemenitDisabledColor = False
        Me.BCalcEditPrispevokZmestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokZmestnavatel.NezobrazovatNulu = False
        Me.BCalcEditPrispevokZmestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevokZmestnavatel.Size = New System.Drawing.Size(222, 20)
        Me.BCalcEditPrispevokZmestnavatel.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokZmestnavatel.TabIndex = 4
        Me.BCalcEditPrispevokZmestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrispevokSF
        '
        Me.BCalcEditPrispevokSF.EnterIndex = 0
        Me.BCalcEditPrispevokSF.EnterStop = False
        Me.BCalcEditPrispevokSF.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPrispevokSF.Location = New System.Drawing.Point(239, 24)
        Me.BCalcEditPrispevokSF.Name = "BCalcEditPrispevokSF"
        Me.BCalcEditPrispevokSF.NemenitDisabledColor = False
        Me.BCalcEditPrispevokSF.NezobrazovatKalkulacku = True
        Me.BCalcEditPrispevokSF.NezobrazovatNulu = False
        Me.BCalcEditPrispevokSF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPrispevokSF.Size = New System.Drawing.Size(222, 20)
        Me.BCalcEditPrispevokSF.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrispevokSF.TabIndex = 5
        Me.BCalcEditPrispevokSF.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven1Od
        '
        Me.BCalcEditUroven1Od.EnterIndex = 0
        Me.BCalcEditUroven1Od.EnterStop = False
        Me.BCalcEditUroven1Od.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven1Od.Location = New System.Drawing.Point(104, 72)
        Me.BCalcEditUroven1Od.Name = "BCalcEditUroven1Od"
        Me.BCalcEditUroven1Od.NemenitDisabledColor = False
        Me.BCalcEditUroven1Od.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven1Od.NezobrazovatNulu = False
        Me.BCalcEditUroven1Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven1Od.Size = New System.Drawing.Size(73, 20)
        Me.BCalcEditUroven1Od.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven1Od.TabIndex = 6
        Me.BCalcEditUroven1Od.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven1Hodnota
        '
        Me.BCalcEditUroven1Hodnota.EnterIndex = 0
        Me.BCalcEditUroven1Hodnota.EnterStop = False
        Me.BCalcEditUroven1Hodnota.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven1Hodnota.Location = New System.Drawing.Point(261, 72)
        Me.BCalcEditUroven1Hodnota.Name = "BCalcEditUroven1Hodnota"
        Me.BCalcEditUroven1Hodnota.NemenitDisabledColor = False
        Me.BCalcEditUroven1Hodnota.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven1Hodnota.NezobrazovatNulu = False
        Me.BCalcEditUroven1Hodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven1Hodnota.Size = New System.Drawing.Size(64, 20)
        Me.BCalcEditUroven1Hodnota.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven1Hodnota.TabIndex = 7
        Me.BCalcEditUroven1Hodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven1Do
        '
        Me.BCalcEditUroven1Do.EnterIndex = 0
        Me.BCalcEditUroven1Do.EnterStop = False
        Me.BCalcEditUroven1Do.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven1Do.Location = New System.Drawing.Point(409, 72)
        Me.BCalcEditUroven1Do.Name = "BCalcEditUroven1Do"
        Me.BCalcEditUroven1Do.NemenitDisabledColor = False
        Me.BCalcEditUroven1Do.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven1Do.NezobrazovatNulu = False
        Me.BCalcEditUroven1Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven1Do.Size = New System.Drawing.Size(52, 20)
        Me.BCalcEditUroven1Do.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven1Do.TabIndex = 8
        Me.BCalcEditUroven1Do.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven2Od
        '
        Me.BCalcEditUroven2Od.EnterIndex = 0
        Me.BCalcEditUroven2Od.EnterStop = False
        Me.BCalcEditUroven2Od.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven2Od.Location = New System.Drawing.Point(104, 96)
        Me.BCalcEditUroven2Od.Name = "BCalcEditUroven2Od"
        Me.BCalcEditUroven2Od.NemenitDisabledColor = False
        Me.BCalcEditUroven2Od.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven2Od.NezobrazovatNulu = False
        Me.BCalcEditUroven2Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven2Od.Size = New System.Drawing.Size(73, 20)
        Me.BCalcEditUroven2Od.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven2Od.TabIndex = 9
        Me.BCalcEditUroven2Od.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven2Hodnota
        '
        Me.BCalcEditUroven2Hodnota.EnterIndex = 0
        Me.BCalcEditUroven2Hodnota.EnterStop = False
        Me.BCalcEditUroven2Hodnota.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven2Hodnota.Location = New System.Drawing.Point(261, 96)
        Me.BCalcEditUroven2Hodnota.Name = "BCalcEditUroven2Hodnota"
        Me.BCalcEditUroven2Hodnota.NemenitDisabledColor = False
        Me.BCalcEditUroven2Hodnota.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven2Hodnota.NezobrazovatNulu = False
        Me.BCalcEditUroven2Hodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven2Hodnota.Size = New System.Drawing.Size(64, 20)
        Me.BCalcEditUroven2Hodnota.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven2Hodnota.TabIndex = 10
        Me.BCalcEditUroven2Hodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven2Do
        '
        Me.BCalcEditUroven2Do.EnterIndex = 0
        Me.BCalcEditUroven2Do.EnterStop = False
        Me.BCalcEditUroven2Do.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven2Do.Location = New System.Drawing.Point(409, 96)
        Me.BCalcEditUroven2Do.Name = "BCalcEditUroven2Do"
        Me.BCalcEditUroven2Do.NemenitDisabledColor = False
        Me.BCalcEditUroven2Do.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven2Do.NezobrazovatNulu = False
        Me.BCalcEditUroven2Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven2Do.Size = New System.Drawing.Size(52, 20)
        Me.BCalcEditUroven2Do.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven2Do.TabIndex = 11
        Me.BCalcEditUroven2Do.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven3Od
        '
        Me.BCalcEditUroven3Od.EnterIndex = 0
        Me.BCalcEditUroven3Od.EnterStop = False
        Me.BCalcEditUroven3Od.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven3Od.Location = New System.Drawing.Point(104, 120)
        Me.BCalcEditUroven3Od.Name = "BCalcEditUroven3Od"
        Me.BCalcEditUroven3Od.NemenitDisabledColor = False
        Me.BCalcEditUroven3Od.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven3Od.NezobrazovatNulu = False
        Me.BCalcEditUroven3Od.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven3Od.Size = New System.Drawing.Size(73, 20)
        Me.BCalcEditUroven3Od.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven3Od.TabIndex = 12
        Me.BCalcEditUroven3Od.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven3Hodnota
        '
        Me.BCalcEditUroven3Hodnota.EnterIndex = 0
        Me.BCalcEditUroven3Hodnota.EnterStop = False
        Me.BCalcEditUroven3Hodnota.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven3Hodnota.Location = New System.Drawing.Point(261, 120)
        Me.BCalcEditUroven3Hodnota.Name = "BCalcEditUroven3Hodnota"
        Me.BCalcEditUroven3Hodnota.NemenitDisabledColor = False
        Me.BCalcEditUroven3Hodnota.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven3Hodnota.NezobrazovatNulu = False
        Me.BCalcEditUroven3Hodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven3Hodnota.Size = New System.Drawing.Size(64, 20)
        Me.BCalcEditUroven3Hodnota.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven3Hodnota.TabIndex = 13
        Me.BCalcEditUroven3Hodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditUroven3Do
        '
        Me.BCalcEditUroven3Do.EnterIndex = 0
        Me.BCalcEditUroven3Do.EnterStop = False
        Me.BCalcEditUroven3Do.HodnotaAutomatickyPamatat = False
        Me.BCalcEditUroven3Do.Location = New System.Drawing.Point(409, 120)
        Me.BCalcEditUroven3Do.Name = "BCalcEditUroven3Do"
        Me.BCalcEditUroven3Do.NemenitDisabledColor = False
        Me.BCalcEditUroven3Do.NezobrazovatKalkulacku = True
        Me.BCalcEditUroven3Do.NezobrazovatNulu = False
        Me.BCalcEditUroven3Do.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditUroven3Do.Size = New System.Drawing.Size(52, 20)
        Me.BCalcEditUroven3Do.StyleController = Me.BLayoutControl1
        Me.BCalcEditUroven3Do.TabIndex = 14
        Me.BCalcEditUroven3Do.ZobrazovatNulyZaDesCiarkou = False
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem13, Me.EmptySpaceItem3, Me.SimpleSeparator1, Me.SimpleSeparator2, Me.BTabbedGroup2})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(485, 472)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BSimpleButtonKoniec
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(380, 426)
        Me.BLayoutControlItem13.MaxSize = New System.Drawing.Size(85, 26)
        Me.BLayoutControlItem13.MinSize = New System.Drawing.Size(85, 26)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 3, 1)
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(85, 26)
        Me.BLayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 426)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(380, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 424)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(465, 1)
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 425)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(465, 1)
        '
        'BTabbedGroup2
        '
        Me.BTabbedGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BTabbedGroup2.Name = "BTabbedGroup2"
        Me.BTabbedGroup2.SelectedTabPage = Me.BLayoutControlGroup2
        Me.BTabbedGroup2.Size = New System.Drawing.Size(465, 424)
        Me.BTabbedGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlGroup1, Me.BLayoutControlGroup2})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem14, Me.lciPrispevokSVyplatou, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(441, 377)
        Me.BLayoutControlGroup1.Text = "Nastavenie"
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BImageComboBoxEditInterval
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(291, 24)
        Me.BLayoutControlItem14.Text = "Interval vypočtu príspevku"
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(206, 13)
        '
        'lciPrispevokSVyplatou
        '
        Me.lciPrispevokSVyplatou.Control = Me.BCheckEditPrispevokSVyplatou
        Me.lciPrispevokSVyplatou.Location = New System.Drawing.Point(291, 0)
        Me.lciPrispevokSVyplatou.Name = "lciPrispevokSVyplatou"
        Me.lciPrispevokSVyplatou.Size = New System.Drawing.Size(150, 24)
        Me.lciPrispevokSVyplatou.TextSize = New System.Drawing.Size(0, 0)
        Me.lciPrispevokSVyplatou.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditPrispevokZmestnavatel
        Me.BLayoutControlItem1.CustomizationFormText = "Prípevok zamestnávateľa"
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem1.Text = "Prípevok zamestnávateľa"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(210, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPrispevokSF
        Me.BLayoutControlItem2.CustomizationFormText = "Príspevok zo soc. fondu"
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem2.Text = "Príspevok zo soc. fondu"
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(210, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditUroven1Od
        Me.BLayoutControlItem3.CustomizationFormText = "Hodiny >="
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(157, 24)
        Me.BLayoutControlItem3.Text = "Hodiny (1) >="
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditUroven1Hodnota
        Me.BLayoutControlItem4.CustomizationFormText = "Hodnota"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(157, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem4.Text = "Hodnota (1)"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditUroven1Do
        Me.BLayoutControlItem5.CustomizationFormText = "Hodiny <"
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(305, 96)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(136, 24)
        Me.BLayoutControlItem5.Text = "Hodiny (1) <"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditUroven2Od
        Me.BLayoutControlItem6.CustomizationFormText = "Hodiny >="
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(157, 24)
        Me.BLayoutControlItem6.Text = "Hodiny (2) >="
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditUroven2Hodnota
        Me.BLayoutControlItem7.CustomizationFormText = "Hodnota"
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(157, 120)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(148, 24)
        Me.BLayoutControlItem7.Text = "Hodnota (2)"
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditUroven2Do
        Me.BLayoutControlItem8.CustomizationFormText = "Hodiny <"
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(305, 120)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(136, 24)
        Me.BLayoutControlItem8.Text = "Hodiny (2) <="
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditUroven3Od
        Me.BLayoutControlItem9.CustomizationFormText = "Hodiny >="
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(157, 233)
        Me.BLayoutControlItem9.Text = "Hodiny (3) >"
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditUroven3Hodnota
        Me.BLayoutControlItem10.CustomizationFormText = "Hodnota"
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(157, 144)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(148, 233)
        Me.BLayoutControlItem10.Text = "Hodnota (3)"
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditUroven3Do
        Me.BLayoutControlItem11.CustomizationFormText = "Hodiny <"
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(305, 144)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(7, 2, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(136, 233)
        Me.BLayoutControlItem11.Text = "Hodiny (3) <="
        Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(70, 20)
        Me.BLayoutControlItem11.TextToControlDistance = 5
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditDoplatokNaStravu
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem12.Text = "Doplatok na stravu zamestnanec"
        Me.BLayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(210, 20)
        Me.BLayoutControlItem12.TextToControlDistance = 5
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.BLayoutControlItem21, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.BLayoutControlItem25, Me.BLayoutControlItem27, Me.BLayoutControlItem24, Me.BLayoutControlItem26, Me.SimpleLabelItem1, Me.BLayoutControlItem28, Me.BLayoutControlItem29})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(441, 377)
        Me.BLayoutControlGroup2.Text = "Doplňujúce"
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCheckEditNarokDovolenka
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem15.TextVisible = False
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCheckEditPVsNahradou
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 41)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem16.TextVisible = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCheckEditNemoc
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(0, 113)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem17.TextVisible = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCheckEditOCR14
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(0, 137)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem18.TextVisible = False
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCheckEditOCR90
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 161)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BCheckEditOCRBezObmedzenia
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(0, 185)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem20.TextVisible = False
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BCheckEditPracovnyUraz
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 209)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem21.TextVisible = False
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BCheckEditNahradneVolno
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(0, 257)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem22.TextVisible = False
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.BCheckEditNahrVolnoBezNahrady
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(0, 281)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem23.TextVisible = False
        '
        'BLayoutControlItem25
        '
        Me.BLayoutControlItem25.Control = Me.BCheckEditSkolskeVolno
        Me.BLayoutControlItem25.Location = New System.Drawing.Point(0, 305)
        Me.BLayoutControlItem25.Name = "BLayoutControlItem25"
        Me.BLayoutControlItem25.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem25.TextVisible = False
        '
        'BLayoutControlItem27
        '
        Me.BLayoutControlItem27.Control = Me.BCheckEditKlzaveVolno
        Me.BLayoutControlItem27.Location = New System.Drawing.Point(0, 329)
        Me.BLayoutControlItem27.Name = "BLayoutControlItem27"
        Me.BLayoutControlItem27.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem27.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem27.TextVisible = False
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BCheckEditNemocBezNP
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(0, 233)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem24.TextVisible = False
        '
        'BLayoutControlItem26
        '
        Me.BLayoutControlItem26.Control = Me.BCheckEditSprevClenaRodiny
        Me.BLayoutControlItem26.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem26.Name = "BLayoutControlItem26"
        Me.BLayoutControlItem26.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem26.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(441, 17)
        Me.SimpleLabelItem1.Text = "Do nároku finančného príspevku započítať:"
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(206, 13)
        '
        'BLayoutControlItem28
        '
        Me.BLayoutControlItem28.Control = Me.BCheckEditPVsNahradouNesled
        Me.BLayoutControlItem28.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem28.Name = "BLayoutControlItem28"
        Me.BLayoutControlItem28.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem28.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem28.TextVisible = False
        '
        'BCheckEditSviatok
        '
        Me.BCheckEditSviatok.EnterIndex = 0
        Me.BCheckEditSviatok.EnterStop = False
        Me.BCheckEditSviatok.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSviatok.Location = New System.Drawing.Point(24, 329)
        Me.BCheckEditSviatok.Name = "BCheckEditSviatok"
        Me.BCheckEditSviatok.Properties.Caption = "Sviatok"
        Me.BCheckEditSviatok.Size = New System.Drawing.Size(437, 20)
        Me.BCheckEditSviatok.StyleController = Me.BLayoutControl1
        Me.BCheckEditSviatok.TabIndex = 37
        '
        'BLayoutControlItem29
        '
        Me.BLayoutControlItem29.Control = Me.BCheckEditSviatok
        Me.BLayoutControlItem29.Location = New System.Drawing.Point(0, 353)
        Me.BLayoutControlItem29.Name = "BLayoutControlItem29"
        Me.BLayoutControlItem29.Size = New System.Drawing.Size(441, 24)
        Me.BLayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem29.TextVisible = False
        '
        'NastavenieFinPrispNaStravu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(502, 401)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "NastavenieFinPrispNaStravu"
        Me.Text = "Nastavenie finančného príspevku na stravu"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditDoplatokNaStravu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPVsNahradouNesled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSprevClenaRodiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKlzaveVolno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSkolskeVolno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNemocBezNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNahrVolnoBezNahrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPracovnyUraz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNahradneVolno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOCRBezObmedzenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOCR90.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOCR14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNemoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPVsNahradou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNarokDovolenka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPrispevokSVyplatou.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditInterval.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokZmestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPrispevokSF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven1Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven1Hodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven1Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven2Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven2Hodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven2Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven3Od.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven3Hodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditUroven3Do.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrispevokSVyplatou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSviatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BCalcEditPrispevokZmestnavatel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPrispevokSF As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven1Od As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven1Hodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven1Do As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven2Od As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven2Hodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven2Do As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven3Od As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven3Hodnota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUroven3Do As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditInterval As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BCheckEditPrispevokSVyplatou As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lciPrispevokSVyplatou As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BCheckEditKlzaveVolno As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSkolskeVolno As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNemocBezNP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNahrVolnoBezNahrady As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPracovnyUraz As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNahradneVolno As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditOCRBezObmedzenia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditOCR90 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditOCR14 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNemoc As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPVsNahradou As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNarokDovolenka As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTabbedGroup2 As ObneDor.Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSprevClenaRodiny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditPVsNahradouNesled As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDoplatokNaStravu As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSviatok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
