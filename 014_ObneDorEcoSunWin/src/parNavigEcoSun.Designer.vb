Imports ObneDor.Fw.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parNavigEcoSun
  Inherits _parEcoSun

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
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parNavigEcoSun))
    Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
    Me.BSchedulerStoragePripadKalendar1 = New bSchedulerStoragePripadKalendar()
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.BCheckEditSamostatnaIkonaKopia = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditNerozbalovatOblubene = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditMultilineTabs = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditNezobrazovatZoskupeneStlpce = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditQuickSearch = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditGridOdlisitFarby = New ObneDor.Fw.Win.bCheckEdit()
    Me.BSimpleButtonResetLayout = New ObneDor.Fw.Win.bSimpleButton()
    Me.BCheckEditKompaktnyLayout = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditSkinNaUzivatela = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditNepamatatFilterVyber = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditVypnutDoubleBuffer = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditKalkulacka = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditNepamatatFilter = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditStaryAutoFilterRow = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditInvertFosudeRow = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditClassicForm = New ObneDor.Fw.Win.bCheckEdit()
    Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
    Me.BCheckEditGridLine = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditGridFocusedRow = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditJednoOkno = New ObneDor.Fw.Win.bCheckEdit()
    Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
    Me.BCheckEditFocusColor = New ObneDor.Fw.Win.bCheckEdit()
    Me.BColorPickEditFarba = New ObneDor.Fw.Win.bColorPickEdit()
    Me.BCheckEditZobrzitListu = New ObneDor.Fw.Win.bCheckEdit()
    Me.parNavigComboBoxCesta = New ObneDor.Fw.Win.bComboBoxEdit()
    Me.BCheckEditVyberDvojklik = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditZobrazitValidaciu = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditModalneFormy = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditZatienit = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditFarebneIkonyXNO = New ObneDor.Fw.Win.bCheckEdit()
    Me.BImageComboBoxEditPruh = New ObneDor.Fw.Win.bImageComboBoxEdit()
    Me.BCheckEditNoveStlpce = New ObneDor.Fw.Win.bCheckEdit()
    Me.BCheckEditTextovyFilter = New ObneDor.Fw.Win.bCheckEdit()
    Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
    Me.layDvojklikOtvoriOkno = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layZobrazitValidaciu = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layNovyOpravaFarebneIkony = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
    Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItemInvertovat = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.laySposobFiltracie = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layZobrazitKalkulacku = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BLayoutControlItemVypnutDoubleBuffer = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.lcNepamataFilterVyber = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layTextovyFilter = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.layVlastnaSchema = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layKompaktneZobrazenie = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layNezobrazovatZoskupeneStlpce = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItemMultilineTabs = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layNerozbalovatOblubene = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLayoutControlItemSamostatnaIkonaKopia = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BSchedulerStoragePripadKalendar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BCheckEditSamostatnaIkonaKopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditNerozbalovatOblubene.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditMultilineTabs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditNezobrazovatZoskupeneStlpce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditQuickSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditGridOdlisitFarby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditKompaktnyLayout.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditSkinNaUzivatela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditNepamatatFilterVyber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditVypnutDoubleBuffer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditKalkulacka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditNepamatatFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditStaryAutoFilterRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditInvertFosudeRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditClassicForm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditGridLine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditGridFocusedRow.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditJednoOkno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditFocusColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditZobrzitListu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.parNavigComboBoxCesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditVyberDvojklik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditZobrazitValidaciu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditModalneFormy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditZatienit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditFarebneIkonyXNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BImageComboBoxEditPruh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditNoveStlpce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCheckEditTextovyFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layDvojklikOtvoriOkno, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layZobrazitValidaciu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layNovyOpravaFarebneIkony, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemInvertovat, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.laySposobFiltracie, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layZobrazitKalkulacku, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemVypnutDoubleBuffer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lcNepamataFilterVyber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layTextovyFilter, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layVlastnaSchema, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layKompaktneZobrazenie, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layNezobrazovatZoskupeneStlpce, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemMultilineTabs, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layNerozbalovatOblubene, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItemSamostatnaIkonaKopia, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BSchedulerStoragePripadKalendar1
    '
    Me.BSchedulerStoragePripadKalendar1.Resources.Mappings.Caption = "LoginMeno"
    Me.BSchedulerStoragePripadKalendar1.Resources.Mappings.Id = "Oid"
    Me.BSchedulerStoragePripadKalendar1.Resources.Mappings.ParentId = "Oid"
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditSamostatnaIkonaKopia)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditNerozbalovatOblubene)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditMultilineTabs)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditNezobrazovatZoskupeneStlpce)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditQuickSearch)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditGridOdlisitFarby)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonResetLayout)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditKompaktnyLayout)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditSkinNaUzivatela)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepamatatFilterVyber)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditVypnutDoubleBuffer)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditKalkulacka)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepamatatFilter)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditStaryAutoFilterRow)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditInvertFosudeRow)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditClassicForm)
    Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditGridLine)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditGridFocusedRow)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditJednoOkno)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditFocusColor)
    Me.BLayoutControl1.Controls.Add(Me.BColorPickEditFarba)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrzitListu)
    Me.BLayoutControl1.Controls.Add(Me.parNavigComboBoxCesta)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditVyberDvojklik)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazitValidaciu)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditModalneFormy)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditZatienit)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditFarebneIkonyXNO)
    Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPruh)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditNoveStlpce)
    Me.BLayoutControl1.Controls.Add(Me.BCheckEditTextovyFilter)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17})
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1295, 184, 250, 350)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    '
    'BCheckEditSamostatnaIkonaKopia
    '
    Me.BCheckEditSamostatnaIkonaKopia.EnterIndex = 0
    Me.BCheckEditSamostatnaIkonaKopia.EnterStop = False
    Me.BCheckEditSamostatnaIkonaKopia.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditSamostatnaIkonaKopia, "BCheckEditSamostatnaIkonaKopia")
    Me.BCheckEditSamostatnaIkonaKopia.Name = "BCheckEditSamostatnaIkonaKopia"
    Me.BCheckEditSamostatnaIkonaKopia.Properties.Caption = resources.GetString("BCheckEditSamostatnaIkonaKopia.Properties.Caption")
    Me.BCheckEditSamostatnaIkonaKopia.StyleController = Me.BLayoutControl1
    '
    'BCheckEditNerozbalovatOblubene
    '
    Me.BCheckEditNerozbalovatOblubene.EnterIndex = 0
    Me.BCheckEditNerozbalovatOblubene.EnterStop = False
    Me.BCheckEditNerozbalovatOblubene.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditNerozbalovatOblubene, "BCheckEditNerozbalovatOblubene")
    Me.BCheckEditNerozbalovatOblubene.Name = "BCheckEditNerozbalovatOblubene"
    Me.BCheckEditNerozbalovatOblubene.Properties.Caption = resources.GetString("BCheckEditNerozbalovatOblubene.Properties.Caption")
    Me.BCheckEditNerozbalovatOblubene.StyleController = Me.BLayoutControl1
    '
    'BCheckEditMultilineTabs
    '
    Me.BCheckEditMultilineTabs.EnterIndex = 0
    Me.BCheckEditMultilineTabs.EnterMoveNextControl = True
    Me.BCheckEditMultilineTabs.EnterStop = False
    Me.BCheckEditMultilineTabs.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditMultilineTabs, "BCheckEditMultilineTabs")
    Me.BCheckEditMultilineTabs.Name = "BCheckEditMultilineTabs"
    Me.BCheckEditMultilineTabs.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditMultilineTabs.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditMultilineTabs.Properties.Caption = resources.GetString("BCheckEditMultilineTabs.Properties.Caption")
    Me.BCheckEditMultilineTabs.StyleController = Me.BLayoutControl1
    '
    'BCheckEditNezobrazovatZoskupeneStlpce
    '
    Me.BCheckEditNezobrazovatZoskupeneStlpce.EnterIndex = 0
    Me.BCheckEditNezobrazovatZoskupeneStlpce.EnterMoveNextControl = True
    Me.BCheckEditNezobrazovatZoskupeneStlpce.EnterStop = False
    Me.BCheckEditNezobrazovatZoskupeneStlpce.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditNezobrazovatZoskupeneStlpce, "BCheckEditNezobrazovatZoskupeneStlpce")
    Me.BCheckEditNezobrazovatZoskupeneStlpce.Name = "BCheckEditNezobrazovatZoskupeneStlpce"
    Me.BCheckEditNezobrazovatZoskupeneStlpce.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditNezobrazovatZoskupeneStlpce.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditNezobrazovatZoskupeneStlpce.Properties.Caption = resources.GetString("BCheckEditNezobrazovatZoskupeneStlpce.Properties.Caption")
    Me.BCheckEditNezobrazovatZoskupeneStlpce.StyleController = Me.BLayoutControl1
    '
    'BCheckEditQuickSearch
    '
    Me.BCheckEditQuickSearch.EnterIndex = 0
    Me.BCheckEditQuickSearch.EnterMoveNextControl = True
    Me.BCheckEditQuickSearch.EnterStop = False
    Me.BCheckEditQuickSearch.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditQuickSearch, "BCheckEditQuickSearch")
    Me.BCheckEditQuickSearch.Name = "BCheckEditQuickSearch"
    Me.BCheckEditQuickSearch.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditQuickSearch.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditQuickSearch.Properties.Caption = resources.GetString("BCheckEditQuickSearch.Properties.Caption")
    Me.BCheckEditQuickSearch.StyleController = Me.BLayoutControl1
    '
    'BCheckEditGridOdlisitFarby
    '
    Me.BCheckEditGridOdlisitFarby.EnterIndex = 0
    Me.BCheckEditGridOdlisitFarby.EnterMoveNextControl = True
    Me.BCheckEditGridOdlisitFarby.EnterStop = False
    Me.BCheckEditGridOdlisitFarby.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditGridOdlisitFarby, "BCheckEditGridOdlisitFarby")
    Me.BCheckEditGridOdlisitFarby.Name = "BCheckEditGridOdlisitFarby"
    Me.BCheckEditGridOdlisitFarby.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditGridOdlisitFarby.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditGridOdlisitFarby.Properties.Caption = resources.GetString("BCheckEditGridOdlisitFarby.Properties.Caption")
    Me.BCheckEditGridOdlisitFarby.StyleController = Me.BLayoutControl1
    '
    'BSimpleButtonResetLayout
    '
    Me.BSimpleButtonResetLayout.EnterIndex = 0
    Me.BSimpleButtonResetLayout.EnterMoveNextControl = False
    Me.BSimpleButtonResetLayout.EnterStop = False
    resources.ApplyResources(Me.BSimpleButtonResetLayout, "BSimpleButtonResetLayout")
    Me.BSimpleButtonResetLayout.Name = "BSimpleButtonResetLayout"
    Me.BSimpleButtonResetLayout.PaintDisabledAsEnabled = False
    Me.BSimpleButtonResetLayout.StyleController = Me.BLayoutControl1
    '
    'BCheckEditKompaktnyLayout
    '
    Me.BCheckEditKompaktnyLayout.EnterIndex = 0
    Me.BCheckEditKompaktnyLayout.EnterMoveNextControl = True
    Me.BCheckEditKompaktnyLayout.EnterStop = False
    Me.BCheckEditKompaktnyLayout.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditKompaktnyLayout, "BCheckEditKompaktnyLayout")
    Me.BCheckEditKompaktnyLayout.Name = "BCheckEditKompaktnyLayout"
    Me.BCheckEditKompaktnyLayout.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditKompaktnyLayout.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditKompaktnyLayout.Properties.Caption = resources.GetString("BCheckEditKompaktnyLayout.Properties.Caption")
    Me.BCheckEditKompaktnyLayout.StyleController = Me.BLayoutControl1
    '
    'BCheckEditSkinNaUzivatela
    '
    Me.BCheckEditSkinNaUzivatela.EnterIndex = 0
    Me.BCheckEditSkinNaUzivatela.EnterMoveNextControl = True
    Me.BCheckEditSkinNaUzivatela.EnterStop = False
    Me.BCheckEditSkinNaUzivatela.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditSkinNaUzivatela, "BCheckEditSkinNaUzivatela")
    Me.BCheckEditSkinNaUzivatela.Name = "BCheckEditSkinNaUzivatela"
    Me.BCheckEditSkinNaUzivatela.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditSkinNaUzivatela.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditSkinNaUzivatela.Properties.Caption = resources.GetString("BCheckEditSkinNaUzivatela.Properties.Caption")
    Me.BCheckEditSkinNaUzivatela.StyleController = Me.BLayoutControl1
    '
    'BCheckEditNepamatatFilterVyber
    '
    Me.BCheckEditNepamatatFilterVyber.EnterIndex = 0
    Me.BCheckEditNepamatatFilterVyber.EnterStop = False
    Me.BCheckEditNepamatatFilterVyber.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditNepamatatFilterVyber, "BCheckEditNepamatatFilterVyber")
    Me.BCheckEditNepamatatFilterVyber.Name = "BCheckEditNepamatatFilterVyber"
    Me.BCheckEditNepamatatFilterVyber.Properties.Caption = resources.GetString("BCheckEditNepamatatFilterVyber.Properties.Caption")
    Me.BCheckEditNepamatatFilterVyber.StyleController = Me.BLayoutControl1
    '
    'BCheckEditVypnutDoubleBuffer
    '
    Me.BCheckEditVypnutDoubleBuffer.EnterIndex = 0
    Me.BCheckEditVypnutDoubleBuffer.EnterStop = False
    Me.BCheckEditVypnutDoubleBuffer.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditVypnutDoubleBuffer, "BCheckEditVypnutDoubleBuffer")
    Me.BCheckEditVypnutDoubleBuffer.Name = "BCheckEditVypnutDoubleBuffer"
    Me.BCheckEditVypnutDoubleBuffer.Properties.Caption = resources.GetString("BCheckEditVypnutDoubleBuffer.Properties.Caption")
    Me.BCheckEditVypnutDoubleBuffer.StyleController = Me.BLayoutControl1
    '
    'BCheckEditKalkulacka
    '
    Me.BCheckEditKalkulacka.EnterIndex = 0
    Me.BCheckEditKalkulacka.EnterMoveNextControl = True
    Me.BCheckEditKalkulacka.EnterStop = False
    Me.BCheckEditKalkulacka.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditKalkulacka, "BCheckEditKalkulacka")
    Me.BCheckEditKalkulacka.Name = "BCheckEditKalkulacka"
    Me.BCheckEditKalkulacka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditKalkulacka.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditKalkulacka.Properties.Caption = resources.GetString("BCheckEditKalkulacka.Properties.Caption")
    Me.BCheckEditKalkulacka.StyleController = Me.BLayoutControl1
    '
    'BCheckEditNepamatatFilter
    '
    Me.BCheckEditNepamatatFilter.EnterIndex = 0
    Me.BCheckEditNepamatatFilter.EnterMoveNextControl = True
    Me.BCheckEditNepamatatFilter.EnterStop = False
    Me.BCheckEditNepamatatFilter.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditNepamatatFilter, "BCheckEditNepamatatFilter")
    Me.BCheckEditNepamatatFilter.Name = "BCheckEditNepamatatFilter"
    Me.BCheckEditNepamatatFilter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditNepamatatFilter.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditNepamatatFilter.Properties.Caption = resources.GetString("BCheckEditNepamatatFilter.Properties.Caption")
    Me.BCheckEditNepamatatFilter.StyleController = Me.BLayoutControl1
    '
    'BCheckEditStaryAutoFilterRow
    '
    Me.BCheckEditStaryAutoFilterRow.EnterIndex = 0
    Me.BCheckEditStaryAutoFilterRow.EnterStop = False
    Me.BCheckEditStaryAutoFilterRow.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditStaryAutoFilterRow, "BCheckEditStaryAutoFilterRow")
    Me.BCheckEditStaryAutoFilterRow.Name = "BCheckEditStaryAutoFilterRow"
    Me.BCheckEditStaryAutoFilterRow.Properties.Caption = resources.GetString("BCheckEditStaryAutoFilterRow.Properties.Caption")
    Me.BCheckEditStaryAutoFilterRow.StyleController = Me.BLayoutControl1
    '
    'BCheckEditInvertFosudeRow
    '
    Me.BCheckEditInvertFosudeRow.EnterIndex = 0
    Me.BCheckEditInvertFosudeRow.EnterMoveNextControl = True
    Me.BCheckEditInvertFosudeRow.EnterStop = False
    Me.BCheckEditInvertFosudeRow.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditInvertFosudeRow, "BCheckEditInvertFosudeRow")
    Me.BCheckEditInvertFosudeRow.Name = "BCheckEditInvertFosudeRow"
    Me.BCheckEditInvertFosudeRow.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditInvertFosudeRow.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditInvertFosudeRow.Properties.Caption = resources.GetString("BCheckEditInvertFosudeRow.Properties.Caption")
    Me.BCheckEditInvertFosudeRow.StyleController = Me.BLayoutControl1
    '
    'BCheckEditClassicForm
    '
    Me.BCheckEditClassicForm.EnterIndex = 0
    Me.BCheckEditClassicForm.EnterStop = False
    Me.BCheckEditClassicForm.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditClassicForm, "BCheckEditClassicForm")
    Me.BCheckEditClassicForm.Name = "BCheckEditClassicForm"
    Me.BCheckEditClassicForm.Properties.Caption = resources.GetString("BCheckEditClassicForm.Properties.Caption")
    Me.BCheckEditClassicForm.StyleController = Me.BLayoutControl1
    '
    'BLabelControl1
    '
    Me.BLabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
    Me.BLabelControl1.Appearance.Options.UseForeColor = True
    resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
    Me.BLabelControl1.FontAutoSize = False
    Me.BLabelControl1.LineVisible = True
    Me.BLabelControl1.Name = "BLabelControl1"
    Me.BLabelControl1.StyleController = Me.BLayoutControl1
    '
    'BCheckEditGridLine
    '
    Me.BCheckEditGridLine.EnterIndex = 0
    Me.BCheckEditGridLine.EnterMoveNextControl = True
    Me.BCheckEditGridLine.EnterStop = False
    Me.BCheckEditGridLine.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditGridLine, "BCheckEditGridLine")
    Me.BCheckEditGridLine.Name = "BCheckEditGridLine"
    Me.BCheckEditGridLine.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditGridLine.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditGridLine.Properties.Caption = resources.GetString("BCheckEditGridLine.Properties.Caption")
    Me.BCheckEditGridLine.StyleController = Me.BLayoutControl1
    '
    'BCheckEditGridFocusedRow
    '
    Me.BCheckEditGridFocusedRow.EnterIndex = 0
    Me.BCheckEditGridFocusedRow.EnterMoveNextControl = True
    Me.BCheckEditGridFocusedRow.EnterStop = False
    Me.BCheckEditGridFocusedRow.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditGridFocusedRow, "BCheckEditGridFocusedRow")
    Me.BCheckEditGridFocusedRow.Name = "BCheckEditGridFocusedRow"
    Me.BCheckEditGridFocusedRow.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditGridFocusedRow.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditGridFocusedRow.Properties.Caption = resources.GetString("BCheckEditGridFocusedRow.Properties.Caption")
    Me.BCheckEditGridFocusedRow.StyleController = Me.BLayoutControl1
    '
    'BCheckEditJednoOkno
    '
    Me.BCheckEditJednoOkno.EnterIndex = 0
    Me.BCheckEditJednoOkno.EnterMoveNextControl = True
    Me.BCheckEditJednoOkno.EnterStop = False
    Me.BCheckEditJednoOkno.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditJednoOkno, "BCheckEditJednoOkno")
    Me.BCheckEditJednoOkno.Name = "BCheckEditJednoOkno"
    Me.BCheckEditJednoOkno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditJednoOkno.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditJednoOkno.Properties.Caption = resources.GetString("BCheckEditJednoOkno.Properties.Caption")
    Me.BCheckEditJednoOkno.StyleController = Me.BLayoutControl1
    '
    'BSimpleButton1
    '
    Me.BSimpleButton1.EnterIndex = 0
    Me.BSimpleButton1.EnterMoveNextControl = False
    Me.BSimpleButton1.EnterStop = False
    resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
    Me.BSimpleButton1.Name = "BSimpleButton1"
    Me.BSimpleButton1.PaintDisabledAsEnabled = False
    Me.BSimpleButton1.StyleController = Me.BLayoutControl1
    '
    'BCheckEditFocusColor
    '
    Me.BCheckEditFocusColor.EnterIndex = 0
    Me.BCheckEditFocusColor.EnterMoveNextControl = True
    Me.BCheckEditFocusColor.EnterStop = False
    Me.BCheckEditFocusColor.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditFocusColor, "BCheckEditFocusColor")
    Me.BCheckEditFocusColor.Name = "BCheckEditFocusColor"
    Me.BCheckEditFocusColor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditFocusColor.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditFocusColor.Properties.Caption = resources.GetString("BCheckEditFocusColor.Properties.Caption")
    Me.BCheckEditFocusColor.StyleController = Me.BLayoutControl1
    '
    'BColorPickEditFarba
    '
    resources.ApplyResources(Me.BColorPickEditFarba, "BColorPickEditFarba")
    Me.BColorPickEditFarba.Name = "BColorPickEditFarba"
    Me.BColorPickEditFarba.Properties.AutomaticColor = System.Drawing.Color.Black
    Me.BColorPickEditFarba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BColorPickEditFarba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BColorPickEditFarba.StyleController = Me.BLayoutControl1
    '
    'BCheckEditZobrzitListu
    '
    Me.BCheckEditZobrzitListu.EnterIndex = 0
    Me.BCheckEditZobrzitListu.EnterMoveNextControl = True
    Me.BCheckEditZobrzitListu.EnterStop = False
    Me.BCheckEditZobrzitListu.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditZobrzitListu, "BCheckEditZobrzitListu")
    Me.BCheckEditZobrzitListu.Name = "BCheckEditZobrzitListu"
    Me.BCheckEditZobrzitListu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditZobrzitListu.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditZobrzitListu.Properties.Caption = resources.GetString("BCheckEditZobrzitListu.Properties.Caption")
    Me.BCheckEditZobrzitListu.StyleController = Me.BLayoutControl1
    '
    'parNavigComboBoxCesta
    '
    resources.ApplyResources(Me.parNavigComboBoxCesta, "parNavigComboBoxCesta")
    Me.parNavigComboBoxCesta.EnterIndex = 0
    Me.parNavigComboBoxCesta.EnterStop = False
    Me.parNavigComboBoxCesta.HodnotaAutomatickyPamatat = True
    Me.parNavigComboBoxCesta.Name = "parNavigComboBoxCesta"
    Me.parNavigComboBoxCesta.NoUpAndDown = False
    Me.parNavigComboBoxCesta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("parNavigComboBoxCesta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.parNavigComboBoxCesta.Properties.Items.AddRange(New Object() {resources.GetString("parNavigComboBoxCesta.Properties.Items"), resources.GetString("parNavigComboBoxCesta.Properties.Items1"), resources.GetString("parNavigComboBoxCesta.Properties.Items2"), resources.GetString("parNavigComboBoxCesta.Properties.Items3")})
    Me.parNavigComboBoxCesta.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
    Me.parNavigComboBoxCesta.StyleController = Me.BLayoutControl1
    '
    'BCheckEditVyberDvojklik
    '
    Me.BCheckEditVyberDvojklik.EnterIndex = 0
    Me.BCheckEditVyberDvojklik.EnterMoveNextControl = True
    Me.BCheckEditVyberDvojklik.EnterStop = False
    Me.BCheckEditVyberDvojklik.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditVyberDvojklik, "BCheckEditVyberDvojklik")
    Me.BCheckEditVyberDvojklik.Name = "BCheckEditVyberDvojklik"
    Me.BCheckEditVyberDvojklik.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditVyberDvojklik.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditVyberDvojklik.Properties.Caption = resources.GetString("BCheckEditVyberDvojklik.Properties.Caption")
    Me.BCheckEditVyberDvojklik.StyleController = Me.BLayoutControl1
    '
    'BCheckEditZobrazitValidaciu
    '
    Me.BCheckEditZobrazitValidaciu.EnterIndex = 0
    Me.BCheckEditZobrazitValidaciu.EnterMoveNextControl = True
    Me.BCheckEditZobrazitValidaciu.EnterStop = False
    Me.BCheckEditZobrazitValidaciu.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditZobrazitValidaciu, "BCheckEditZobrazitValidaciu")
    Me.BCheckEditZobrazitValidaciu.Name = "BCheckEditZobrazitValidaciu"
    Me.BCheckEditZobrazitValidaciu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditZobrazitValidaciu.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditZobrazitValidaciu.Properties.Caption = resources.GetString("BCheckEditZobrazitValidaciu.Properties.Caption")
    Me.BCheckEditZobrazitValidaciu.StyleController = Me.BLayoutControl1
    '
    'BCheckEditModalneFormy
    '
    Me.BCheckEditModalneFormy.EnterIndex = 0
    Me.BCheckEditModalneFormy.EnterMoveNextControl = True
    Me.BCheckEditModalneFormy.EnterStop = False
    Me.BCheckEditModalneFormy.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditModalneFormy, "BCheckEditModalneFormy")
    Me.BCheckEditModalneFormy.Name = "BCheckEditModalneFormy"
    Me.BCheckEditModalneFormy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditModalneFormy.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditModalneFormy.Properties.Caption = resources.GetString("BCheckEditModalneFormy.Properties.Caption")
    Me.BCheckEditModalneFormy.StyleController = Me.BLayoutControl1
    '
    'BCheckEditZatienit
    '
    Me.BCheckEditZatienit.EnterIndex = 0
    Me.BCheckEditZatienit.EnterMoveNextControl = True
    Me.BCheckEditZatienit.EnterStop = False
    Me.BCheckEditZatienit.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditZatienit, "BCheckEditZatienit")
    Me.BCheckEditZatienit.Name = "BCheckEditZatienit"
    Me.BCheckEditZatienit.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditZatienit.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditZatienit.Properties.Caption = resources.GetString("BCheckEditZatienit.Properties.Caption")
    Me.BCheckEditZatienit.StyleController = Me.BLayoutControl1
    '
    'BCheckEditFarebneIkonyXNO
    '
    Me.BCheckEditFarebneIkonyXNO.EnterIndex = 0
    Me.BCheckEditFarebneIkonyXNO.EnterMoveNextControl = True
    Me.BCheckEditFarebneIkonyXNO.EnterStop = False
    Me.BCheckEditFarebneIkonyXNO.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditFarebneIkonyXNO, "BCheckEditFarebneIkonyXNO")
    Me.BCheckEditFarebneIkonyXNO.Name = "BCheckEditFarebneIkonyXNO"
    Me.BCheckEditFarebneIkonyXNO.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditFarebneIkonyXNO.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditFarebneIkonyXNO.Properties.Caption = resources.GetString("BCheckEditFarebneIkonyXNO.Properties.Caption")
    Me.BCheckEditFarebneIkonyXNO.StyleController = Me.BLayoutControl1
    '
    'BImageComboBoxEditPruh
    '
    resources.ApplyResources(Me.BImageComboBoxEditPruh, "BImageComboBoxEditPruh")
    Me.BImageComboBoxEditPruh.EnterIndex = 0
    Me.BImageComboBoxEditPruh.EnterMoveNextControl = True
    Me.BImageComboBoxEditPruh.EnterStop = False
    Me.BImageComboBoxEditPruh.HodnotaAutomatickyPamatat = False
    Me.BImageComboBoxEditPruh.Name = "BImageComboBoxEditPruh"
    Me.BImageComboBoxEditPruh.NoUpAndDown = True
    Me.BImageComboBoxEditPruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BImageComboBoxEditPruh.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.BImageComboBoxEditPruh.Properties.NullText = resources.GetString("BImageComboBoxEditPruh.Properties.NullText")
    Me.BImageComboBoxEditPruh.StyleController = Me.BLayoutControl1
    Me.BImageComboBoxEditPruh.Tag = "1"
    '
    'BCheckEditNoveStlpce
    '
    Me.BCheckEditNoveStlpce.EnterIndex = 0
    Me.BCheckEditNoveStlpce.EnterMoveNextControl = True
    Me.BCheckEditNoveStlpce.EnterStop = False
    Me.BCheckEditNoveStlpce.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditNoveStlpce, "BCheckEditNoveStlpce")
    Me.BCheckEditNoveStlpce.Name = "BCheckEditNoveStlpce"
    Me.BCheckEditNoveStlpce.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditNoveStlpce.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditNoveStlpce.Properties.Caption = resources.GetString("BCheckEditNoveStlpce.Properties.Caption")
    Me.BCheckEditNoveStlpce.StyleController = Me.BLayoutControl1
    '
    'BCheckEditTextovyFilter
    '
    Me.BCheckEditTextovyFilter.EnterIndex = 0
    Me.BCheckEditTextovyFilter.EnterMoveNextControl = True
    Me.BCheckEditTextovyFilter.EnterStop = False
    Me.BCheckEditTextovyFilter.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BCheckEditTextovyFilter, "BCheckEditTextovyFilter")
    Me.BCheckEditTextovyFilter.Name = "BCheckEditTextovyFilter"
    Me.BCheckEditTextovyFilter.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
    Me.BCheckEditTextovyFilter.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BCheckEditTextovyFilter.Properties.Caption = resources.GetString("BCheckEditTextovyFilter.Properties.Caption")
    Me.BCheckEditTextovyFilter.StyleController = Me.BLayoutControl1
    '
    'LayoutControlItem17
    '
    Me.LayoutControlItem17.Control = Me.BCheckEditNoveStlpce
    resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
    Me.LayoutControlItem17.Location = New System.Drawing.Point(395, 548)
    Me.LayoutControlItem17.Name = "LayoutControlItem17"
    Me.LayoutControlItem17.Size = New System.Drawing.Size(261, 24)
    Me.LayoutControlItem17.TextVisible = False
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.SimpleLabelItem1, Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem8, Me.EmptySpaceItem3, Me.SimpleLabelItem2, Me.layDvojklikOtvoriOkno, Me.layZobrazitValidaciu, Me.LayoutControlItem14, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem12, Me.LayoutControlItem5, Me.LayoutControlItem13, Me.layNovyOpravaFarebneIkony, Me.LayoutControlItem16, Me.EmptySpaceItem4, Me.SimpleLabelItem3, Me.LayoutControlItem11, Me.LayoutControlItem4, Me.LayoutControlItemInvertovat, Me.LayoutControlItem19, Me.laySposobFiltracie, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.BLayoutControlItem1, Me.layZobrazitKalkulacku, Me.EmptySpaceItem7, Me.BLayoutControlItemVypnutDoubleBuffer, Me.lcNepamataFilterVyber, Me.layTextovyFilter, Me.EmptySpaceItem11, Me.layVlastnaSchema, Me.layKompaktneZobrazenie, Me.BLayoutControlItem5, Me.EmptySpaceItem12, Me.BLayoutControlItem6, Me.EmptySpaceItem8, Me.BLayoutControlItem7, Me.layNezobrazovatZoskupeneStlpce, Me.BLayoutControlItemMultilineTabs, Me.layNerozbalovatOblubene, Me.BLayoutControlItemSamostatnaIkonaKopia})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(659, 698)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 668)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(639, 10)
    '
    'SimpleLabelItem1
    '
    Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
    Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
    Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
    Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
    Me.SimpleLabelItem1.Size = New System.Drawing.Size(639, 17)
    resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
    Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BCheckEditZobrzitListu
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 43)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(639, 24)
    Me.LayoutControlItem2.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.AllowHide = False
    Me.LayoutControlItem1.Control = Me.parNavigComboBoxCesta
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 17)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(431, 26)
    Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
    Me.LayoutControlItem1.TextToControlDistance = 5
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.BCheckEditJednoOkno
    Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 91)
    Me.LayoutControlItem8.Name = "LayoutControlItem8"
    Me.LayoutControlItem8.Size = New System.Drawing.Size(639, 24)
    Me.LayoutControlItem8.TextVisible = False
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 187)
    Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(639, 10)
    Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    '
    'SimpleLabelItem2
    '
    Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
    Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
    Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 197)
    Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
    Me.SimpleLabelItem2.Size = New System.Drawing.Size(639, 17)
    resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
    Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(144, 13)
    '
    'layDvojklikOtvoriOkno
    '
    Me.layDvojklikOtvoriOkno.Control = Me.BCheckEditVyberDvojklik
    resources.ApplyResources(Me.layDvojklikOtvoriOkno, "layDvojklikOtvoriOkno")
    Me.layDvojklikOtvoriOkno.Location = New System.Drawing.Point(0, 238)
    Me.layDvojklikOtvoriOkno.Name = "layDvojklikOtvoriOkno"
    Me.layDvojklikOtvoriOkno.Size = New System.Drawing.Size(639, 24)
    Me.layDvojklikOtvoriOkno.TextVisible = False
    '
    'layZobrazitValidaciu
    '
    Me.layZobrazitValidaciu.Control = Me.BCheckEditZobrazitValidaciu
    resources.ApplyResources(Me.layZobrazitValidaciu, "layZobrazitValidaciu")
    Me.layZobrazitValidaciu.Location = New System.Drawing.Point(0, 286)
    Me.layZobrazitValidaciu.Name = "LayoutControlItem9"
    Me.layZobrazitValidaciu.Size = New System.Drawing.Size(639, 24)
    Me.layZobrazitValidaciu.TextVisible = False
    '
    'LayoutControlItem14
    '
    Me.LayoutControlItem14.Control = Me.BLabelControl1
    Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 406)
    Me.LayoutControlItem14.Name = "LayoutControlItem14"
    Me.LayoutControlItem14.Size = New System.Drawing.Size(639, 17)
    Me.LayoutControlItem14.TextVisible = False
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.BCheckEditFocusColor
    resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
    Me.LayoutControlItem6.Location = New System.Drawing.Point(165, 423)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(76, 26)
    Me.LayoutControlItem6.TextVisible = False
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.BSimpleButton1
    resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
    Me.LayoutControlItem7.Location = New System.Drawing.Point(241, 423)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(106, 26)
    Me.LayoutControlItem7.TextVisible = False
    '
    'LayoutControlItem12
    '
    Me.LayoutControlItem12.Control = Me.BCheckEditModalneFormy
    resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
    Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 334)
    Me.LayoutControlItem12.Name = "LayoutControlItem12"
    Me.LayoutControlItem12.Size = New System.Drawing.Size(289, 24)
    Me.LayoutControlItem12.TextVisible = False
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.BColorPickEditFarba
    resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
    Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 423)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(155, 26)
    Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(50, 20)
    Me.LayoutControlItem5.TextToControlDistance = 5
    '
    'LayoutControlItem13
    '
    Me.LayoutControlItem13.Control = Me.BCheckEditZatienit
    resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
    Me.LayoutControlItem13.Location = New System.Drawing.Point(299, 334)
    Me.LayoutControlItem13.Name = "LayoutControlItem13"
    Me.LayoutControlItem13.Size = New System.Drawing.Size(340, 48)
    Me.LayoutControlItem13.TextVisible = False
    '
    'layNovyOpravaFarebneIkony
    '
    Me.layNovyOpravaFarebneIkony.Control = Me.BCheckEditFarebneIkonyXNO
    resources.ApplyResources(Me.layNovyOpravaFarebneIkony, "layNovyOpravaFarebneIkony")
    Me.layNovyOpravaFarebneIkony.Location = New System.Drawing.Point(0, 262)
    Me.layNovyOpravaFarebneIkony.Name = "LayoutControlItem15"
    Me.layNovyOpravaFarebneIkony.Size = New System.Drawing.Size(639, 24)
    Me.layNovyOpravaFarebneIkony.TextVisible = False
    '
    'LayoutControlItem16
    '
    Me.LayoutControlItem16.Control = Me.BCheckEditClassicForm
    Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 358)
    Me.LayoutControlItem16.Name = "LayoutControlItem16"
    Me.LayoutControlItem16.Size = New System.Drawing.Size(289, 24)
    Me.LayoutControlItem16.TextVisible = False
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 449)
    Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(639, 10)
    Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    '
    'SimpleLabelItem3
    '
    Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
    Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
    Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 459)
    Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
    Me.SimpleLabelItem3.Size = New System.Drawing.Size(639, 17)
    resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
    Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem11
    '
    Me.LayoutControlItem11.Control = Me.BCheckEditGridLine
    Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 476)
    Me.LayoutControlItem11.Name = "LayoutControlItem11"
    Me.LayoutControlItem11.Size = New System.Drawing.Size(257, 24)
    Me.LayoutControlItem11.TextVisible = False
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.BCheckEditGridFocusedRow
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 500)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(257, 24)
    Me.LayoutControlItem4.TextVisible = False
    '
    'LayoutControlItemInvertovat
    '
    Me.LayoutControlItemInvertovat.Control = Me.BCheckEditInvertFosudeRow
    Me.LayoutControlItemInvertovat.Location = New System.Drawing.Point(267, 500)
    Me.LayoutControlItemInvertovat.Name = "LayoutControlItemInvertovat"
    Me.LayoutControlItemInvertovat.Size = New System.Drawing.Size(372, 24)
    Me.LayoutControlItemInvertovat.TextVisible = False
    '
    'LayoutControlItem19
    '
    Me.LayoutControlItem19.Control = Me.BImageComboBoxEditPruh
    resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
    Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 524)
    Me.LayoutControlItem19.Name = "LayoutControlItem19"
    Me.LayoutControlItem19.Size = New System.Drawing.Size(604, 24)
    Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem19.TextSize = New System.Drawing.Size(207, 13)
    Me.LayoutControlItem19.TextToControlDistance = 5
    '
    'laySposobFiltracie
    '
    Me.laySposobFiltracie.Control = Me.BCheckEditStaryAutoFilterRow
    Me.laySposobFiltracie.Location = New System.Drawing.Point(0, 548)
    Me.laySposobFiltracie.Name = "LayoutControlItem10"
    Me.laySposobFiltracie.Size = New System.Drawing.Size(639, 24)
    Me.laySposobFiltracie.TextVisible = False
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(347, 423)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(292, 26)
    '
    'EmptySpaceItem6
    '
    Me.EmptySpaceItem6.Location = New System.Drawing.Point(155, 423)
    Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
    Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 26)
    Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    '
    'EmptySpaceItem9
    '
    Me.EmptySpaceItem9.Location = New System.Drawing.Point(540, 17)
    Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
    Me.EmptySpaceItem9.Size = New System.Drawing.Size(99, 26)
    '
    'EmptySpaceItem10
    '
    Me.EmptySpaceItem10.Location = New System.Drawing.Point(604, 524)
    Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
    Me.EmptySpaceItem10.Size = New System.Drawing.Size(35, 24)
    '
    'BLayoutControlItem1
    '
    Me.BLayoutControlItem1.Control = Me.BCheckEditNepamatatFilter
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 572)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(375, 24)
    Me.BLayoutControlItem1.TextVisible = False
    '
    'layZobrazitKalkulacku
    '
    Me.layZobrazitKalkulacku.Control = Me.BCheckEditKalkulacka
    Me.layZobrazitKalkulacku.Location = New System.Drawing.Point(0, 310)
    Me.layZobrazitKalkulacku.Name = "BLayoutControlItem2"
    Me.layZobrazitKalkulacku.Size = New System.Drawing.Size(639, 24)
    Me.layZobrazitKalkulacku.TextVisible = False
    '
    'EmptySpaceItem7
    '
    Me.EmptySpaceItem7.Location = New System.Drawing.Point(289, 334)
    Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    Me.EmptySpaceItem7.Size = New System.Drawing.Size(10, 48)
    Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    '
    'BLayoutControlItemVypnutDoubleBuffer
    '
    Me.BLayoutControlItemVypnutDoubleBuffer.Control = Me.BCheckEditVypnutDoubleBuffer
    Me.BLayoutControlItemVypnutDoubleBuffer.Location = New System.Drawing.Point(0, 382)
    Me.BLayoutControlItemVypnutDoubleBuffer.Name = "BLayoutControlItemVypnutDoubleBuffer"
    Me.BLayoutControlItemVypnutDoubleBuffer.Size = New System.Drawing.Size(639, 24)
    Me.BLayoutControlItemVypnutDoubleBuffer.TextVisible = False
    '
    'lcNepamataFilterVyber
    '
    Me.lcNepamataFilterVyber.Control = Me.BCheckEditNepamatatFilterVyber
    Me.lcNepamataFilterVyber.Location = New System.Drawing.Point(385, 572)
    Me.lcNepamataFilterVyber.Name = "lcNepamataFilterVyber"
    Me.lcNepamataFilterVyber.Size = New System.Drawing.Size(254, 48)
    Me.lcNepamataFilterVyber.TextVisible = False
    '
    'layTextovyFilter
    '
    Me.layTextovyFilter.Control = Me.BCheckEditTextovyFilter
    resources.ApplyResources(Me.layTextovyFilter, "layTextovyFilter")
    Me.layTextovyFilter.Location = New System.Drawing.Point(0, 596)
    Me.layTextovyFilter.Name = "LayoutControlItem18"
    Me.layTextovyFilter.Size = New System.Drawing.Size(375, 24)
    Me.layTextovyFilter.TextVisible = False
    '
    'EmptySpaceItem11
    '
    Me.EmptySpaceItem11.Location = New System.Drawing.Point(375, 572)
    Me.EmptySpaceItem11.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem11.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
    Me.EmptySpaceItem11.Size = New System.Drawing.Size(10, 48)
    Me.EmptySpaceItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    '
    'layVlastnaSchema
    '
    Me.layVlastnaSchema.Control = Me.BCheckEditSkinNaUzivatela
    Me.layVlastnaSchema.Location = New System.Drawing.Point(0, 115)
    Me.layVlastnaSchema.Name = "layVlastnaSchema"
    Me.layVlastnaSchema.Size = New System.Drawing.Size(639, 24)
    Me.layVlastnaSchema.TextVisible = False
    '
    'layKompaktneZobrazenie
    '
    Me.layKompaktneZobrazenie.Control = Me.BCheckEditKompaktnyLayout
    Me.layKompaktneZobrazenie.Location = New System.Drawing.Point(0, 139)
    Me.layKompaktneZobrazenie.Name = "layKompaktneZobrazenie"
    Me.layKompaktneZobrazenie.Size = New System.Drawing.Size(639, 24)
    Me.layKompaktneZobrazenie.TextVisible = False
    '
    'BLayoutControlItem5
    '
    Me.BLayoutControlItem5.Control = Me.BSimpleButtonResetLayout
    Me.BLayoutControlItem5.Location = New System.Drawing.Point(441, 17)
    Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
    Me.BLayoutControlItem5.Size = New System.Drawing.Size(99, 26)
    Me.BLayoutControlItem5.TextVisible = False
    '
    'EmptySpaceItem12
    '
    Me.EmptySpaceItem12.Location = New System.Drawing.Point(431, 17)
    Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
    Me.EmptySpaceItem12.Size = New System.Drawing.Size(10, 26)
    Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    '
    'BLayoutControlItem6
    '
    Me.BLayoutControlItem6.Control = Me.BCheckEditGridOdlisitFarby
    Me.BLayoutControlItem6.Location = New System.Drawing.Point(267, 476)
    Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
    Me.BLayoutControlItem6.Size = New System.Drawing.Size(372, 24)
    Me.BLayoutControlItem6.TextVisible = False
    '
    'EmptySpaceItem8
    '
    Me.EmptySpaceItem8.Location = New System.Drawing.Point(257, 476)
    Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
    Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 48)
    Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    '
    'BLayoutControlItem7
    '
    Me.BLayoutControlItem7.Control = Me.BCheckEditQuickSearch
    Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 620)
    Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
    Me.BLayoutControlItem7.Size = New System.Drawing.Size(639, 24)
    Me.BLayoutControlItem7.TextVisible = False
    '
    'layNezobrazovatZoskupeneStlpce
    '
    Me.layNezobrazovatZoskupeneStlpce.Control = Me.BCheckEditNezobrazovatZoskupeneStlpce
    Me.layNezobrazovatZoskupeneStlpce.Location = New System.Drawing.Point(0, 644)
    Me.layNezobrazovatZoskupeneStlpce.Name = "BLayoutControlItem8"
    Me.layNezobrazovatZoskupeneStlpce.Size = New System.Drawing.Size(639, 24)
    Me.layNezobrazovatZoskupeneStlpce.TextVisible = False
    '
    'BLayoutControlItemMultilineTabs
    '
    Me.BLayoutControlItemMultilineTabs.Control = Me.BCheckEditMultilineTabs
    Me.BLayoutControlItemMultilineTabs.Location = New System.Drawing.Point(0, 163)
    Me.BLayoutControlItemMultilineTabs.Name = "BLayoutControlItemMultilineTabs"
    Me.BLayoutControlItemMultilineTabs.Size = New System.Drawing.Size(639, 24)
    resources.ApplyResources(Me.BLayoutControlItemMultilineTabs, "BLayoutControlItemMultilineTabs")
    Me.BLayoutControlItemMultilineTabs.TextVisible = False
    '
    'layNerozbalovatOblubene
    '
    Me.layNerozbalovatOblubene.Control = Me.BCheckEditNerozbalovatOblubene
    Me.layNerozbalovatOblubene.Location = New System.Drawing.Point(0, 67)
    Me.layNerozbalovatOblubene.Name = "layNerozbalovatOblubene"
    Me.layNerozbalovatOblubene.Size = New System.Drawing.Size(639, 24)
    Me.layNerozbalovatOblubene.TextVisible = False
    '
    'BLayoutControlItemSamostatnaIkonaKopia
    '
    Me.BLayoutControlItemSamostatnaIkonaKopia.Control = Me.BCheckEditSamostatnaIkonaKopia
    Me.BLayoutControlItemSamostatnaIkonaKopia.Location = New System.Drawing.Point(0, 214)
    Me.BLayoutControlItemSamostatnaIkonaKopia.Name = "BLayoutControlItemSamostatnaIkonaKopia"
    Me.BLayoutControlItemSamostatnaIkonaKopia.Size = New System.Drawing.Size(639, 24)
    Me.BLayoutControlItemSamostatnaIkonaKopia.TextVisible = False
    '
    'parNavigEcoSun
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "parNavigEcoSun"
    CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BSchedulerStoragePripadKalendar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.BCheckEditSamostatnaIkonaKopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditNerozbalovatOblubene.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditMultilineTabs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditNezobrazovatZoskupeneStlpce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditQuickSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditGridOdlisitFarby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditKompaktnyLayout.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditSkinNaUzivatela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditNepamatatFilterVyber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditVypnutDoubleBuffer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditKalkulacka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditNepamatatFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditStaryAutoFilterRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditInvertFosudeRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditClassicForm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditGridLine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditGridFocusedRow.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditJednoOkno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditFocusColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditZobrzitListu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.parNavigComboBoxCesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditVyberDvojklik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditZobrazitValidaciu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditModalneFormy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditZatienit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditFarebneIkonyXNO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BImageComboBoxEditPruh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditNoveStlpce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCheckEditTextovyFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layDvojklikOtvoriOkno, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layZobrazitValidaciu, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layNovyOpravaFarebneIkony, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemInvertovat, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.laySposobFiltracie, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layZobrazitKalkulacku, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemVypnutDoubleBuffer, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lcNepamataFilterVyber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layTextovyFilter, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layVlastnaSchema, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layKompaktneZobrazenie, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layNezobrazovatZoskupeneStlpce, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemMultilineTabs, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layNerozbalovatOblubene, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItemSamostatnaIkonaKopia, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents BLayoutControl1 As bLayoutControl
  Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
  Friend WithEvents parNavigComboBoxCesta As bComboBoxEdit
  Friend WithEvents BCheckEditZobrzitListu As bCheckEdit
  Friend WithEvents BCheckEditVyberDvojklik As bCheckEdit
  Friend WithEvents BCheckEditFocusColor As bCheckEdit
  Friend WithEvents BColorPickEditFarba As bColorPickEdit
  Friend WithEvents BSimpleButton1 As bSimpleButton
  Friend WithEvents BCheckEditJednoOkno As bCheckEdit
  Friend WithEvents BCheckEditZobrazitValidaciu As bCheckEdit
  Friend WithEvents BCheckEditGridLine As bCheckEdit
  Friend WithEvents BCheckEditGridFocusedRow As bCheckEdit
  Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
  Friend WithEvents BCheckEditModalneFormy As bCheckEdit
  Friend WithEvents BCheckEditZatienit As bCheckEdit
  Friend WithEvents BLabelControl1 As bLabelControl
  Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
  Friend WithEvents BCheckEditFarebneIkonyXNO As bCheckEdit
  Friend WithEvents BCheckEditClassicForm As bCheckEdit
  Friend WithEvents BCheckEditInvertFosudeRow As bCheckEdit
  Friend WithEvents BImageComboBoxEditPruh As bImageComboBoxEdit
  Friend WithEvents BCheckEditStaryAutoFilterRow As bCheckEdit
  Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
  Friend WithEvents LayoutControlItem2 As bLayoutControlItem
  Friend WithEvents LayoutControlItem1 As bLayoutControlItem
  Friend WithEvents LayoutControlItem8 As bLayoutControlItem
  Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
  Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
  Friend WithEvents layDvojklikOtvoriOkno As bLayoutControlItem
  Friend WithEvents layZobrazitValidaciu As bLayoutControlItem
  Friend WithEvents LayoutControlItem14 As bLayoutControlItem
  Friend WithEvents LayoutControlItem6 As bLayoutControlItem
  Friend WithEvents LayoutControlItem7 As bLayoutControlItem
  Friend WithEvents LayoutControlItem12 As bLayoutControlItem
  Friend WithEvents LayoutControlItem5 As bLayoutControlItem
  Friend WithEvents LayoutControlItem13 As bLayoutControlItem
  Friend WithEvents layNovyOpravaFarebneIkony As bLayoutControlItem
  Friend WithEvents LayoutControlItem16 As bLayoutControlItem
  Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
  Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
  Friend WithEvents LayoutControlItem11 As bLayoutControlItem
  Friend WithEvents LayoutControlItem4 As bLayoutControlItem
  Friend WithEvents LayoutControlItemInvertovat As bLayoutControlItem
  Friend WithEvents LayoutControlItem19 As bLayoutControlItem
  Friend WithEvents laySposobFiltracie As bLayoutControlItem
  Friend WithEvents BCheckEditNoveStlpce As bCheckEdit
  Friend WithEvents LayoutControlItem17 As bLayoutControlItem
  Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
  Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
  Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem
  Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
  Friend WithEvents EmptySpaceItem9 As bEmptySpaceItem
  Friend WithEvents EmptySpaceItem10 As bEmptySpaceItem
  Friend WithEvents BSchedulerStoragePripadKalendar1 As bSchedulerStoragePripadKalendar
  Friend WithEvents BCheckEditNepamatatFilter As bCheckEdit
  Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
  Friend WithEvents BCheckEditKalkulacka As bCheckEdit
  Friend WithEvents layZobrazitKalkulacku As bLayoutControlItem
  Friend WithEvents BCheckEditVypnutDoubleBuffer As bCheckEdit
  Friend WithEvents BLayoutControlItemVypnutDoubleBuffer As bLayoutControlItem
  Friend WithEvents BCheckEditNepamatatFilterVyber As bCheckEdit
  Friend WithEvents lcNepamataFilterVyber As bLayoutControlItem
  Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BCheckEditTextovyFilter As bCheckEdit
  Friend WithEvents layTextovyFilter As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents BCheckEditSkinNaUzivatela As bCheckEdit
  Friend WithEvents layVlastnaSchema As bLayoutControlItem
  Friend WithEvents BCheckEditKompaktnyLayout As bCheckEdit
  Friend WithEvents layKompaktneZobrazenie As bLayoutControlItem
  Friend WithEvents BSimpleButtonResetLayout As bSimpleButton
  Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
  Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents BCheckEditGridOdlisitFarby As bCheckEdit
  Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
  Friend WithEvents BCheckEditQuickSearch As bCheckEdit
  Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
  Friend WithEvents BCheckEditNezobrazovatZoskupeneStlpce As bCheckEdit
  Friend WithEvents layNezobrazovatZoskupeneStlpce As bLayoutControlItem
  Friend WithEvents BCheckEditMultilineTabs As bCheckEdit
  Friend WithEvents BLayoutControlItemMultilineTabs As bLayoutControlItem
  Friend WithEvents BCheckEditNerozbalovatOblubene As bCheckEdit
  Friend WithEvents layNerozbalovatOblubene As bLayoutControlItem
  Friend WithEvents BCheckEditSamostatnaIkonaKopia As bCheckEdit
  Friend WithEvents BLayoutControlItemSamostatnaIkonaKopia As bLayoutControlItem
End Class
