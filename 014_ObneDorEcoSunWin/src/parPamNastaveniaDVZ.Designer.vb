Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parPamNastaveniaDVZ
    Inherits ObneDor.EcoSun.Win._parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPamNastaveniaDVZ))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNahradaPrijmuNeslMaxVZ = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditOslobPoistDo26Rok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOslobPoistDo18Rok = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonusMinDanZakl = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDanovyBonus = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNemocDavkaDalsieDni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNemocDavkaPrve3Dni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNahradaPrijmuPocDniZam = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNahradaPrijmuDalsieDni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNahradaPrijmuPrve3Dni = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMaximalnyDVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMinimalnyDVZ = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdpocetNaDieta = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMinimalnyDVZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemMaximalnyDVZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditKratenieNemocAlkohol = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNahradaPrijmuNeslMaxVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOslobPoistDo26Rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOslobPoistDo18Rok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonusMinDanZakl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNemocDavkaDalsieDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNemocDavkaPrve3Dni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNahradaPrijmuPocDniZam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNahradaPrijmuDalsieDni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNahradaPrijmuPrve3Dni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaximalnyDVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinimalnyDVZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdpocetNaDieta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMinimalnyDVZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMaximalnyDVZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKratenieNemocAlkohol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKratenieNemocAlkohol)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNahradaPrijmuNeslMaxVZ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOslobPoistDo26Rok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOslobPoistDo18Rok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonusMinDanZakl)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDanovyBonus)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNemocDavkaDalsieDni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNemocDavkaPrve3Dni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNahradaPrijmuPocDniZam)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNahradaPrijmuDalsieDni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNahradaPrijmuPrve3Dni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaximalnyDVZ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMinimalnyDVZ)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdpocetNaDieta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditNahradaPrijmuNeslMaxVZ
        '
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.EnterIndex = 0
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.EnterMoveNextControl = True
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.EnterStop = False
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNahradaPrijmuNeslMaxVZ, "BCheckEditNahradaPrijmuNeslMaxVZ")
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.Name = "BCheckEditNahradaPrijmuNeslMaxVZ"
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.Properties.Caption = resources.GetString("BCheckEditNahradaPrijmuNeslMaxVZ.Properties.Caption")
        Me.BCheckEditNahradaPrijmuNeslMaxVZ.StyleController = Me.BLayoutControl1
        '
        'BCalcEditOslobPoistDo26Rok
        '
        Me.BCalcEditOslobPoistDo26Rok.EnterIndex = 0
        Me.BCalcEditOslobPoistDo26Rok.EnterMoveNextControl = True
        Me.BCalcEditOslobPoistDo26Rok.EnterStop = False
        Me.BCalcEditOslobPoistDo26Rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOslobPoistDo26Rok, "BCalcEditOslobPoistDo26Rok")
        Me.BCalcEditOslobPoistDo26Rok.Name = "BCalcEditOslobPoistDo26Rok"
        Me.BCalcEditOslobPoistDo26Rok.NemenitDisabledColor = False
        Me.BCalcEditOslobPoistDo26Rok.NezobrazovatKalkulacku = True
        Me.BCalcEditOslobPoistDo26Rok.NezobrazovatNulu = False
        Me.BCalcEditOslobPoistDo26Rok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOslobPoistDo26Rok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOslobPoistDo26Rok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOslobPoistDo26Rok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOslobPoistDo26Rok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOslobPoistDo26Rok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOslobPoistDo26Rok.Properties.Mask.EditMask = resources.GetString("BCalcEditOslobPoistDo26Rok.Properties.Mask.EditMask")
        Me.BCalcEditOslobPoistDo26Rok.Properties.Precision = 2
        Me.BCalcEditOslobPoistDo26Rok.StyleController = Me.BLayoutControl1
        Me.BCalcEditOslobPoistDo26Rok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOslobPoistDo18Rok
        '
        Me.BCalcEditOslobPoistDo18Rok.EnterIndex = 0
        Me.BCalcEditOslobPoistDo18Rok.EnterMoveNextControl = True
        Me.BCalcEditOslobPoistDo18Rok.EnterStop = False
        Me.BCalcEditOslobPoistDo18Rok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOslobPoistDo18Rok, "BCalcEditOslobPoistDo18Rok")
        Me.BCalcEditOslobPoistDo18Rok.Name = "BCalcEditOslobPoistDo18Rok"
        Me.BCalcEditOslobPoistDo18Rok.NemenitDisabledColor = False
        Me.BCalcEditOslobPoistDo18Rok.NezobrazovatKalkulacku = True
        Me.BCalcEditOslobPoistDo18Rok.NezobrazovatNulu = False
        Me.BCalcEditOslobPoistDo18Rok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOslobPoistDo18Rok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOslobPoistDo18Rok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOslobPoistDo18Rok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOslobPoistDo18Rok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOslobPoistDo18Rok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOslobPoistDo18Rok.Properties.Mask.EditMask = resources.GetString("BCalcEditOslobPoistDo18Rok.Properties.Mask.EditMask")
        Me.BCalcEditOslobPoistDo18Rok.Properties.Precision = 2
        Me.BCalcEditOslobPoistDo18Rok.StyleController = Me.BLayoutControl1
        Me.BCalcEditOslobPoistDo18Rok.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonusMinDanZakl
        '
        Me.BCalcEditDanovyBonusMinDanZakl.EnterIndex = 0
        Me.BCalcEditDanovyBonusMinDanZakl.EnterMoveNextControl = True
        Me.BCalcEditDanovyBonusMinDanZakl.EnterStop = False
        Me.BCalcEditDanovyBonusMinDanZakl.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDanovyBonusMinDanZakl, "BCalcEditDanovyBonusMinDanZakl")
        Me.BCalcEditDanovyBonusMinDanZakl.Name = "BCalcEditDanovyBonusMinDanZakl"
        Me.BCalcEditDanovyBonusMinDanZakl.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonusMinDanZakl.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonusMinDanZakl.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonusMinDanZakl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDanovyBonusMinDanZakl.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDanovyBonusMinDanZakl.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditDanovyBonusMinDanZakl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditDanovyBonusMinDanZakl.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditDanovyBonusMinDanZakl.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditDanovyBonusMinDanZakl.Properties.Mask.EditMask = resources.GetString("BCalcEditDanovyBonusMinDanZakl.Properties.Mask.EditMask")
        Me.BCalcEditDanovyBonusMinDanZakl.Properties.Precision = 2
        Me.BCalcEditDanovyBonusMinDanZakl.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonusMinDanZakl.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDanovyBonus
        '
        Me.BCalcEditDanovyBonus.EnterIndex = 0
        Me.BCalcEditDanovyBonus.EnterMoveNextControl = True
        Me.BCalcEditDanovyBonus.EnterStop = False
        Me.BCalcEditDanovyBonus.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDanovyBonus, "BCalcEditDanovyBonus")
        Me.BCalcEditDanovyBonus.Name = "BCalcEditDanovyBonus"
        Me.BCalcEditDanovyBonus.NemenitDisabledColor = False
        Me.BCalcEditDanovyBonus.NezobrazovatKalkulacku = True
        Me.BCalcEditDanovyBonus.NezobrazovatNulu = False
        Me.BCalcEditDanovyBonus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDanovyBonus.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDanovyBonus.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditDanovyBonus.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditDanovyBonus.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditDanovyBonus.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditDanovyBonus.Properties.Mask.EditMask = resources.GetString("BCalcEditDanovyBonus.Properties.Mask.EditMask")
        Me.BCalcEditDanovyBonus.Properties.Precision = 2
        Me.BCalcEditDanovyBonus.StyleController = Me.BLayoutControl1
        Me.BCalcEditDanovyBonus.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNemocDavkaDalsieDni
        '
        Me.BCalcEditNemocDavkaDalsieDni.EnterIndex = 0
        Me.BCalcEditNemocDavkaDalsieDni.EnterMoveNextControl = True
        Me.BCalcEditNemocDavkaDalsieDni.EnterStop = False
        Me.BCalcEditNemocDavkaDalsieDni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNemocDavkaDalsieDni, "BCalcEditNemocDavkaDalsieDni")
        Me.BCalcEditNemocDavkaDalsieDni.Name = "BCalcEditNemocDavkaDalsieDni"
        Me.BCalcEditNemocDavkaDalsieDni.NemenitDisabledColor = False
        Me.BCalcEditNemocDavkaDalsieDni.NezobrazovatKalkulacku = True
        Me.BCalcEditNemocDavkaDalsieDni.NezobrazovatNulu = False
        Me.BCalcEditNemocDavkaDalsieDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNemocDavkaDalsieDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNemocDavkaDalsieDni.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNemocDavkaDalsieDni.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNemocDavkaDalsieDni.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNemocDavkaDalsieDni.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNemocDavkaDalsieDni.Properties.Mask.EditMask = resources.GetString("BCalcEditNemocDavkaDalsieDni.Properties.Mask.EditMask")
        Me.BCalcEditNemocDavkaDalsieDni.Properties.Precision = 2
        Me.BCalcEditNemocDavkaDalsieDni.StyleController = Me.BLayoutControl1
        Me.BCalcEditNemocDavkaDalsieDni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNemocDavkaPrve3Dni
        '
        Me.BCalcEditNemocDavkaPrve3Dni.EnterIndex = 0
        Me.BCalcEditNemocDavkaPrve3Dni.EnterMoveNextControl = True
        Me.BCalcEditNemocDavkaPrve3Dni.EnterStop = False
        Me.BCalcEditNemocDavkaPrve3Dni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNemocDavkaPrve3Dni, "BCalcEditNemocDavkaPrve3Dni")
        Me.BCalcEditNemocDavkaPrve3Dni.Name = "BCalcEditNemocDavkaPrve3Dni"
        Me.BCalcEditNemocDavkaPrve3Dni.NemenitDisabledColor = False
        Me.BCalcEditNemocDavkaPrve3Dni.NezobrazovatKalkulacku = True
        Me.BCalcEditNemocDavkaPrve3Dni.NezobrazovatNulu = False
        Me.BCalcEditNemocDavkaPrve3Dni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNemocDavkaPrve3Dni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNemocDavkaPrve3Dni.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNemocDavkaPrve3Dni.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNemocDavkaPrve3Dni.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNemocDavkaPrve3Dni.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNemocDavkaPrve3Dni.Properties.Mask.EditMask = resources.GetString("BCalcEditNemocDavkaPrve3Dni.Properties.Mask.EditMask")
        Me.BCalcEditNemocDavkaPrve3Dni.Properties.Precision = 2
        Me.BCalcEditNemocDavkaPrve3Dni.StyleController = Me.BLayoutControl1
        Me.BCalcEditNemocDavkaPrve3Dni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNahradaPrijmuPocDniZam
        '
        Me.BCalcEditNahradaPrijmuPocDniZam.EnterIndex = 0
        Me.BCalcEditNahradaPrijmuPocDniZam.EnterMoveNextControl = True
        Me.BCalcEditNahradaPrijmuPocDniZam.EnterStop = False
        Me.BCalcEditNahradaPrijmuPocDniZam.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNahradaPrijmuPocDniZam, "BCalcEditNahradaPrijmuPocDniZam")
        Me.BCalcEditNahradaPrijmuPocDniZam.Name = "BCalcEditNahradaPrijmuPocDniZam"
        Me.BCalcEditNahradaPrijmuPocDniZam.NemenitDisabledColor = False
        Me.BCalcEditNahradaPrijmuPocDniZam.NezobrazovatKalkulacku = True
        Me.BCalcEditNahradaPrijmuPocDniZam.NezobrazovatNulu = False
        Me.BCalcEditNahradaPrijmuPocDniZam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNahradaPrijmuPocDniZam.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNahradaPrijmuPocDniZam.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNahradaPrijmuPocDniZam.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNahradaPrijmuPocDniZam.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNahradaPrijmuPocDniZam.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNahradaPrijmuPocDniZam.Properties.Mask.EditMask = resources.GetString("BCalcEditNahradaPrijmuPocDniZam.Properties.Mask.EditMask")
        Me.BCalcEditNahradaPrijmuPocDniZam.Properties.Precision = 2
        Me.BCalcEditNahradaPrijmuPocDniZam.StyleController = Me.BLayoutControl1
        Me.BCalcEditNahradaPrijmuPocDniZam.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNahradaPrijmuDalsieDni
        '
        Me.BCalcEditNahradaPrijmuDalsieDni.EnterIndex = 0
        Me.BCalcEditNahradaPrijmuDalsieDni.EnterMoveNextControl = True
        Me.BCalcEditNahradaPrijmuDalsieDni.EnterStop = False
        Me.BCalcEditNahradaPrijmuDalsieDni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNahradaPrijmuDalsieDni, "BCalcEditNahradaPrijmuDalsieDni")
        Me.BCalcEditNahradaPrijmuDalsieDni.Name = "BCalcEditNahradaPrijmuDalsieDni"
        Me.BCalcEditNahradaPrijmuDalsieDni.NemenitDisabledColor = False
        Me.BCalcEditNahradaPrijmuDalsieDni.NezobrazovatKalkulacku = True
        Me.BCalcEditNahradaPrijmuDalsieDni.NezobrazovatNulu = False
        Me.BCalcEditNahradaPrijmuDalsieDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNahradaPrijmuDalsieDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNahradaPrijmuDalsieDni.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNahradaPrijmuDalsieDni.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNahradaPrijmuDalsieDni.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNahradaPrijmuDalsieDni.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNahradaPrijmuDalsieDni.Properties.Mask.EditMask = resources.GetString("BCalcEditNahradaPrijmuDalsieDni.Properties.Mask.EditMask")
        Me.BCalcEditNahradaPrijmuDalsieDni.Properties.Precision = 2
        Me.BCalcEditNahradaPrijmuDalsieDni.StyleController = Me.BLayoutControl1
        Me.BCalcEditNahradaPrijmuDalsieDni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNahradaPrijmuPrve3Dni
        '
        Me.BCalcEditNahradaPrijmuPrve3Dni.EnterIndex = 0
        Me.BCalcEditNahradaPrijmuPrve3Dni.EnterMoveNextControl = True
        Me.BCalcEditNahradaPrijmuPrve3Dni.EnterStop = False
        Me.BCalcEditNahradaPrijmuPrve3Dni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNahradaPrijmuPrve3Dni, "BCalcEditNahradaPrijmuPrve3Dni")
        Me.BCalcEditNahradaPrijmuPrve3Dni.Name = "BCalcEditNahradaPrijmuPrve3Dni"
        Me.BCalcEditNahradaPrijmuPrve3Dni.NemenitDisabledColor = False
        Me.BCalcEditNahradaPrijmuPrve3Dni.NezobrazovatKalkulacku = True
        Me.BCalcEditNahradaPrijmuPrve3Dni.NezobrazovatNulu = False
        Me.BCalcEditNahradaPrijmuPrve3Dni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNahradaPrijmuPrve3Dni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNahradaPrijmuPrve3Dni.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNahradaPrijmuPrve3Dni.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNahradaPrijmuPrve3Dni.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNahradaPrijmuPrve3Dni.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNahradaPrijmuPrve3Dni.Properties.Mask.EditMask = resources.GetString("BCalcEditNahradaPrijmuPrve3Dni.Properties.Mask.EditMask")
        Me.BCalcEditNahradaPrijmuPrve3Dni.Properties.Precision = 2
        Me.BCalcEditNahradaPrijmuPrve3Dni.StyleController = Me.BLayoutControl1
        Me.BCalcEditNahradaPrijmuPrve3Dni.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMaximalnyDVZ
        '
        Me.BCalcEditMaximalnyDVZ.EnterIndex = 0
        Me.BCalcEditMaximalnyDVZ.EnterMoveNextControl = True
        Me.BCalcEditMaximalnyDVZ.EnterStop = False
        Me.BCalcEditMaximalnyDVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaximalnyDVZ, "BCalcEditMaximalnyDVZ")
        Me.BCalcEditMaximalnyDVZ.Name = "BCalcEditMaximalnyDVZ"
        Me.BCalcEditMaximalnyDVZ.NemenitDisabledColor = False
        Me.BCalcEditMaximalnyDVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditMaximalnyDVZ.NezobrazovatNulu = False
        Me.BCalcEditMaximalnyDVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMaximalnyDVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMaximalnyDVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMaximalnyDVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMaximalnyDVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMaximalnyDVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMaximalnyDVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditMaximalnyDVZ.Properties.Mask.EditMask")
        Me.BCalcEditMaximalnyDVZ.Properties.Precision = 2
        Me.BCalcEditMaximalnyDVZ.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaximalnyDVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMinimalnyDVZ
        '
        Me.BCalcEditMinimalnyDVZ.EnterIndex = 0
        Me.BCalcEditMinimalnyDVZ.EnterMoveNextControl = True
        Me.BCalcEditMinimalnyDVZ.EnterStop = False
        Me.BCalcEditMinimalnyDVZ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMinimalnyDVZ, "BCalcEditMinimalnyDVZ")
        Me.BCalcEditMinimalnyDVZ.Name = "BCalcEditMinimalnyDVZ"
        Me.BCalcEditMinimalnyDVZ.NemenitDisabledColor = False
        Me.BCalcEditMinimalnyDVZ.NezobrazovatKalkulacku = True
        Me.BCalcEditMinimalnyDVZ.NezobrazovatNulu = False
        Me.BCalcEditMinimalnyDVZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMinimalnyDVZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMinimalnyDVZ.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMinimalnyDVZ.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMinimalnyDVZ.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMinimalnyDVZ.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMinimalnyDVZ.Properties.Mask.EditMask = resources.GetString("BCalcEditMinimalnyDVZ.Properties.Mask.EditMask")
        Me.BCalcEditMinimalnyDVZ.Properties.Precision = 2
        Me.BCalcEditMinimalnyDVZ.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinimalnyDVZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdpocetNaDieta
        '
        Me.BCalcEditOdpocetNaDieta.EnterIndex = 0
        Me.BCalcEditOdpocetNaDieta.EnterMoveNextControl = True
        Me.BCalcEditOdpocetNaDieta.EnterStop = False
        Me.BCalcEditOdpocetNaDieta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdpocetNaDieta, "BCalcEditOdpocetNaDieta")
        Me.BCalcEditOdpocetNaDieta.Name = "BCalcEditOdpocetNaDieta"
        Me.BCalcEditOdpocetNaDieta.NemenitDisabledColor = False
        Me.BCalcEditOdpocetNaDieta.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpocetNaDieta.NezobrazovatNulu = False
        Me.BCalcEditOdpocetNaDieta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpocetNaDieta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdpocetNaDieta.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdpocetNaDieta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdpocetNaDieta.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdpocetNaDieta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdpocetNaDieta.Properties.Mask.EditMask = resources.GetString("BCalcEditOdpocetNaDieta.Properties.Mask.EditMask")
        Me.BCalcEditOdpocetNaDieta.Properties.Precision = 2
        Me.BCalcEditOdpocetNaDieta.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpocetNaDieta.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15, Me.LayoutControlItemMinimalnyDVZ, Me.LayoutControlItemMaximalnyDVZ, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem1, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(503, 336)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditOdpocetNaDieta
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItemMinimalnyDVZ
        '
        Me.LayoutControlItemMinimalnyDVZ.Control = Me.BCalcEditMinimalnyDVZ
        resources.ApplyResources(Me.LayoutControlItemMinimalnyDVZ, "LayoutControlItemMinimalnyDVZ")
        Me.LayoutControlItemMinimalnyDVZ.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemMinimalnyDVZ.Name = "LayoutControlItemMinimalnyDVZ"
        Me.LayoutControlItemMinimalnyDVZ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemMinimalnyDVZ.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItemMinimalnyDVZ.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItemMaximalnyDVZ
        '
        Me.LayoutControlItemMaximalnyDVZ.Control = Me.BCalcEditMaximalnyDVZ
        resources.ApplyResources(Me.LayoutControlItemMaximalnyDVZ, "LayoutControlItemMaximalnyDVZ")
        Me.LayoutControlItemMaximalnyDVZ.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemMaximalnyDVZ.Name = "LayoutControlItemMaximalnyDVZ"
        Me.LayoutControlItemMaximalnyDVZ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemMaximalnyDVZ.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItemMaximalnyDVZ.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditNahradaPrijmuPrve3Dni
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditNahradaPrijmuDalsieDni
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditNahradaPrijmuPocDniZam
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditNemocDavkaPrve3Dni
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditNemocDavkaDalsieDni
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCalcEditDanovyBonus
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 216)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCalcEditDanovyBonusMinDanZakl
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCalcEditOslobPoistDo18Rok
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 264)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCalcEditOslobPoistDo26Rok
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem24.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(247, 13)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BCheckEditNahradaPrijmuNeslMaxVZ
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(312, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(191, 336)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditOdpocetNaDieta
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem14.Name = "LayoutControlItem7"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem14.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(51, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditMinimalnyDVZ
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem1.Name = "LayoutControlItem15"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditMaximalnyDVZ
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem3.Name = "LayoutControlItem15"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditNahradaPrijmuPrve3Dni
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem5.Name = "LayoutControlItem15"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditNahradaPrijmuDalsieDni
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem7.Name = "LayoutControlItem15"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditNahradaPrijmuPocDniZam
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem9.Name = "LayoutControlItem15"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditNemocDavkaPrve3Dni
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem11.Name = "LayoutControlItem15"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditNemocDavkaDalsieDni
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem13.Name = "LayoutControlItem15"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem13.TextToControlDistance = 5
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditDanovyBonus
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem17.Name = "LayoutControlItem15"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BCalcEditDanovyBonusMinDanZakl
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem19.Name = "LayoutControlItem15"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem19.TextToControlDistance = 5
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCalcEditOslobPoistDo18Rok
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem21.Name = "LayoutControlItem15"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem21.TextToControlDistance = 5
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCalcEditOslobPoistDo26Rok
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem23.Name = "LayoutControlItem15"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(225, 59)
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(153, 13)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'BCalcEditKratenieNemocAlkohol
        '
        Me.BCalcEditKratenieNemocAlkohol.EnterIndex = 0
        Me.BCalcEditKratenieNemocAlkohol.EnterStop = False
        Me.BCalcEditKratenieNemocAlkohol.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditKratenieNemocAlkohol, "BCalcEditKratenieNemocAlkohol")
        Me.BCalcEditKratenieNemocAlkohol.Name = "BCalcEditKratenieNemocAlkohol"
        Me.BCalcEditKratenieNemocAlkohol.NemenitDisabledColor = False
        Me.BCalcEditKratenieNemocAlkohol.NezobrazovatKalkulacku = True
        Me.BCalcEditKratenieNemocAlkohol.NezobrazovatNulu = False
        Me.BCalcEditKratenieNemocAlkohol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKratenieNemocAlkohol.StyleController = Me.BLayoutControl1
        Me.BCalcEditKratenieNemocAlkohol.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditKratenieNemocAlkohol
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 312)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(312, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(247, 13)
        '
        'parPamNastaveniaDVZ
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPamNastaveniaDVZ"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNahradaPrijmuNeslMaxVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOslobPoistDo26Rok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOslobPoistDo18Rok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonusMinDanZakl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDanovyBonus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNemocDavkaDalsieDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNemocDavkaPrve3Dni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNahradaPrijmuPocDniZam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNahradaPrijmuDalsieDni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNahradaPrijmuPrve3Dni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaximalnyDVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinimalnyDVZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdpocetNaDieta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMinimalnyDVZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMaximalnyDVZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKratenieNemocAlkohol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditOdpocetNaDieta As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOslobPoistDo18Rok As bCalcEdit
    Friend WithEvents BCalcEditDanovyBonusMinDanZakl As bCalcEdit
    Friend WithEvents BCalcEditDanovyBonus As bCalcEdit
    Friend WithEvents BCalcEditNemocDavkaDalsieDni As bCalcEdit
    Friend WithEvents BCalcEditNemocDavkaPrve3Dni As bCalcEdit
    Friend WithEvents BCalcEditNahradaPrijmuPocDniZam As bCalcEdit
    Friend WithEvents BCalcEditNahradaPrijmuDalsieDni As bCalcEdit
    Friend WithEvents BCalcEditNahradaPrijmuPrve3Dni As bCalcEdit
    Friend WithEvents BCalcEditMaximalnyDVZ As bCalcEdit
    Friend WithEvents BCalcEditMinimalnyDVZ As bCalcEdit
    Friend WithEvents LayoutControlItemMinimalnyDVZ As bLayoutControlItem
    Friend WithEvents LayoutControlItemMaximalnyDVZ As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents BCalcEditOslobPoistDo26Rok As bCalcEdit
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents BCheckEditNahradaPrijmuNeslMaxVZ As bCheckEdit
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BCalcEditKratenieNemocAlkohol As bCalcEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
