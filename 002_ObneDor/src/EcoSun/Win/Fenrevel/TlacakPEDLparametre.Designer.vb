Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPEDLparametre
    Inherits TlacakBaseFenrevel

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupMnozstvoAlkoholu = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacitSarze = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditTlacVyrobneCisla = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditRozpisatVedlajsiuMJ = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditSumarNeskladovePolozky = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSumarMnozstva = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditLikvidacny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
        Me.BImageComboBoxCoTlacPriAltKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxCoTlacPriKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BImageComboBoxEditTlacCenHlad = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.CheckEditPredajCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.CheckEditNakupCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditDphBezS = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditTriedPoloziek = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.CheckEditTriedVzostupne = New DevExpress.XtraEditors.CheckEdit()
        Me.SeparatorControl11 = New DevExpress.XtraEditors.SeparatorControl()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItemTitle = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemLikvidacny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutSumarNeskladovePolozky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.GroupTlacitPredajneCeny = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayDphBezS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItemTriedPoloziek = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemCiara = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemTriedVzostupne = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemVyrobneCisla = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTlacitSarze = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layMnozstvoAlkoholu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacitSarze.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditTlacVyrobneCisla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozpisatVedlajsiuMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditSumarNeskladovePolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSumarMnozstva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLikvidacny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTlacCenHlad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditPredajCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNakupCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDphBezS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItemTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemLikvidacny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutSumarNeskladovePolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTlacitPredajneCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayDphBezS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTriedPoloziek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCiara, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTriedVzostupne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyrobneCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTlacitSarze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl2)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupMnozstvoAlkoholu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacitSarze)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTlacVyrobneCisla)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisatVedlajsiuMJ)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditSumarNeskladovePolozky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSumarMnozstva)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLikvidacny)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocKopii)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriAltKlavese)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriKlavese)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTlacCenHlad)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditPredajCeny)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditNakupCeny)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDphBezS)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTriedVzostupne)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl11)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(675, 184, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(628, 463)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BRadioGroupMnozstvoAlkoholu
        '
        Me.BRadioGroupMnozstvoAlkoholu.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupMnozstvoAlkoholu.Location = New System.Drawing.Point(105, 423)
        Me.BRadioGroupMnozstvoAlkoholu.Name = "BRadioGroupMnozstvoAlkoholu"
        Me.BRadioGroupMnozstvoAlkoholu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupMnozstvoAlkoholu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupMnozstvoAlkoholu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupMnozstvoAlkoholu.Size = New System.Drawing.Size(511, 18)
        Me.BRadioGroupMnozstvoAlkoholu.StyleController = Me.BLayoutControl1
        Me.BRadioGroupMnozstvoAlkoholu.TabIndex = 19
        '
        'BCheckEditZjednotitKopie
        '
        Me.BCheckEditZjednotitKopie.EditValue = True
        Me.BCheckEditZjednotitKopie.EnterIndex = 0
        Me.BCheckEditZjednotitKopie.EnterStop = False
        Me.BCheckEditZjednotitKopie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZjednotitKopie.Location = New System.Drawing.Point(12, 375)
        Me.BCheckEditZjednotitKopie.Name = "BCheckEditZjednotitKopie"
        Me.BCheckEditZjednotitKopie.Properties.Caption = "Zjednotiť kópie"
        Me.BCheckEditZjednotitKopie.Size = New System.Drawing.Size(604, 20)
        Me.BCheckEditZjednotitKopie.StyleController = Me.BLayoutControl1
        Me.BCheckEditZjednotitKopie.TabIndex = 18
        '
        'BCheckEditTlacitSarze
        '
        Me.BCheckEditTlacitSarze.EnterIndex = 0
        Me.BCheckEditTlacitSarze.EnterStop = False
        Me.BCheckEditTlacitSarze.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacitSarze.Location = New System.Drawing.Point(12, 207)
        Me.BCheckEditTlacitSarze.Name = "BCheckEditTlacitSarze"
        Me.BCheckEditTlacitSarze.Properties.Caption = "Tlačiť šarže"
        Me.BCheckEditTlacitSarze.Size = New System.Drawing.Size(604, 20)
        Me.BCheckEditTlacitSarze.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacitSarze.TabIndex = 17
        '
        'BCheckEditTlacVyrobneCisla
        '
        Me.BCheckEditTlacVyrobneCisla.EnterIndex = 0
        Me.BCheckEditTlacVyrobneCisla.EnterStop = False
        Me.BCheckEditTlacVyrobneCisla.HodnotaAutomatickyPamatat = False
        Me.BCheckEditTlacVyrobneCisla.Location = New System.Drawing.Point(12, 183)
        Me.BCheckEditTlacVyrobneCisla.Name = "BCheckEditTlacVyrobneCisla"
        Me.BCheckEditTlacVyrobneCisla.Properties.Caption = "Tlačiť výrobné čísla"
        Me.BCheckEditTlacVyrobneCisla.Size = New System.Drawing.Size(604, 20)
        Me.BCheckEditTlacVyrobneCisla.StyleController = Me.BLayoutControl1
        Me.BCheckEditTlacVyrobneCisla.TabIndex = 16
        '
        'BCheckEditRozpisatVedlajsiuMJ
        '
        Me.BCheckEditRozpisatVedlajsiuMJ.EnterIndex = 0
        Me.BCheckEditRozpisatVedlajsiuMJ.EnterStop = False
        Me.BCheckEditRozpisatVedlajsiuMJ.HodnotaAutomatickyPamatat = False
        Me.BCheckEditRozpisatVedlajsiuMJ.Location = New System.Drawing.Point(12, 159)
        Me.BCheckEditRozpisatVedlajsiuMJ.Name = "BCheckEditRozpisatVedlajsiuMJ"
        Me.BCheckEditRozpisatVedlajsiuMJ.Properties.Caption = "Rozpísať vedľajšiu MJ"
        Me.BCheckEditRozpisatVedlajsiuMJ.Size = New System.Drawing.Size(604, 20)
        Me.BCheckEditRozpisatVedlajsiuMJ.StyleController = Me.BLayoutControl1
        Me.BCheckEditRozpisatVedlajsiuMJ.TabIndex = 15
        '
        'CheckEditSumarNeskladovePolozky
        '
        Me.CheckEditSumarNeskladovePolozky.EnterIndex = 0
        Me.CheckEditSumarNeskladovePolozky.EnterStop = False
        Me.CheckEditSumarNeskladovePolozky.HodnotaAutomatickyPamatat = True
        Me.CheckEditSumarNeskladovePolozky.Location = New System.Drawing.Point(12, 135)
        Me.CheckEditSumarNeskladovePolozky.Name = "CheckEditSumarNeskladovePolozky"
        Me.CheckEditSumarNeskladovePolozky.Properties.Caption = "Do sumáru započítať aj neskladové položky"
        Me.CheckEditSumarNeskladovePolozky.Size = New System.Drawing.Size(604, 20)
        Me.CheckEditSumarNeskladovePolozky.StyleController = Me.BLayoutControl1
        Me.CheckEditSumarNeskladovePolozky.TabIndex = 14
        '
        'BCheckEditSumarMnozstva
        '
        Me.BCheckEditSumarMnozstva.EnterIndex = 0
        Me.BCheckEditSumarMnozstva.EnterStop = False
        Me.BCheckEditSumarMnozstva.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSumarMnozstva.Location = New System.Drawing.Point(12, 111)
        Me.BCheckEditSumarMnozstva.Name = "BCheckEditSumarMnozstva"
        Me.BCheckEditSumarMnozstva.Properties.Caption = "Tlačiť sumár množstva"
        Me.BCheckEditSumarMnozstva.Size = New System.Drawing.Size(604, 20)
        Me.BCheckEditSumarMnozstva.StyleController = Me.BLayoutControl1
        Me.BCheckEditSumarMnozstva.TabIndex = 13
        '
        'BCheckEditLikvidacny
        '
        Me.BCheckEditLikvidacny.EnterIndex = 0
        Me.BCheckEditLikvidacny.EnterStop = False
        Me.BCheckEditLikvidacny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLikvidacny.Location = New System.Drawing.Point(12, 87)
        Me.BCheckEditLikvidacny.Name = "BCheckEditLikvidacny"
        Me.BCheckEditLikvidacny.Properties.Caption = "Tlačiť účtovný predpis"
        Me.BCheckEditLikvidacny.Size = New System.Drawing.Size(604, 20)
        Me.BCheckEditLikvidacny.StyleController = Me.BLayoutControl1
        Me.BCheckEditLikvidacny.TabIndex = 12
        '
        'BSpinEditPocKopii
        '
        Me.BSpinEditPocKopii.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BSpinEditPocKopii.Location = New System.Drawing.Point(177, 351)
        Me.BSpinEditPocKopii.Name = "BSpinEditPocKopii"
        Me.BSpinEditPocKopii.NoUpAndDown = True
        Me.BSpinEditPocKopii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSpinEditPocKopii.Size = New System.Drawing.Size(90, 20)
        Me.BSpinEditPocKopii.StyleController = Me.BLayoutControl1
        Me.BSpinEditPocKopii.TabIndex = 11
        '
        'BImageComboBoxCoTlacPriAltKlavese
        '
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterIndex = 0
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterStop = False
        Me.BImageComboBoxCoTlacPriAltKlavese.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxCoTlacPriAltKlavese.Location = New System.Drawing.Point(177, 327)
        Me.BImageComboBoxCoTlacPriAltKlavese.Name = "BImageComboBoxCoTlacPriAltKlavese"
        Me.BImageComboBoxCoTlacPriAltKlavese.NoUpAndDown = True
        Me.BImageComboBoxCoTlacPriAltKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxCoTlacPriAltKlavese.Size = New System.Drawing.Size(251, 20)
        Me.BImageComboBoxCoTlacPriAltKlavese.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxCoTlacPriAltKlavese.TabIndex = 10
        '
        'BImageComboBoxCoTlacPriKlavese
        '
        Me.BImageComboBoxCoTlacPriKlavese.EnterIndex = 0
        Me.BImageComboBoxCoTlacPriKlavese.EnterStop = False
        Me.BImageComboBoxCoTlacPriKlavese.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxCoTlacPriKlavese.Location = New System.Drawing.Point(177, 303)
        Me.BImageComboBoxCoTlacPriKlavese.Name = "BImageComboBoxCoTlacPriKlavese"
        Me.BImageComboBoxCoTlacPriKlavese.NoUpAndDown = True
        Me.BImageComboBoxCoTlacPriKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxCoTlacPriKlavese.Size = New System.Drawing.Size(251, 20)
        Me.BImageComboBoxCoTlacPriKlavese.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxCoTlacPriKlavese.TabIndex = 9
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(12, 231)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Size = New System.Drawing.Size(604, 20)
        Me.SeparatorControl1.TabIndex = 8
        '
        'BImageComboBoxEditTlacCenHlad
        '
        Me.BImageComboBoxEditTlacCenHlad.EnterIndex = 0
        Me.BImageComboBoxEditTlacCenHlad.EnterStop = False
        Me.BImageComboBoxEditTlacCenHlad.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTlacCenHlad.Location = New System.Drawing.Point(224, 63)
        Me.BImageComboBoxEditTlacCenHlad.Name = "BImageComboBoxEditTlacCenHlad"
        Me.BImageComboBoxEditTlacCenHlad.NoUpAndDown = True
        Me.BImageComboBoxEditTlacCenHlad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTlacCenHlad.Size = New System.Drawing.Size(121, 20)
        Me.BImageComboBoxEditTlacCenHlad.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTlacCenHlad.TabIndex = 7
        '
        'CheckEditPredajCeny
        '
        Me.CheckEditPredajCeny.EnterIndex = 0
        Me.CheckEditPredajCeny.EnterStop = False
        Me.CheckEditPredajCeny.HodnotaAutomatickyPamatat = False
        Me.CheckEditPredajCeny.Location = New System.Drawing.Point(12, 63)
        Me.CheckEditPredajCeny.Name = "CheckEditPredajCeny"
        Me.CheckEditPredajCeny.Properties.Caption = "Tlačiť predajné ceny v cenovej hladine"
        Me.CheckEditPredajCeny.Size = New System.Drawing.Size(208, 20)
        Me.CheckEditPredajCeny.StyleController = Me.BLayoutControl1
        Me.CheckEditPredajCeny.TabIndex = 6
        '
        'CheckEditNakupCeny
        '
        Me.CheckEditNakupCeny.EnterIndex = 0
        Me.CheckEditNakupCeny.EnterStop = False
        Me.CheckEditNakupCeny.HodnotaAutomatickyPamatat = False
        Me.CheckEditNakupCeny.Location = New System.Drawing.Point(12, 39)
        Me.CheckEditNakupCeny.Name = "CheckEditNakupCeny"
        Me.CheckEditNakupCeny.Properties.Caption = "Tlačiť nákupné ceny"
        Me.CheckEditNakupCeny.Size = New System.Drawing.Size(604, 20)
        Me.CheckEditNakupCeny.StyleController = Me.BLayoutControl1
        Me.CheckEditNakupCeny.TabIndex = 4
        '
        'BImageComboBoxEditDphBezS
        '
        Me.BImageComboBoxEditDphBezS.EnterIndex = 0
        Me.BImageComboBoxEditDphBezS.EnterStop = False
        Me.BImageComboBoxEditDphBezS.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDphBezS.Location = New System.Drawing.Point(359, 63)
        Me.BImageComboBoxEditDphBezS.Name = "BImageComboBoxEditDphBezS"
        Me.BImageComboBoxEditDphBezS.NoUpAndDown = True
        Me.BImageComboBoxEditDphBezS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDphBezS.Size = New System.Drawing.Size(101, 20)
        Me.BImageComboBoxEditDphBezS.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDphBezS.TabIndex = 7
        '
        'BImageComboBoxEditTriedPoloziek
        '
        Me.BImageComboBoxEditTriedPoloziek.EnterIndex = 0
        Me.BImageComboBoxEditTriedPoloziek.EnterStop = False
        Me.BImageComboBoxEditTriedPoloziek.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTriedPoloziek.Location = New System.Drawing.Point(112, 255)
        Me.BImageComboBoxEditTriedPoloziek.Name = "BImageComboBoxEditTriedPoloziek"
        Me.BImageComboBoxEditTriedPoloziek.NoUpAndDown = True
        Me.BImageComboBoxEditTriedPoloziek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTriedPoloziek.Size = New System.Drawing.Size(316, 20)
        Me.BImageComboBoxEditTriedPoloziek.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTriedPoloziek.TabIndex = 10
        '
        'CheckEditTriedVzostupne
        '
        Me.CheckEditTriedVzostupne.Location = New System.Drawing.Point(432, 255)
        Me.CheckEditTriedVzostupne.Name = "CheckEditTriedVzostupne"
        Me.CheckEditTriedVzostupne.Properties.Caption = "Z->A"
        Me.CheckEditTriedVzostupne.Size = New System.Drawing.Size(184, 20)
        Me.CheckEditTriedVzostupne.StyleController = Me.BLayoutControl1
        Me.CheckEditTriedVzostupne.TabIndex = 14
        '
        'SeparatorControl11
        '
        Me.SeparatorControl11.Location = New System.Drawing.Point(12, 279)
        Me.SeparatorControl11.Name = "SeparatorControl11"
        Me.SeparatorControl11.Size = New System.Drawing.Size(604, 20)
        Me.SeparatorControl11.TabIndex = 8
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItemTitle, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem7, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.BLayoutControlItemLikvidacny, Me.BLayoutControlItem1, Me.LayoutSumarNeskladovePolozky, Me.GroupTlacitPredajneCeny, Me.LayoutControlItemTriedPoloziek, Me.LayoutControlItemCiara, Me.EmptySpaceItem5, Me.LayoutControlItemTriedVzostupne, Me.BLayoutControlItem2, Me.BLayoutControlItemVyrobneCisla, Me.layTlacitSarze, Me.BLayoutControlItem3, Me.layMnozstvoAlkoholu, Me.BLayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(628, 463)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItemTitle
        '
        Me.EmptySpaceItemTitle.AllowHotTrack = False
        Me.EmptySpaceItemTitle.AppearanceItemCaption.FontSizeDelta = 2
        Me.EmptySpaceItemTitle.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.EmptySpaceItemTitle.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItemTitle.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItemTitle.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.EmptySpaceItemTitle.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItemTitle.MaxSize = New System.Drawing.Size(0, 27)
        Me.EmptySpaceItemTitle.MinSize = New System.Drawing.Size(10, 27)
        Me.EmptySpaceItemTitle.Name = "EmptySpaceItemTitle"
        Me.EmptySpaceItemTitle.Size = New System.Drawing.Size(608, 27)
        Me.EmptySpaceItemTitle.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItemTitle.Text = "Dodací list"
        Me.EmptySpaceItemTitle.TextSize = New System.Drawing.Size(88, 0)
        Me.EmptySpaceItemTitle.TextVisible = True
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditNakupCeny
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(608, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.SeparatorControl1
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 219)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(608, 24)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxCoTlacPriKlavese
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 291)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(420, 24)
        Me.LayoutControlItem5.Text = "Po stlačení klávesy ""D"""
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(420, 291)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(188, 72)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BImageComboBoxCoTlacPriAltKlavese
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 315)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(420, 24)
        Me.LayoutControlItem6.Text = "Po stlačení klávesy ""Alt + D"""
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSpinEditPocKopii
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 339)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(259, 24)
        Me.LayoutControlItem7.Text = "Počet kópií pre tlač"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(259, 339)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(161, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemLikvidacny
        '
        Me.BLayoutControlItemLikvidacny.Control = Me.BCheckEditLikvidacny
        Me.BLayoutControlItemLikvidacny.Location = New System.Drawing.Point(0, 75)
        Me.BLayoutControlItemLikvidacny.Name = "BLayoutControlItemLikvidacny"
        Me.BLayoutControlItemLikvidacny.Size = New System.Drawing.Size(608, 24)
        Me.BLayoutControlItemLikvidacny.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemLikvidacny.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditSumarMnozstva
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 99)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(608, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutSumarNeskladovePolozky
        '
        Me.LayoutSumarNeskladovePolozky.Control = Me.CheckEditSumarNeskladovePolozky
        Me.LayoutSumarNeskladovePolozky.Location = New System.Drawing.Point(0, 123)
        Me.LayoutSumarNeskladovePolozky.Name = "LayoutSumarNeskladovePolozky"
        Me.LayoutSumarNeskladovePolozky.Size = New System.Drawing.Size(608, 24)
        Me.LayoutSumarNeskladovePolozky.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutSumarNeskladovePolozky.TextVisible = False
        '
        'GroupTlacitPredajneCeny
        '
        Me.GroupTlacitPredajneCeny.GroupBordersVisible = False
        Me.GroupTlacitPredajneCeny.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.EmptySpaceItem4, Me.LayDphBezS, Me.EmptySpaceItem2})
        Me.GroupTlacitPredajneCeny.Location = New System.Drawing.Point(0, 51)
        Me.GroupTlacitPredajneCeny.Name = "GroupTlacitPredajneCeny"
        Me.GroupTlacitPredajneCeny.Size = New System.Drawing.Size(608, 24)
        Me.GroupTlacitPredajneCeny.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.GroupTlacitPredajneCeny.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditPredajCeny
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BImageComboBoxEditTlacCenHlad
        Me.LayoutControlItem2.Location = New System.Drawing.Point(212, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(125, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(337, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayDphBezS
        '
        Me.LayDphBezS.Control = Me.BImageComboBoxEditDphBezS
        Me.LayDphBezS.Location = New System.Drawing.Point(347, 0)
        Me.LayDphBezS.Name = "LayDphBezS"
        Me.LayDphBezS.Size = New System.Drawing.Size(105, 24)
        Me.LayDphBezS.TextSize = New System.Drawing.Size(0, 0)
        Me.LayDphBezS.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(452, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(156, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemTriedPoloziek
        '
        Me.LayoutControlItemTriedPoloziek.Control = Me.BImageComboBoxEditTriedPoloziek
        Me.LayoutControlItemTriedPoloziek.CustomizationFormText = "Zotriedenie položiek"
        Me.LayoutControlItemTriedPoloziek.Location = New System.Drawing.Point(0, 243)
        Me.LayoutControlItemTriedPoloziek.Name = "LayoutControlItemTriedPoloziek"
        Me.LayoutControlItemTriedPoloziek.Size = New System.Drawing.Size(420, 24)
        Me.LayoutControlItemTriedPoloziek.Text = "Zotriedenie položiek"
        Me.LayoutControlItemTriedPoloziek.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemTriedPoloziek.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItemTriedPoloziek.TextToControlDistance = 5
        '
        'LayoutControlItemCiara
        '
        Me.LayoutControlItemCiara.Control = Me.SeparatorControl11
        Me.LayoutControlItemCiara.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItemCiara.Location = New System.Drawing.Point(0, 267)
        Me.LayoutControlItemCiara.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItemCiara.MinSize = New System.Drawing.Size(104, 24)
        Me.LayoutControlItemCiara.Name = "LayoutControlItemCiara"
        Me.LayoutControlItemCiara.Size = New System.Drawing.Size(608, 24)
        Me.LayoutControlItemCiara.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemCiara.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemCiara.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 433)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(608, 10)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemTriedVzostupne
        '
        Me.LayoutControlItemTriedVzostupne.Control = Me.CheckEditTriedVzostupne
        Me.LayoutControlItemTriedVzostupne.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItemTriedVzostupne.Location = New System.Drawing.Point(420, 243)
        Me.LayoutControlItemTriedVzostupne.Name = "LayoutControlItemTriedVzostupne"
        Me.LayoutControlItemTriedVzostupne.Size = New System.Drawing.Size(188, 24)
        Me.LayoutControlItemTriedVzostupne.Text = "LayoutControlItem11"
        Me.LayoutControlItemTriedVzostupne.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTriedVzostupne.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditRozpisatVedlajsiuMJ
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 147)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(608, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItemVyrobneCisla
        '
        Me.BLayoutControlItemVyrobneCisla.Control = Me.BCheckEditTlacVyrobneCisla
        Me.BLayoutControlItemVyrobneCisla.Location = New System.Drawing.Point(0, 171)
        Me.BLayoutControlItemVyrobneCisla.Name = "BLayoutControlItemVyrobneCisla"
        Me.BLayoutControlItemVyrobneCisla.Size = New System.Drawing.Size(608, 24)
        Me.BLayoutControlItemVyrobneCisla.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVyrobneCisla.TextVisible = False
        '
        'layTlacitSarze
        '
        Me.layTlacitSarze.Control = Me.BCheckEditTlacitSarze
        Me.layTlacitSarze.Location = New System.Drawing.Point(0, 195)
        Me.layTlacitSarze.Name = "layTlacitSarze"
        Me.layTlacitSarze.Size = New System.Drawing.Size(608, 24)
        Me.layTlacitSarze.Text = "Tlačiť šarže"
        Me.layTlacitSarze.TextSize = New System.Drawing.Size(0, 0)
        Me.layTlacitSarze.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditZjednotitKopie
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 363)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(608, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'layMnozstvoAlkoholu
        '
        Me.layMnozstvoAlkoholu.Control = Me.BRadioGroupMnozstvoAlkoholu
        Me.layMnozstvoAlkoholu.Location = New System.Drawing.Point(0, 411)
        Me.layMnozstvoAlkoholu.Name = "layMnozstvoAlkoholu"
        Me.layMnozstvoAlkoholu.Size = New System.Drawing.Size(608, 22)
        Me.layMnozstvoAlkoholu.Text = "Množstvo alkoholu"
        Me.layMnozstvoAlkoholu.TextSize = New System.Drawing.Size(88, 13)
        '
        'SeparatorControl2
        '
        Me.SeparatorControl2.Location = New System.Drawing.Point(12, 399)
        Me.SeparatorControl2.Name = "SeparatorControl2"
        Me.SeparatorControl2.Size = New System.Drawing.Size(604, 20)
        Me.SeparatorControl2.TabIndex = 20
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.SeparatorControl2
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 387)
        Me.BLayoutControlItem4.MaxSize = New System.Drawing.Size(0, 24)
        Me.BLayoutControlItem4.MinSize = New System.Drawing.Size(104, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(608, 24)
        Me.BLayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'TlacakPEDLparametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakPEDLparametre"
        Me.Size = New System.Drawing.Size(628, 463)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupMnozstvoAlkoholu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacitSarze.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditTlacVyrobneCisla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisatVedlajsiuMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditSumarNeskladovePolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSumarMnozstva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLikvidacny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTlacCenHlad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditPredajCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNakupCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDphBezS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItemTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemLikvidacny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutSumarNeskladovePolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTlacitPredajneCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayDphBezS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTriedPoloziek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCiara, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTriedVzostupne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyrobneCisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTlacitSarze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMnozstvoAlkoholu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItemTitle As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents CheckEditNakupCeny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditPredajCeny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTlacCenHlad As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditDphBezS As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayDphBezS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxCoTlacPriKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxCoTlacPriAltKlavese As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSpinEditPocKopii As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditLikvidacny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemLikvidacny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditSumarMnozstva As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckEditSumarNeskladovePolozky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutSumarNeskladovePolozky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents GroupTlacitPredajneCeny As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditTriedPoloziek As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTriedPoloziek As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CheckEditTriedVzostupne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItemTriedVzostupne As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SeparatorControl11 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItemCiara As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditRozpisatVedlajsiuMJ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacVyrobneCisla As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemVyrobneCisla As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditTlacitSarze As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents layTlacitSarze As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZjednotitKopie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupMnozstvoAlkoholu As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents layMnozstvoAlkoholu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
