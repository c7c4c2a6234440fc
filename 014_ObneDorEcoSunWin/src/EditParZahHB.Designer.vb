<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditParZahHB
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditParZahHB))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditxtatra_kluc5 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditxtatra_kluc2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditxtatra_kluc3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditxtatra_kluc7 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditxtatra_kluc6 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupxtatra_tarcha = New ObneDor.Fw.Win.bRadioGroup()
        Me.BCheckEditxtatra_kluc4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditxtatra_sprava = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditxtatra_kluc1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditxtatra_typ = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditxtatra_titul = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroup1xslsp_tarcha = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditxtatra_priorita = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEditxslsp_kurz = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditxslsp_urgent = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditxslsp_titul = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditxslsp_telef = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditxslsp_koosoba = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditxslsp_stat = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSLSP_meno = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoMena = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXpcKodBanky = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditIdHB = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup1100 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup0900 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditxtatra_kluc5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditxtatra_kluc2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditxtatra_kluc3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditxtatra_kluc7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditxtatra_kluc6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupxtatra_tarcha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditxtatra_kluc4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditxtatra_sprava.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditxtatra_kluc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditxtatra_typ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditxtatra_titul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroup1xslsp_tarcha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditxtatra_priorita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditxslsp_kurz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditxslsp_urgent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditxslsp_titul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditxslsp_telef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditxslsp_koosoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditxslsp_stat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSLSP_meno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcKodBanky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditIdHB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup0900, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxtatra_kluc5)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxtatra_kluc2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxtatra_kluc3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxtatra_kluc7)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxtatra_kluc6)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupxtatra_tarcha)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxtatra_kluc4)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditxtatra_sprava)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxtatra_kluc1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditxtatra_typ)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditxtatra_titul)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroup1xslsp_tarcha)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditxtatra_priorita)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxslsp_kurz)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditxslsp_urgent)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditxslsp_titul)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditxslsp_telef)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditxslsp_koosoba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditxslsp_stat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSLSP_meno)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMena)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKodBanky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIdHB)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(494, 177, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditxtatra_kluc5
        '
        Me.BCheckEditxtatra_kluc5.EnterIndex = 0
        Me.BCheckEditxtatra_kluc5.EnterMoveNextControl = True
        Me.BCheckEditxtatra_kluc5.EnterStop = False
        Me.BCheckEditxtatra_kluc5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxtatra_kluc5, "BCheckEditxtatra_kluc5")
        Me.BCheckEditxtatra_kluc5.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxtatra_kluc5.Name = "BCheckEditxtatra_kluc5"
        Me.BCheckEditxtatra_kluc5.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxtatra_kluc5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxtatra_kluc5.Properties.Caption = resources.GetString("BCheckEditxtatra_kluc5.Properties.Caption")
        Me.BCheckEditxtatra_kluc5.StyleController = Me.BLayoutControl1
        '
        'BCheckEditxtatra_kluc2
        '
        Me.BCheckEditxtatra_kluc2.EnterIndex = 0
        Me.BCheckEditxtatra_kluc2.EnterMoveNextControl = True
        Me.BCheckEditxtatra_kluc2.EnterStop = False
        Me.BCheckEditxtatra_kluc2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxtatra_kluc2, "BCheckEditxtatra_kluc2")
        Me.BCheckEditxtatra_kluc2.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxtatra_kluc2.Name = "BCheckEditxtatra_kluc2"
        Me.BCheckEditxtatra_kluc2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxtatra_kluc2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxtatra_kluc2.Properties.Caption = resources.GetString("BCheckEditxtatra_kluc2.Properties.Caption")
        Me.BCheckEditxtatra_kluc2.StyleController = Me.BLayoutControl1
        '
        'BCheckEditxtatra_kluc3
        '
        Me.BCheckEditxtatra_kluc3.EnterIndex = 0
        Me.BCheckEditxtatra_kluc3.EnterMoveNextControl = True
        Me.BCheckEditxtatra_kluc3.EnterStop = False
        Me.BCheckEditxtatra_kluc3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxtatra_kluc3, "BCheckEditxtatra_kluc3")
        Me.BCheckEditxtatra_kluc3.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxtatra_kluc3.Name = "BCheckEditxtatra_kluc3"
        Me.BCheckEditxtatra_kluc3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxtatra_kluc3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxtatra_kluc3.Properties.Caption = resources.GetString("BCheckEditxtatra_kluc3.Properties.Caption")
        Me.BCheckEditxtatra_kluc3.StyleController = Me.BLayoutControl1
        '
        'BCheckEditxtatra_kluc7
        '
        Me.BCheckEditxtatra_kluc7.EnterIndex = 0
        Me.BCheckEditxtatra_kluc7.EnterMoveNextControl = True
        Me.BCheckEditxtatra_kluc7.EnterStop = False
        Me.BCheckEditxtatra_kluc7.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxtatra_kluc7, "BCheckEditxtatra_kluc7")
        Me.BCheckEditxtatra_kluc7.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxtatra_kluc7.Name = "BCheckEditxtatra_kluc7"
        Me.BCheckEditxtatra_kluc7.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxtatra_kluc7.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxtatra_kluc7.Properties.Caption = resources.GetString("BCheckEditxtatra_kluc7.Properties.Caption")
        Me.BCheckEditxtatra_kluc7.StyleController = Me.BLayoutControl1
        '
        'BCheckEditxtatra_kluc6
        '
        Me.BCheckEditxtatra_kluc6.EnterIndex = 0
        Me.BCheckEditxtatra_kluc6.EnterMoveNextControl = True
        Me.BCheckEditxtatra_kluc6.EnterStop = False
        Me.BCheckEditxtatra_kluc6.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxtatra_kluc6, "BCheckEditxtatra_kluc6")
        Me.BCheckEditxtatra_kluc6.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxtatra_kluc6.Name = "BCheckEditxtatra_kluc6"
        Me.BCheckEditxtatra_kluc6.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxtatra_kluc6.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxtatra_kluc6.Properties.Caption = resources.GetString("BCheckEditxtatra_kluc6.Properties.Caption")
        Me.BCheckEditxtatra_kluc6.StyleController = Me.BLayoutControl1
        '
        'BRadioGroupxtatra_tarcha
        '
        Me.BRadioGroupxtatra_tarcha.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BRadioGroupxtatra_tarcha, "BRadioGroupxtatra_tarcha")
        Me.BRadioGroupxtatra_tarcha.MenuManager = Me.BarManagerEdit
        Me.BRadioGroupxtatra_tarcha.Name = "BRadioGroupxtatra_tarcha"
        Me.BRadioGroupxtatra_tarcha.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupxtatra_tarcha.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupxtatra_tarcha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupxtatra_tarcha.Properties.Columns = 1
        Me.BRadioGroupxtatra_tarcha.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupxtatra_tarcha.Properties.Items"), resources.GetString("BRadioGroupxtatra_tarcha.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupxtatra_tarcha.Properties.Items2"), resources.GetString("BRadioGroupxtatra_tarcha.Properties.Items3"))})
        Me.BRadioGroupxtatra_tarcha.StyleController = Me.BLayoutControl1
        '
        'BCheckEditxtatra_kluc4
        '
        Me.BCheckEditxtatra_kluc4.EnterIndex = 0
        Me.BCheckEditxtatra_kluc4.EnterMoveNextControl = True
        Me.BCheckEditxtatra_kluc4.EnterStop = False
        Me.BCheckEditxtatra_kluc4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxtatra_kluc4, "BCheckEditxtatra_kluc4")
        Me.BCheckEditxtatra_kluc4.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxtatra_kluc4.Name = "BCheckEditxtatra_kluc4"
        Me.BCheckEditxtatra_kluc4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxtatra_kluc4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxtatra_kluc4.Properties.Caption = resources.GetString("BCheckEditxtatra_kluc4.Properties.Caption")
        Me.BCheckEditxtatra_kluc4.StyleController = Me.BLayoutControl1
        '
        'BTextEditxtatra_sprava
        '
        Me.BTextEditxtatra_sprava.EnterIndex = 0
        Me.BTextEditxtatra_sprava.EnterMoveNextControl = True
        Me.BTextEditxtatra_sprava.EnterStop = False
        Me.BTextEditxtatra_sprava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditxtatra_sprava, "BTextEditxtatra_sprava")
        Me.BTextEditxtatra_sprava.Name = "BTextEditxtatra_sprava"
        Me.BTextEditxtatra_sprava.NoUpAndDown = True
        Me.BTextEditxtatra_sprava.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditxtatra_sprava.ReadOnlyKeepNormalColors = True
        Me.BTextEditxtatra_sprava.StyleController = Me.BLayoutControl1
        '
        'BCheckEditxtatra_kluc1
        '
        Me.BCheckEditxtatra_kluc1.EnterIndex = 0
        Me.BCheckEditxtatra_kluc1.EnterMoveNextControl = True
        Me.BCheckEditxtatra_kluc1.EnterStop = False
        Me.BCheckEditxtatra_kluc1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxtatra_kluc1, "BCheckEditxtatra_kluc1")
        Me.BCheckEditxtatra_kluc1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxtatra_kluc1.Name = "BCheckEditxtatra_kluc1"
        Me.BCheckEditxtatra_kluc1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxtatra_kluc1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxtatra_kluc1.Properties.Caption = resources.GetString("BCheckEditxtatra_kluc1.Properties.Caption")
        Me.BCheckEditxtatra_kluc1.StyleController = Me.BLayoutControl1
        '
        'BTextEditxtatra_typ
        '
        Me.BTextEditxtatra_typ.EnterIndex = 0
        Me.BTextEditxtatra_typ.EnterMoveNextControl = True
        Me.BTextEditxtatra_typ.EnterStop = False
        Me.BTextEditxtatra_typ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditxtatra_typ, "BTextEditxtatra_typ")
        Me.BTextEditxtatra_typ.Name = "BTextEditxtatra_typ"
        Me.BTextEditxtatra_typ.NoUpAndDown = True
        Me.BTextEditxtatra_typ.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditxtatra_typ.ReadOnlyKeepNormalColors = True
        Me.BTextEditxtatra_typ.StyleController = Me.BLayoutControl1
        '
        'BTextEditxtatra_titul
        '
        Me.BTextEditxtatra_titul.EnterIndex = 0
        Me.BTextEditxtatra_titul.EnterMoveNextControl = True
        Me.BTextEditxtatra_titul.EnterStop = False
        Me.BTextEditxtatra_titul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditxtatra_titul, "BTextEditxtatra_titul")
        Me.BTextEditxtatra_titul.Name = "BTextEditxtatra_titul"
        Me.BTextEditxtatra_titul.NoUpAndDown = True
        Me.BTextEditxtatra_titul.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditxtatra_titul.ReadOnlyKeepNormalColors = True
        Me.BTextEditxtatra_titul.StyleController = Me.BLayoutControl1
        '
        'BRadioGroup1xslsp_tarcha
        '
        Me.BRadioGroup1xslsp_tarcha.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BRadioGroup1xslsp_tarcha, "BRadioGroup1xslsp_tarcha")
        Me.BRadioGroup1xslsp_tarcha.MenuManager = Me.BarManagerEdit
        Me.BRadioGroup1xslsp_tarcha.Name = "BRadioGroup1xslsp_tarcha"
        Me.BRadioGroup1xslsp_tarcha.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroup1xslsp_tarcha.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroup1xslsp_tarcha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroup1xslsp_tarcha.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1xslsp_tarcha.Properties.Items"), resources.GetString("BRadioGroup1xslsp_tarcha.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroup1xslsp_tarcha.Properties.Items2"), resources.GetString("BRadioGroup1xslsp_tarcha.Properties.Items3"))})
        Me.BRadioGroup1xslsp_tarcha.StyleController = Me.BLayoutControl1
        '
        'BTextEditxtatra_priorita
        '
        Me.BTextEditxtatra_priorita.EnterIndex = 0
        Me.BTextEditxtatra_priorita.EnterMoveNextControl = True
        Me.BTextEditxtatra_priorita.EnterStop = False
        Me.BTextEditxtatra_priorita.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditxtatra_priorita, "BTextEditxtatra_priorita")
        Me.BTextEditxtatra_priorita.Name = "BTextEditxtatra_priorita"
        Me.BTextEditxtatra_priorita.NoUpAndDown = True
        Me.BTextEditxtatra_priorita.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditxtatra_priorita.ReadOnlyKeepNormalColors = True
        Me.BTextEditxtatra_priorita.StyleController = Me.BLayoutControl1
        '
        'BCheckEditxslsp_kurz
        '
        Me.BCheckEditxslsp_kurz.EnterIndex = 0
        Me.BCheckEditxslsp_kurz.EnterMoveNextControl = True
        Me.BCheckEditxslsp_kurz.EnterStop = False
        Me.BCheckEditxslsp_kurz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxslsp_kurz, "BCheckEditxslsp_kurz")
        Me.BCheckEditxslsp_kurz.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxslsp_kurz.Name = "BCheckEditxslsp_kurz"
        Me.BCheckEditxslsp_kurz.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxslsp_kurz.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxslsp_kurz.Properties.Caption = resources.GetString("BCheckEditxslsp_kurz.Properties.Caption")
        Me.BCheckEditxslsp_kurz.StyleController = Me.BLayoutControl1
        '
        'BCheckEditxslsp_urgent
        '
        Me.BCheckEditxslsp_urgent.EnterIndex = 0
        Me.BCheckEditxslsp_urgent.EnterMoveNextControl = True
        Me.BCheckEditxslsp_urgent.EnterStop = False
        Me.BCheckEditxslsp_urgent.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditxslsp_urgent, "BCheckEditxslsp_urgent")
        Me.BCheckEditxslsp_urgent.MenuManager = Me.BarManagerEdit
        Me.BCheckEditxslsp_urgent.Name = "BCheckEditxslsp_urgent"
        Me.BCheckEditxslsp_urgent.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditxslsp_urgent.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditxslsp_urgent.Properties.Caption = resources.GetString("BCheckEditxslsp_urgent.Properties.Caption")
        Me.BCheckEditxslsp_urgent.StyleController = Me.BLayoutControl1
        '
        'BTextEditxslsp_titul
        '
        Me.BTextEditxslsp_titul.EnterIndex = 0
        Me.BTextEditxslsp_titul.EnterMoveNextControl = True
        Me.BTextEditxslsp_titul.EnterStop = False
        Me.BTextEditxslsp_titul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditxslsp_titul, "BTextEditxslsp_titul")
        Me.BTextEditxslsp_titul.Name = "BTextEditxslsp_titul"
        Me.BTextEditxslsp_titul.NoUpAndDown = True
        Me.BTextEditxslsp_titul.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditxslsp_titul.ReadOnlyKeepNormalColors = True
        Me.BTextEditxslsp_titul.StyleController = Me.BLayoutControl1
        '
        'BTextEditxslsp_telef
        '
        Me.BTextEditxslsp_telef.EnterIndex = 0
        Me.BTextEditxslsp_telef.EnterMoveNextControl = True
        Me.BTextEditxslsp_telef.EnterStop = False
        Me.BTextEditxslsp_telef.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditxslsp_telef, "BTextEditxslsp_telef")
        Me.BTextEditxslsp_telef.Name = "BTextEditxslsp_telef"
        Me.BTextEditxslsp_telef.NoUpAndDown = True
        Me.BTextEditxslsp_telef.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditxslsp_telef.ReadOnlyKeepNormalColors = True
        Me.BTextEditxslsp_telef.StyleController = Me.BLayoutControl1
        '
        'BTextEditxslsp_koosoba
        '
        Me.BTextEditxslsp_koosoba.EnterIndex = 0
        Me.BTextEditxslsp_koosoba.EnterMoveNextControl = True
        Me.BTextEditxslsp_koosoba.EnterStop = False
        Me.BTextEditxslsp_koosoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditxslsp_koosoba, "BTextEditxslsp_koosoba")
        Me.BTextEditxslsp_koosoba.Name = "BTextEditxslsp_koosoba"
        Me.BTextEditxslsp_koosoba.NoUpAndDown = True
        Me.BTextEditxslsp_koosoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditxslsp_koosoba.ReadOnlyKeepNormalColors = True
        Me.BTextEditxslsp_koosoba.StyleController = Me.BLayoutControl1
        '
        'BTextEditxslsp_stat
        '
        Me.BTextEditxslsp_stat.EnterIndex = 0
        Me.BTextEditxslsp_stat.EnterMoveNextControl = True
        Me.BTextEditxslsp_stat.EnterStop = False
        Me.BTextEditxslsp_stat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditxslsp_stat, "BTextEditxslsp_stat")
        Me.BTextEditxslsp_stat.Name = "BTextEditxslsp_stat"
        Me.BTextEditxslsp_stat.NoUpAndDown = True
        Me.BTextEditxslsp_stat.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditxslsp_stat.ReadOnlyKeepNormalColors = True
        Me.BTextEditxslsp_stat.StyleController = Me.BLayoutControl1
        '
        'BTextEditSLSP_meno
        '
        Me.BTextEditSLSP_meno.EnterIndex = 0
        Me.BTextEditSLSP_meno.EnterMoveNextControl = True
        Me.BTextEditSLSP_meno.EnterStop = False
        Me.BTextEditSLSP_meno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSLSP_meno, "BTextEditSLSP_meno")
        Me.BTextEditSLSP_meno.Name = "BTextEditSLSP_meno"
        Me.BTextEditSLSP_meno.NoUpAndDown = True
        Me.BTextEditSLSP_meno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSLSP_meno.ReadOnlyKeepNormalColors = True
        Me.BTextEditSLSP_meno.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoMena
        '
        Me.BLookUpEditXnoMena.DajLenPrezeranie = False
        Me.BLookUpEditXnoMena.DetailMember = Nothing
        Me.BLookUpEditXnoMena.EditValueObject = Nothing
        Me.BLookUpEditXnoMena.EnterIndex = 0
        Me.BLookUpEditXnoMena.EnterMoveNextControl = True
        Me.BLookUpEditXnoMena.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoMena.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMena, "BLookUpEditXnoMena")
        Me.BLookUpEditXnoMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMena.Name = "BLookUpEditXnoMena"
        Me.BLookUpEditXnoMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMena.NoUpAndDown = True
        Me.BLookUpEditXnoMena.ParentObject = Nothing
        Me.BLookUpEditXnoMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoMena.Properties.NullText = resources.GetString("BLookUpEditXnoMena.Properties.NullText")
        Me.BLookUpEditXnoMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMena.VypniEditTlacitka = True
        Me.BLookUpEditXnoMena.VypniGridTlacitko = False
        Me.BLookUpEditXnoMena.VypniNovy = False
        Me.BLookUpEditXnoMena.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcKodBanky
        '
        Me.BLookUpEditXpcKodBanky.DajLenPrezeranie = False
        Me.BLookUpEditXpcKodBanky.EditValueObject = Nothing
        Me.BLookUpEditXpcKodBanky.EnterIndex = 0
        Me.BLookUpEditXpcKodBanky.EnterMoveNextControl = True
        Me.BLookUpEditXpcKodBanky.EnterStop = False
        Me.BLookUpEditXpcKodBanky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKodBanky, "BLookUpEditXpcKodBanky")
        Me.BLookUpEditXpcKodBanky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcKodBanky.Name = "BLookUpEditXpcKodBanky"
        Me.BLookUpEditXpcKodBanky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKodBanky.NoUpAndDown = True
        Me.BLookUpEditXpcKodBanky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcKodBanky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcKodBanky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcKodBanky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKodBanky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKodBanky.Properties.NullText = resources.GetString("BLookUpEditXpcKodBanky.Properties.NullText")
        Me.BLookUpEditXpcKodBanky.Properties.ReadOnly = True
        Me.BLookUpEditXpcKodBanky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKodBanky.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BTextEditIdHB
        '
        resources.ApplyResources(Me.BTextEditIdHB, "BTextEditIdHB")
        Me.BTextEditIdHB.EnterIndex = 0
        Me.BTextEditIdHB.EnterMoveNextControl = True
        Me.BTextEditIdHB.EnterStop = False
        Me.BTextEditIdHB.HodnotaAutomatickyPamatat = False
        Me.BTextEditIdHB.Name = "BTextEditIdHB"
        Me.BTextEditIdHB.NoUpAndDown = True
        Me.BTextEditIdHB.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditIdHB.ReadOnlyKeepNormalColors = True
        Me.BTextEditIdHB.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(690, 346)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup3.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup3.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem9})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(690, 84)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcKodBanky
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(465, 30)
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditIdHB
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(177, 30)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(50, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(177, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(507, 30)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(25, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditXnoMena
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(465, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(26, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 84)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup0900
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(690, 262)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup0900, Me.LayoutControlGroup1100})
        '
        'LayoutControlGroup1100
        '
        resources.ApplyResources(Me.LayoutControlGroup1100, "LayoutControlGroup1100")
        Me.LayoutControlGroup1100.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem14, Me.LayoutControlItem13, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.LayoutControlItem19, Me.EmptySpaceItem2, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.LayoutControlGroup2, Me.EmptySpaceItem6})
        Me.LayoutControlGroup1100.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1100.Name = "LayoutControlGroup1100"
        Me.LayoutControlGroup1100.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1100.Size = New System.Drawing.Size(682, 232)
        Me.LayoutControlGroup1100.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditxtatra_priorita
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BTextEditxtatra_typ
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditxtatra_titul
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(198, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditxtatra_sprava
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(341, 30)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BRadioGroupxtatra_tarcha
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(341, 76)
        Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(198, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(143, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(198, 30)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(143, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(198, 60)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(143, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem25, Me.LayoutControlItem20, Me.LayoutControlItem18, Me.LayoutControlItem23, Me.LayoutControlItem21, Me.LayoutControlItem24})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(341, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(341, 232)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditxtatra_kluc1
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(335, 29)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BCheckEditxtatra_kluc2
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(335, 29)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BCheckEditxtatra_kluc3
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(335, 29)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BCheckEditxtatra_kluc4
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 87)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(335, 29)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BCheckEditxtatra_kluc5
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 116)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(335, 29)
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem23.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckEditxtatra_kluc6
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 145)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(335, 29)
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.BCheckEditxtatra_kluc7
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 174)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(335, 34)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 196)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(341, 36)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup0900
        '
        resources.ApplyResources(Me.LayoutControlGroup0900, "LayoutControlGroup0900")
        Me.LayoutControlGroup0900.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem3, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.EmptySpaceItem1})
        Me.LayoutControlGroup0900.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup0900.Name = "LayoutControlGroup0900"
        Me.LayoutControlGroup0900.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup0900.Size = New System.Drawing.Size(682, 232)
        Me.LayoutControlGroup0900.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditSLSP_meno
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditxslsp_stat
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(185, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditxslsp_koosoba
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(185, 30)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(155, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditxslsp_telef
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditxslsp_titul
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(340, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(96, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditxslsp_kurz
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(340, 121)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(342, 29)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEditxslsp_urgent
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(340, 92)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(342, 29)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BRadioGroup1xslsp_tarcha
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(340, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(342, 92)
        Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(96, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(682, 82)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEditxtatra_kluc2
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.Location = New System.Drawing.Point(341, 136)
        Me.LayoutControlItem22.Name = "LayoutControlItem21"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(341, 29)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'EditParZahHB
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditParZahHB"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditxtatra_kluc5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditxtatra_kluc2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditxtatra_kluc3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditxtatra_kluc7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditxtatra_kluc6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupxtatra_tarcha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditxtatra_kluc4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditxtatra_sprava.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditxtatra_kluc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditxtatra_typ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditxtatra_titul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroup1xslsp_tarcha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditxtatra_priorita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditxslsp_kurz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditxslsp_urgent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditxslsp_titul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditxslsp_telef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditxslsp_koosoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditxslsp_stat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSLSP_meno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcKodBanky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditIdHB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup0900, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditIdHB As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcKodBanky As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMena As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditSLSP_meno As Fw.Win.bTextEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup0900 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditxslsp_stat As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditxslsp_koosoba As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditxslsp_telef As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditxslsp_titul As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditxslsp_urgent As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditxslsp_kurz As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroup1xslsp_tarcha As Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup1100 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditxtatra_kluc5 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditxtatra_kluc2 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditxtatra_kluc3 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditxtatra_kluc7 As Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditxtatra_kluc6 As Fw.Win.bCheckEdit
    Friend WithEvents BRadioGroupxtatra_tarcha As Fw.Win.bRadioGroup
    Friend WithEvents BCheckEditxtatra_kluc4 As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditxtatra_sprava As Fw.Win.bTextEdit
    Friend WithEvents BCheckEditxtatra_kluc1 As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditxtatra_typ As Fw.Win.bTextEdit
    Friend WithEvents BTextEditxtatra_titul As Fw.Win.bTextEdit
    Friend WithEvents BTextEditxtatra_priorita As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
End Class
