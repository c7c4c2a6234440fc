Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TechParamTlakoveVTZpV3
    Inherits ObneDor.Fw.Win.bPanelData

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
        Me.BLayoutControlTechParamTlakoveVTZ = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditPracovnaLatka = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditDlzkaPotrubia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVykonCerpadla = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMenovitaSvetlost = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVypocPretlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkusPretlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNajvPracTeplota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNajPracPretlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPracTeplotaNajvyssia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPracTeplotaNajnizsia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditSkusobnyTlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNajvyssiPracovnyTlak = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVnutornyObjem = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditDruhPaliva = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditVystupnaTeplota = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditTeplNaplVody = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVykon = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditVyhrevnaPlocha = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlTechParamTlakoveVTZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlTechParamTlakoveVTZ.SuspendLayout()
        CType(Me.BTextEditPracovnaLatka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDlzkaPotrubia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVykonCerpadla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenovitaSvetlost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVypocPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkusPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNajvPracTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNajPracPretlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPracTeplotaNajvyssia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPracTeplotaNajnizsia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNajvyssiPracovnyTlak.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVnutornyObjem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVystupnaTeplota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditTeplNaplVody.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVykon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVyhrevnaPlocha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlTechParamTlakoveVTZ
        '
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditPracovnaLatka)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditDlzkaPotrubia)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditVykonCerpadla)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditMenovitaSvetlost)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditVypocPretlak)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditSkusPretlak)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditNajvPracTeplota)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditNajPracPretlak)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditPracTeplotaNajvyssia)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditPracTeplotaNajnizsia)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditSkusobnyTlak)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditNajvyssiPracovnyTlak)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditVnutornyObjem)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BTextEditDruhPaliva)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditVystupnaTeplota)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditTeplNaplVody)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditVykon)
        Me.BLayoutControlTechParamTlakoveVTZ.Controls.Add(Me.BCalcEditVyhrevnaPlocha)
        Me.BLayoutControlTechParamTlakoveVTZ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlTechParamTlakoveVTZ.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlTechParamTlakoveVTZ.Name = "BLayoutControlTechParamTlakoveVTZ"
        Me.BLayoutControlTechParamTlakoveVTZ.Root = Me.LayoutControlGroup1
        Me.BLayoutControlTechParamTlakoveVTZ.Size = New System.Drawing.Size(800, 200)
        Me.BLayoutControlTechParamTlakoveVTZ.TabIndex = 0
        Me.BLayoutControlTechParamTlakoveVTZ.Text = "BLayoutControl1"
        Me.BLayoutControlTechParamTlakoveVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BTextEditPracovnaLatka
        '
        Me.BTextEditPracovnaLatka.EnterIndex = 0
        Me.BTextEditPracovnaLatka.EnterStop = False
        Me.BTextEditPracovnaLatka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPracovnaLatka.Location = New System.Drawing.Point(418, 95)
        Me.BTextEditPracovnaLatka.Name = "BTextEditPracovnaLatka"
        Me.BTextEditPracovnaLatka.NoUpAndDown = True
        Me.BTextEditPracovnaLatka.ReadOnlyKeepNormalColors = True
        Me.BTextEditPracovnaLatka.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditPracovnaLatka.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditPracovnaLatka.TabIndex = 21
        '
        'BCalcEditDlzkaPotrubia
        '
        Me.BCalcEditDlzkaPotrubia.EnterIndex = 0
        Me.BCalcEditDlzkaPotrubia.EnterStop = False
        Me.BCalcEditDlzkaPotrubia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDlzkaPotrubia.Location = New System.Drawing.Point(418, 71)
        Me.BCalcEditDlzkaPotrubia.Name = "BCalcEditDlzkaPotrubia"
        Me.BCalcEditDlzkaPotrubia.NemenitDisabledColor = False
        Me.BCalcEditDlzkaPotrubia.NezobrazovatKalkulacku = True
        Me.BCalcEditDlzkaPotrubia.NezobrazovatNulu = False
        Me.BCalcEditDlzkaPotrubia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditDlzkaPotrubia.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditDlzkaPotrubia.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditDlzkaPotrubia.TabIndex = 20
        Me.BCalcEditDlzkaPotrubia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVykonCerpadla
        '
        Me.BCalcEditVykonCerpadla.EnterIndex = 0
        Me.BCalcEditVykonCerpadla.EnterStop = False
        Me.BCalcEditVykonCerpadla.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVykonCerpadla.Location = New System.Drawing.Point(418, 47)
        Me.BCalcEditVykonCerpadla.Name = "BCalcEditVykonCerpadla"
        Me.BCalcEditVykonCerpadla.NemenitDisabledColor = False
        Me.BCalcEditVykonCerpadla.NezobrazovatKalkulacku = True
        Me.BCalcEditVykonCerpadla.NezobrazovatNulu = False
        Me.BCalcEditVykonCerpadla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditVykonCerpadla.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditVykonCerpadla.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditVykonCerpadla.TabIndex = 19
        Me.BCalcEditVykonCerpadla.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMenovitaSvetlost
        '
        Me.BCalcEditMenovitaSvetlost.EnterIndex = 0
        Me.BCalcEditMenovitaSvetlost.EnterStop = False
        Me.BCalcEditMenovitaSvetlost.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMenovitaSvetlost.Location = New System.Drawing.Point(158, 143)
        Me.BCalcEditMenovitaSvetlost.Name = "BCalcEditMenovitaSvetlost"
        Me.BCalcEditMenovitaSvetlost.NemenitDisabledColor = False
        Me.BCalcEditMenovitaSvetlost.NezobrazovatKalkulacku = True
        Me.BCalcEditMenovitaSvetlost.NezobrazovatNulu = False
        Me.BCalcEditMenovitaSvetlost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditMenovitaSvetlost.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditMenovitaSvetlost.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditMenovitaSvetlost.TabIndex = 18
        Me.BCalcEditMenovitaSvetlost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVypocPretlak
        '
        Me.BCalcEditVypocPretlak.EnterIndex = 0
        Me.BCalcEditVypocPretlak.EnterStop = False
        Me.BCalcEditVypocPretlak.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVypocPretlak.Location = New System.Drawing.Point(158, 119)
        Me.BCalcEditVypocPretlak.Name = "BCalcEditVypocPretlak"
        Me.BCalcEditVypocPretlak.NemenitDisabledColor = False
        Me.BCalcEditVypocPretlak.NezobrazovatKalkulacku = True
        Me.BCalcEditVypocPretlak.NezobrazovatNulu = False
        Me.BCalcEditVypocPretlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditVypocPretlak.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditVypocPretlak.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditVypocPretlak.TabIndex = 17
        Me.BCalcEditVypocPretlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkusPretlak
        '
        Me.BCalcEditSkusPretlak.EnterIndex = 0
        Me.BCalcEditSkusPretlak.EnterStop = False
        Me.BCalcEditSkusPretlak.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSkusPretlak.Location = New System.Drawing.Point(158, 95)
        Me.BCalcEditSkusPretlak.Name = "BCalcEditSkusPretlak"
        Me.BCalcEditSkusPretlak.NemenitDisabledColor = False
        Me.BCalcEditSkusPretlak.NezobrazovatKalkulacku = True
        Me.BCalcEditSkusPretlak.NezobrazovatNulu = False
        Me.BCalcEditSkusPretlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditSkusPretlak.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditSkusPretlak.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditSkusPretlak.TabIndex = 16
        Me.BCalcEditSkusPretlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNajvPracTeplota
        '
        Me.BCalcEditNajvPracTeplota.EnterIndex = 0
        Me.BCalcEditNajvPracTeplota.EnterStop = False
        Me.BCalcEditNajvPracTeplota.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNajvPracTeplota.Location = New System.Drawing.Point(158, 71)
        Me.BCalcEditNajvPracTeplota.Name = "BCalcEditNajvPracTeplota"
        Me.BCalcEditNajvPracTeplota.NemenitDisabledColor = False
        Me.BCalcEditNajvPracTeplota.NezobrazovatKalkulacku = True
        Me.BCalcEditNajvPracTeplota.NezobrazovatNulu = False
        Me.BCalcEditNajvPracTeplota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditNajvPracTeplota.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditNajvPracTeplota.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditNajvPracTeplota.TabIndex = 15
        Me.BCalcEditNajvPracTeplota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNajPracPretlak
        '
        Me.BCalcEditNajPracPretlak.EnterIndex = 0
        Me.BCalcEditNajPracPretlak.EnterStop = False
        Me.BCalcEditNajPracPretlak.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNajPracPretlak.Location = New System.Drawing.Point(158, 47)
        Me.BCalcEditNajPracPretlak.Name = "BCalcEditNajPracPretlak"
        Me.BCalcEditNajPracPretlak.NemenitDisabledColor = False
        Me.BCalcEditNajPracPretlak.NezobrazovatKalkulacku = True
        Me.BCalcEditNajPracPretlak.NezobrazovatNulu = False
        Me.BCalcEditNajPracPretlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditNajPracPretlak.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditNajPracPretlak.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditNajPracPretlak.TabIndex = 14
        Me.BCalcEditNajPracPretlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPracTeplotaNajvyssia
        '
        Me.BCalcEditPracTeplotaNajvyssia.EnterIndex = 0
        Me.BCalcEditPracTeplotaNajvyssia.EnterStop = False
        Me.BCalcEditPracTeplotaNajvyssia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPracTeplotaNajvyssia.Location = New System.Drawing.Point(163, 143)
        Me.BCalcEditPracTeplotaNajvyssia.Name = "BCalcEditPracTeplotaNajvyssia"
        Me.BCalcEditPracTeplotaNajvyssia.NemenitDisabledColor = False
        Me.BCalcEditPracTeplotaNajvyssia.NezobrazovatKalkulacku = True
        Me.BCalcEditPracTeplotaNajvyssia.NezobrazovatNulu = False
        Me.BCalcEditPracTeplotaNajvyssia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditPracTeplotaNajvyssia.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditPracTeplotaNajvyssia.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditPracTeplotaNajvyssia.TabIndex = 13
        Me.BCalcEditPracTeplotaNajvyssia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPracTeplotaNajnizsia
        '
        Me.BCalcEditPracTeplotaNajnizsia.EnterIndex = 0
        Me.BCalcEditPracTeplotaNajnizsia.EnterStop = False
        Me.BCalcEditPracTeplotaNajnizsia.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPracTeplotaNajnizsia.Location = New System.Drawing.Point(159, 119)
        Me.BCalcEditPracTeplotaNajnizsia.Name = "BCalcEditPracTeplotaNajnizsia"
        Me.BCalcEditPracTeplotaNajnizsia.NemenitDisabledColor = False
        Me.BCalcEditPracTeplotaNajnizsia.NezobrazovatKalkulacku = True
        Me.BCalcEditPracTeplotaNajnizsia.NezobrazovatNulu = False
        Me.BCalcEditPracTeplotaNajnizsia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditPracTeplotaNajnizsia.Size = New System.Drawing.Size(101, 20)
        Me.BCalcEditPracTeplotaNajnizsia.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditPracTeplotaNajnizsia.TabIndex = 12
        Me.BCalcEditPracTeplotaNajnizsia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSkusobnyTlak
        '
        Me.BCalcEditSkusobnyTlak.EnterIndex = 0
        Me.BCalcEditSkusobnyTlak.EnterStop = False
        Me.BCalcEditSkusobnyTlak.HodnotaAutomatickyPamatat = False
        Me.BCalcEditSkusobnyTlak.Location = New System.Drawing.Point(158, 95)
        Me.BCalcEditSkusobnyTlak.Name = "BCalcEditSkusobnyTlak"
        Me.BCalcEditSkusobnyTlak.NemenitDisabledColor = False
        Me.BCalcEditSkusobnyTlak.NezobrazovatKalkulacku = True
        Me.BCalcEditSkusobnyTlak.NezobrazovatNulu = False
        Me.BCalcEditSkusobnyTlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditSkusobnyTlak.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditSkusobnyTlak.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditSkusobnyTlak.TabIndex = 11
        Me.BCalcEditSkusobnyTlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNajvyssiPracovnyTlak
        '
        Me.BCalcEditNajvyssiPracovnyTlak.EnterIndex = 0
        Me.BCalcEditNajvyssiPracovnyTlak.EnterStop = False
        Me.BCalcEditNajvyssiPracovnyTlak.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNajvyssiPracovnyTlak.Location = New System.Drawing.Point(168, 71)
        Me.BCalcEditNajvyssiPracovnyTlak.Name = "BCalcEditNajvyssiPracovnyTlak"
        Me.BCalcEditNajvyssiPracovnyTlak.NemenitDisabledColor = False
        Me.BCalcEditNajvyssiPracovnyTlak.NezobrazovatKalkulacku = True
        Me.BCalcEditNajvyssiPracovnyTlak.NezobrazovatNulu = False
        Me.BCalcEditNajvyssiPracovnyTlak.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditNajvyssiPracovnyTlak.Size = New System.Drawing.Size(92, 20)
        Me.BCalcEditNajvyssiPracovnyTlak.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditNajvyssiPracovnyTlak.TabIndex = 10
        Me.BCalcEditNajvyssiPracovnyTlak.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVnutornyObjem
        '
        Me.BCalcEditVnutornyObjem.EnterIndex = 0
        Me.BCalcEditVnutornyObjem.EnterStop = False
        Me.BCalcEditVnutornyObjem.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVnutornyObjem.Location = New System.Drawing.Point(158, 47)
        Me.BCalcEditVnutornyObjem.Name = "BCalcEditVnutornyObjem"
        Me.BCalcEditVnutornyObjem.NemenitDisabledColor = False
        Me.BCalcEditVnutornyObjem.NezobrazovatKalkulacku = True
        Me.BCalcEditVnutornyObjem.NezobrazovatNulu = False
        Me.BCalcEditVnutornyObjem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditVnutornyObjem.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditVnutornyObjem.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditVnutornyObjem.TabIndex = 9
        Me.BCalcEditVnutornyObjem.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditDruhPaliva
        '
        Me.BTextEditDruhPaliva.EnterIndex = 0
        Me.BTextEditDruhPaliva.EnterStop = False
        Me.BTextEditDruhPaliva.HodnotaAutomatickyPamatat = False
        Me.BTextEditDruhPaliva.Location = New System.Drawing.Point(158, 143)
        Me.BTextEditDruhPaliva.Name = "BTextEditDruhPaliva"
        Me.BTextEditDruhPaliva.NoUpAndDown = True
        Me.BTextEditDruhPaliva.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhPaliva.Size = New System.Drawing.Size(102, 20)
        Me.BTextEditDruhPaliva.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BTextEditDruhPaliva.TabIndex = 8
        '
        'BCalcEditVystupnaTeplota
        '
        Me.BCalcEditVystupnaTeplota.EnterIndex = 0
        Me.BCalcEditVystupnaTeplota.EnterStop = False
        Me.BCalcEditVystupnaTeplota.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVystupnaTeplota.Location = New System.Drawing.Point(158, 119)
        Me.BCalcEditVystupnaTeplota.Name = "BCalcEditVystupnaTeplota"
        Me.BCalcEditVystupnaTeplota.NemenitDisabledColor = False
        Me.BCalcEditVystupnaTeplota.NezobrazovatKalkulacku = True
        Me.BCalcEditVystupnaTeplota.NezobrazovatNulu = False
        Me.BCalcEditVystupnaTeplota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditVystupnaTeplota.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditVystupnaTeplota.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditVystupnaTeplota.TabIndex = 7
        Me.BCalcEditVystupnaTeplota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditTeplNaplVody
        '
        Me.BCalcEditTeplNaplVody.EnterIndex = 0
        Me.BCalcEditTeplNaplVody.EnterStop = False
        Me.BCalcEditTeplNaplVody.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTeplNaplVody.Location = New System.Drawing.Point(158, 95)
        Me.BCalcEditTeplNaplVody.Name = "BCalcEditTeplNaplVody"
        Me.BCalcEditTeplNaplVody.NemenitDisabledColor = False
        Me.BCalcEditTeplNaplVody.NezobrazovatKalkulacku = True
        Me.BCalcEditTeplNaplVody.NezobrazovatNulu = False
        Me.BCalcEditTeplNaplVody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditTeplNaplVody.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditTeplNaplVody.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditTeplNaplVody.TabIndex = 6
        Me.BCalcEditTeplNaplVody.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVykon
        '
        Me.BCalcEditVykon.EnterIndex = 0
        Me.BCalcEditVykon.EnterStop = False
        Me.BCalcEditVykon.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVykon.Location = New System.Drawing.Point(158, 71)
        Me.BCalcEditVykon.Name = "BCalcEditVykon"
        Me.BCalcEditVykon.NemenitDisabledColor = False
        Me.BCalcEditVykon.NezobrazovatKalkulacku = True
        Me.BCalcEditVykon.NezobrazovatNulu = False
        Me.BCalcEditVykon.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditVykon.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditVykon.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditVykon.TabIndex = 5
        Me.BCalcEditVykon.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyhrevnaPlocha
        '
        Me.BCalcEditVyhrevnaPlocha.EnterIndex = 0
        Me.BCalcEditVyhrevnaPlocha.EnterStop = False
        Me.BCalcEditVyhrevnaPlocha.HodnotaAutomatickyPamatat = False
        Me.BCalcEditVyhrevnaPlocha.Location = New System.Drawing.Point(158, 47)
        Me.BCalcEditVyhrevnaPlocha.Name = "BCalcEditVyhrevnaPlocha"
        Me.BCalcEditVyhrevnaPlocha.NemenitDisabledColor = False
        Me.BCalcEditVyhrevnaPlocha.NezobrazovatKalkulacku = True
        Me.BCalcEditVyhrevnaPlocha.NezobrazovatNulu = False
        Me.BCalcEditVyhrevnaPlocha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.BCalcEditVyhrevnaPlocha.Size = New System.Drawing.Size(102, 20)
        Me.BCalcEditVyhrevnaPlocha.StyleController = Me.BLayoutControlTechParamTlakoveVTZ
        Me.BCalcEditVyhrevnaPlocha.TabIndex = 4
        Me.BCalcEditVyhrevnaPlocha.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(800, 200)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup4
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(780, 180)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup4, Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(756, 133)
        Me.LayoutControlGroup4.Text = "Parný kotol"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditVyhrevnaPlocha
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem1.Text = "Výhrevná plocha (m²)"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditVykon
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem2.Text = "Výkon (MW)"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditTeplNaplVody
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem3.Text = "Tepl.napl.vody (°C)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditVystupnaTeplota
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem4.Text = "Výstupná teplota (°C)"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditDruhPaliva
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(240, 37)
        Me.LayoutControlItem5.Text = "Druh paliva"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(516, 133)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(756, 133)
        Me.LayoutControlGroup2.Text = "Tlaková nádoba"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditVnutornyObjem
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem6.Text = "Vnútorný objem (l)"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditNajvyssiPracovnyTlak
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem7.Text = "Najvyšší pracovný tlak (MPa)"
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(139, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditSkusobnyTlak
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem8.Text = "Skúšobný tlak (MPa)"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditPracTeplotaNajnizsia
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem9.Text = "Najnižšia prac. teplota (°C)"
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditPracTeplotaNajvyssia
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(240, 37)
        Me.LayoutControlItem10.Text = "Najvyššia prac. teplota (°C)"
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(134, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(516, 133)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem3, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.EmptySpaceItem4})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(756, 133)
        Me.LayoutControlGroup3.Text = "Potrubný systém"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditNajPracPretlak
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem11.Text = "Najniž.prac.pretlak (MPa)"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditNajvPracTeplota
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem12.Text = "Najv.prac.teplota (°C)"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditSkusPretlak
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem13.Text = "Skušobný pretlak (MPa)"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditVypocPretlak
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem14.Text = "Výpočtový pretlak (MPa)"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCalcEditMenovitaSvetlost
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(240, 37)
        Me.LayoutControlItem15.Text = "Menovitá svetlosť DN"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(240, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(20, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(20, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(20, 133)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCalcEditVykonCerpadla
        Me.LayoutControlItem16.Location = New System.Drawing.Point(260, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem16.Text = "Výkon čerpadla (kW)"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCalcEditDlzkaPotrubia
        Me.LayoutControlItem17.Location = New System.Drawing.Point(260, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(240, 24)
        Me.LayoutControlItem17.Text = "Dĺžka potrubia (m)"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(122, 13)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditPracovnaLatka
        Me.LayoutControlItem18.Location = New System.Drawing.Point(260, 48)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(240, 85)
        Me.LayoutControlItem18.Text = "Pracovná látka"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(122, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(500, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(256, 133)
        '
        'TechParamTlakoveVTZpV3
        '
        Me.Controls.Add(Me.BLayoutControlTechParamTlakoveVTZ)
        Me.Name = "TechParamTlakoveVTZpV3"
        Me.Size = New System.Drawing.Size(800, 200)
        CType(Me.BLayoutControlTechParamTlakoveVTZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlTechParamTlakoveVTZ.ResumeLayout(False)
        CType(Me.BTextEditPracovnaLatka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDlzkaPotrubia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVykonCerpadla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenovitaSvetlost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVypocPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkusPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNajvPracTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNajPracPretlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPracTeplotaNajvyssia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPracTeplotaNajnizsia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSkusobnyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNajvyssiPracovnyTlak.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVnutornyObjem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDruhPaliva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVystupnaTeplota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditTeplNaplVody.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVykon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVyhrevnaPlocha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlTechParamTlakoveVTZ As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditVyhrevnaPlocha As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditVykon As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditTeplNaplVody As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVystupnaTeplota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDruhPaliva As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVnutornyObjem As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNajvyssiPracovnyTlak As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSkusobnyTlak As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPracTeplotaNajnizsia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPracTeplotaNajvyssia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCalcEditNajPracPretlak As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNajvPracTeplota As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditSkusPretlak As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVypocPretlak As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMenovitaSvetlost As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVykonCerpadla As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDlzkaPotrubia As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPracovnaLatka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
