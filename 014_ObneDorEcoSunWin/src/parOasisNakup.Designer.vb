<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parOasisNakup
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Vyžaduje ho Návrhár formulárov systému Windows.
    Private components As System.ComponentModel.IContainer

    'Uvoľňuje prostriedky, ktoré používa formulár
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Nevyhnutné pre Návrhára formulárov systému Windows
    'Možno ho upraviť v Návrhárovi formulárov systému Windows
    'Neupravujte ho v editore kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parOasisNakup))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZmenaPredajnychCienPoZadaniON = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditIndZlavyEditPolN = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOznacSkladKartuX = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditONnaObaly = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXnoSablonaNotifikacie = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCheckEditNotifikaciaDispon = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckZmenaCeny = New ObneDor.Fw.Win.bCheckEdit()
        Me.bNastavenieVyhladavaniaNakup = New ObneDor.Fw.Win.bNastavenieVyhladavania()
        Me.BImageComboZmenCeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditMinZNC = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSpinEditMaxZNC = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemMinZNC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZmenCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMaxZNC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layNotif = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNotifSablona = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemNotif = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOznacX = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZmenaPredajnychCienPoZadaniON.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditIndZlavyEditPolN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOznacSkladKartuX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditONnaObaly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoSablonaNotifikacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNotifikaciaDispon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckZmenaCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboZmenCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditMinZNC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditMaxZNC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMinZNC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZmenCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMaxZNC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNotifSablona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemNotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOznacX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZmenaPredajnychCienPoZadaniON)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIndZlavyEditPolN)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOznacSkladKartuX)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditONnaObaly)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoSablonaNotifikacie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNotifikaciaDispon)
        Me.BLayoutControl1.Controls.Add(Me.BCheckZmenaCeny)
        Me.BLayoutControl1.Controls.Add(Me.bNastavenieVyhladavaniaNakup)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboZmenCeny)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditMinZNC)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditMaxZNC)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1155, 194, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditZmenaPredajnychCienPoZadaniON
        '
        Me.BCheckEditZmenaPredajnychCienPoZadaniON.EnterIndex = 0
        Me.BCheckEditZmenaPredajnychCienPoZadaniON.EnterStop = False
        Me.BCheckEditZmenaPredajnychCienPoZadaniON.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZmenaPredajnychCienPoZadaniON, "BCheckEditZmenaPredajnychCienPoZadaniON")
        Me.BCheckEditZmenaPredajnychCienPoZadaniON.Name = "BCheckEditZmenaPredajnychCienPoZadaniON"
        Me.BCheckEditZmenaPredajnychCienPoZadaniON.Properties.Caption = resources.GetString("BCheckEditZmenaPredajnychCienPoZadaniON.Properties.Caption")
        Me.BCheckEditZmenaPredajnychCienPoZadaniON.StyleController = Me.BLayoutControl1
        '
        'BCheckEditIndZlavyEditPolN
        '
        Me.BCheckEditIndZlavyEditPolN.EnterIndex = 0
        Me.BCheckEditIndZlavyEditPolN.EnterStop = False
        Me.BCheckEditIndZlavyEditPolN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditIndZlavyEditPolN, "BCheckEditIndZlavyEditPolN")
        Me.BCheckEditIndZlavyEditPolN.Name = "BCheckEditIndZlavyEditPolN"
        Me.BCheckEditIndZlavyEditPolN.Properties.Caption = resources.GetString("BCheckEditIndZlavyEditPolN.Properties.Caption")
        Me.BCheckEditIndZlavyEditPolN.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOznacSkladKartuX
        '
        Me.BCheckEditOznacSkladKartuX.EnterIndex = 0
        Me.BCheckEditOznacSkladKartuX.EnterStop = False
        Me.BCheckEditOznacSkladKartuX.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOznacSkladKartuX, "BCheckEditOznacSkladKartuX")
        Me.BCheckEditOznacSkladKartuX.Name = "BCheckEditOznacSkladKartuX"
        Me.BCheckEditOznacSkladKartuX.Properties.Caption = resources.GetString("BCheckEditOznacSkladKartuX.Properties.Caption")
        Me.BCheckEditOznacSkladKartuX.StyleController = Me.BLayoutControl1
        '
        'BCheckEditONnaObaly
        '
        Me.BCheckEditONnaObaly.EnterIndex = 0
        Me.BCheckEditONnaObaly.EnterStop = False
        Me.BCheckEditONnaObaly.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditONnaObaly, "BCheckEditONnaObaly")
        Me.BCheckEditONnaObaly.Name = "BCheckEditONnaObaly"
        Me.BCheckEditONnaObaly.Properties.Caption = resources.GetString("BCheckEditONnaObaly.Properties.Caption")
        Me.BCheckEditONnaObaly.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoSablonaNotifikacie
        '
        Me.BLookUpEditXnoSablonaNotifikacie.DajLenPrezeranie = False
        Me.BLookUpEditXnoSablonaNotifikacie.DetailMember = Nothing
        Me.BLookUpEditXnoSablonaNotifikacie.EditValueObject = Nothing
        Me.BLookUpEditXnoSablonaNotifikacie.EnterIndex = 0
        Me.BLookUpEditXnoSablonaNotifikacie.EnterStop = False
        Me.BLookUpEditXnoSablonaNotifikacie.Funkcie = Nothing
        Me.BLookUpEditXnoSablonaNotifikacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoSablonaNotifikacie, "BLookUpEditXnoSablonaNotifikacie")
        Me.BLookUpEditXnoSablonaNotifikacie.Name = "BLookUpEditXnoSablonaNotifikacie"
        Me.BLookUpEditXnoSablonaNotifikacie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSablonaNotifikacie.NoUpAndDown = True
        Me.BLookUpEditXnoSablonaNotifikacie.ParentObject = Nothing
        Me.BLookUpEditXnoSablonaNotifikacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSablonaNotifikacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSablonaNotifikacie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSablonaNotifikacie.VypniEditTlacitka = False
        Me.BLookUpEditXnoSablonaNotifikacie.VypniGridTlacitko = False
        Me.BLookUpEditXnoSablonaNotifikacie.VypniNovy = False
        Me.BLookUpEditXnoSablonaNotifikacie.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNotifikaciaDispon
        '
        Me.BCheckEditNotifikaciaDispon.EnterIndex = 0
        Me.BCheckEditNotifikaciaDispon.EnterStop = False
        Me.BCheckEditNotifikaciaDispon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNotifikaciaDispon, "BCheckEditNotifikaciaDispon")
        Me.BCheckEditNotifikaciaDispon.Name = "BCheckEditNotifikaciaDispon"
        Me.BCheckEditNotifikaciaDispon.Properties.Caption = resources.GetString("BCheckEditNotifikaciaDispon.Properties.Caption")
        Me.BCheckEditNotifikaciaDispon.StyleController = Me.BLayoutControl1
        '
        'BCheckZmenaCeny
        '
        Me.BCheckZmenaCeny.EnterIndex = 0
        Me.BCheckZmenaCeny.EnterStop = False
        Me.BCheckZmenaCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckZmenaCeny, "BCheckZmenaCeny")
        Me.BCheckZmenaCeny.Name = "BCheckZmenaCeny"
        Me.BCheckZmenaCeny.Properties.Caption = resources.GetString("BCheckZmenaCeny.Properties.Caption")
        Me.BCheckZmenaCeny.StyleController = Me.BLayoutControl1
        '
        'bNastavenieVyhladavaniaNakup
        '
        resources.ApplyResources(Me.bNastavenieVyhladavaniaNakup, "bNastavenieVyhladavaniaNakup")
        Me.bNastavenieVyhladavaniaNakup.Name = "bNastavenieVyhladavaniaNakup"
        '
        'BImageComboZmenCeny
        '
        resources.ApplyResources(Me.BImageComboZmenCeny, "BImageComboZmenCeny")
        Me.BImageComboZmenCeny.EnterIndex = 0
        Me.BImageComboZmenCeny.EnterMoveNextControl = True
        Me.BImageComboZmenCeny.EnterStop = False
        Me.BImageComboZmenCeny.HodnotaAutomatickyPamatat = False
        Me.BImageComboZmenCeny.Name = "BImageComboZmenCeny"
        Me.BImageComboZmenCeny.NoUpAndDown = True
        Me.BImageComboZmenCeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboZmenCeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboZmenCeny.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BImageComboZmenCeny.Properties.NullText = resources.GetString("BImageComboZmenCeny.Properties.NullText")
        Me.BImageComboZmenCeny.StyleController = Me.BLayoutControl1
        Me.BImageComboZmenCeny.Tag = "1"
        '
        'BSpinEditMinZNC
        '
        resources.ApplyResources(Me.BSpinEditMinZNC, "BSpinEditMinZNC")
        Me.BSpinEditMinZNC.Name = "BSpinEditMinZNC"
        Me.BSpinEditMinZNC.NoUpAndDown = True
        Me.BSpinEditMinZNC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditMinZNC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditMinZNC.Properties.EditFormat.FormatString = "n0"
        Me.BSpinEditMinZNC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSpinEditMinZNC.Properties.Mask.EditMask = resources.GetString("BSpinEditMinZNC.Properties.Mask.EditMask")
        Me.BSpinEditMinZNC.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.BSpinEditMinZNC.StyleController = Me.BLayoutControl1
        '
        'BSpinEditMaxZNC
        '
        resources.ApplyResources(Me.BSpinEditMaxZNC, "BSpinEditMaxZNC")
        Me.BSpinEditMaxZNC.Name = "BSpinEditMaxZNC"
        Me.BSpinEditMaxZNC.NoUpAndDown = True
        Me.BSpinEditMaxZNC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditMaxZNC.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditMaxZNC.Properties.EditFormat.FormatString = "n0"
        Me.BSpinEditMaxZNC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BSpinEditMaxZNC.Properties.Mask.EditMask = resources.GetString("BSpinEditMaxZNC.Properties.Mask.EditMask")
        Me.BSpinEditMaxZNC.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.BSpinEditMaxZNC.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem1, Me.SimpleLabelItem1, Me.LayoutControlItem2, Me.EmptySpaceItem3, Me.LayoutControlItemMinZNC, Me.LayoutControlItemZmenCeny, Me.LayoutControlItemMaxZNC, Me.EmptySpaceItem4, Me.SimpleLabelItem2, Me.EmptySpaceItem6, Me.layNotif, Me.layNotifSablona, Me.SimpleLabelItemNotif, Me.EmptySpaceItem7, Me.BLayoutControlItem2, Me.EmptySpaceItem8, Me.BLayoutControlItem3, Me.BLayoutControlItemOznacX, Me.EmptySpaceItem5, Me.BLayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(519, 444)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 414)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(499, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(249, 140)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(250, 135)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.bNastavenieVyhladavaniaNakup
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 135)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(104, 135)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(249, 135)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 123)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(499, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckZmenaCeny
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(489, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 41)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(43, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemMinZNC
        '
        Me.LayoutControlItemMinZNC.Control = Me.BSpinEditMinZNC
        resources.ApplyResources(Me.LayoutControlItemMinZNC, "LayoutControlItemMinZNC")
        Me.LayoutControlItemMinZNC.Location = New System.Drawing.Point(43, 41)
        Me.LayoutControlItemMinZNC.Name = "LayoutControlItemMinZNC"
        Me.LayoutControlItemMinZNC.Size = New System.Drawing.Size(95, 24)
        Me.LayoutControlItemMinZNC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemMinZNC.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemMinZNC.TextSize = New System.Drawing.Size(24, 13)
        Me.LayoutControlItemMinZNC.TextToControlDistance = 5
        '
        'LayoutControlItemZmenCeny
        '
        Me.LayoutControlItemZmenCeny.Control = Me.BImageComboZmenCeny
        resources.ApplyResources(Me.LayoutControlItemZmenCeny, "LayoutControlItemZmenCeny")
        Me.LayoutControlItemZmenCeny.Location = New System.Drawing.Point(138, 41)
        Me.LayoutControlItemZmenCeny.Name = "LayoutControlItemZmenCeny"
        Me.LayoutControlItemZmenCeny.Size = New System.Drawing.Size(205, 24)
        Me.LayoutControlItemZmenCeny.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemZmenCeny.TextVisible = False
        '
        'LayoutControlItemMaxZNC
        '
        Me.LayoutControlItemMaxZNC.Control = Me.BSpinEditMaxZNC
        resources.ApplyResources(Me.LayoutControlItemMaxZNC, "LayoutControlItemMaxZNC")
        Me.LayoutControlItemMaxZNC.Location = New System.Drawing.Point(343, 41)
        Me.LayoutControlItemMaxZNC.Name = "LayoutControlItemMaxZNC"
        Me.LayoutControlItemMaxZNC.Size = New System.Drawing.Size(94, 24)
        Me.LayoutControlItemMaxZNC.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemMaxZNC.TextSize = New System.Drawing.Size(28, 13)
        Me.LayoutControlItemMaxZNC.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(437, 41)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(62, 24)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(499, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(489, 17)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'layNotif
        '
        Me.layNotif.Control = Me.BCheckEditNotifikaciaDispon
        Me.layNotif.Location = New System.Drawing.Point(0, 366)
        Me.layNotif.Name = "layNotif"
        Me.layNotif.Size = New System.Drawing.Size(499, 24)
        Me.layNotif.TextSize = New System.Drawing.Size(0, 0)
        Me.layNotif.TextVisible = False
        '
        'layNotifSablona
        '
        Me.layNotifSablona.Control = Me.BLookUpEditXnoSablonaNotifikacie
        Me.layNotifSablona.Location = New System.Drawing.Point(0, 390)
        Me.layNotifSablona.Name = "layNotifSablona"
        Me.layNotifSablona.Size = New System.Drawing.Size(499, 24)
        resources.ApplyResources(Me.layNotifSablona, "layNotifSablona")
        Me.layNotifSablona.TextSize = New System.Drawing.Size(118, 13)
        '
        'SimpleLabelItemNotif
        '
        Me.SimpleLabelItemNotif.AllowHotTrack = False
        Me.SimpleLabelItemNotif.AppearanceItemCaption.Font = CType(resources.GetObject("SimpleLabelItemNotif.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.SimpleLabelItemNotif.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItemNotif.Location = New System.Drawing.Point(0, 349)
        Me.SimpleLabelItemNotif.Name = "SimpleLabelItemNotif"
        Me.SimpleLabelItemNotif.Size = New System.Drawing.Size(499, 17)
        resources.ApplyResources(Me.SimpleLabelItemNotif, "SimpleLabelItemNotif")
        Me.SimpleLabelItemNotif.TextSize = New System.Drawing.Size(118, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 333)
        Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 16)
        Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 16)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(499, 16)
        Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditONnaObaly
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 309)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(499, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 275)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(499, 10)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditIndZlavyEditPolN
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 285)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(499, 24)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItemOznacX
        '
        Me.BLayoutControlItemOznacX.Control = Me.BCheckEditOznacSkladKartuX
        Me.BLayoutControlItemOznacX.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItemOznacX.Name = "BLayoutControlItemOznacX"
        Me.BLayoutControlItemOznacX.Size = New System.Drawing.Size(499, 24)
        Me.BLayoutControlItemOznacX.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOznacX.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 113)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(499, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckEditZmenaPredajnychCienPoZadaniON
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 65)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(499, 24)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'parOasisNakup
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parOasisNakup"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZmenaPredajnychCienPoZadaniON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditIndZlavyEditPolN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOznacSkladKartuX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditONnaObaly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoSablonaNotifikacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNotifikaciaDispon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckZmenaCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboZmenCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditMinZNC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditMaxZNC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMinZNC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZmenCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMaxZNC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNotifSablona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemNotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOznacX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents bNastavenieVyhladavaniaNakup As Fw.Win.bNastavenieVyhladavania
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboZmenCeny As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BCheckZmenaCeny As Fw.Win.bCheckEdit
    Friend WithEvents BSpinEditMinZNC As Fw.Win.bSpinEdit
    Friend WithEvents BSpinEditMaxZNC As Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemMinZNC As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZmenCeny As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMaxZNC As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditNotifikaciaDispon As Fw.Win.bCheckEdit
    Friend WithEvents layNotif As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoSablonaNotifikacie As Fw.Win.bLookUpEditXno
    Friend WithEvents layNotifSablona As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemNotif As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditONnaObaly As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditOznacSkladKartuX As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemOznacX As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditIndZlavyEditPolN As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZmenaPredajnychCienPoZadaniON As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
End Class
