Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.ViewInfo
Imports System.ComponentModel
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

Namespace EcoSun.Win.Pam
Partial Public Class TlacakHlasenieRZD

    Inherits TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BCheckEditVytvoritXML = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlItemVytvoritXML = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEnumGridLookUpEditDruhVykazu = New ObneDor.Fw.Win.bEnumGridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BDateEditOpravnyDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemDruhVykazu = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemOpravnyDatum = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditHlasenieDRiadok13 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditHlasenieDRiadok12 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutGroupDodatocneHlasenie2019 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutHlasenieRiadok11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutHlasenieRiadok12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BSimpleButtonCast5 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonCast4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutCast1_2019 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad00 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad01 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad02 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad03 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad04 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad05 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad06 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad07 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad08 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad09 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad10 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad11 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiadA = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiadB = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiadC = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiadD = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiadE = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiadF = New ObneDor.Fw.Win.bCalcEdit()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditZiadamVratit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupAkoVratit = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditIban = New ObneDor.Fw.Win.bButtonEdit()
        Me.BLayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciRiadok_1a = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditRiad01a = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutGroupDodatocneHlasenie2018 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutHlasenieRiadok1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditHlasenieRiadok11 = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutHlasenieRiadok2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCalcEditHlasenieRiadok12 = New ObneDor.Fw.Win.bCalcEdit()
        Me.BComboBoxEditRok = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.LayoutRok = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVytvoritXML.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVytvoritXML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditDruhVykazu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOpravnyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOpravnyDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhVykazu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOpravnyDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHlasenieDRiadok13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHlasenieDRiadok12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroupDodatocneHlasenie2019, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHlasenieRiadok11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHlasenieRiadok12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutCast1_2019, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad00.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiadA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiadB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiadC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiadD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiadE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiadF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZiadamVratit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupAkoVratit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciRiadok_1a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRiad01a.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroupDodatocneHlasenie2018, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHlasenieRiadok1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHlasenieRiadok11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutHlasenieRiadok2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHlasenieRiadok12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRok, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupAkoVratit)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZiadamVratit)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad01a)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiadF)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiadE)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiadC)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiadB)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiadD)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiadA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad11)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad10)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad09)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad08)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad07)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad06)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad05)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad04)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad03)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad02)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad01)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRiad00)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVytvoritXML)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhVykazu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOpravnyDatum)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHlasenieDRiadok12)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHlasenieDRiadok13)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCast4)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonCast5)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHlasenieRiadok11)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHlasenieRiadok12)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIban)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1003, 91, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Size = New System.Drawing.Size(601, 751)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVytvoritXML, Me.LayoutControlItemDruhVykazu, Me.LayoutControlItemOpravnyDatum, Me.LayoutControlItem50, Me.EmptySpaceItem6, Me.LayoutControlItem53, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem7, Me.LayoutCast1_2019, Me.LayoutRok, Me.LayoutGroupDodatocneHlasenie2018})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(584, 906)
        '
        'BCheckEditVytvoritXML
        '
        Me.BCheckEditVytvoritXML.EditValue = True
        Me.BCheckEditVytvoritXML.EnterIndex = 0
        Me.BCheckEditVytvoritXML.EnterStop = False
        Me.BCheckEditVytvoritXML.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVytvoritXML.Location = New System.Drawing.Point(5, -120)
        Me.BCheckEditVytvoritXML.Name = "BCheckEditVytvoritXML"
        Me.BCheckEditVytvoritXML.Properties.Caption = "Vytvoriť XML"
        Me.BCheckEditVytvoritXML.Size = New System.Drawing.Size(574, 20)
        Me.BCheckEditVytvoritXML.StyleController = Me.BLayoutControl1
        Me.BCheckEditVytvoritXML.TabIndex = 102
        '
        'LayoutControlItemVytvoritXML
        '
        Me.LayoutControlItemVytvoritXML.Control = Me.BCheckEditVytvoritXML
        Me.LayoutControlItemVytvoritXML.CustomizationFormText = "LayoutControlItemVytvoritXML"
        Me.LayoutControlItemVytvoritXML.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemVytvoritXML.Name = "LayoutControlItemVytvoritXML"
        Me.LayoutControlItemVytvoritXML.Size = New System.Drawing.Size(584, 30)
        Me.LayoutControlItemVytvoritXML.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVytvoritXML.TextVisible = False
        Me.LayoutControlItemVytvoritXML.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEnumGridLookUpEditDruhVykazu
        '
        Me.BEnumGridLookUpEditDruhVykazu.Location = New System.Drawing.Point(90, -90)
        Me.BEnumGridLookUpEditDruhVykazu.Name = "BEnumGridLookUpEditDruhVykazu"
        Me.BEnumGridLookUpEditDruhVykazu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BEnumGridLookUpEditDruhVykazu.Properties.PopupView = Me.GridView1
        Me.BEnumGridLookUpEditDruhVykazu.Size = New System.Drawing.Size(66, 20)
        Me.BEnumGridLookUpEditDruhVykazu.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditDruhVykazu.TabIndex = 144
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BDateEditOpravnyDatum
        '
        Me.BDateEditOpravnyDatum.EditValue = Nothing
        Me.BDateEditOpravnyDatum.EnterIndex = 0
        Me.BDateEditOpravnyDatum.EnterStop = False
        Me.BDateEditOpravnyDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditOpravnyDatum.Location = New System.Drawing.Point(261, -90)
        Me.BDateEditOpravnyDatum.Name = "BDateEditOpravnyDatum"
        Me.BDateEditOpravnyDatum.NoUpAndDown = True
        Me.BDateEditOpravnyDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOpravnyDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOpravnyDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOpravnyDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOpravnyDatum.Size = New System.Drawing.Size(52, 20)
        Me.BDateEditOpravnyDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditOpravnyDatum.TabIndex = 216
        '
        'LayoutControlItemDruhVykazu
        '
        Me.LayoutControlItemDruhVykazu.Control = Me.BEnumGridLookUpEditDruhVykazu
        Me.LayoutControlItemDruhVykazu.CustomizationFormText = "Druh prehľadu"
        Me.LayoutControlItemDruhVykazu.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItemDruhVykazu.Name = "LayoutControlItemDruhVykazu"
        Me.LayoutControlItemDruhVykazu.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItemDruhVykazu.Text = "Druh prehľadu"
        Me.LayoutControlItemDruhVykazu.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemDruhVykazu.TextSize = New System.Drawing.Size(80, 20)
        Me.LayoutControlItemDruhVykazu.TextToControlDistance = 5
        '
        'LayoutControlItemOpravnyDatum
        '
        Me.LayoutControlItemOpravnyDatum.Control = Me.BDateEditOpravnyDatum
        Me.LayoutControlItemOpravnyDatum.CustomizationFormText = "Dátum oprav."
        Me.LayoutControlItemOpravnyDatum.Location = New System.Drawing.Point(161, 60)
        Me.LayoutControlItemOpravnyDatum.Name = "LayoutControlItemOpravnyDatum"
        Me.LayoutControlItemOpravnyDatum.Size = New System.Drawing.Size(157, 30)
        Me.LayoutControlItemOpravnyDatum.Text = "Dátum opravného"
        Me.LayoutControlItemOpravnyDatum.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemOpravnyDatum.TextSize = New System.Drawing.Size(90, 20)
        Me.LayoutControlItemOpravnyDatum.TextToControlDistance = 5
        Me.LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BCalcEditHlasenieDRiadok13
        '
        Me.BCalcEditHlasenieDRiadok13.EnterIndex = 0
        Me.BCalcEditHlasenieDRiadok13.EnterStop = False
        Me.BCalcEditHlasenieDRiadok13.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHlasenieDRiadok13.Location = New System.Drawing.Point(381, 340)
        Me.BCalcEditHlasenieDRiadok13.Name = "BCalcEditHlasenieDRiadok13"
        Me.BCalcEditHlasenieDRiadok13.NemenitDisabledColor = False
        Me.BCalcEditHlasenieDRiadok13.NezobrazovatKalkulacku = True
        Me.BCalcEditHlasenieDRiadok13.NezobrazovatNulu = False
        Me.BCalcEditHlasenieDRiadok13.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHlasenieDRiadok13.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditHlasenieDRiadok13.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHlasenieDRiadok13.Properties.Mask.EditMask = "n2"
        Me.BCalcEditHlasenieDRiadok13.Size = New System.Drawing.Size(192, 20)
        Me.BCalcEditHlasenieDRiadok13.StyleController = Me.BLayoutControl1
        Me.BCalcEditHlasenieDRiadok13.TabIndex = 226
        Me.BCalcEditHlasenieDRiadok13.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditHlasenieDRiadok12
        '
        Me.BCalcEditHlasenieDRiadok12.EnterIndex = 0
        Me.BCalcEditHlasenieDRiadok12.EnterStop = False
        Me.BCalcEditHlasenieDRiadok12.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHlasenieDRiadok12.Location = New System.Drawing.Point(381, 310)
        Me.BCalcEditHlasenieDRiadok12.Name = "BCalcEditHlasenieDRiadok12"
        Me.BCalcEditHlasenieDRiadok12.NemenitDisabledColor = False
        Me.BCalcEditHlasenieDRiadok12.NezobrazovatKalkulacku = True
        Me.BCalcEditHlasenieDRiadok12.NezobrazovatNulu = False
        Me.BCalcEditHlasenieDRiadok12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHlasenieDRiadok12.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditHlasenieDRiadok12.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditHlasenieDRiadok12.Properties.Mask.EditMask = "n2"
        Me.BCalcEditHlasenieDRiadok12.Size = New System.Drawing.Size(192, 20)
        Me.BCalcEditHlasenieDRiadok12.StyleController = Me.BLayoutControl1
        Me.BCalcEditHlasenieDRiadok12.TabIndex = 225
        Me.BCalcEditHlasenieDRiadok12.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutGroupDodatocneHlasenie2019
        '
        Me.LayoutGroupDodatocneHlasenie2019.CustomizationFormText = "Časť II. Rozdiely z dodatočného hlásenia"
        Me.LayoutGroupDodatocneHlasenie2019.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutHlasenieRiadok11, Me.LayoutHlasenieRiadok12})
        Me.LayoutGroupDodatocneHlasenie2019.Location = New System.Drawing.Point(0, 312)
        Me.LayoutGroupDodatocneHlasenie2019.Name = "LayoutGroupDodatocneHlasenie2019"
        Me.LayoutGroupDodatocneHlasenie2019.OptionsItemText.TextToControlDistance = 5
        Me.LayoutGroupDodatocneHlasenie2019.Size = New System.Drawing.Size(578, 87)
        Me.LayoutGroupDodatocneHlasenie2019.Text = "Časť II. Rozdiely z dodatočného hlásenia"
        Me.LayoutGroupDodatocneHlasenie2019.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutHlasenieRiadok11
        '
        Me.LayoutHlasenieRiadok11.Control = Me.BCalcEditHlasenieDRiadok12
        Me.LayoutHlasenieRiadok11.CustomizationFormText = "Riad.11 - Daňový preplatok (-) alebo daňový nedoplatok (+)"
        Me.LayoutHlasenieRiadok11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutHlasenieRiadok11.Name = "LayoutHlasenieRiadok11"
        Me.LayoutHlasenieRiadok11.Size = New System.Drawing.Size(572, 30)
        Me.LayoutHlasenieRiadok11.Text = "12 - Daňový preplatok (-) alebo daňový nedoplatok (+)"
        Me.LayoutHlasenieRiadok11.TextSize = New System.Drawing.Size(365, 13)
        '
        'LayoutHlasenieRiadok12
        '
        Me.LayoutHlasenieRiadok12.Control = Me.BCalcEditHlasenieDRiadok13
        Me.LayoutHlasenieRiadok12.CustomizationFormText = "Riad.12 - Daňový preplatok (-) alebo daňový nedoplatok (+)"
        Me.LayoutHlasenieRiadok12.Location = New System.Drawing.Point(0, 30)
        Me.LayoutHlasenieRiadok12.Name = "LayoutHlasenieRiadok12"
        Me.LayoutHlasenieRiadok12.Size = New System.Drawing.Size(572, 30)
        Me.LayoutHlasenieRiadok12.Text = "13 - Daňový preplatok (-) alebo daňový nedoplatok (+)"
        Me.LayoutHlasenieRiadok12.TextSize = New System.Drawing.Size(365, 13)
        '
        'BSimpleButtonCast5
        '
        Me.BSimpleButtonCast5.EnterIndex = 0
        Me.BSimpleButtonCast5.EnterMoveNextControl = False
        Me.BSimpleButtonCast5.EnterStop = False
        Me.BSimpleButtonCast5.Location = New System.Drawing.Point(288, 724)
        Me.BSimpleButtonCast5.Name = "BSimpleButtonCast5"
        Me.BSimpleButtonCast5.PaintDisabledAsEnabled = False
        Me.BSimpleButtonCast5.Size = New System.Drawing.Size(127, 22)
        Me.BSimpleButtonCast5.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonCast5.TabIndex = 228
        Me.BSimpleButtonCast5.Text = "Kontrolna zostava časť V"
        '
        'BSimpleButtonCast4
        '
        Me.BSimpleButtonCast4.EnterIndex = 0
        Me.BSimpleButtonCast4.EnterMoveNextControl = False
        Me.BSimpleButtonCast4.EnterStop = False
        Me.BSimpleButtonCast4.Location = New System.Drawing.Point(137, 724)
        Me.BSimpleButtonCast4.Name = "BSimpleButtonCast4"
        Me.BSimpleButtonCast4.PaintDisabledAsEnabled = False
        Me.BSimpleButtonCast4.Size = New System.Drawing.Size(131, 22)
        Me.BSimpleButtonCast4.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonCast4.TabIndex = 227
        Me.BSimpleButtonCast4.Text = "Kontrolna zostava časť IV"
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BSimpleButtonCast4
        Me.LayoutControlItem50.CustomizationFormText = "LayoutControlItem50"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(132, 874)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(141, 32)
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem50.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.CustomizationFormText = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(273, 874)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 32)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.BSimpleButtonCast5
        Me.LayoutControlItem53.CustomizationFormText = "LayoutControlItem53"
        Me.LayoutControlItem53.Location = New System.Drawing.Point(283, 874)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(137, 32)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem53.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(420, 874)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(164, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 874)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(132, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(318, 60)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(266, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(161, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(423, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 90)
        Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(584, 10)
        Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 864)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(584, 10)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutCast1_2019
        '
        Me.LayoutCast1_2019.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.BLayoutControlItem12, Me.LayoutGroupDodatocneHlasenie2019, Me.BLayoutControlGroup2, Me.lciRiadok_1a})
        Me.LayoutCast1_2019.Location = New System.Drawing.Point(0, 100)
        Me.LayoutCast1_2019.Name = "LayoutCast1_2019"
        Me.LayoutCast1_2019.OptionsItemText.TextToControlDistance = 5
        Me.LayoutCast1_2019.Size = New System.Drawing.Size(584, 677)
        Me.LayoutCast1_2019.Text = "Časť I. Vyúčtovanie dane"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditRiad00
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem1.Text = "0 - Zúčtované a vyplatené zdaniteľné príjmy"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad00
        '
        Me.BCalcEditRiad00.EnterIndex = 0
        Me.BCalcEditRiad00.EnterStop = False
        Me.BCalcEditRiad00.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad00.Location = New System.Drawing.Point(378, -29)
        Me.BCalcEditRiad00.Name = "BCalcEditRiad00"
        Me.BCalcEditRiad00.NemenitDisabledColor = False
        Me.BCalcEditRiad00.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad00.NezobrazovatNulu = False
        Me.BCalcEditRiad00.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad00.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad00.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad00.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad00.Properties.ReadOnly = True
        Me.BCalcEditRiad00.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad00.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad00.TabIndex = 252
        Me.BCalcEditRiad00.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditRiad01
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem2.Text = "1 - Zrazené preddavky na daň"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad01
        '
        Me.BCalcEditRiad01.EnterIndex = 0
        Me.BCalcEditRiad01.EnterStop = False
        Me.BCalcEditRiad01.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad01.Location = New System.Drawing.Point(378, -5)
        Me.BCalcEditRiad01.Name = "BCalcEditRiad01"
        Me.BCalcEditRiad01.NemenitDisabledColor = False
        Me.BCalcEditRiad01.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad01.NezobrazovatNulu = False
        Me.BCalcEditRiad01.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad01.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad01.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad01.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad01.Properties.ReadOnly = True
        Me.BCalcEditRiad01.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad01.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad01.TabIndex = 253
        Me.BCalcEditRiad01.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCalcEditRiad02
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem3.Text = "2 - Zrazené daňové nedoplatky (+) a vrátené daňové preplatky (-)"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad02
        '
        Me.BCalcEditRiad02.EnterIndex = 0
        Me.BCalcEditRiad02.EnterStop = False
        Me.BCalcEditRiad02.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad02.Location = New System.Drawing.Point(378, 43)
        Me.BCalcEditRiad02.Name = "BCalcEditRiad02"
        Me.BCalcEditRiad02.NemenitDisabledColor = False
        Me.BCalcEditRiad02.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad02.NezobrazovatNulu = False
        Me.BCalcEditRiad02.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad02.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad02.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad02.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad02.Properties.ReadOnly = True
        Me.BCalcEditRiad02.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad02.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad02.TabIndex = 254
        Me.BCalcEditRiad02.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditRiad03
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem4.Text = "3 - Daňové nedoplatky (+) a daňové preplatky za predchádzajúce obdobie"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad03
        '
        Me.BCalcEditRiad03.EnterIndex = 0
        Me.BCalcEditRiad03.EnterStop = False
        Me.BCalcEditRiad03.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad03.Location = New System.Drawing.Point(378, 67)
        Me.BCalcEditRiad03.Name = "BCalcEditRiad03"
        Me.BCalcEditRiad03.NemenitDisabledColor = False
        Me.BCalcEditRiad03.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad03.NezobrazovatNulu = False
        Me.BCalcEditRiad03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad03.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad03.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad03.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad03.Properties.ReadOnly = True
        Me.BCalcEditRiad03.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad03.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad03.TabIndex = 255
        Me.BCalcEditRiad03.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCalcEditRiad04
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem5.Text = "4 - Daň (r. 1 + r. 2 + r. 3)"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad04
        '
        Me.BCalcEditRiad04.EnterIndex = 0
        Me.BCalcEditRiad04.EnterStop = False
        Me.BCalcEditRiad04.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad04.Location = New System.Drawing.Point(378, 91)
        Me.BCalcEditRiad04.Name = "BCalcEditRiad04"
        Me.BCalcEditRiad04.NemenitDisabledColor = False
        Me.BCalcEditRiad04.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad04.NezobrazovatNulu = False
        Me.BCalcEditRiad04.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad04.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad04.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad04.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad04.Properties.ReadOnly = True
        Me.BCalcEditRiad04.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad04.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad04.TabIndex = 256
        Me.BCalcEditRiad04.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCalcEditRiad05
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem6.Text = "5 - Priznaná a vyplatená suma (-) a vybratá suma (+) daňového bonusu"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad05
        '
        Me.BCalcEditRiad05.EnterIndex = 0
        Me.BCalcEditRiad05.EnterStop = False
        Me.BCalcEditRiad05.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad05.Location = New System.Drawing.Point(378, 115)
        Me.BCalcEditRiad05.Name = "BCalcEditRiad05"
        Me.BCalcEditRiad05.NemenitDisabledColor = False
        Me.BCalcEditRiad05.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad05.NezobrazovatNulu = False
        Me.BCalcEditRiad05.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad05.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad05.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad05.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad05.Properties.ReadOnly = True
        Me.BCalcEditRiad05.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad05.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad05.TabIndex = 257
        Me.BCalcEditRiad05.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCalcEditRiad06
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem7.Text = "6 - Priznaná a vyplatená suma (-) a vybratá suma (+) zamestn. prémie"
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad06
        '
        Me.BCalcEditRiad06.EnterIndex = 0
        Me.BCalcEditRiad06.EnterStop = False
        Me.BCalcEditRiad06.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad06.Location = New System.Drawing.Point(378, 139)
        Me.BCalcEditRiad06.Name = "BCalcEditRiad06"
        Me.BCalcEditRiad06.NemenitDisabledColor = False
        Me.BCalcEditRiad06.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad06.NezobrazovatNulu = False
        Me.BCalcEditRiad06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad06.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad06.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad06.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad06.Properties.ReadOnly = True
        Me.BCalcEditRiad06.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad06.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad06.TabIndex = 258
        Me.BCalcEditRiad06.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCalcEditRiad07
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem8.Text = "7 - Priznaná a vyplatená suma (-) a vybratá suma (+) daň. bonusu na úroky"
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad07
        '
        Me.BCalcEditRiad07.EnterIndex = 0
        Me.BCalcEditRiad07.EnterStop = False
        Me.BCalcEditRiad07.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad07.Location = New System.Drawing.Point(378, 163)
        Me.BCalcEditRiad07.Name = "BCalcEditRiad07"
        Me.BCalcEditRiad07.NemenitDisabledColor = False
        Me.BCalcEditRiad07.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad07.NezobrazovatNulu = False
        Me.BCalcEditRiad07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad07.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad07.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad07.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad07.Properties.ReadOnly = True
        Me.BCalcEditRiad07.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad07.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad07.TabIndex = 259
        Me.BCalcEditRiad07.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditRiad08
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 216)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem9.Text = "8 - Daň (odvodová povinnosť) (r. 4 + r. 5 + r. 6 + r. 7)"
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad08
        '
        Me.BCalcEditRiad08.EnterIndex = 0
        Me.BCalcEditRiad08.EnterStop = False
        Me.BCalcEditRiad08.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad08.Location = New System.Drawing.Point(378, 187)
        Me.BCalcEditRiad08.Name = "BCalcEditRiad08"
        Me.BCalcEditRiad08.NemenitDisabledColor = False
        Me.BCalcEditRiad08.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad08.NezobrazovatNulu = False
        Me.BCalcEditRiad08.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad08.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad08.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad08.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad08.Properties.ReadOnly = True
        Me.BCalcEditRiad08.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad08.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad08.TabIndex = 260
        Me.BCalcEditRiad08.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BCalcEditRiad09
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(0, 240)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem10.Text = "9 - Odvedené preddavky na daň (daň) za celé zdaňovacie obdobie"
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad09
        '
        Me.BCalcEditRiad09.EnterIndex = 0
        Me.BCalcEditRiad09.EnterStop = False
        Me.BCalcEditRiad09.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad09.Location = New System.Drawing.Point(378, 211)
        Me.BCalcEditRiad09.Name = "BCalcEditRiad09"
        Me.BCalcEditRiad09.NemenitDisabledColor = False
        Me.BCalcEditRiad09.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad09.NezobrazovatNulu = False
        Me.BCalcEditRiad09.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad09.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad09.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad09.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad09.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad09.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad09.TabIndex = 261
        Me.BCalcEditRiad09.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditRiad10
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(0, 264)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem11.Text = "10 - Daňový preplatok (r. 8 - r. 9 < 0)"
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad10
        '
        Me.BCalcEditRiad10.EnterIndex = 0
        Me.BCalcEditRiad10.EnterStop = False
        Me.BCalcEditRiad10.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad10.Location = New System.Drawing.Point(378, 235)
        Me.BCalcEditRiad10.Name = "BCalcEditRiad10"
        Me.BCalcEditRiad10.NemenitDisabledColor = False
        Me.BCalcEditRiad10.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad10.NezobrazovatNulu = False
        Me.BCalcEditRiad10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad10.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad10.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad10.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad10.Properties.ReadOnly = True
        Me.BCalcEditRiad10.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad10.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad10.TabIndex = 262
        Me.BCalcEditRiad10.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem12
        '
        Me.BLayoutControlItem12.Control = Me.BCalcEditRiad11
        Me.BLayoutControlItem12.Location = New System.Drawing.Point(0, 288)
        Me.BLayoutControlItem12.Name = "BLayoutControlItem12"
        Me.BLayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem12.Size = New System.Drawing.Size(578, 24)
        Me.BLayoutControlItem12.Text = "11 - Daňový nedoplatok (r. 8 - r. 9 > 0)"
        Me.BLayoutControlItem12.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad11
        '
        Me.BCalcEditRiad11.EnterIndex = 0
        Me.BCalcEditRiad11.EnterStop = False
        Me.BCalcEditRiad11.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad11.Location = New System.Drawing.Point(378, 259)
        Me.BCalcEditRiad11.Name = "BCalcEditRiad11"
        Me.BCalcEditRiad11.NemenitDisabledColor = False
        Me.BCalcEditRiad11.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad11.NezobrazovatNulu = False
        Me.BCalcEditRiad11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad11.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad11.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad11.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiad11.Properties.ReadOnly = True
        Me.BCalcEditRiad11.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad11.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad11.TabIndex = 263
        Me.BCalcEditRiad11.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlGroup2
        '
        Me.BLayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem13, Me.BLayoutControlItem15, Me.BLayoutControlItem16, Me.EmptySpaceItem8, Me.BLayoutControlItem14, Me.BLayoutControlItem17, Me.BLayoutControlItem18, Me.EmptySpaceItem9, Me.BLayoutControlGroup1})
        Me.BLayoutControlGroup2.Location = New System.Drawing.Point(0, 399)
        Me.BLayoutControlGroup2.Name = "BLayoutControlGroup2"
        Me.BLayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup2.Size = New System.Drawing.Size(578, 251)
        Me.BLayoutControlGroup2.Text = "Časť III. Rekapitulacia"
        '
        'BLayoutControlItem13
        '
        Me.BLayoutControlItem13.Control = Me.BCalcEditRiadA
        Me.BLayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem13.Name = "BLayoutControlItem13"
        Me.BLayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem13.Size = New System.Drawing.Size(292, 24)
        Me.BLayoutControlItem13.Text = "A - Celková vyplatená suma"
        Me.BLayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem13.TextSize = New System.Drawing.Size(180, 20)
        Me.BLayoutControlItem13.TextToControlDistance = 5
        '
        'BCalcEditRiadA
        '
        Me.BCalcEditRiadA.EnterIndex = 0
        Me.BCalcEditRiadA.EnterStop = False
        Me.BCalcEditRiadA.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadA.Location = New System.Drawing.Point(196, 394)
        Me.BCalcEditRiadA.Name = "BCalcEditRiadA"
        Me.BCalcEditRiadA.NemenitDisabledColor = False
        Me.BCalcEditRiadA.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadA.NezobrazovatNulu = False
        Me.BCalcEditRiadA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadA.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiadA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiadA.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiadA.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditRiadA.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadA.TabIndex = 264
        Me.BCalcEditRiadA.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem15
        '
        Me.BLayoutControlItem15.Control = Me.BCalcEditRiadB
        Me.BLayoutControlItem15.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem15.Name = "BLayoutControlItem15"
        Me.BLayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem15.Size = New System.Drawing.Size(292, 24)
        Me.BLayoutControlItem15.Text = "B - Suma z preddavokov dane"
        Me.BLayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem15.TextSize = New System.Drawing.Size(180, 20)
        Me.BLayoutControlItem15.TextToControlDistance = 5
        '
        'BCalcEditRiadB
        '
        Me.BCalcEditRiadB.EnterIndex = 0
        Me.BCalcEditRiadB.EnterStop = False
        Me.BCalcEditRiadB.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadB.Location = New System.Drawing.Point(196, 418)
        Me.BCalcEditRiadB.Name = "BCalcEditRiadB"
        Me.BCalcEditRiadB.NemenitDisabledColor = False
        Me.BCalcEditRiadB.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadB.NezobrazovatNulu = False
        Me.BCalcEditRiadB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadB.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiadB.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiadB.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiadB.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditRiadB.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadB.TabIndex = 266
        Me.BCalcEditRiadB.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem16
        '
        Me.BLayoutControlItem16.Control = Me.BCalcEditRiadC
        Me.BLayoutControlItem16.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem16.Name = "BLayoutControlItem16"
        Me.BLayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem16.Size = New System.Drawing.Size(292, 24)
        Me.BLayoutControlItem16.Text = "C - Z prostriedkov zamestnávateľa"
        Me.BLayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem16.TextSize = New System.Drawing.Size(180, 20)
        Me.BLayoutControlItem16.TextToControlDistance = 5
        '
        'BCalcEditRiadC
        '
        Me.BCalcEditRiadC.EnterIndex = 0
        Me.BCalcEditRiadC.EnterStop = False
        Me.BCalcEditRiadC.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadC.Location = New System.Drawing.Point(196, 442)
        Me.BCalcEditRiadC.Name = "BCalcEditRiadC"
        Me.BCalcEditRiadC.NemenitDisabledColor = False
        Me.BCalcEditRiadC.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadC.NezobrazovatNulu = False
        Me.BCalcEditRiadC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadC.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiadC.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiadC.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiadC.Size = New System.Drawing.Size(97, 20)
        Me.BCalcEditRiadC.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadC.TabIndex = 267
        Me.BCalcEditRiadC.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(292, 0)
        Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 72)
        Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem14
        '
        Me.BLayoutControlItem14.Control = Me.BCalcEditRiadD
        Me.BLayoutControlItem14.Location = New System.Drawing.Point(302, 0)
        Me.BLayoutControlItem14.Name = "BLayoutControlItem14"
        Me.BLayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem14.Size = New System.Drawing.Size(270, 24)
        Me.BLayoutControlItem14.Text = "D - Celková vyplatená suma"
        Me.BLayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem14.TextSize = New System.Drawing.Size(180, 20)
        Me.BLayoutControlItem14.TextToControlDistance = 5
        '
        'BCalcEditRiadD
        '
        Me.BCalcEditRiadD.EnterIndex = 0
        Me.BCalcEditRiadD.EnterStop = False
        Me.BCalcEditRiadD.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadD.Location = New System.Drawing.Point(498, 394)
        Me.BCalcEditRiadD.Name = "BCalcEditRiadD"
        Me.BCalcEditRiadD.NemenitDisabledColor = False
        Me.BCalcEditRiadD.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadD.NezobrazovatNulu = False
        Me.BCalcEditRiadD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadD.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiadD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiadD.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiadD.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditRiadD.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadD.TabIndex = 265
        Me.BCalcEditRiadD.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem17
        '
        Me.BLayoutControlItem17.Control = Me.BCalcEditRiadE
        Me.BLayoutControlItem17.Location = New System.Drawing.Point(302, 24)
        Me.BLayoutControlItem17.Name = "BLayoutControlItem17"
        Me.BLayoutControlItem17.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem17.Size = New System.Drawing.Size(270, 24)
        Me.BLayoutControlItem17.Text = "E - Suma z preddavkov dane"
        Me.BLayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem17.TextSize = New System.Drawing.Size(180, 20)
        Me.BLayoutControlItem17.TextToControlDistance = 5
        '
        'BCalcEditRiadE
        '
        Me.BCalcEditRiadE.EnterIndex = 0
        Me.BCalcEditRiadE.EnterStop = False
        Me.BCalcEditRiadE.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadE.Location = New System.Drawing.Point(498, 418)
        Me.BCalcEditRiadE.Name = "BCalcEditRiadE"
        Me.BCalcEditRiadE.NemenitDisabledColor = False
        Me.BCalcEditRiadE.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadE.NezobrazovatNulu = False
        Me.BCalcEditRiadE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadE.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiadE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiadE.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiadE.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditRiadE.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadE.TabIndex = 268
        Me.BCalcEditRiadE.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem18
        '
        Me.BLayoutControlItem18.Control = Me.BCalcEditRiadF
        Me.BLayoutControlItem18.Location = New System.Drawing.Point(302, 48)
        Me.BLayoutControlItem18.Name = "BLayoutControlItem18"
        Me.BLayoutControlItem18.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem18.Size = New System.Drawing.Size(270, 24)
        Me.BLayoutControlItem18.Text = "F - Z prostriedkov zamestnávateľa"
        Me.BLayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem18.TextSize = New System.Drawing.Size(180, 20)
        Me.BLayoutControlItem18.TextToControlDistance = 5
        '
        'BCalcEditRiadF
        '
        Me.BCalcEditRiadF.EnterIndex = 0
        Me.BCalcEditRiadF.EnterStop = False
        Me.BCalcEditRiadF.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiadF.Location = New System.Drawing.Point(498, 442)
        Me.BCalcEditRiadF.Name = "BCalcEditRiadF"
        Me.BCalcEditRiadF.NemenitDisabledColor = False
        Me.BCalcEditRiadF.NezobrazovatKalkulacku = True
        Me.BCalcEditRiadF.NezobrazovatNulu = False
        Me.BCalcEditRiadF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiadF.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiadF.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiadF.Properties.Mask.EditMask = "n2"
        Me.BCalcEditRiadF.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditRiadF.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiadF.TabIndex = 269
        Me.BCalcEditRiadF.ZobrazovatNulyZaDesCiarkou = False
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 213)
        Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 11)
        Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 11)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(572, 11)
        Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem19, Me.BLayoutControlItem20, Me.LayoutControlItem3, Me.BLayoutControlItem21, Me.EmptySpaceItem10})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(572, 141)
        Me.BLayoutControlGroup1.Text = "Žiadosť o vrátenie daňového preplatku"
        '
        'BLayoutControlItem19
        '
        Me.BLayoutControlItem19.Control = Me.BCheckEditZiadamVratit
        Me.BLayoutControlItem19.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem19.Name = "BLayoutControlItem19"
        Me.BLayoutControlItem19.Size = New System.Drawing.Size(566, 30)
        Me.BLayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem19.TextVisible = False
        '
        'BCheckEditZiadamVratit
        '
        Me.BCheckEditZiadamVratit.EnterIndex = 0
        Me.BCheckEditZiadamVratit.EnterStop = False
        Me.BCheckEditZiadamVratit.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZiadamVratit.Location = New System.Drawing.Point(14, 493)
        Me.BCheckEditZiadamVratit.Name = "BCheckEditZiadamVratit"
        Me.BCheckEditZiadamVratit.Properties.Caption = "Žiadosť o vrátenie daňového preplatku podľa § 79 zákona č. 563/2009 Z.z."
        Me.BCheckEditZiadamVratit.Size = New System.Drawing.Size(556, 20)
        Me.BCheckEditZiadamVratit.StyleController = Me.BLayoutControl1
        Me.BCheckEditZiadamVratit.TabIndex = 272
        '
        'BLayoutControlItem20
        '
        Me.BLayoutControlItem20.Control = Me.BRadioGroupAkoVratit
        Me.BLayoutControlItem20.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem20.Name = "BLayoutControlItem20"
        Me.BLayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem20.Size = New System.Drawing.Size(566, 36)
        Me.BLayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem20.TextVisible = False
        '
        'BRadioGroupAkoVratit
        '
        Me.BRadioGroupAkoVratit.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupAkoVratit.Location = New System.Drawing.Point(14, 520)
        Me.BRadioGroupAkoVratit.Name = "BRadioGroupAkoVratit"
        Me.BRadioGroupAkoVratit.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupAkoVratit.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupAkoVratit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupAkoVratit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "poštovou poukážkou (do 15000,- €)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "na účet")})
        Me.BRadioGroupAkoVratit.Size = New System.Drawing.Size(556, 32)
        Me.BRadioGroupAkoVratit.StyleController = Me.BLayoutControl1
        Me.BRadioGroupAkoVratit.TabIndex = 273
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditIban
        Me.LayoutControlItem3.CustomizationFormText = "IBAN"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 66)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(566, 24)
        Me.LayoutControlItem3.Text = "IBAN"
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(50, 20)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'BTextEditIban
        '
        Me.BTextEditIban.EnterIndex = 1
        Me.BTextEditIban.EnterMoveNextControl = True
        Me.BTextEditIban.EnterStop = True
        Me.BTextEditIban.HodnotaAutomatickyPamatat = False
        Me.BTextEditIban.Location = New System.Drawing.Point(69, 556)
        Me.BTextEditIban.Name = "BTextEditIban"
        Me.BTextEditIban.NoUpAndDown = True
        Me.BTextEditIban.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditIban.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIban.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "Kontrola IBAN na Finančnej správe", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BTextEditIban.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BTextEditIban.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegExpMaskManager))
        Me.BTextEditIban.Properties.MaskSettings.Set("allowBlankInput", True)
        Me.BTextEditIban.Properties.MaskSettings.Set("mask", "[A-Z]{2}[0-9]{2}( [A-Z0-9]{4}){2,6}( [A-Z0-9]{1,4}){0,1}")
        Me.BTextEditIban.Size = New System.Drawing.Size(501, 20)
        Me.BTextEditIban.StyleController = Me.BLayoutControl1
        Me.BTextEditIban.TabIndex = 10
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BDateEditDatum
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(216, 24)
        Me.BLayoutControlItem21.Text = "Dátum"
        Me.BLayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem21.TextToControlDistance = 5
        '
        'BDateEditDatum
        '
        Me.BDateEditDatum.EditValue = Nothing
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Location = New System.Drawing.Point(69, 580)
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.Size = New System.Drawing.Size(151, 20)
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        Me.BDateEditDatum.TabIndex = 274
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(216, 90)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(350, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciRiadok_1a
        '
        Me.lciRiadok_1a.Control = Me.BCalcEditRiad01a
        Me.lciRiadok_1a.Location = New System.Drawing.Point(0, 48)
        Me.lciRiadok_1a.Name = "lciRiadok_1a"
        Me.lciRiadok_1a.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciRiadok_1a.Size = New System.Drawing.Size(578, 24)
        Me.lciRiadok_1a.Text = "1a - Suma preddavkov na daň z príjmov podľa § 5 ods. 4 zákona"
        Me.lciRiadok_1a.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditRiad01a
        '
        Me.BCalcEditRiad01a.EnterIndex = 0
        Me.BCalcEditRiad01a.EnterStop = False
        Me.BCalcEditRiad01a.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRiad01a.Location = New System.Drawing.Point(378, 19)
        Me.BCalcEditRiad01a.Name = "BCalcEditRiad01a"
        Me.BCalcEditRiad01a.NemenitDisabledColor = False
        Me.BCalcEditRiad01a.NezobrazovatKalkulacku = True
        Me.BCalcEditRiad01a.NezobrazovatNulu = False
        Me.BCalcEditRiad01a.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRiad01a.Properties.DisplayFormat.FormatString = "n2"
        Me.BCalcEditRiad01a.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad01a.Properties.EditFormat.FormatString = "n2"
        Me.BCalcEditRiad01a.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditRiad01a.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditRiad01a.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditRiad01a.StyleController = Me.BLayoutControl1
        Me.BCalcEditRiad01a.TabIndex = 271
        Me.BCalcEditRiad01a.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutGroupDodatocneHlasenie2018
        '
        Me.LayoutGroupDodatocneHlasenie2018.CustomizationFormText = "Časť II. Rozdiely z dodatočného hlásenia"
        Me.LayoutGroupDodatocneHlasenie2018.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutHlasenieRiadok1, Me.LayoutHlasenieRiadok2})
        Me.LayoutGroupDodatocneHlasenie2018.Location = New System.Drawing.Point(0, 777)
        Me.LayoutGroupDodatocneHlasenie2018.Name = "LayoutGroupDodatocneHlasenie2018"
        Me.LayoutGroupDodatocneHlasenie2018.OptionsItemText.TextToControlDistance = 5
        Me.LayoutGroupDodatocneHlasenie2018.Size = New System.Drawing.Size(584, 87)
        Me.LayoutGroupDodatocneHlasenie2018.Text = "Časť II. Rozdiely z dodatočného hlásenia"
        Me.LayoutGroupDodatocneHlasenie2018.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutHlasenieRiadok1
        '
        Me.LayoutHlasenieRiadok1.Control = Me.BCalcEditHlasenieRiadok11
        Me.LayoutHlasenieRiadok1.CustomizationFormText = "Riad.11 - Daňový preplatok (-) alebo daňový nedoplatok (+)"
        Me.LayoutHlasenieRiadok1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutHlasenieRiadok1.Name = "LayoutHlasenieRiadok1"
        Me.LayoutHlasenieRiadok1.Size = New System.Drawing.Size(578, 30)
        Me.LayoutHlasenieRiadok1.Text = "Riad.11 - Daňový preplatok (-) alebo daňový nedoplatok (+)"
        Me.LayoutHlasenieRiadok1.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditHlasenieRiadok11
        '
        Me.BCalcEditHlasenieRiadok11.EnterIndex = 0
        Me.BCalcEditHlasenieRiadok11.EnterStop = False
        Me.BCalcEditHlasenieRiadok11.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHlasenieRiadok11.Location = New System.Drawing.Point(378, 651)
        Me.BCalcEditHlasenieRiadok11.Name = "BCalcEditHlasenieRiadok11"
        Me.BCalcEditHlasenieRiadok11.NemenitDisabledColor = False
        Me.BCalcEditHlasenieRiadok11.NezobrazovatKalkulacku = True
        Me.BCalcEditHlasenieRiadok11.NezobrazovatNulu = False
        Me.BCalcEditHlasenieRiadok11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHlasenieRiadok11.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditHlasenieRiadok11.StyleController = Me.BLayoutControl1
        Me.BCalcEditHlasenieRiadok11.TabIndex = 225
        Me.BCalcEditHlasenieRiadok11.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutHlasenieRiadok2
        '
        Me.LayoutHlasenieRiadok2.Control = Me.BCalcEditHlasenieRiadok12
        Me.LayoutHlasenieRiadok2.CustomizationFormText = "Riad.12 - Daňový preplatok (-) alebo daňový nedoplatok (+)"
        Me.LayoutHlasenieRiadok2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutHlasenieRiadok2.Name = "LayoutHlasenieRiadok2"
        Me.LayoutHlasenieRiadok2.Size = New System.Drawing.Size(578, 30)
        Me.LayoutHlasenieRiadok2.Text = "Riad.12 - Daňový preplatok (-) alebo daňový nedoplatok (+)"
        Me.LayoutHlasenieRiadok2.TextSize = New System.Drawing.Size(365, 13)
        '
        'BCalcEditHlasenieRiadok12
        '
        Me.BCalcEditHlasenieRiadok12.EnterIndex = 0
        Me.BCalcEditHlasenieRiadok12.EnterStop = False
        Me.BCalcEditHlasenieRiadok12.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHlasenieRiadok12.Location = New System.Drawing.Point(378, 681)
        Me.BCalcEditHlasenieRiadok12.Name = "BCalcEditHlasenieRiadok12"
        Me.BCalcEditHlasenieRiadok12.NemenitDisabledColor = False
        Me.BCalcEditHlasenieRiadok12.NezobrazovatKalkulacku = True
        Me.BCalcEditHlasenieRiadok12.NezobrazovatNulu = False
        Me.BCalcEditHlasenieRiadok12.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHlasenieRiadok12.Size = New System.Drawing.Size(198, 20)
        Me.BCalcEditHlasenieRiadok12.StyleController = Me.BLayoutControl1
        Me.BCalcEditHlasenieRiadok12.TabIndex = 226
        Me.BCalcEditHlasenieRiadok12.ZobrazovatNulyZaDesCiarkou = False
        '
        'BComboBoxEditRok
        '
        Me.BComboBoxEditRok.EnterIndex = 0
        Me.BComboBoxEditRok.EnterStop = False
        Me.BComboBoxEditRok.HodnotaAutomatickyPamatat = False
        Me.BComboBoxEditRok.Location = New System.Drawing.Point(90, -150)
        Me.BComboBoxEditRok.Name = "BComboBoxEditRok"
        Me.BComboBoxEditRok.NoUpAndDown = False
        Me.BComboBoxEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditRok.Size = New System.Drawing.Size(66, 20)
        Me.BComboBoxEditRok.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditRok.TabIndex = 270
        '
        'LayoutRok
        '
        Me.LayoutRok.Control = Me.BComboBoxEditRok
        Me.LayoutRok.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRok.Name = "LayoutRok"
        Me.LayoutRok.Size = New System.Drawing.Size(161, 30)
        Me.LayoutRok.Text = "Rok"
        Me.LayoutRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutRok.TextSize = New System.Drawing.Size(80, 20)
        Me.LayoutRok.TextToControlDistance = 5
        '
        'TlacakHlasenieRZD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakHlasenieRZD"
        Me.Size = New System.Drawing.Size(601, 751)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVytvoritXML.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVytvoritXML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditDruhVykazu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOpravnyDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOpravnyDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhVykazu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOpravnyDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHlasenieDRiadok13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHlasenieDRiadok12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroupDodatocneHlasenie2019, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHlasenieRiadok11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHlasenieRiadok12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutCast1_2019, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad00.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad04.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad05.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad06.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad07.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad08.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad09.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiadF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZiadamVratit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupAkoVratit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciRiadok_1a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRiad01a.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroupDodatocneHlasenie2018, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHlasenieRiadok1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHlasenieRiadok11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutHlasenieRiadok2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHlasenieRiadok12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRok, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
