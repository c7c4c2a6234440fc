Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakVEVYparametre
    Inherits ObneDor.EcoSun.Win.TlacakBase

    'UserControl overrides dispose to clean up the component list.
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
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitSkladovePozicie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRozpisVedlMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitHmotnost = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitZakazku = New ObneDor.Fw.Win.bCheckEdit()
        Me.EditZapocitatNeskladovePol = New ObneDor.Fw.Win.bCheckEdit()
        Me.EditTlacitSumar = New ObneDor.Fw.Win.bCheckEdit()
        Me.EditTlacitPredpis = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOznacenePolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
        Me.BImageComboBoxEditCoTlacPriAltKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditCoTlacPriKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDphBezS = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditPredajneCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditPriemerneCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItemTitle = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.lciTlacitOznacenePolozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZapocitatNeskladovePol = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutTlacitSumar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutTlacitPredpis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTlacitHmotnost = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitSkladovePozicie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitZakazku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditZapocitatNeskladovePol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditTlacitSumar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditTlacitPredpis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOznacenePolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDphBezS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPredajneCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPriemerneCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItemTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTlacitOznacenePolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZapocitatNeskladovePol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTlacitSumar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTlacitPredpis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTlacitHmotnost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitSkladovePozicie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisVedlMJ)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitZakazku)
        Me.BLayoutControl1.Controls.Add(Me.EditZapocitatNeskladovePol)
        Me.BLayoutControl1.Controls.Add(Me.EditTlacitSumar)
        Me.BLayoutControl1.Controls.Add(Me.EditTlacitPredpis)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOznacenePolozky)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocKopii)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCoTlacPriAltKlavese)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditCoTlacPriKlavese)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDphBezS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPredajneCeny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPriemerneCeny)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(601, 383)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditZjednotitKopie
        '
        Me.BCheckEditZjednotitKopie.EditValue = True
        Me.BCheckEditZjednotitKopie.EnterIndex = 0
        Me.BCheckEditZjednotitKopie.EnterStop = False
        Me.BCheckEditZjednotitKopie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZjednotitKopie.Location = New System.Drawing.Point(12, 249)
        Me.BCheckEditZjednotitKopie.Name = "BCheckEditZjednotitKopie"
        Me.BCheckEditZjednotitKopie.Properties.Caption = "Zjednotiť kópie"
        Me.BCheckEditZjednotitKopie.Size = New System.Drawing.Size(196, 20)
        Me.BCheckEditZjednotitKopie.StyleController = Me.BLayoutControl1
        Me.BCheckEditZjednotitKopie.TabIndex = 21
        '
        'BCheckEditTlacitSkladovePozicie
        '
        Me.BCheckEditTlacitSkladovePozicie.EnterIndex = 0
        Me.BCheckEditTlacitSkladovePozicie.EnterStop = False
        Me.BCheckEditTlacitSkladovePozicie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditTlacitSkladovePozicie.Location = New System.Drawing.Point(308, 129)
        Me.BCheckEditTlacitSkladovePozicie.Name = "BCheckEditTlacitSkladovePozicie"
        Me.BCheckEditTlacitSkladovePozicie.Properties.Caption = "Tlačiť skladové pozície"
        Me.BCheckEditTlacitSkladovePozicie.Size = New System.Drawing.Size(281, 20)
        Me.BCheckEditTlacitSkladovePozicie.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacitSkladovePozicie.TabIndex = 20
        '
        'BCheckEditRozpisVedlMJ
        '
        Me.BCheckEditRozpisVedlMJ.EnterIndex = 0
        Me.BCheckEditRozpisVedlMJ.EnterStop = False
        Me.BCheckEditRozpisVedlMJ.HodnotaAutomatickyPamatat = False
        Me.BCheckEditRozpisVedlMJ.Location = New System.Drawing.Point(12, 129)
        Me.BCheckEditRozpisVedlMJ.Name = "BCheckEditRozpisVedlMJ"
        Me.BCheckEditRozpisVedlMJ.Properties.Caption = "Rozpísať vedľajšiu MJ"
        Me.BCheckEditRozpisVedlMJ.Size = New System.Drawing.Size(282, 20)
        Me.BCheckEditRozpisVedlMJ.StyleController = Me.BLayoutControl1
        Me.BCheckEditRozpisVedlMJ.TabIndex = 19
        '
        'BCheckEditTlacitHmotnost
        '
        Me.BCheckEditTlacitHmotnost.EnterIndex = 0
        Me.BCheckEditTlacitHmotnost.EnterStop = False
        Me.BCheckEditTlacitHmotnost.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacitHmotnost.Location = New System.Drawing.Point(308, 105)
        Me.BCheckEditTlacitHmotnost.Name = "BCheckEditTlacitHmotnost"
        Me.BCheckEditTlacitHmotnost.Properties.Caption = "Tlačiť hmotnosť"
        Me.BCheckEditTlacitHmotnost.Size = New System.Drawing.Size(281, 20)
        Me.BCheckEditTlacitHmotnost.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacitHmotnost.TabIndex = 18
        '
        'BCheckEditTlacitZakazku
        '
        Me.BCheckEditTlacitZakazku.EnterIndex = 0
        Me.BCheckEditTlacitZakazku.EnterStop = False
        Me.BCheckEditTlacitZakazku.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacitZakazku.Location = New System.Drawing.Point(308, 57)
        Me.BCheckEditTlacitZakazku.Name = "BCheckEditTlacitZakazku"
        Me.BCheckEditTlacitZakazku.Properties.Caption = "Tlačiť zákazku"
        Me.BCheckEditTlacitZakazku.Size = New System.Drawing.Size(281, 20)
        Me.BCheckEditTlacitZakazku.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacitZakazku.TabIndex = 17
        '
        'EditZapocitatNeskladovePol
        '
        Me.EditZapocitatNeskladovePol.EnterIndex = 0
        Me.EditZapocitatNeskladovePol.EnterStop = False
        Me.EditZapocitatNeskladovePol.HodnotaAutomatickyPamatat = False
        Me.EditZapocitatNeskladovePol.Location = New System.Drawing.Point(12, 105)
        Me.EditZapocitatNeskladovePol.Name = "EditZapocitatNeskladovePol"
        Me.EditZapocitatNeskladovePol.Properties.Caption = "Do sumáru započítať aj neskladové položky"
        Me.EditZapocitatNeskladovePol.Size = New System.Drawing.Size(282, 20)
        Me.EditZapocitatNeskladovePol.StyleController = Me.BLayoutControl1
        Me.EditZapocitatNeskladovePol.TabIndex = 16
        '
        'EditTlacitSumar
        '
        Me.EditTlacitSumar.EnterIndex = 0
        Me.EditTlacitSumar.EnterStop = False
        Me.EditTlacitSumar.HodnotaAutomatickyPamatat = False
        Me.EditTlacitSumar.Location = New System.Drawing.Point(308, 33)
        Me.EditTlacitSumar.Name = "EditTlacitSumar"
        Me.EditTlacitSumar.Properties.Caption = "Tlačiť sumár množstva"
        Me.EditTlacitSumar.Size = New System.Drawing.Size(281, 20)
        Me.EditTlacitSumar.StyleController = Me.BLayoutControl1
        Me.EditTlacitSumar.TabIndex = 15
        '
        'EditTlacitPredpis
        '
        Me.EditTlacitPredpis.EnterIndex = 0
        Me.EditTlacitPredpis.EnterStop = False
        Me.EditTlacitPredpis.HodnotaAutomatickyPamatat = False
        Me.EditTlacitPredpis.Location = New System.Drawing.Point(308, 81)
        Me.EditTlacitPredpis.Name = "EditTlacitPredpis"
        Me.EditTlacitPredpis.Properties.Caption = "Tlačiť účtovný predpis"
        Me.EditTlacitPredpis.Size = New System.Drawing.Size(281, 20)
        Me.EditTlacitPredpis.StyleController = Me.BLayoutControl1
        Me.EditTlacitPredpis.TabIndex = 13
        '
        'BCheckEditOznacenePolozky
        '
        Me.BCheckEditOznacenePolozky.EnterIndex = 0
        Me.BCheckEditOznacenePolozky.EnterStop = False
        Me.BCheckEditOznacenePolozky.HodnotaAutomatickyPamatat = False
        Me.BCheckEditOznacenePolozky.Location = New System.Drawing.Point(12, 81)
        Me.BCheckEditOznacenePolozky.Name = "BCheckEditOznacenePolozky"
        Me.BCheckEditOznacenePolozky.Properties.Caption = "Tlačiť iba označené položky ""X"""
        Me.BCheckEditOznacenePolozky.Size = New System.Drawing.Size(282, 20)
        Me.BCheckEditOznacenePolozky.StyleController = Me.BLayoutControl1
        Me.BCheckEditOznacenePolozky.TabIndex = 12
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(12, 153)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(577, 20)
        Me.SeparatorControl1.TabIndex = 11
        '
        'BSpinEditPocKopii
        '
        Me.BSpinEditPocKopii.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPocKopii.Location = New System.Drawing.Point(158, 225)
        Me.BSpinEditPocKopii.Name = "BSpinEditPocKopii"
        Me.BSpinEditPocKopii.NoUpAndDown = True
        Me.BSpinEditPocKopii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BSpinEditPocKopii.Size = New System.Drawing.Size(50, 20)
        Me.BSpinEditPocKopii.StyleController = Me.BLayoutControl1
        Me.BSpinEditPocKopii.TabIndex = 10
        '
        'BImageComboBoxEditCoTlacPriAltKlavese
        '
        Me.BImageComboBoxEditCoTlacPriAltKlavese.EnterIndex = 0
        Me.BImageComboBoxEditCoTlacPriAltKlavese.EnterStop = False
        Me.BImageComboBoxEditCoTlacPriAltKlavese.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditCoTlacPriAltKlavese.Location = New System.Drawing.Point(158, 201)
        Me.BImageComboBoxEditCoTlacPriAltKlavese.Name = "BImageComboBoxEditCoTlacPriAltKlavese"
        Me.BImageComboBoxEditCoTlacPriAltKlavese.NoUpAndDown = True
        Me.BImageComboBoxEditCoTlacPriAltKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BImageComboBoxEditCoTlacPriAltKlavese.Size = New System.Drawing.Size(182, 20)
        Me.BImageComboBoxEditCoTlacPriAltKlavese.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditCoTlacPriAltKlavese.TabIndex = 9
        '
        'BImageComboBoxEditCoTlacPriKlavese
        '
        Me.BImageComboBoxEditCoTlacPriKlavese.EnterIndex = 0
        Me.BImageComboBoxEditCoTlacPriKlavese.EnterStop = False
        Me.BImageComboBoxEditCoTlacPriKlavese.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditCoTlacPriKlavese.Location = New System.Drawing.Point(158, 177)
        Me.BImageComboBoxEditCoTlacPriKlavese.Name = "BImageComboBoxEditCoTlacPriKlavese"
        Me.BImageComboBoxEditCoTlacPriKlavese.NoUpAndDown = True
        Me.BImageComboBoxEditCoTlacPriKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BImageComboBoxEditCoTlacPriKlavese.Size = New System.Drawing.Size(182, 20)
        Me.BImageComboBoxEditCoTlacPriKlavese.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditCoTlacPriKlavese.TabIndex = 8
        '
        'BImageComboBoxEditDphBezS
        '
        Me.BImageComboBoxEditDphBezS.EnterIndex = 0
        Me.BImageComboBoxEditDphBezS.EnterStop = False
        Me.BImageComboBoxEditDphBezS.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDphBezS.Location = New System.Drawing.Point(147, 57)
        Me.BImageComboBoxEditDphBezS.Name = "BImageComboBoxEditDphBezS"
        Me.BImageComboBoxEditDphBezS.NoUpAndDown = True
        Me.BImageComboBoxEditDphBezS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BImageComboBoxEditDphBezS.Size = New System.Drawing.Size(91, 20)
        Me.BImageComboBoxEditDphBezS.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDphBezS.TabIndex = 7
        '
        'BCheckEditPredajneCeny
        '
        Me.BCheckEditPredajneCeny.EnterIndex = 0
        Me.BCheckEditPredajneCeny.EnterStop = False
        Me.BCheckEditPredajneCeny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPredajneCeny.Location = New System.Drawing.Point(12, 57)
        Me.BCheckEditPredajneCeny.Name = "BCheckEditPredajneCeny"
        Me.BCheckEditPredajneCeny.Properties.Caption = "Tlačiť predajné ceny"
        Me.BCheckEditPredajneCeny.Size = New System.Drawing.Size(121, 20)
        Me.BCheckEditPredajneCeny.StyleController = Me.BLayoutControl1
        Me.BCheckEditPredajneCeny.TabIndex = 5
        '
        'BCheckEditPriemerneCeny
        '
        Me.BCheckEditPriemerneCeny.EnterIndex = 0
        Me.BCheckEditPriemerneCeny.EnterStop = False
        Me.BCheckEditPriemerneCeny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPriemerneCeny.Location = New System.Drawing.Point(12, 33)
        Me.BCheckEditPriemerneCeny.Name = "BCheckEditPriemerneCeny"
        Me.BCheckEditPriemerneCeny.Properties.Caption = "Tlačiť priemerné ceny"
        Me.BCheckEditPriemerneCeny.Size = New System.Drawing.Size(282, 20)
        Me.BCheckEditPriemerneCeny.StyleController = Me.BLayoutControl1
        Me.BCheckEditPriemerneCeny.TabIndex = 4
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.EmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem4, Me.BEmptySpaceItem1, Me.BEmptySpaceItemTitle, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BEmptySpaceItem3, Me.BEmptySpaceItem4, Me.BEmptySpaceItem2, Me.lciTlacitOznacenePolozky, Me.LayoutZapocitatNeskladovePol, Me.BLayoutControlItem9, Me.BEmptySpaceItem5, Me.LayoutTlacitSumar, Me.BLayoutControlItem3, Me.LayoutTlacitPredpis, Me.BLayoutControlItemTlacitHmotnost, Me.BLayoutControlItem10, Me.BLayoutControlItem11})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(601, 383)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditPriemerneCeny
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 21)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(286, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 261)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(581, 102)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditPredajneCeny
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 45)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(125, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxEditDphBezS
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(135, 45)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(95, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(125, 45)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItemTitle
        '
        Me.BEmptySpaceItemTitle.AllowHotTrack = False
        Me.BEmptySpaceItemTitle.AppearanceItemCaption.FontSizeDelta = 2
        Me.BEmptySpaceItemTitle.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BEmptySpaceItemTitle.AppearanceItemCaption.Options.UseFont = True
        Me.BEmptySpaceItemTitle.Location = New System.Drawing.Point(0, 0)
        Me.BEmptySpaceItemTitle.Name = "BEmptySpaceItemTitle"
        Me.BEmptySpaceItemTitle.Size = New System.Drawing.Size(581, 21)
        Me.BEmptySpaceItemTitle.Text = "Výdajka"
        Me.BEmptySpaceItemTitle.TextSize = New System.Drawing.Size(134, 0)
        Me.BEmptySpaceItemTitle.TextVisible = True
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BImageComboBoxEditCoTlacPriKlavese
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 165)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(332, 24)
        Me.BLayoutControlItem5.Text = "Po stlačení klávesy ""T"""
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BImageComboBoxEditCoTlacPriAltKlavese
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 189)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(332, 24)
        Me.BLayoutControlItem6.Text = "Po stlačení klávesy ""Alt + T"""
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BSpinEditPocKopii
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 213)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(200, 24)
        Me.BLayoutControlItem7.Text = "Počet kópií pre tlač"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(134, 13)
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.SeparatorControl1
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 141)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(581, 24)
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.AllowHotTrack = False
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(332, 165)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(249, 96)
        Me.BEmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.AllowHotTrack = False
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(200, 213)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(132, 48)
        Me.BEmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(230, 45)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(56, 24)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciTlacitOznacenePolozky
        '
        Me.lciTlacitOznacenePolozky.Control = Me.BCheckEditOznacenePolozky
        Me.lciTlacitOznacenePolozky.Location = New System.Drawing.Point(0, 69)
        Me.lciTlacitOznacenePolozky.Name = "lciTlacitOznacenePolozky"
        Me.lciTlacitOznacenePolozky.Size = New System.Drawing.Size(286, 24)
        Me.lciTlacitOznacenePolozky.TextSize = New System.Drawing.Size(0, 0)
        Me.lciTlacitOznacenePolozky.TextVisible = False
        '
        'LayoutZapocitatNeskladovePol
        '
        Me.LayoutZapocitatNeskladovePol.Control = Me.EditZapocitatNeskladovePol
        Me.LayoutZapocitatNeskladovePol.Location = New System.Drawing.Point(0, 93)
        Me.LayoutZapocitatNeskladovePol.Name = "LayoutZapocitatNeskladovePol"
        Me.LayoutZapocitatNeskladovePol.Size = New System.Drawing.Size(286, 24)
        Me.LayoutZapocitatNeskladovePol.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutZapocitatNeskladovePol.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckEditRozpisVedlMJ
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 117)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(286, 24)
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(286, 21)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(10, 120)
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutTlacitSumar
        '
        Me.LayoutTlacitSumar.Control = Me.EditTlacitSumar
        Me.LayoutTlacitSumar.Location = New System.Drawing.Point(296, 21)
        Me.LayoutTlacitSumar.Name = "LayoutTlacitSumar"
        Me.LayoutTlacitSumar.Size = New System.Drawing.Size(285, 24)
        Me.LayoutTlacitSumar.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutTlacitSumar.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditTlacitZakazku
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(296, 45)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(285, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'LayoutTlacitPredpis
        '
        Me.LayoutTlacitPredpis.Control = Me.EditTlacitPredpis
        Me.LayoutTlacitPredpis.Location = New System.Drawing.Point(296, 69)
        Me.LayoutTlacitPredpis.Name = "LayoutTlacitPredpis"
        Me.LayoutTlacitPredpis.Size = New System.Drawing.Size(285, 24)
        Me.LayoutTlacitPredpis.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutTlacitPredpis.TextVisible = False
        '
        'BLayoutControlItemTlacitHmotnost
        '
        Me.BLayoutControlItemTlacitHmotnost.Control = Me.BCheckEditTlacitHmotnost
        Me.BLayoutControlItemTlacitHmotnost.Location = New System.Drawing.Point(296, 93)
        Me.BLayoutControlItemTlacitHmotnost.Name = "BLayoutControlItemTlacitHmotnost"
        Me.BLayoutControlItemTlacitHmotnost.Size = New System.Drawing.Size(285, 24)
        Me.BLayoutControlItemTlacitHmotnost.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTlacitHmotnost.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCheckEditTlacitSkladovePozicie
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(296, 117)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(285, 24)
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCheckEditZjednotitKopie
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 237)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(200, 24)
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'TlacakVEVYparametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakVEVYparametre"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitSkladovePozicie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisVedlMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitHmotnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitZakazku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditZapocitatNeskladovePol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditTlacitSumar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditTlacitPredpis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOznacenePolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDphBezS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPredajneCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPriemerneCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItemTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTlacitOznacenePolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZapocitatNeskladovePol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTlacitSumar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTlacitPredpis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTlacitHmotnost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditPriemerneCeny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditPredajneCeny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDphBezS As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItemTitle As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditCoTlacPriKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditCoTlacPriAltKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPocKopii As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditOznacenePolozky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents lciTlacitOznacenePolozky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditZapocitatNeskladovePol As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EditTlacitSumar As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EditTlacitPredpis As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutTlacitPredpis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutTlacitSumar As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutZapocitatNeskladovePol As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitZakazku As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitHmotnost As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemTlacitHmotnost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozpisVedlMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitSkladovePozicie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZjednotitKopie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
