Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGenerovanieUctDavkyMajetok
    Inherits bXtraFormParam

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGenerovanieUctDavkyMajetok))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditPohyby = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditOdpisy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupFA = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonPredkont = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.bLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BSimpleButtonKontrola = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditDruhDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCalcEditCisloDokladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem11 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layDruhDokladuOdpisy = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCisloDokladuOdpisy = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditPohyby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdpisy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDruhDokladuOdpisy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCisloDokladuOdpisy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPohyby)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdpisy)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupFA)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPredkont)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.bLookUpEditObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKontrola)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCisloDokladu)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(718, 590, 298, 395)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(432, 188)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditPohyby
        '
        Me.BCheckEditPohyby.EnterIndex = 0
        Me.BCheckEditPohyby.EnterStop = False
        Me.BCheckEditPohyby.HodnotaAutomatickyPamatat = True
        Me.BCheckEditPohyby.Location = New System.Drawing.Point(12, 32)
        Me.BCheckEditPohyby.Name = "BCheckEditPohyby"
        Me.BCheckEditPohyby.Properties.Caption = "Pohyby odpisovaného majetku"
        Me.BCheckEditPohyby.Size = New System.Drawing.Size(182, 19)
        Me.BCheckEditPohyby.StyleController = Me.BLayoutControl1
        Me.BCheckEditPohyby.TabIndex = 21
        '
        'BCheckEditOdpisy
        '
        Me.BCheckEditOdpisy.EnterIndex = 0
        Me.BCheckEditOdpisy.EnterStop = False
        Me.BCheckEditOdpisy.HodnotaAutomatickyPamatat = True
        Me.BCheckEditOdpisy.Location = New System.Drawing.Point(12, 55)
        Me.BCheckEditOdpisy.Name = "BCheckEditOdpisy"
        Me.BCheckEditOdpisy.Properties.Caption = "Odpisy majetku"
        Me.BCheckEditOdpisy.Size = New System.Drawing.Size(119, 19)
        Me.BCheckEditOdpisy.StyleController = Me.BLayoutControl1
        Me.BCheckEditOdpisy.TabIndex = 20
        '
        'BRadioGroupFA
        '
        Me.BRadioGroupFA.Enabled = False
        Me.BRadioGroupFA.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupFA.Location = New System.Drawing.Point(131, 26)
        Me.BRadioGroupFA.Name = "BRadioGroupFA"
        Me.BRadioGroupFA.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupFA.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupFA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupFA.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Položkovitý účt.doklad"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Hromadný účt.doklad")})
        Me.BRadioGroupFA.Size = New System.Drawing.Size(166, 48)
        Me.BRadioGroupFA.StyleController = Me.BLayoutControl1
        Me.BRadioGroupFA.TabIndex = 19
        '
        'BSimpleButtonPredkont
        '
        Me.BSimpleButtonPredkont.EnterIndex = 0
        Me.BSimpleButtonPredkont.EnterMoveNextControl = False
        Me.BSimpleButtonPredkont.EnterStop = False
        Me.BSimpleButtonPredkont.Location = New System.Drawing.Point(166, 148)
        Me.BSimpleButtonPredkont.Name = "BSimpleButtonPredkont"
        Me.BSimpleButtonPredkont.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPredkont.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonPredkont.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPredkont.TabIndex = 6
        Me.BSimpleButtonPredkont.Text = "Generovať"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.CausesValidation = False
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(271, 148)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 7
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'bLookUpEditObdobie
        '
        Me.bLookUpEditObdobie.DajLenPrezeranie = False
        Me.bLookUpEditObdobie.EditValueObject = Nothing
        Me.bLookUpEditObdobie.EnterIndex = 0
        Me.bLookUpEditObdobie.EnterStop = False
        Me.bLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        Me.bLookUpEditObdobie.Location = New System.Drawing.Point(58, 107)
        Me.bLookUpEditObdobie.Name = "bLookUpEditObdobie"
        Me.bLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.bLookUpEditObdobie.NoUpAndDown = True
        Me.bLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.bLookUpEditObdobie.Size = New System.Drawing.Size(73, 20)
        Me.bLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.bLookUpEditObdobie.TabIndex = 10
        Me.bLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'BSimpleButtonKontrola
        '
        Me.BSimpleButtonKontrola.EnterIndex = 0
        Me.BSimpleButtonKontrola.EnterMoveNextControl = False
        Me.BSimpleButtonKontrola.EnterStop = False
        Me.BSimpleButtonKontrola.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonKontrola.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonKontrola.Location = New System.Drawing.Point(61, 148)
        Me.BSimpleButtonKontrola.Name = "BSimpleButtonKontrola"
        Me.BSimpleButtonKontrola.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKontrola.Size = New System.Drawing.Size(101, 28)
        Me.BSimpleButtonKontrola.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKontrola.TabIndex = 6
        Me.BSimpleButtonKontrola.Text = "Kontrola"
        '
        'BLookUpEditDruhDokladu
        '
        Me.BLookUpEditDruhDokladu.DajLenPrezeranie = False
        Me.BLookUpEditDruhDokladu.EditValueObject = Nothing
        Me.BLookUpEditDruhDokladu.EnterIndex = 0
        Me.BLookUpEditDruhDokladu.EnterMoveNextControl = True
        Me.BLookUpEditDruhDokladu.EnterStop = False
        Me.BLookUpEditDruhDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditDruhDokladu.Location = New System.Drawing.Point(203, 55)
        Me.BLookUpEditDruhDokladu.Name = "BLookUpEditDruhDokladu"
        Me.BLookUpEditDruhDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDruhDokladu.NoUpAndDown = True
        Me.BLookUpEditDruhDokladu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditDruhDokladu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditDruhDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditDruhDokladu.Properties.NullText = ""
        Me.BLookUpEditDruhDokladu.Size = New System.Drawing.Size(57, 20)
        Me.BLookUpEditDruhDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDruhDokladu.TabIndex = 167
        Me.BLookUpEditDruhDokladu.VypniTriBodkyTlacitka = False
        '
        'BCalcEditCisloDokladu
        '
        Me.BCalcEditCisloDokladu.EnterIndex = 0
        Me.BCalcEditCisloDokladu.EnterStop = False
        Me.BCalcEditCisloDokladu.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCisloDokladu.Location = New System.Drawing.Point(342, 55)
        Me.BCalcEditCisloDokladu.Name = "BCalcEditCisloDokladu"
        Me.BCalcEditCisloDokladu.NemenitDisabledColor = False
        Me.BCalcEditCisloDokladu.NezobrazovatKalkulacku = True
        Me.BCalcEditCisloDokladu.NezobrazovatNulu = False
        Me.BCalcEditCisloDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditCisloDokladu.Size = New System.Drawing.Size(78, 20)
        Me.BCalcEditCisloDokladu.StyleController = Me.BLayoutControl1
        Me.BCalcEditCisloDokladu.TabIndex = 168
        Me.BCalcEditCisloDokladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BRadioGroupFA
        Me.LayoutControlItem4.Location = New System.Drawing.Point(123, 0)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(176, 0)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(176, 48)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(176, 58)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem11, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem8, Me.EmptySpaceItem10, Me.LayoutControlItem7, Me.LayoutControlItem5, Me.EmptySpaceItem2, Me.SimpleLabelItem2, Me.EmptySpaceItem3, Me.LayoutControlItemObdobie, Me.SimpleLabelItem3, Me.layDruhDokladuOdpisy, Me.layCisloDokladuOdpisy, Me.EmptySpaceItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(432, 188)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(259, 136)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        Me.EmptySpaceItem11.CustomizationFormText = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 136)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(49, 32)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonPredkont
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(154, 136)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(364, 136)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(48, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonKontrola
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(49, 136)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem2"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(0, 119)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(412, 17)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditPohyby
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(186, 23)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditOdpisy
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 43)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(123, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(186, 20)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(226, 23)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 5)
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(412, 20)
        Me.SimpleLabelItem2.Text = "Vytvoriť účtovnú dávku pre"
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(157, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(123, 95)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(289, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobie
        '
        Me.LayoutControlItemObdobie.Control = Me.bLookUpEditObdobie
        Me.LayoutControlItemObdobie.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItemObdobie.Name = "LayoutControlItemObdobie"
        Me.LayoutControlItemObdobie.Size = New System.Drawing.Size(123, 24)
        Me.LayoutControlItemObdobie.Text = "Obdobie"
        Me.LayoutControlItemObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemObdobie.TextSize = New System.Drawing.Size(46, 0)
        Me.LayoutControlItemObdobie.TextToControlDistance = 0
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AllowHotTrack = False
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 67)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 10, 5)
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(412, 28)
        Me.SimpleLabelItem3.Text = "Voľba rozsahu"
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(157, 13)
        '
        'layDruhDokladuOdpisy
        '
        Me.layDruhDokladuOdpisy.Control = Me.BLookUpEditDruhDokladu
        Me.layDruhDokladuOdpisy.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.layDruhDokladuOdpisy.CustomizationFormText = "Druh dok."
        Me.layDruhDokladuOdpisy.Location = New System.Drawing.Point(123, 43)
        Me.layDruhDokladuOdpisy.Name = "layDruhDokladuOdpisy"
        Me.layDruhDokladuOdpisy.Size = New System.Drawing.Size(129, 24)
        Me.layDruhDokladuOdpisy.Text = "Druh dokladu"
        Me.layDruhDokladuOdpisy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layDruhDokladuOdpisy.TextSize = New System.Drawing.Size(63, 13)
        Me.layDruhDokladuOdpisy.TextToControlDistance = 5
        '
        'layCisloDokladuOdpisy
        '
        Me.layCisloDokladuOdpisy.Control = Me.BCalcEditCisloDokladu
        Me.layCisloDokladuOdpisy.CustomizationFormText = "Číslo dokladu"
        Me.layCisloDokladuOdpisy.Location = New System.Drawing.Point(263, 43)
        Me.layCisloDokladuOdpisy.Name = "layCisloDokladuOdpisy"
        Me.layCisloDokladuOdpisy.Size = New System.Drawing.Size(149, 24)
        Me.layCisloDokladuOdpisy.Text = "Číslo dokladu"
        Me.layCisloDokladuOdpisy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layCisloDokladuOdpisy.TextSize = New System.Drawing.Size(62, 13)
        Me.layCisloDokladuOdpisy.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(252, 43)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(11, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(11, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(11, 24)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormGenerovanieUctDavkyMajetok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(432, 188)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormGenerovanieUctDavkyMajetok"
        Me.Text = "Generovanie účtovnej dávky majetku"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditPohyby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdpisy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupFA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditDruhDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDruhDokladuOdpisy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCisloDokladuOdpisy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonPredkont As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupFA As Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPohyby As bCheckEdit
    Friend WithEvents BCheckEditOdpisy As bCheckEdit
    Friend WithEvents bLookUpEditObdobie As bLookUpEdit
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonKontrola As bSimpleButton
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlItemObdobie As bLayoutControlItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLookUpEditDruhDokladu As bLookUpEditXpc
    Friend WithEvents layDruhDokladuOdpisy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditCisloDokladu As bCalcEdit
    Friend WithEvents layCisloDokladuOdpisy As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
