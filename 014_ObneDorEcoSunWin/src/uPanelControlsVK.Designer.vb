<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelControlsVK

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelControlsVK))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.UPanelTokenVitaziVK1 = New ObneDor.EcoSun.Win.uPanelTokenVitaziVK()
        Me.BTextEditZiadatelNakupu = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHodnotenieDodavatela = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCisloNP = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVyskaUspory = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumZmlParafa = New ObneDor.Fw.Win.bDateEdit()
        Me.BCalcEditVypovednaLehota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSplatnostFa = New ObneDor.Fw.Win.bCalcEdit()
        Me.BDateEditDatumDodania = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumZmlKoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumZmlZaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumVKkoniec = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumVKzaciatok = New ObneDor.Fw.Win.bDateEdit()
        Me.BTextEditVitazVK = New ObneDor.Fw.Win.bTextEdit()
        Me.BDateEditDatumPoziadavky = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemParafaZmluvy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVyskaUspory = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemCisloNP = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemHodnotenieDodavatela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemZiadatelNakupu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVitaziVK = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditZiadatelNakupu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnotenieDodavatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloNP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyskaUspory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZmlParafa.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZmlParafa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVypovednaLehota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSplatnostFa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDodania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDodania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZmlKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZmlKoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZmlZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumZmlZaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVKkoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVKkoniec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVKzaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVKzaciatok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVitazVK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoziadavky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumPoziadavky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemParafaZmluvy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyskaUspory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloNP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHodnotenieDodavatela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemZiadatelNakupu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVitaziVK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelTokenVitaziVK1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZiadatelNakupu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnotenieDodavatela)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloNP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyskaUspory)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZmlParafa)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVypovednaLehota)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSplatnostFa)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDodania)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZmlKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumZmlZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVKkoniec)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVKzaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVitazVK)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPoziadavky)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(919, 225, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'UPanelTokenVitaziVK1
        '
        resources.ApplyResources(Me.UPanelTokenVitaziVK1, "UPanelTokenVitaziVK1")
        Me.UPanelTokenVitaziVK1.Name = "UPanelTokenVitaziVK1"
        Me.UPanelTokenVitaziVK1.ReadOnly = False
        '
        'BTextEditZiadatelNakupu
        '
        Me.BTextEditZiadatelNakupu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZiadatelNakupu, "BTextEditZiadatelNakupu")
        Me.BTextEditZiadatelNakupu.Name = "BTextEditZiadatelNakupu"
        Me.BTextEditZiadatelNakupu.NoUpAndDown = True
        Me.BTextEditZiadatelNakupu.Properties.ReadOnly = True
        Me.BTextEditZiadatelNakupu.StyleController = Me.BLayoutControl1
        '
        'BTextEditHodnotenieDodavatela
        '
        Me.BTextEditHodnotenieDodavatela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHodnotenieDodavatela, "BTextEditHodnotenieDodavatela")
        Me.BTextEditHodnotenieDodavatela.Name = "BTextEditHodnotenieDodavatela"
        Me.BTextEditHodnotenieDodavatela.NoUpAndDown = True
        Me.BTextEditHodnotenieDodavatela.Properties.ReadOnly = True
        Me.BTextEditHodnotenieDodavatela.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloNP
        '
        Me.BTextEditCisloNP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloNP, "BTextEditCisloNP")
        Me.BTextEditCisloNP.Name = "BTextEditCisloNP"
        Me.BTextEditCisloNP.NoUpAndDown = True
        Me.BTextEditCisloNP.Properties.ReadOnly = True
        Me.BTextEditCisloNP.StyleController = Me.BLayoutControl1
        '
        'BCalcEditVyskaUspory
        '
        Me.BCalcEditVyskaUspory.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyskaUspory, "BCalcEditVyskaUspory")
        Me.BCalcEditVyskaUspory.Name = "BCalcEditVyskaUspory"
        Me.BCalcEditVyskaUspory.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskaUspory.NezobrazovatNulu = False
        Me.BCalcEditVyskaUspory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyskaUspory.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVyskaUspory.Properties.ReadOnly = True
        Me.BCalcEditVyskaUspory.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyskaUspory.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatumZmlParafa
        '
        resources.ApplyResources(Me.BDateEditDatumZmlParafa, "BDateEditDatumZmlParafa")
        Me.BDateEditDatumZmlParafa.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZmlParafa.Name = "BDateEditDatumZmlParafa"
        Me.BDateEditDatumZmlParafa.NoUpAndDown = True
        Me.BDateEditDatumZmlParafa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZmlParafa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZmlParafa.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZmlParafa.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZmlParafa.Properties.ReadOnly = True
        Me.BDateEditDatumZmlParafa.StyleController = Me.BLayoutControl1
        '
        'BCalcEditVypovednaLehota
        '
        Me.BCalcEditVypovednaLehota.EnterMoveNextControl = True
        Me.BCalcEditVypovednaLehota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVypovednaLehota, "BCalcEditVypovednaLehota")
        Me.BCalcEditVypovednaLehota.Name = "BCalcEditVypovednaLehota"
        Me.BCalcEditVypovednaLehota.NezobrazovatKalkulacku = True
        Me.BCalcEditVypovednaLehota.NezobrazovatNulu = False
        Me.BCalcEditVypovednaLehota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVypovednaLehota.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVypovednaLehota.Properties.ReadOnly = True
        Me.BCalcEditVypovednaLehota.StyleController = Me.BLayoutControl1
        Me.BCalcEditVypovednaLehota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSplatnostFa
        '
        Me.BCalcEditSplatnostFa.EnterMoveNextControl = True
        Me.BCalcEditSplatnostFa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSplatnostFa, "BCalcEditSplatnostFa")
        Me.BCalcEditSplatnostFa.Name = "BCalcEditSplatnostFa"
        Me.BCalcEditSplatnostFa.NezobrazovatKalkulacku = True
        Me.BCalcEditSplatnostFa.NezobrazovatNulu = False
        Me.BCalcEditSplatnostFa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSplatnostFa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSplatnostFa.Properties.ReadOnly = True
        Me.BCalcEditSplatnostFa.StyleController = Me.BLayoutControl1
        Me.BCalcEditSplatnostFa.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatumDodania
        '
        resources.ApplyResources(Me.BDateEditDatumDodania, "BDateEditDatumDodania")
        Me.BDateEditDatumDodania.EnterMoveNextControl = True
        Me.BDateEditDatumDodania.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDodania.Name = "BDateEditDatumDodania"
        Me.BDateEditDatumDodania.NoUpAndDown = True
        Me.BDateEditDatumDodania.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumDodania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumDodania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumDodania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumDodania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDodania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDodania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumDodania.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDodania.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDodania.Properties.Mask.EditMask = resources.GetString("BDateEditDatumDodania.Properties.Mask.EditMask")
        Me.BDateEditDatumDodania.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumDodania.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumDodania.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumDodania.Properties.ReadOnly = True
        Me.BDateEditDatumDodania.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumDodania.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZmlKoniec
        '
        resources.ApplyResources(Me.BDateEditDatumZmlKoniec, "BDateEditDatumZmlKoniec")
        Me.BDateEditDatumZmlKoniec.EnterMoveNextControl = True
        Me.BDateEditDatumZmlKoniec.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZmlKoniec.Name = "BDateEditDatumZmlKoniec"
        Me.BDateEditDatumZmlKoniec.NoUpAndDown = True
        Me.BDateEditDatumZmlKoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZmlKoniec.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumZmlKoniec.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumZmlKoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZmlKoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZmlKoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZmlKoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZmlKoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZmlKoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZmlKoniec.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZmlKoniec.Properties.Mask.EditMask")
        Me.BDateEditDatumZmlKoniec.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZmlKoniec.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZmlKoniec.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumZmlKoniec.Properties.ReadOnly = True
        Me.BDateEditDatumZmlKoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZmlKoniec.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZmlZaciatok
        '
        resources.ApplyResources(Me.BDateEditDatumZmlZaciatok, "BDateEditDatumZmlZaciatok")
        Me.BDateEditDatumZmlZaciatok.EnterMoveNextControl = True
        Me.BDateEditDatumZmlZaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZmlZaciatok.Name = "BDateEditDatumZmlZaciatok"
        Me.BDateEditDatumZmlZaciatok.NoUpAndDown = True
        Me.BDateEditDatumZmlZaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZmlZaciatok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumZmlZaciatok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumZmlZaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZmlZaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZmlZaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZmlZaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZmlZaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZmlZaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZmlZaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZmlZaciatok.Properties.Mask.EditMask")
        Me.BDateEditDatumZmlZaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZmlZaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZmlZaciatok.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumZmlZaciatok.Properties.ReadOnly = True
        Me.BDateEditDatumZmlZaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZmlZaciatok.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumVKkoniec
        '
        resources.ApplyResources(Me.BDateEditDatumVKkoniec, "BDateEditDatumVKkoniec")
        Me.BDateEditDatumVKkoniec.EnterMoveNextControl = True
        Me.BDateEditDatumVKkoniec.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVKkoniec.Name = "BDateEditDatumVKkoniec"
        Me.BDateEditDatumVKkoniec.NoUpAndDown = True
        Me.BDateEditDatumVKkoniec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVKkoniec.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumVKkoniec.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumVKkoniec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVKkoniec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVKkoniec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVKkoniec.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVKkoniec.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVKkoniec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVKkoniec.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVKkoniec.Properties.Mask.EditMask")
        Me.BDateEditDatumVKkoniec.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVKkoniec.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVKkoniec.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumVKkoniec.Properties.ReadOnly = True
        Me.BDateEditDatumVKkoniec.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVKkoniec.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumVKzaciatok
        '
        resources.ApplyResources(Me.BDateEditDatumVKzaciatok, "BDateEditDatumVKzaciatok")
        Me.BDateEditDatumVKzaciatok.EnterMoveNextControl = True
        Me.BDateEditDatumVKzaciatok.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVKzaciatok.Name = "BDateEditDatumVKzaciatok"
        Me.BDateEditDatumVKzaciatok.NoUpAndDown = True
        Me.BDateEditDatumVKzaciatok.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVKzaciatok.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumVKzaciatok.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumVKzaciatok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVKzaciatok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVKzaciatok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVKzaciatok.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVKzaciatok.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVKzaciatok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVKzaciatok.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVKzaciatok.Properties.Mask.EditMask")
        Me.BDateEditDatumVKzaciatok.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVKzaciatok.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVKzaciatok.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumVKzaciatok.Properties.ReadOnly = True
        Me.BDateEditDatumVKzaciatok.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVKzaciatok.StyleController = Me.BLayoutControl1
        '
        'BTextEditVitazVK
        '
        Me.BTextEditVitazVK.EnterMoveNextControl = True
        Me.BTextEditVitazVK.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVitazVK, "BTextEditVitazVK")
        Me.BTextEditVitazVK.Name = "BTextEditVitazVK"
        Me.BTextEditVitazVK.NoUpAndDown = True
        Me.BTextEditVitazVK.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVitazVK.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVitazVK.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVitazVK.Properties.ReadOnly = True
        Me.BTextEditVitazVK.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumPoziadavky
        '
        resources.ApplyResources(Me.BDateEditDatumPoziadavky, "BDateEditDatumPoziadavky")
        Me.BDateEditDatumPoziadavky.EnterMoveNextControl = True
        Me.BDateEditDatumPoziadavky.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumPoziadavky.Name = "BDateEditDatumPoziadavky"
        Me.BDateEditDatumPoziadavky.NoUpAndDown = True
        Me.BDateEditDatumPoziadavky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumPoziadavky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumPoziadavky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumPoziadavky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumPoziadavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumPoziadavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumPoziadavky.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumPoziadavky.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumPoziadavky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumPoziadavky.Properties.Mask.EditMask = resources.GetString("BDateEditDatumPoziadavky.Properties.Mask.EditMask")
        Me.BDateEditDatumPoziadavky.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumPoziadavky.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumPoziadavky.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumPoziadavky.Properties.ReadOnly = True
        Me.BDateEditDatumPoziadavky.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumPoziadavky.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem7, Me.LayoutControlItemParafaZmluvy, Me.EmptySpaceItem2, Me.LayoutControlItemVyskaUspory, Me.LayoutControlItemCisloNP, Me.LayoutControlItemHodnotenieDodavatela, Me.LayoutControlItemZiadatelNakupu, Me.LayoutControlItem2, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.LayoutControlItemVitaziVK})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(647, 334)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatumPoziadavky
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatumVKzaciatok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(161, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(162, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BDateEditDatumVKkoniec
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(323, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(162, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BDateEditDatumZmlZaciatok
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(161, 30)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(162, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditDatumZmlKoniec
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(323, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(162, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSplatnostFa
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditVypovednaLehota
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(161, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(162, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BDateEditDatumDodania
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemParafaZmluvy
        '
        Me.LayoutControlItemParafaZmluvy.Control = Me.BDateEditDatumZmlParafa
        Me.LayoutControlItemParafaZmluvy.Location = New System.Drawing.Point(485, 30)
        Me.LayoutControlItemParafaZmluvy.Name = "LayoutControlItemParafaZmluvy"
        Me.LayoutControlItemParafaZmluvy.Size = New System.Drawing.Size(162, 30)
        resources.ApplyResources(Me.LayoutControlItemParafaZmluvy, "LayoutControlItemParafaZmluvy")
        Me.LayoutControlItemParafaZmluvy.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 182)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(647, 152)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVyskaUspory
        '
        Me.LayoutControlItemVyskaUspory.Control = Me.BCalcEditVyskaUspory
        Me.LayoutControlItemVyskaUspory.Location = New System.Drawing.Point(323, 60)
        Me.LayoutControlItemVyskaUspory.Name = "LayoutControlItemVyskaUspory"
        Me.LayoutControlItemVyskaUspory.Size = New System.Drawing.Size(162, 30)
        resources.ApplyResources(Me.LayoutControlItemVyskaUspory, "LayoutControlItemVyskaUspory")
        Me.LayoutControlItemVyskaUspory.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemCisloNP
        '
        Me.LayoutControlItemCisloNP.Control = Me.BTextEditCisloNP
        Me.LayoutControlItemCisloNP.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItemCisloNP.Name = "LayoutControlItemCisloNP"
        Me.LayoutControlItemCisloNP.Size = New System.Drawing.Size(323, 30)
        resources.ApplyResources(Me.LayoutControlItemCisloNP, "LayoutControlItemCisloNP")
        Me.LayoutControlItemCisloNP.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemHodnotenieDodavatela
        '
        Me.LayoutControlItemHodnotenieDodavatela.Control = Me.BTextEditHodnotenieDodavatela
        Me.LayoutControlItemHodnotenieDodavatela.Location = New System.Drawing.Point(323, 90)
        Me.LayoutControlItemHodnotenieDodavatela.Name = "LayoutControlItemHodnotenieDodavatela"
        Me.LayoutControlItemHodnotenieDodavatela.Size = New System.Drawing.Size(324, 30)
        resources.ApplyResources(Me.LayoutControlItemHodnotenieDodavatela, "LayoutControlItemHodnotenieDodavatela")
        Me.LayoutControlItemHodnotenieDodavatela.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItemZiadatelNakupu
        '
        Me.LayoutControlItemZiadatelNakupu.Control = Me.BTextEditZiadatelNakupu
        Me.LayoutControlItemZiadatelNakupu.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItemZiadatelNakupu.Name = "LayoutControlItemZiadatelNakupu"
        Me.LayoutControlItemZiadatelNakupu.Size = New System.Drawing.Size(323, 30)
        resources.ApplyResources(Me.LayoutControlItemZiadatelNakupu, "LayoutControlItemZiadatelNakupu")
        Me.LayoutControlItemZiadatelNakupu.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditVitazVK
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(323, 120)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(324, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(485, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(162, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(485, 60)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(162, 30)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVitaziVK
        '
        Me.LayoutControlItemVitaziVK.Control = Me.UPanelTokenVitaziVK1
        Me.LayoutControlItemVitaziVK.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItemVitaziVK.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItemVitaziVK.MinSize = New System.Drawing.Size(11, 32)
        Me.LayoutControlItemVitaziVK.Name = "LayoutControlItemVitaziVK"
        Me.LayoutControlItemVitaziVK.Size = New System.Drawing.Size(647, 32)
        Me.LayoutControlItemVitaziVK.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.LayoutControlItemVitaziVK, "LayoutControlItemVitaziVK")
        Me.LayoutControlItemVitaziVK.TextSize = New System.Drawing.Size(64, 13)
        '
        'uPanelControlsVK
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "uPanelControlsVK"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditZiadatelNakupu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnotenieDodavatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloNP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyskaUspory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZmlParafa.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZmlParafa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVypovednaLehota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSplatnostFa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDodania.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDodania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZmlKoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZmlKoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZmlZaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumZmlZaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVKkoniec.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVKkoniec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVKzaciatok.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVKzaciatok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVitazVK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoziadavky.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumPoziadavky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemParafaZmluvy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyskaUspory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloNP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHodnotenieDodavatela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemZiadatelNakupu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVitaziVK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BDateEditDatumPoziadavky As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVitazVK As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumVKkoniec As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumVKzaciatok As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVypovednaLehota As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSplatnostFa As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumDodania As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumZmlKoniec As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumZmlZaciatok As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZiadatelNakupu As Fw.Win.bTextEdit
    Friend WithEvents BTextEditHodnotenieDodavatela As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloNP As Fw.Win.bTextEdit
    Friend WithEvents BCalcEditVyskaUspory As Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumZmlParafa As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemParafaZmluvy As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemVyskaUspory As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemCisloNP As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemHodnotenieDodavatela As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemZiadatelNakupu As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelTokenVitaziVK1 As uPanelTokenVitaziVK
    Friend WithEvents LayoutControlItemVitaziVK As Fw.Win.bLayoutControlItem
End Class
