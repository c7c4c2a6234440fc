Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDmvSadzba
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDmvSadzba))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditExtCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCislo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocetNapravOd = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocetNapravDo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditObjemMotoraOd = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditObjemMotoraDo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHmotnostVozidlaOd = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHmotnostVozidlaDo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSadzbaZakladna = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlIteObjemMotoraOd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlIteObjemMotoraDo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemHmotnostVozidlaOd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItemHmotnostVozidlaDo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemSadzbaZakladna = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItePocetNapravOd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItePocetNapravDo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BEmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BEmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxTypVozidla = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxTypNaprav = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocetNapravOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocetNapravDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjemMotoraOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditObjemMotoraDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHmotnostVozidlaOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHmotnostVozidlaDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSadzbaZakladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlIteObjemMotoraOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlIteObjemMotoraDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHmotnostVozidlaOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemHmotnostVozidlaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSadzbaZakladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItePocetNapravOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItePocetNapravDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTypVozidla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxTypNaprav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditExtCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocetNapravOd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocetNapravDo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemMotoraOd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditObjemMotoraDo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHmotnostVozidlaOd)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHmotnostVozidlaDo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSadzbaZakladna)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTypVozidla)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxTypNaprav)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(146, 390, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditExtCislo
        '
        Me.BTextEditExtCislo.EnterIndex = 0
        Me.BTextEditExtCislo.EnterMoveNextControl = True
        Me.BTextEditExtCislo.EnterStop = False
        Me.BTextEditExtCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditExtCislo, "BTextEditExtCislo")
        Me.BTextEditExtCislo.Name = "BTextEditExtCislo"
        Me.BTextEditExtCislo.NoUpAndDown = True
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditExtCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditExtCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditExtCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditCislo
        '
        Me.BTextEditCislo.EnterIndex = 0
        Me.BTextEditCislo.EnterMoveNextControl = True
        Me.BTextEditCislo.EnterStop = False
        Me.BTextEditCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCislo, "BTextEditCislo")
        Me.BTextEditCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditCislo.Name = "BTextEditCislo"
        Me.BTextEditCislo.NoUpAndDown = True
        Me.BTextEditCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditPocetNapravOd
        '
        Me.BTextEditPocetNapravOd.EnterIndex = 0
        Me.BTextEditPocetNapravOd.EnterMoveNextControl = True
        Me.BTextEditPocetNapravOd.EnterStop = False
        Me.BTextEditPocetNapravOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocetNapravOd, "BTextEditPocetNapravOd")
        Me.BTextEditPocetNapravOd.Name = "BTextEditPocetNapravOd"
        Me.BTextEditPocetNapravOd.NoUpAndDown = True
        Me.BTextEditPocetNapravOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPocetNapravOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocetNapravOd.ReadOnlyKeepNormalColors = True
        Me.BTextEditPocetNapravOd.StyleController = Me.BLayoutControl1
        '
        'BTextEditPocetNapravDo
        '
        Me.BTextEditPocetNapravDo.EnterIndex = 0
        Me.BTextEditPocetNapravDo.EnterMoveNextControl = True
        Me.BTextEditPocetNapravDo.EnterStop = False
        Me.BTextEditPocetNapravDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocetNapravDo, "BTextEditPocetNapravDo")
        Me.BTextEditPocetNapravDo.Name = "BTextEditPocetNapravDo"
        Me.BTextEditPocetNapravDo.NoUpAndDown = True
        Me.BTextEditPocetNapravDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPocetNapravDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPocetNapravDo.ReadOnlyKeepNormalColors = True
        Me.BTextEditPocetNapravDo.StyleController = Me.BLayoutControl1
        '
        'BTextEditObjemMotoraOd
        '
        Me.BTextEditObjemMotoraOd.EnterIndex = 0
        Me.BTextEditObjemMotoraOd.EnterMoveNextControl = True
        Me.BTextEditObjemMotoraOd.EnterStop = False
        Me.BTextEditObjemMotoraOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjemMotoraOd, "BTextEditObjemMotoraOd")
        Me.BTextEditObjemMotoraOd.Name = "BTextEditObjemMotoraOd"
        Me.BTextEditObjemMotoraOd.NoUpAndDown = True
        Me.BTextEditObjemMotoraOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObjemMotoraOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjemMotoraOd.ReadOnlyKeepNormalColors = True
        Me.BTextEditObjemMotoraOd.StyleController = Me.BLayoutControl1
        '
        'BTextEditObjemMotoraDo
        '
        Me.BTextEditObjemMotoraDo.EnterIndex = 0
        Me.BTextEditObjemMotoraDo.EnterMoveNextControl = True
        Me.BTextEditObjemMotoraDo.EnterStop = False
        Me.BTextEditObjemMotoraDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObjemMotoraDo, "BTextEditObjemMotoraDo")
        Me.BTextEditObjemMotoraDo.Name = "BTextEditObjemMotoraDo"
        Me.BTextEditObjemMotoraDo.NoUpAndDown = True
        Me.BTextEditObjemMotoraDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditObjemMotoraDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObjemMotoraDo.ReadOnlyKeepNormalColors = True
        Me.BTextEditObjemMotoraDo.StyleController = Me.BLayoutControl1
        '
        'BTextEditHmotnostVozidlaOd
        '
        Me.BTextEditHmotnostVozidlaOd.EnterIndex = 0
        Me.BTextEditHmotnostVozidlaOd.EnterMoveNextControl = True
        Me.BTextEditHmotnostVozidlaOd.EnterStop = False
        Me.BTextEditHmotnostVozidlaOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHmotnostVozidlaOd, "BTextEditHmotnostVozidlaOd")
        Me.BTextEditHmotnostVozidlaOd.Name = "BTextEditHmotnostVozidlaOd"
        Me.BTextEditHmotnostVozidlaOd.NoUpAndDown = True
        Me.BTextEditHmotnostVozidlaOd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHmotnostVozidlaOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHmotnostVozidlaOd.ReadOnlyKeepNormalColors = True
        Me.BTextEditHmotnostVozidlaOd.StyleController = Me.BLayoutControl1
        '
        'BTextEditHmotnostVozidlaDo
        '
        Me.BTextEditHmotnostVozidlaDo.EnterIndex = 0
        Me.BTextEditHmotnostVozidlaDo.EnterMoveNextControl = True
        Me.BTextEditHmotnostVozidlaDo.EnterStop = False
        Me.BTextEditHmotnostVozidlaDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditHmotnostVozidlaDo, "BTextEditHmotnostVozidlaDo")
        Me.BTextEditHmotnostVozidlaDo.Name = "BTextEditHmotnostVozidlaDo"
        Me.BTextEditHmotnostVozidlaDo.NoUpAndDown = True
        Me.BTextEditHmotnostVozidlaDo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditHmotnostVozidlaDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditHmotnostVozidlaDo.ReadOnlyKeepNormalColors = True
        Me.BTextEditHmotnostVozidlaDo.StyleController = Me.BLayoutControl1
        '
        'BTextEditSadzbaZakladna
        '
        Me.BTextEditSadzbaZakladna.EnterIndex = 0
        Me.BTextEditSadzbaZakladna.EnterMoveNextControl = True
        Me.BTextEditSadzbaZakladna.EnterStop = False
        Me.BTextEditSadzbaZakladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSadzbaZakladna, "BTextEditSadzbaZakladna")
        Me.BTextEditSadzbaZakladna.Name = "BTextEditSadzbaZakladna"
        Me.BTextEditSadzbaZakladna.NemenitDisabledColor = False
        Me.BTextEditSadzbaZakladna.NezobrazovatKalkulacku = True
        Me.BTextEditSadzbaZakladna.NezobrazovatNulu = False
        Me.BTextEditSadzbaZakladna.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSadzbaZakladna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSadzbaZakladna.StyleController = Me.BLayoutControl1
        Me.BTextEditSadzbaZakladna.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(236, 30)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlIteObjemMotoraOd, Me.LayoutControlIteObjemMotoraDo, Me.LayoutControlItemHmotnostVozidlaOd, Me.LayoutControlItemHmotnostVozidlaDo, Me.LayoutControlItem2, Me.LayoutControlItemSadzbaZakladna, Me.LayoutControlItePocetNapravOd, Me.LayoutControlItePocetNapravDo, Me.BEmptySpaceItem5, Me.BEmptySpaceItem6, Me.SimpleLabelItem1, Me.SimpleLabelItem2, Me.BEmptySpaceItem7, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(476, 221)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditCislo
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlIteObjemMotoraOd
        '
        Me.LayoutControlIteObjemMotoraOd.Control = Me.BTextEditObjemMotoraOd
        resources.ApplyResources(Me.LayoutControlIteObjemMotoraOd, "LayoutControlIteObjemMotoraOd")
        Me.LayoutControlIteObjemMotoraOd.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlIteObjemMotoraOd.Name = "LayoutControlIteObjemMotoraOd"
        Me.LayoutControlIteObjemMotoraOd.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlIteObjemMotoraOd.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlIteObjemMotoraDo
        '
        Me.LayoutControlIteObjemMotoraDo.Control = Me.BTextEditObjemMotoraDo
        resources.ApplyResources(Me.LayoutControlIteObjemMotoraDo, "LayoutControlIteObjemMotoraDo")
        Me.LayoutControlIteObjemMotoraDo.Location = New System.Drawing.Point(183, 58)
        Me.LayoutControlIteObjemMotoraDo.Name = "LayoutControlIteObjemMotoraDo"
        Me.LayoutControlIteObjemMotoraDo.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlIteObjemMotoraDo.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemHmotnostVozidlaOd
        '
        Me.LayoutControlItemHmotnostVozidlaOd.Control = Me.BTextEditHmotnostVozidlaOd
        resources.ApplyResources(Me.LayoutControlItemHmotnostVozidlaOd, "LayoutControlItemHmotnostVozidlaOd")
        Me.LayoutControlItemHmotnostVozidlaOd.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlItemHmotnostVozidlaOd.Name = "LayoutControlItemHmotnostVozidlaOd"
        Me.LayoutControlItemHmotnostVozidlaOd.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItemHmotnostVozidlaOd.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemHmotnostVozidlaDo
        '
        Me.LayoutControlItemHmotnostVozidlaDo.Control = Me.BTextEditHmotnostVozidlaDo
        resources.ApplyResources(Me.LayoutControlItemHmotnostVozidlaDo, "LayoutControlItemHmotnostVozidlaDo")
        Me.LayoutControlItemHmotnostVozidlaDo.Location = New System.Drawing.Point(183, 82)
        Me.LayoutControlItemHmotnostVozidlaDo.Name = "LayoutControlItemHmotnostVozidlaDo"
        Me.LayoutControlItemHmotnostVozidlaDo.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItemHmotnostVozidlaDo.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(456, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItemSadzbaZakladna
        '
        Me.LayoutControlItemSadzbaZakladna.Control = Me.BTextEditSadzbaZakladna
        resources.ApplyResources(Me.LayoutControlItemSadzbaZakladna, "LayoutControlItemSadzbaZakladna")
        Me.LayoutControlItemSadzbaZakladna.Location = New System.Drawing.Point(183, 0)
        Me.LayoutControlItemSadzbaZakladna.Name = "LayoutControlItemSadzbaZakladna"
        Me.LayoutControlItemSadzbaZakladna.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItemSadzbaZakladna.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItePocetNapravOd
        '
        Me.LayoutControlItePocetNapravOd.Control = Me.BTextEditPocetNapravOd
        resources.ApplyResources(Me.LayoutControlItePocetNapravOd, "LayoutControlItePocetNapravOd")
        Me.LayoutControlItePocetNapravOd.Location = New System.Drawing.Point(0, 106)
        Me.LayoutControlItePocetNapravOd.Name = "LayoutControlItePocetNapravOd"
        Me.LayoutControlItePocetNapravOd.Size = New System.Drawing.Size(173, 24)
        Me.LayoutControlItePocetNapravOd.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItePocetNapravDo
        '
        Me.LayoutControlItePocetNapravDo.Control = Me.BTextEditPocetNapravDo
        resources.ApplyResources(Me.LayoutControlItePocetNapravDo, "LayoutControlItePocetNapravDo")
        Me.LayoutControlItePocetNapravDo.Location = New System.Drawing.Point(183, 106)
        Me.LayoutControlItePocetNapravDo.Name = "LayoutControlItePocetNapravDo"
        Me.LayoutControlItePocetNapravDo.Size = New System.Drawing.Size(171, 24)
        Me.LayoutControlItePocetNapravDo.TextSize = New System.Drawing.Size(98, 13)
        '
        'BEmptySpaceItem5
        '
        Me.BEmptySpaceItem5.AllowHotTrack = False
        Me.BEmptySpaceItem5.Location = New System.Drawing.Point(0, 48)
        Me.BEmptySpaceItem5.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem5.Name = "BEmptySpaceItem5"
        Me.BEmptySpaceItem5.Size = New System.Drawing.Size(456, 10)
        Me.BEmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem6
        '
        Me.BEmptySpaceItem6.AllowHotTrack = False
        Me.BEmptySpaceItem6.Location = New System.Drawing.Point(173, 58)
        Me.BEmptySpaceItem6.Name = "BEmptySpaceItem6"
        Me.BEmptySpaceItem6.Size = New System.Drawing.Size(10, 72)
        Me.BEmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(354, 58)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(102, 24)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(98, 13)
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AllowHotTrack = False
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(354, 82)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(102, 24)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(98, 13)
        '
        'BEmptySpaceItem7
        '
        Me.BEmptySpaceItem7.AllowHotTrack = False
        Me.BEmptySpaceItem7.Location = New System.Drawing.Point(354, 106)
        Me.BEmptySpaceItem7.Name = "BEmptySpaceItem7"
        Me.BEmptySpaceItem7.Size = New System.Drawing.Size(102, 24)
        Me.BEmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 178)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(456, 23)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(173, 0)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 24)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(354, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(102, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditExtCislo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'BImageComboBoxTypVozidla
        '
        Me.BImageComboBoxTypVozidla.EnterIndex = 0
        Me.BImageComboBoxTypVozidla.EnterMoveNextControl = True
        Me.BImageComboBoxTypVozidla.EnterStop = False
        Me.BImageComboBoxTypVozidla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxTypVozidla, "BImageComboBoxTypVozidla")
        Me.BImageComboBoxTypVozidla.Name = "BImageComboBoxTypVozidla"
        Me.BImageComboBoxTypVozidla.NoUpAndDown = True
        Me.BImageComboBoxTypVozidla.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTypVozidla.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxTypVozidla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTypVozidla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTypVozidla.Properties.NullText = resources.GetString("BImageComboBoxEdit1.Properties.NullText")
        Me.BImageComboBoxTypVozidla.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxTypVozidla
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 130)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(456, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(98, 13)
        '
        'BImageComboBoxTypNaprav
        '
        Me.BImageComboBoxTypNaprav.EnterIndex = 0
        Me.BImageComboBoxTypNaprav.EnterMoveNextControl = True
        Me.BImageComboBoxTypNaprav.EnterStop = False
        Me.BImageComboBoxTypNaprav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxTypNaprav, "BImageComboBoxTypNaprav")
        Me.BImageComboBoxTypNaprav.Name = "BImageComboBoxTypNaprav"
        Me.BImageComboBoxTypNaprav.NoUpAndDown = True
        Me.BImageComboBoxTypNaprav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BImageComboBoxTypNaprav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BImageComboBoxTypNaprav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BImageComboBoxTypNaprav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEdit1.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxTypNaprav.Properties.NullText = resources.GetString("BImageComboBoxEdit1.Properties.NullText1")
        Me.BImageComboBoxTypNaprav.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BImageComboBoxTypNaprav
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 154)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(456, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(98, 13)
        '
        'EditDmvSadzba
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditDmvSadzba.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditDmvSadzba"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditExtCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetNapravOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetNapravDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjemMotoraOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditObjemMotoraDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHmotnostVozidlaOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHmotnostVozidlaDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSadzbaZakladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlIteObjemMotoraOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlIteObjemMotoraDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHmotnostVozidlaOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemHmotnostVozidlaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSadzbaZakladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItePocetNapravOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItePocetNapravDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTypVozidla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxTypNaprav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BTextEditCislo As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BTextEditExtCislo As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPocetNapravOd As bTextEdit
    Friend WithEvents LayoutControlItePocetNapravOd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPocetNapravDo As bTextEdit
    Friend WithEvents LayoutControlItePocetNapravDo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditObjemMotoraOd As bTextEdit
    Friend WithEvents LayoutControlIteObjemMotoraOd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditObjemMotoraDo As bTextEdit
    Friend WithEvents LayoutControlIteObjemMotoraDo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents BTextEditHmotnostVozidlaOd As bTextEdit
    Friend WithEvents LayoutControlItemHmotnostVozidlaOd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditHmotnostVozidlaDo As bTextEdit
    Friend WithEvents LayoutControlItemHmotnostVozidlaDo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem7 As bEmptySpaceItem
    Friend WithEvents BTextEditSadzbaZakladna As bCalcEdit
    Friend WithEvents LayoutControlItemSadzbaZakladna As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxTypVozidla As bImageComboBoxEdit
    Friend WithEvents BImageComboBoxTypNaprav As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
End Class
