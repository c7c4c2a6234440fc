Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parVtzPrehliadkyV3
    Inherits _parSelneRix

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtzPrehliadkyV3))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSpinEditOpakovatKazdychXdni = New ObneDor.Fw.Win.bSpinEdit()
        Me.BSimpleButtonPrepisatNazvy = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditOddelovacUdajov = New ObneDor.Fw.Win.bTextEdit()
        Me.BEnumGridLookUpEditUdaj6 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditUdaj3 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditUdaj5 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditUdaj2 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditUdaj4 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BEnumGridLookUpEditUdaj1 = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCalcEditNotifikaciaPocetDniPred = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPripomienkaPocetDniPred = New ObneDor.Fw.Win.bCalcEdit()
        Me.chkPrehliadkyVKalendari = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkPripomienkyPrehliadok = New ObneDor.Fw.Win.bCheckEdit()
        Me.chkPrehliadkaNova = New ObneDor.Fw.Win.bCheckEdit()
        Me.txtNotifikacieDalsieAdresy = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItemOpakovatKazdych = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup5 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryDraha = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryPHP = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia = New ObneDor.Fw.Win.bCheckedComboBoxEditSubory()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BSpinEditOpakovatKazdychXdni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOddelovacUdajov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditUdaj6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditUdaj3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditUdaj5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditUdaj2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditUdaj4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditUdaj1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNotifikaciaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPripomienkaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrehliadkyVKalendari.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPripomienkyPrehliadok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrehliadkaNova.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotifikacieDalsieAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOpakovatKazdych, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryDraha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryPHP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditOpakovatKazdychXdni)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrepisatNazvy)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOddelovacUdajov)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditUdaj6)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditUdaj3)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditUdaj5)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditUdaj2)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditUdaj4)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditUdaj1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNotifikaciaPocetDniPred)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPripomienkaPocetDniPred)
        Me.BLayoutControl1.Controls.Add(Me.chkPrehliadkyVKalendari)
        Me.BLayoutControl1.Controls.Add(Me.chkPripomienkyPrehliadok)
        Me.BLayoutControl1.Controls.Add(Me.chkPrehliadkaNova)
        Me.BLayoutControl1.Controls.Add(Me.txtNotifikacieDalsieAdresy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryDraha)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryElektrickeZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryPHP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryPlynoveZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryTlakoveZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryPoziarneUzavery)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryHydrantoveSystemy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(508, 233, 742, 720)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BSpinEditOpakovatKazdychXdni
        '
        resources.ApplyResources(Me.BSpinEditOpakovatKazdychXdni, "BSpinEditOpakovatKazdychXdni")
        Me.BSpinEditOpakovatKazdychXdni.Name = "BSpinEditOpakovatKazdychXdni"
        Me.BSpinEditOpakovatKazdychXdni.NoUpAndDown = True
        Me.BSpinEditOpakovatKazdychXdni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditOpakovatKazdychXdni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditOpakovatKazdychXdni.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPrepisatNazvy
        '
        Me.BSimpleButtonPrepisatNazvy.EnterIndex = 0
        Me.BSimpleButtonPrepisatNazvy.EnterMoveNextControl = False
        Me.BSimpleButtonPrepisatNazvy.EnterStop = False
        Me.BSimpleButtonPrepisatNazvy.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Execute
        resources.ApplyResources(Me.BSimpleButtonPrepisatNazvy, "BSimpleButtonPrepisatNazvy")
        Me.BSimpleButtonPrepisatNazvy.Name = "BSimpleButtonPrepisatNazvy"
        Me.BSimpleButtonPrepisatNazvy.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrepisatNazvy.StyleController = Me.BLayoutControl1
        '
        'BTextEditOddelovacUdajov
        '
        Me.BTextEditOddelovacUdajov.EnterIndex = 0
        Me.BTextEditOddelovacUdajov.EnterMoveNextControl = True
        Me.BTextEditOddelovacUdajov.EnterStop = False
        Me.BTextEditOddelovacUdajov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOddelovacUdajov, "BTextEditOddelovacUdajov")
        Me.BTextEditOddelovacUdajov.Name = "BTextEditOddelovacUdajov"
        Me.BTextEditOddelovacUdajov.NoUpAndDown = True
        Me.BTextEditOddelovacUdajov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditOddelovacUdajov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOddelovacUdajov.ReadOnlyKeepNormalColors = True
        Me.BTextEditOddelovacUdajov.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditUdaj6
        '
        Me.BEnumGridLookUpEditUdaj6.EnterIndex = 0
        Me.BEnumGridLookUpEditUdaj6.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditUdaj6.EnterStop = False
        Me.BEnumGridLookUpEditUdaj6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditUdaj6, "BEnumGridLookUpEditUdaj6")
        Me.BEnumGridLookUpEditUdaj6.Name = "BEnumGridLookUpEditUdaj6"
        Me.BEnumGridLookUpEditUdaj6.NoUpAndDown = True
        Me.BEnumGridLookUpEditUdaj6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditUdaj6.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditUdaj6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditUdaj6.Properties.NullText = resources.GetString("BEnumGridLookUpEditUdaj6.Properties.NullText")
        Me.BEnumGridLookUpEditUdaj6.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditUdaj3
        '
        Me.BEnumGridLookUpEditUdaj3.EnterIndex = 0
        Me.BEnumGridLookUpEditUdaj3.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditUdaj3.EnterStop = False
        Me.BEnumGridLookUpEditUdaj3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditUdaj3, "BEnumGridLookUpEditUdaj3")
        Me.BEnumGridLookUpEditUdaj3.Name = "BEnumGridLookUpEditUdaj3"
        Me.BEnumGridLookUpEditUdaj3.NoUpAndDown = True
        Me.BEnumGridLookUpEditUdaj3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditUdaj3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditUdaj3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditUdaj3.Properties.NullText = resources.GetString("BEnumGridLookUpEditUdaj3.Properties.NullText")
        Me.BEnumGridLookUpEditUdaj3.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditUdaj5
        '
        Me.BEnumGridLookUpEditUdaj5.EnterIndex = 0
        Me.BEnumGridLookUpEditUdaj5.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditUdaj5.EnterStop = False
        Me.BEnumGridLookUpEditUdaj5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditUdaj5, "BEnumGridLookUpEditUdaj5")
        Me.BEnumGridLookUpEditUdaj5.Name = "BEnumGridLookUpEditUdaj5"
        Me.BEnumGridLookUpEditUdaj5.NoUpAndDown = True
        Me.BEnumGridLookUpEditUdaj5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditUdaj5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditUdaj5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditUdaj5.Properties.NullText = resources.GetString("BEnumGridLookUpEditUdaj5.Properties.NullText")
        Me.BEnumGridLookUpEditUdaj5.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditUdaj2
        '
        Me.BEnumGridLookUpEditUdaj2.EnterIndex = 0
        Me.BEnumGridLookUpEditUdaj2.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditUdaj2.EnterStop = False
        Me.BEnumGridLookUpEditUdaj2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditUdaj2, "BEnumGridLookUpEditUdaj2")
        Me.BEnumGridLookUpEditUdaj2.Name = "BEnumGridLookUpEditUdaj2"
        Me.BEnumGridLookUpEditUdaj2.NoUpAndDown = True
        Me.BEnumGridLookUpEditUdaj2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditUdaj2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditUdaj2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditUdaj2.Properties.NullText = resources.GetString("BEnumGridLookUpEditUdaj2.Properties.NullText")
        Me.BEnumGridLookUpEditUdaj2.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditUdaj4
        '
        Me.BEnumGridLookUpEditUdaj4.EnterIndex = 0
        Me.BEnumGridLookUpEditUdaj4.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditUdaj4.EnterStop = False
        Me.BEnumGridLookUpEditUdaj4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditUdaj4, "BEnumGridLookUpEditUdaj4")
        Me.BEnumGridLookUpEditUdaj4.Name = "BEnumGridLookUpEditUdaj4"
        Me.BEnumGridLookUpEditUdaj4.NoUpAndDown = True
        Me.BEnumGridLookUpEditUdaj4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditUdaj4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditUdaj4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditUdaj4.Properties.NullText = resources.GetString("BEnumGridLookUpEditUdaj4.Properties.NullText")
        Me.BEnumGridLookUpEditUdaj4.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditUdaj1
        '
        Me.BEnumGridLookUpEditUdaj1.EnterIndex = 0
        Me.BEnumGridLookUpEditUdaj1.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditUdaj1.EnterStop = False
        Me.BEnumGridLookUpEditUdaj1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BEnumGridLookUpEditUdaj1, "BEnumGridLookUpEditUdaj1")
        Me.BEnumGridLookUpEditUdaj1.Name = "BEnumGridLookUpEditUdaj1"
        Me.BEnumGridLookUpEditUdaj1.NoUpAndDown = True
        Me.BEnumGridLookUpEditUdaj1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditUdaj1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditUdaj1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BEnumGridLookUpEditUdaj1.Properties.NullText = resources.GetString("BEnumGridLookUpEditUdaj1.Properties.NullText")
        Me.BEnumGridLookUpEditUdaj1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.BO_Appointment
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BCalcEditNotifikaciaPocetDniPred
        '
        Me.BCalcEditNotifikaciaPocetDniPred.EnterIndex = 0
        Me.BCalcEditNotifikaciaPocetDniPred.EnterMoveNextControl = True
        Me.BCalcEditNotifikaciaPocetDniPred.EnterStop = False
        Me.BCalcEditNotifikaciaPocetDniPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNotifikaciaPocetDniPred, "BCalcEditNotifikaciaPocetDniPred")
        Me.BCalcEditNotifikaciaPocetDniPred.Name = "BCalcEditNotifikaciaPocetDniPred"
        Me.BCalcEditNotifikaciaPocetDniPred.NemenitDisabledColor = False
        Me.BCalcEditNotifikaciaPocetDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditNotifikaciaPocetDniPred.NezobrazovatNulu = False
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNotifikaciaPocetDniPred.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditNotifikaciaPocetDniPred.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditNotifikaciaPocetDniPred.Properties.Mask.EditMask")
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Precision = 2
        Me.BCalcEditNotifikaciaPocetDniPred.StyleController = Me.BLayoutControl1
        Me.BCalcEditNotifikaciaPocetDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPripomienkaPocetDniPred
        '
        Me.BCalcEditPripomienkaPocetDniPred.EnterIndex = 0
        Me.BCalcEditPripomienkaPocetDniPred.EnterMoveNextControl = True
        Me.BCalcEditPripomienkaPocetDniPred.EnterStop = False
        Me.BCalcEditPripomienkaPocetDniPred.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPripomienkaPocetDniPred, "BCalcEditPripomienkaPocetDniPred")
        Me.BCalcEditPripomienkaPocetDniPred.Name = "BCalcEditPripomienkaPocetDniPred"
        Me.BCalcEditPripomienkaPocetDniPred.NemenitDisabledColor = False
        Me.BCalcEditPripomienkaPocetDniPred.NezobrazovatKalkulacku = True
        Me.BCalcEditPripomienkaPocetDniPred.NezobrazovatNulu = False
        Me.BCalcEditPripomienkaPocetDniPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPripomienkaPocetDniPred.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPripomienkaPocetDniPred.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPripomienkaPocetDniPred.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPripomienkaPocetDniPred.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditPripomienkaPocetDniPred.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        CType(Me.BCalcEditPripomienkaPocetDniPred.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BCalcEditPripomienkaPocetDniPred.Properties.Mask.EditMask")
        Me.BCalcEditPripomienkaPocetDniPred.Properties.Precision = 2
        Me.BCalcEditPripomienkaPocetDniPred.StyleController = Me.BLayoutControl1
        Me.BCalcEditPripomienkaPocetDniPred.ZobrazovatNulyZaDesCiarkou = False
        '
        'chkPrehliadkyVKalendari
        '
        Me.chkPrehliadkyVKalendari.EnterIndex = 0
        Me.chkPrehliadkyVKalendari.EnterMoveNextControl = True
        Me.chkPrehliadkyVKalendari.EnterStop = False
        Me.chkPrehliadkyVKalendari.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkPrehliadkyVKalendari, "chkPrehliadkyVKalendari")
        Me.chkPrehliadkyVKalendari.Name = "chkPrehliadkyVKalendari"
        Me.chkPrehliadkyVKalendari.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkPrehliadkyVKalendari.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPrehliadkyVKalendari.Properties.Caption = resources.GetString("chkPrehliadkyVKalendari.Properties.Caption")
        Me.chkPrehliadkyVKalendari.StyleController = Me.BLayoutControl1
        '
        'chkPripomienkyPrehliadok
        '
        Me.chkPripomienkyPrehliadok.EnterIndex = 0
        Me.chkPripomienkyPrehliadok.EnterMoveNextControl = True
        Me.chkPripomienkyPrehliadok.EnterStop = False
        Me.chkPripomienkyPrehliadok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkPripomienkyPrehliadok, "chkPripomienkyPrehliadok")
        Me.chkPripomienkyPrehliadok.Name = "chkPripomienkyPrehliadok"
        Me.chkPripomienkyPrehliadok.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkPripomienkyPrehliadok.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPripomienkyPrehliadok.Properties.Caption = resources.GetString("chkPripomienkyPrehliadok.Properties.Caption")
        Me.chkPripomienkyPrehliadok.StyleController = Me.BLayoutControl1
        '
        'chkPrehliadkaNova
        '
        Me.chkPrehliadkaNova.EnterIndex = 0
        Me.chkPrehliadkaNova.EnterMoveNextControl = True
        Me.chkPrehliadkaNova.EnterStop = False
        Me.chkPrehliadkaNova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.chkPrehliadkaNova, "chkPrehliadkaNova")
        Me.chkPrehliadkaNova.Name = "chkPrehliadkaNova"
        Me.chkPrehliadkaNova.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkPrehliadkaNova.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkPrehliadkaNova.Properties.Caption = resources.GetString("chkPrehliadkaNova.Properties.Caption")
        Me.chkPrehliadkaNova.StyleController = Me.BLayoutControl1
        '
        'txtNotifikacieDalsieAdresy
        '
        Me.txtNotifikacieDalsieAdresy.EnterIndex = 0
        Me.txtNotifikacieDalsieAdresy.EnterMoveNextControl = True
        Me.txtNotifikacieDalsieAdresy.EnterStop = False
        Me.txtNotifikacieDalsieAdresy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.txtNotifikacieDalsieAdresy, "txtNotifikacieDalsieAdresy")
        Me.txtNotifikacieDalsieAdresy.Name = "txtNotifikacieDalsieAdresy"
        Me.txtNotifikacieDalsieAdresy.NoUpAndDown = True
        Me.txtNotifikacieDalsieAdresy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtNotifikacieDalsieAdresy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtNotifikacieDalsieAdresy.ReadOnlyKeepNormalColors = True
        Me.txtNotifikacieDalsieAdresy.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem4, Me.LayoutControlGroup4, Me.LayoutControlGroup5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 796)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem17, Me.BLayoutControlItemOpakovatKazdych, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 89)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(520, 117)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkPrehliadkaNova
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(354, 30)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditNotifikaciaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(354, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtNotifikacieDalsieAdresy
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(514, 30)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(237, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'BLayoutControlItemOpakovatKazdych
        '
        Me.BLayoutControlItemOpakovatKazdych.Control = Me.BSpinEditOpakovatKazdychXdni
        Me.BLayoutControlItemOpakovatKazdych.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemOpakovatKazdych.Name = "BLayoutControlItemOpakovatKazdych"
        Me.BLayoutControlItemOpakovatKazdych.Size = New System.Drawing.Size(167, 30)
        resources.ApplyResources(Me.BLayoutControlItemOpakovatKazdych, "BLayoutControlItemOpakovatKazdych")
        Me.BLayoutControlItemOpakovatKazdych.TextSize = New System.Drawing.Size(90, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(354, 30)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(160, 30)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(167, 30)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(187, 30)
        resources.ApplyResources(Me.BEmptySpaceItem2, "BEmptySpaceItem2")
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(90, 0)
        Me.BEmptySpaceItem2.TextVisible = True
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem5, Me.LayoutControlItem8, Me.EmptySpaceItem2})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(520, 89)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkPripomienkyPrehliadok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(335, 30)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditPripomienkaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(335, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(179, 30)
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(348, 32)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(348, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(166, 32)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkPrehliadkyVKalendari
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 206)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(520, 30)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.EmptySpaceItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 236)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(520, 149)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BEnumGridLookUpEditUdaj1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BEnumGridLookUpEditUdaj4
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(255, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BEnumGridLookUpEditUdaj2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BEnumGridLookUpEditUdaj5
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(255, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BEnumGridLookUpEditUdaj3
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(255, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BEnumGridLookUpEditUdaj6
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(255, 60)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(259, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditOddelovacUdajov
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(255, 32)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonPrepisatNazvy
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(255, 90)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(207, 32)
        Me.LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(462, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(52, 32)
        '
        'LayoutControlGroup5
        '
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8, Me.BLayoutControlItem9})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 385)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(520, 411)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 270)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(514, 114)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditPripomienkaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(311, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem3"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(199, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(109, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditNotifikaciaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(398, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem5"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(116, 30)
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(51, 13)
        '
        'BCheckedComboBoxEditSuboryDraha
        '
        Me.BCheckedComboBoxEditSuboryDraha.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryDraha.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryDraha, "BCheckedComboBoxEditSuboryDraha")
        Me.BCheckedComboBoxEditSuboryDraha.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryDraha.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryDraha.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryDraha.Name = "BCheckedComboBoxEditSuboryDraha"
        Me.BCheckedComboBoxEditSuboryDraha.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryDraha.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryDraha.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryDraha.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryDraha.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryDraha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSubory1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryDraha.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryDraha.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryDraha.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckedComboBoxEditSuboryDraha
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BCheckedComboBoxEditSuboryElektrickeZariadenia
        '
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryElektrickeZariadenia, "BCheckedComboBoxEditSuboryElektrickeZariadenia")
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Name = "BCheckedComboBoxEditSuboryElektrickeZariadenia"
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSubory1.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckedComboBoxEditSuboryElektrickeZariadenia
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BCheckedComboBoxEditSuboryPHP
        '
        Me.BCheckedComboBoxEditSuboryPHP.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryPHP.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryPHP, "BCheckedComboBoxEditSuboryPHP")
        Me.BCheckedComboBoxEditSuboryPHP.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryPHP.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryPHP.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryPHP.Name = "BCheckedComboBoxEditSuboryPHP"
        Me.BCheckedComboBoxEditSuboryPHP.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryPHP.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryPHP.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryPHP.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryPHP.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryPHP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSubory1.Properties.Buttons2"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryPHP.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryPHP.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryPHP.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckedComboBoxEditSuboryPHP
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BCheckedComboBoxEditSuboryPlynoveZariadenia
        '
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryPlynoveZariadenia, "BCheckedComboBoxEditSuboryPlynoveZariadenia")
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Name = "BCheckedComboBoxEditSuboryPlynoveZariadenia"
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSubory1.Properties.Buttons3"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckedComboBoxEditSuboryPlynoveZariadenia
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 90)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BCheckedComboBoxEditSuboryTlakoveZariadenia
        '
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryTlakoveZariadenia, "BCheckedComboBoxEditSuboryTlakoveZariadenia")
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Name = "BCheckedComboBoxEditSuboryTlakoveZariadenia"
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSuborySablony4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckedComboBoxEditSuboryTlakoveZariadenia
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BCheckedComboBoxEditSuboryZdvihacieZariadenia
        '
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia, "BCheckedComboBoxEditSuboryZdvihacieZariadenia")
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Name = "BCheckedComboBoxEditSuboryZdvihacieZariadenia"
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSuborySablony5.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BCheckedComboBoxEditSuboryPoziarneUzavery
        '
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryPoziarneUzavery, "BCheckedComboBoxEditSuboryPoziarneUzavery")
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Name = "BCheckedComboBoxEditSuboryPoziarneUzavery"
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSubory1.Properties.Buttons4"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryPoziarneUzavery.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckedComboBoxEditSuboryPoziarneUzavery
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 180)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BCheckedComboBoxEditSuboryHydrantoveSystemy
        '
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryHydrantoveSystemy, "BCheckedComboBoxEditSuboryHydrantoveSystemy")
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Name = "BCheckedComboBoxEditSuboryHydrantoveSystemy"
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSubory1.Properties.Buttons5"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckedComboBoxEditSuboryHydrantoveSystemy
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 210)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'BCheckedComboBoxEditSuboryNezaradeneZariadenia
        '
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Adresar = Nothing
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.DefaultneZakliknute = Nothing
        resources.ApplyResources(Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia, "BCheckedComboBoxEditSuboryNezaradeneZariadenia")
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Filter = Nothing
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Name = "BCheckedComboBoxEditSuboryNezaradeneZariadenia"
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.NoUpAndDown = False
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Pripona = Nothing
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditSuborySablony53.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Properties.SeparatorChar = Global.Microsoft.VisualBasic.ChrW(59)
        Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 240)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(514, 30)
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(120, 20)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        '
        'parVtzPrehliadkyV3
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtzPrehliadkyV3"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BSpinEditOpakovatKazdychXdni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOddelovacUdajov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditUdaj6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditUdaj3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditUdaj5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditUdaj2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditUdaj4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditUdaj1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNotifikaciaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPripomienkaPocetDniPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrehliadkyVKalendari.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPripomienkyPrehliadok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrehliadkaNova.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotifikacieDalsieAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOpakovatKazdych, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryDraha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryElektrickeZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryPHP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryPlynoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryTlakoveZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryZdvihacieZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryPoziarneUzavery.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryHydrantoveSystemy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditSuboryNezaradeneZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents chkPrehliadkaNova As Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkPripomienkyPrehliadok As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents chkPrehliadkyVKalendari As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNotifikaciaPocetDniPred As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPripomienkaPocetDniPred As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditUdaj5 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditUdaj2 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditUdaj4 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditUdaj1 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditUdaj6 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditUdaj3 As Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPrepisatNazvy As Fw.Win.bSimpleButton
    Friend WithEvents BTextEditOddelovacUdajov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents txtNotifikacieDalsieAdresy As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSpinEditOpakovatKazdychXdni As Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemOpakovatKazdych As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditSuboryDraha As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BCheckedComboBoxEditSuboryElektrickeZariadenia As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BCheckedComboBoxEditSuboryPHP As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BCheckedComboBoxEditSuboryPlynoveZariadenia As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BCheckedComboBoxEditSuboryTlakoveZariadenia As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BCheckedComboBoxEditSuboryZdvihacieZariadenia As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditSuboryPoziarneUzavery As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BCheckedComboBoxEditSuboryHydrantoveSystemy As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BCheckedComboBoxEditSuboryNezaradeneZariadenia As Fw.Win.bCheckedComboBoxEditSubory
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem

End Class
End Namespace
