<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class parVtzPrehliadky
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Poskytuje Windows Forms Designer podporu pre návrh formulárov.
    'NepouÅ¾Ã­vajte editor kÃ³du na vytvorenie modifikácie tejto procedúry.
    'Môžete ju upravovaÅ¥ pomocou návrhára kódu Windows Forms.  
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje Windows Forms Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je vyžadovaná pre Windows Forms Designer
    'Môžete ju upravovaÅ¥ pomocou návrhára Windows Forms. 
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parVtzPrehliadky))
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
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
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
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(860, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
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
        Me.BCalcEditNotifikaciaPocetDniPred.Properties.Mask.EditMask = resources.GetString("BCalcEditNotifikaciaPocetDniPred.Properties.Mask.EditMask")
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
        Me.BCalcEditPripomienkaPocetDniPred.Properties.Mask.EditMask = resources.GetString("BCalcEditPripomienkaPocetDniPred.Properties.Mask.EditMask")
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
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlItem4, Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(503, 385)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem17, Me.BLayoutControlItemOpakovatKazdych, Me.BEmptySpaceItem1, Me.BEmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 86)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(503, 114)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.chkPrehliadkaNova
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(342, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditNotifikaciaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(342, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(155, 30)
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.txtNotifikacieDalsieAdresy
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(497, 30)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(237, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'BLayoutControlItemOpakovatKazdych
        '
        Me.BLayoutControlItemOpakovatKazdych.Control = Me.BSpinEditOpakovatKazdychXdni
        Me.BLayoutControlItemOpakovatKazdych.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemOpakovatKazdych.Name = "BLayoutControlItemOpakovatKazdych"
        Me.BLayoutControlItemOpakovatKazdych.Size = New System.Drawing.Size(162, 30)
        resources.ApplyResources(Me.BLayoutControlItemOpakovatKazdych, "BLayoutControlItemOpakovatKazdych")
        Me.BLayoutControlItemOpakovatKazdych.TextSize = New System.Drawing.Size(90, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(342, 30)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(155, 30)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(162, 30)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(180, 30)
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
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(503, 86)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkPripomienkyPrehliadok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(324, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditPripomienkaPocetDniPred
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(324, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(173, 30)
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(336, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(336, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(161, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkPrehliadkyVKalendari
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(503, 29)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.EmptySpaceItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 229)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(503, 156)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BEnumGridLookUpEditUdaj1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(247, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BEnumGridLookUpEditUdaj4
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(247, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BEnumGridLookUpEditUdaj2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(247, 30)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BEnumGridLookUpEditUdaj5
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(247, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BEnumGridLookUpEditUdaj3
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(247, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BEnumGridLookUpEditUdaj6
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(247, 60)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(250, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(90, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditOddelovacUdajov
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(247, 32)
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(89, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonPrepisatNazvy
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(247, 90)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 122)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(497, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(447, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(50, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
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
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(51, 13)
        '
        'parVtzPrehliadky
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parVtzPrehliadky"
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
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents chkPrehliadkaNova As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkPripomienkyPrehliadok As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents chkPrehliadkyVKalendari As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNotifikaciaPocetDniPred As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPripomienkaPocetDniPred As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEnumGridLookUpEditUdaj5 As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditUdaj2 As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditUdaj4 As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditUdaj1 As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditUdaj6 As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BEnumGridLookUpEditUdaj3 As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPrepisatNazvy As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BTextEditOddelovacUdajov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents txtNotifikacieDalsieAdresy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSpinEditOpakovatKazdychXdni As ObneDor.Fw.Win.bSpinEdit
    Friend WithEvents BLayoutControlItemOpakovatKazdych As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
