Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditVykonovaNorma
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVykonovaNorma))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditPopis = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditNormoSadzbaOptDavka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNormoSadzbaDavka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditJednotkovyCas = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetRezov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPripravnyCas = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditObsluha = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditUroven = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoTrieda = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditPoradoveCislo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNormoSadzba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditSadzba = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditFinal = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditNormoMin = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditKusyZaHod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoOperacia = New ObneDor.Fw.Win.bSearchLookUpEditLinq()
        Me.BCalcEditNormoMinDavka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditNormoMinOptDavka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemSadzba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPoradoveCislo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTrieda = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layUroven = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layObsluha = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTBC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemTBC = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layPocetRezov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItemTAC = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layTAC = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNormoSadzba = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNormoSadzbaDavka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layNormoMinDavka = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layNormoMinDavka1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoSadzbaOptDavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoSadzbaDavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditJednotkovyCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetRezov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPripravnyCas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObsluha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditUroven.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTrieda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNormoSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSadzba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditFinal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditKusyZaHod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoOperacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoMinDavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditNormoMinOptDavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSadzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTrieda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layUroven, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layObsluha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPocetRezov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItemTAC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTAC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNormoSadzba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNormoSadzbaDavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNormoMinDavka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNormoMinDavka1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 321)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(486, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(2, Short)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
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
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoSadzbaOptDavka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoSadzbaDavka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditJednotkovyCas)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetRezov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPripravnyCas)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObsluha)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUroven)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoTrieda)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradoveCislo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNormoSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFinal)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoMin)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditKusyZaHod)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoOperacia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoMinDavka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNormoMinOptDavka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemSadzba, Me.LayoutControlItem4})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(667, 198, 437, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(486, 297)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BMemoEditPopis
        '
        Me.BMemoEditPopis.Location = New System.Drawing.Point(121, 248)
        Me.BMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.Size = New System.Drawing.Size(353, 37)
        Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
        Me.BMemoEditPopis.TabIndex = 22
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(367, 156)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(107, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 21
        '
        'BCalcEditNormoSadzbaOptDavka
        '
        Me.BCalcEditNormoSadzbaOptDavka.EnterIndex = 0
        Me.BCalcEditNormoSadzbaOptDavka.EnterStop = False
        Me.BCalcEditNormoSadzbaOptDavka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoSadzbaOptDavka.Location = New System.Drawing.Point(367, 214)
        Me.BCalcEditNormoSadzbaOptDavka.Name = "BCalcEditNormoSadzbaOptDavka"
        Me.BCalcEditNormoSadzbaOptDavka.NemenitDisabledColor = False
        Me.BCalcEditNormoSadzbaOptDavka.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoSadzbaOptDavka.NezobrazovatNulu = False
        Me.BCalcEditNormoSadzbaOptDavka.Properties.Appearance.Options.UseTextOptions = True
        Me.BCalcEditNormoSadzbaOptDavka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BCalcEditNormoSadzbaOptDavka.Properties.DisplayFormat.FormatString = "n3"
        Me.BCalcEditNormoSadzbaOptDavka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoSadzbaOptDavka.Properties.EditFormat.FormatString = "n3"
        Me.BCalcEditNormoSadzbaOptDavka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoSadzbaOptDavka.Properties.ReadOnly = True
        Me.BCalcEditNormoSadzbaOptDavka.Size = New System.Drawing.Size(107, 20)
        Me.BCalcEditNormoSadzbaOptDavka.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoSadzbaOptDavka.TabIndex = 20
        Me.BCalcEditNormoSadzbaOptDavka.TabStop = False
        Me.BCalcEditNormoSadzbaOptDavka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNormoSadzbaDavka
        '
        Me.BCalcEditNormoSadzbaDavka.EnterIndex = 0
        Me.BCalcEditNormoSadzbaDavka.EnterStop = False
        Me.BCalcEditNormoSadzbaDavka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoSadzbaDavka.Location = New System.Drawing.Point(121, 214)
        Me.BCalcEditNormoSadzbaDavka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoSadzbaDavka.Name = "BCalcEditNormoSadzbaDavka"
        Me.BCalcEditNormoSadzbaDavka.NemenitDisabledColor = False
        Me.BCalcEditNormoSadzbaDavka.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoSadzbaDavka.NezobrazovatNulu = False
        Me.BCalcEditNormoSadzbaDavka.Properties.Appearance.Options.UseTextOptions = True
        Me.BCalcEditNormoSadzbaDavka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BCalcEditNormoSadzbaDavka.Properties.DisplayFormat.FormatString = "n3"
        Me.BCalcEditNormoSadzbaDavka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoSadzbaDavka.Properties.EditFormat.FormatString = "n3"
        Me.BCalcEditNormoSadzbaDavka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoSadzbaDavka.Properties.ReadOnly = True
        Me.BCalcEditNormoSadzbaDavka.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditNormoSadzbaDavka.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoSadzbaDavka.TabIndex = 19
        Me.BCalcEditNormoSadzbaDavka.TabStop = False
        Me.BCalcEditNormoSadzbaDavka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditJednotkovyCas
        '
        Me.BCalcEditJednotkovyCas.EnterIndex = 0
        Me.BCalcEditJednotkovyCas.EnterStop = False
        Me.BCalcEditJednotkovyCas.HodnotaAutomatickyPamatat = False
        Me.BCalcEditJednotkovyCas.Location = New System.Drawing.Point(367, 108)
        Me.BCalcEditJednotkovyCas.MenuManager = Me.BarManagerEdit
        Me.BCalcEditJednotkovyCas.Name = "BCalcEditJednotkovyCas"
        Me.BCalcEditJednotkovyCas.NemenitDisabledColor = False
        Me.BCalcEditJednotkovyCas.NezobrazovatKalkulacku = True
        Me.BCalcEditJednotkovyCas.NezobrazovatNulu = False
        Me.BCalcEditJednotkovyCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis], "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditJednotkovyCas.Size = New System.Drawing.Size(82, 20)
        Me.BCalcEditJednotkovyCas.StyleController = Me.BLayoutControl1
        Me.BCalcEditJednotkovyCas.TabIndex = 17
        Me.BCalcEditJednotkovyCas.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetRezov
        '
        Me.BCalcEditPocetRezov.EnterIndex = 0
        Me.BCalcEditPocetRezov.EnterStop = False
        Me.BCalcEditPocetRezov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetRezov.Location = New System.Drawing.Point(367, 84)
        Me.BCalcEditPocetRezov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetRezov.Name = "BCalcEditPocetRezov"
        Me.BCalcEditPocetRezov.NemenitDisabledColor = False
        Me.BCalcEditPocetRezov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetRezov.NezobrazovatNulu = False
        Me.BCalcEditPocetRezov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis], "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditPocetRezov.Size = New System.Drawing.Size(107, 20)
        Me.BCalcEditPocetRezov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetRezov.TabIndex = 16
        Me.BCalcEditPocetRezov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPripravnyCas
        '
        Me.BCalcEditPripravnyCas.EnterIndex = 0
        Me.BCalcEditPripravnyCas.EnterStop = False
        Me.BCalcEditPripravnyCas.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPripravnyCas.Location = New System.Drawing.Point(121, 108)
        Me.BCalcEditPripravnyCas.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPripravnyCas.Name = "BCalcEditPripravnyCas"
        Me.BCalcEditPripravnyCas.NemenitDisabledColor = False
        Me.BCalcEditPripravnyCas.NezobrazovatKalkulacku = True
        Me.BCalcEditPripravnyCas.NezobrazovatNulu = False
        Me.BCalcEditPripravnyCas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis], "", -1, True, False, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditPripravnyCas.Size = New System.Drawing.Size(98, 20)
        Me.BCalcEditPripravnyCas.StyleController = Me.BLayoutControl1
        Me.BCalcEditPripravnyCas.TabIndex = 15
        Me.BCalcEditPripravnyCas.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditObsluha
        '
        Me.BLookUpEditObsluha.DajLenPrezeranie = False
        Me.BLookUpEditObsluha.DetailMember = Nothing
        Me.BLookUpEditObsluha.EditValueObject = Nothing
        Me.BLookUpEditObsluha.EnterIndex = 0
        Me.BLookUpEditObsluha.EnterStop = False
        Me.BLookUpEditObsluha.Funkcie = Nothing
        Me.BLookUpEditObsluha.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditObsluha.Location = New System.Drawing.Point(121, 84)
        Me.BLookUpEditObsluha.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditObsluha.Name = "BLookUpEditObsluha"
        Me.BLookUpEditObsluha.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObsluha.NoUpAndDown = True
        Me.BLookUpEditObsluha.ParentObject = Nothing
        Me.BLookUpEditObsluha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis])})
        Me.BLookUpEditObsluha.Size = New System.Drawing.Size(123, 20)
        Me.BLookUpEditObsluha.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObsluha.TabIndex = 14
        Me.BLookUpEditObsluha.VypniEditTlacitka = False
        Me.BLookUpEditObsluha.VypniGridTlacitko = False
        Me.BLookUpEditObsluha.VypniNovy = False
        Me.BLookUpEditObsluha.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditUroven
        '
        Me.BLookUpEditUroven.DajLenPrezeranie = False
        Me.BLookUpEditUroven.DetailMember = Nothing
        Me.BLookUpEditUroven.EditValueObject = Nothing
        Me.BLookUpEditUroven.EnterIndex = 0
        Me.BLookUpEditUroven.EnterStop = False
        Me.BLookUpEditUroven.Funkcie = Nothing
        Me.BLookUpEditUroven.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditUroven.Location = New System.Drawing.Point(367, 60)
        Me.BLookUpEditUroven.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUroven.Name = "BLookUpEditUroven"
        Me.BLookUpEditUroven.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUroven.NoUpAndDown = True
        Me.BLookUpEditUroven.ParentObject = Nothing
        Me.BLookUpEditUroven.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis])})
        Me.BLookUpEditUroven.Size = New System.Drawing.Size(107, 20)
        Me.BLookUpEditUroven.StyleController = Me.BLayoutControl1
        Me.BLookUpEditUroven.TabIndex = 13
        Me.BLookUpEditUroven.VypniEditTlacitka = False
        Me.BLookUpEditUroven.VypniGridTlacitko = False
        Me.BLookUpEditUroven.VypniNovy = False
        Me.BLookUpEditUroven.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoTrieda
        '
        Me.BLookUpEditXnoTrieda.DajLenPrezeranie = False
        Me.BLookUpEditXnoTrieda.DetailMember = Nothing
        Me.BLookUpEditXnoTrieda.EditValueObject = Nothing
        Me.BLookUpEditXnoTrieda.EnterIndex = 0
        Me.BLookUpEditXnoTrieda.EnterStop = False
        Me.BLookUpEditXnoTrieda.Funkcie = Nothing
        Me.BLookUpEditXnoTrieda.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTrieda.Location = New System.Drawing.Point(121, 60)
        Me.BLookUpEditXnoTrieda.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTrieda.Name = "BLookUpEditXnoTrieda"
        Me.BLookUpEditXnoTrieda.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTrieda.NoUpAndDown = True
        Me.BLookUpEditXnoTrieda.ParentObject = Nothing
        Me.BLookUpEditXnoTrieda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis])})
        Me.BLookUpEditXnoTrieda.Size = New System.Drawing.Size(123, 20)
        Me.BLookUpEditXnoTrieda.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoTrieda.TabIndex = 12
        Me.BLookUpEditXnoTrieda.VypniEditTlacitka = False
        Me.BLookUpEditXnoTrieda.VypniGridTlacitko = False
        Me.BLookUpEditXnoTrieda.VypniNovy = False
        Me.BLookUpEditXnoTrieda.VypniTriBodkyTlacitka = False
        '
        'BCalcEditPoradoveCislo
        '
        Me.BCalcEditPoradoveCislo.EnterIndex = 0
        Me.BCalcEditPoradoveCislo.EnterStop = False
        Me.BCalcEditPoradoveCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoradoveCislo.Location = New System.Drawing.Point(121, 12)
        Me.BCalcEditPoradoveCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoradoveCislo.Name = "BCalcEditPoradoveCislo"
        Me.BCalcEditPoradoveCislo.NemenitDisabledColor = False
        Me.BCalcEditPoradoveCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradoveCislo.NezobrazovatNulu = False
        Me.BCalcEditPoradoveCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis])})
        Me.BCalcEditPoradoveCislo.Size = New System.Drawing.Size(62, 20)
        Me.BCalcEditPoradoveCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradoveCislo.TabIndex = 11
        Me.BCalcEditPoradoveCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNormoSadzba
        '
        Me.BTextEditNormoSadzba.EnterIndex = 0
        Me.BTextEditNormoSadzba.EnterStop = False
        Me.BTextEditNormoSadzba.HodnotaAutomatickyPamatat = False
        Me.BTextEditNormoSadzba.Location = New System.Drawing.Point(121, 156)
        Me.BTextEditNormoSadzba.MenuManager = Me.BarManagerEdit
        Me.BTextEditNormoSadzba.Name = "BTextEditNormoSadzba"
        Me.BTextEditNormoSadzba.NemenitDisabledColor = False
        Me.BTextEditNormoSadzba.NezobrazovatKalkulacku = True
        Me.BTextEditNormoSadzba.NezobrazovatNulu = False
        Me.BTextEditNormoSadzba.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditNormoSadzba.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditNormoSadzba.Properties.DisplayFormat.FormatString = "n3"
        Me.BTextEditNormoSadzba.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNormoSadzba.Properties.EditFormat.FormatString = "n3"
        Me.BTextEditNormoSadzba.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditNormoSadzba.Properties.ReadOnly = True
        Me.BTextEditNormoSadzba.Size = New System.Drawing.Size(123, 20)
        Me.BTextEditNormoSadzba.StyleController = Me.BLayoutControl1
        Me.BTextEditNormoSadzba.TabIndex = 10
        Me.BTextEditNormoSadzba.TabStop = False
        Me.BTextEditNormoSadzba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditSadzba
        '
        Me.BTextEditSadzba.EnterIndex = 0
        Me.BTextEditSadzba.EnterStop = False
        Me.BTextEditSadzba.HodnotaAutomatickyPamatat = False
        Me.BTextEditSadzba.Location = New System.Drawing.Point(424, 156)
        Me.BTextEditSadzba.MenuManager = Me.BarManagerEdit
        Me.BTextEditSadzba.Name = "BTextEditSadzba"
        Me.BTextEditSadzba.NemenitDisabledColor = False
        Me.BTextEditSadzba.NezobrazovatKalkulacku = True
        Me.BTextEditSadzba.NezobrazovatNulu = False
        Me.BTextEditSadzba.Properties.Appearance.Options.UseTextOptions = True
        Me.BTextEditSadzba.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BTextEditSadzba.Properties.DisplayFormat.FormatString = "n2"
        Me.BTextEditSadzba.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSadzba.Properties.EditFormat.FormatString = "n2"
        Me.BTextEditSadzba.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditSadzba.Properties.ReadOnly = True
        Me.BTextEditSadzba.Size = New System.Drawing.Size(50, 20)
        Me.BTextEditSadzba.StyleController = Me.BLayoutControl1
        Me.BTextEditSadzba.TabIndex = 9
        Me.BTextEditSadzba.TabStop = False
        Me.BTextEditSadzba.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditFinal
        '
        Me.BCheckEditFinal.EnterIndex = 0
        Me.BCheckEditFinal.EnterStop = False
        Me.BCheckEditFinal.HodnotaAutomatickyPamatat = False
        Me.BCheckEditFinal.Location = New System.Drawing.Point(261, 190)
        Me.BCheckEditFinal.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFinal.Name = "BCheckEditFinal"
        Me.BCheckEditFinal.Properties.Caption = "Finálna"
        Me.BCheckEditFinal.Size = New System.Drawing.Size(104, 20)
        Me.BCheckEditFinal.StyleController = Me.BLayoutControl1
        Me.BCheckEditFinal.TabIndex = 7
        '
        'BCalcEditNormoMin
        '
        Me.BCalcEditNormoMin.EnterIndex = 0
        Me.BCalcEditNormoMin.EnterStop = False
        Me.BCalcEditNormoMin.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoMin.Location = New System.Drawing.Point(121, 132)
        Me.BCalcEditNormoMin.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNormoMin.Name = "BCalcEditNormoMin"
        Me.BCalcEditNormoMin.NemenitDisabledColor = False
        Me.BCalcEditNormoMin.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoMin.NezobrazovatNulu = False
        Me.BCalcEditNormoMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis], "", -1, True, False, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditNormoMin.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditNormoMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMin.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditNormoMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMin.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditNormoMin.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoMin.TabIndex = 6
        Me.BCalcEditNormoMin.ZobrazovatNulyZaDesCiarkou = True
        '
        'BCalcEditKusyZaHod
        '
        Me.BCalcEditKusyZaHod.EnterIndex = 0
        Me.BCalcEditKusyZaHod.EnterStop = False
        Me.BCalcEditKusyZaHod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditKusyZaHod.Location = New System.Drawing.Point(367, 132)
        Me.BCalcEditKusyZaHod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKusyZaHod.Name = "BCalcEditKusyZaHod"
        Me.BCalcEditKusyZaHod.NemenitDisabledColor = False
        Me.BCalcEditKusyZaHod.NezobrazovatKalkulacku = True
        Me.BCalcEditKusyZaHod.NezobrazovatNulu = False
        Me.BCalcEditKusyZaHod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis], "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditKusyZaHod.Properties.DisplayFormat.FormatString = "n3"
        Me.BCalcEditKusyZaHod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKusyZaHod.Properties.EditFormat.FormatString = "n3"
        Me.BCalcEditKusyZaHod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditKusyZaHod.Size = New System.Drawing.Size(107, 20)
        Me.BCalcEditKusyZaHod.StyleController = Me.BLayoutControl1
        Me.BCalcEditKusyZaHod.TabIndex = 5
        Me.BCalcEditKusyZaHod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoOperacia
        '
        Me.BLookUpEditXnoOperacia.CriteriaIgnorovat = False
        Me.BLookUpEditXnoOperacia.DajLenPrezeranie = False
        Me.BLookUpEditXnoOperacia.DetailMember = Nothing
        Me.BLookUpEditXnoOperacia.EditValueObject = Nothing
        Me.BLookUpEditXnoOperacia.EnterIndex = 0
        Me.BLookUpEditXnoOperacia.EnterMoveNextControl = True
        Me.BLookUpEditXnoOperacia.EnterStop = False
        Me.BLookUpEditXnoOperacia.Funkcie = Nothing
        Me.BLookUpEditXnoOperacia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoOperacia.LinqIFSource = Nothing
        Me.BLookUpEditXnoOperacia.Location = New System.Drawing.Point(121, 36)
        Me.BLookUpEditXnoOperacia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoOperacia.Name = "BLookUpEditXnoOperacia"
        Me.BLookUpEditXnoOperacia.NoUpAndDown = True
        Me.BLookUpEditXnoOperacia.OknoZVonka = False
        Me.BLookUpEditXnoOperacia.ParentObject = Nothing
        Me.BLookUpEditXnoOperacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Ellipsis])})
        Me.BLookUpEditXnoOperacia.Properties.NullText = "-"
        Me.BLookUpEditXnoOperacia.Size = New System.Drawing.Size(353, 20)
        Me.BLookUpEditXnoOperacia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoOperacia.TabIndex = 4
        Me.BLookUpEditXnoOperacia.View = Nothing
        Me.BLookUpEditXnoOperacia.VypniEditTlacitka = False
        Me.BLookUpEditXnoOperacia.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXnoOperacia.ZapniPictureButtons = False
        '
        'BCalcEditNormoMinDavka
        '
        Me.BCalcEditNormoMinDavka.EnterIndex = 0
        Me.BCalcEditNormoMinDavka.EnterStop = False
        Me.BCalcEditNormoMinDavka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoMinDavka.Location = New System.Drawing.Point(121, 190)
        Me.BCalcEditNormoMinDavka.Name = "BCalcEditNormoMinDavka"
        Me.BCalcEditNormoMinDavka.NemenitDisabledColor = False
        Me.BCalcEditNormoMinDavka.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoMinDavka.NezobrazovatNulu = False
        Me.BCalcEditNormoMinDavka.Properties.Appearance.Options.UseTextOptions = True
        Me.BCalcEditNormoMinDavka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BCalcEditNormoMinDavka.Properties.DisplayFormat.FormatString = "n3"
        Me.BCalcEditNormoMinDavka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMinDavka.Properties.EditFormat.FormatString = "n3"
        Me.BCalcEditNormoMinDavka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMinDavka.Properties.ReadOnly = True
        Me.BCalcEditNormoMinDavka.Size = New System.Drawing.Size(123, 20)
        Me.BCalcEditNormoMinDavka.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoMinDavka.TabIndex = 19
        Me.BCalcEditNormoMinDavka.TabStop = False
        Me.BCalcEditNormoMinDavka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNormoMinOptDavka
        '
        Me.BCalcEditNormoMinOptDavka.EnterIndex = 0
        Me.BCalcEditNormoMinOptDavka.EnterStop = False
        Me.BCalcEditNormoMinOptDavka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditNormoMinOptDavka.Location = New System.Drawing.Point(367, 190)
        Me.BCalcEditNormoMinOptDavka.Name = "BCalcEditNormoMinOptDavka"
        Me.BCalcEditNormoMinOptDavka.NemenitDisabledColor = False
        Me.BCalcEditNormoMinOptDavka.NezobrazovatKalkulacku = True
        Me.BCalcEditNormoMinOptDavka.NezobrazovatNulu = False
        Me.BCalcEditNormoMinOptDavka.Properties.Appearance.Options.UseTextOptions = True
        Me.BCalcEditNormoMinOptDavka.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BCalcEditNormoMinOptDavka.Properties.DisplayFormat.FormatString = "n3"
        Me.BCalcEditNormoMinOptDavka.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMinOptDavka.Properties.EditFormat.FormatString = "n3"
        Me.BCalcEditNormoMinOptDavka.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditNormoMinOptDavka.Properties.ReadOnly = True
        Me.BCalcEditNormoMinOptDavka.Size = New System.Drawing.Size(107, 20)
        Me.BCalcEditNormoMinOptDavka.StyleController = Me.BLayoutControl1
        Me.BCalcEditNormoMinOptDavka.TabIndex = 19
        Me.BCalcEditNormoMinOptDavka.TabStop = False
        Me.BCalcEditNormoMinOptDavka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemSadzba
        '
        Me.BLayoutControlItemSadzba.Control = Me.BTextEditSadzba
        Me.BLayoutControlItemSadzba.Location = New System.Drawing.Point(303, 144)
        Me.BLayoutControlItemSadzba.Name = "BLayoutControlItemSadzba"
        Me.BLayoutControlItemSadzba.Size = New System.Drawing.Size(163, 24)
        Me.BLayoutControlItemSadzba.Text = "Sadzba"
        Me.BLayoutControlItemSadzba.TextSize = New System.Drawing.Size(98, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCheckEditFinal
        Me.LayoutControlItem4.Location = New System.Drawing.Point(249, 178)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(108, 48)
        Me.LayoutControlItem4.Text = "Finálna"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem2, Me.BLayoutControlItemPoradoveCislo, Me.layTrieda, Me.layUroven, Me.layObsluha, Me.layTBC, Me.SimpleLabelItemTBC, Me.layPocetRezov, Me.SimpleLabelItemTAC, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.layTAC, Me.BLayoutControlItemNormoSadzba, Me.layNormoSadzbaDavka, Me.EmptySpaceItem6, Me.layNormoMinDavka, Me.layNormoMinDavka1, Me.BLayoutControlItem1, Me.BLayoutControlItemNazov, Me.EmptySpaceItem5, Me.BLayoutControlItemPopis})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(486, 297)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoOperacia
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(466, 24)
        Me.LayoutControlItem1.Text = "Operácia"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(104, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(466, 10)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(236, 48)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 120)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(175, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(291, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPoradoveCislo
        '
        Me.BLayoutControlItemPoradoveCislo.Control = Me.BCalcEditPoradoveCislo
        Me.BLayoutControlItemPoradoveCislo.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemPoradoveCislo.Name = "BLayoutControlItemPoradoveCislo"
        Me.BLayoutControlItemPoradoveCislo.Size = New System.Drawing.Size(175, 24)
        Me.BLayoutControlItemPoradoveCislo.Text = "Poradové číslo"
        Me.BLayoutControlItemPoradoveCislo.TextSize = New System.Drawing.Size(104, 13)
        '
        'layTrieda
        '
        Me.layTrieda.Control = Me.BLookUpEditXnoTrieda
        Me.layTrieda.Location = New System.Drawing.Point(0, 48)
        Me.layTrieda.Name = "layTrieda"
        Me.layTrieda.Size = New System.Drawing.Size(236, 24)
        Me.layTrieda.Text = "Trieda/sadzba"
        Me.layTrieda.TextSize = New System.Drawing.Size(104, 13)
        '
        'layUroven
        '
        Me.layUroven.Control = Me.BLookUpEditUroven
        Me.layUroven.Location = New System.Drawing.Point(246, 48)
        Me.layUroven.Name = "layUroven"
        Me.layUroven.Size = New System.Drawing.Size(220, 24)
        Me.layUroven.Text = "Úroveň normy"
        Me.layUroven.TextSize = New System.Drawing.Size(104, 13)
        '
        'layObsluha
        '
        Me.layObsluha.Control = Me.BLookUpEditObsluha
        Me.layObsluha.Location = New System.Drawing.Point(0, 72)
        Me.layObsluha.Name = "layObsluha"
        Me.layObsluha.Size = New System.Drawing.Size(236, 24)
        Me.layObsluha.Text = "Koeficient obsluhy"
        Me.layObsluha.TextSize = New System.Drawing.Size(104, 13)
        '
        'layTBC
        '
        Me.layTBC.Control = Me.BCalcEditPripravnyCas
        Me.layTBC.Location = New System.Drawing.Point(0, 96)
        Me.layTBC.Name = "layTBC"
        Me.layTBC.Size = New System.Drawing.Size(211, 24)
        Me.layTBC.Text = "Prípravný čas TBC"
        Me.layTBC.TextSize = New System.Drawing.Size(104, 13)
        '
        'SimpleLabelItemTBC
        '
        Me.SimpleLabelItemTBC.AllowHotTrack = False
        Me.SimpleLabelItemTBC.Location = New System.Drawing.Point(211, 96)
        Me.SimpleLabelItemTBC.MaxSize = New System.Drawing.Size(25, 0)
        Me.SimpleLabelItemTBC.MinSize = New System.Drawing.Size(25, 17)
        Me.SimpleLabelItemTBC.Name = "SimpleLabelItemTBC"
        Me.SimpleLabelItemTBC.Size = New System.Drawing.Size(25, 24)
        Me.SimpleLabelItemTBC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItemTBC.Text = "min."
        Me.SimpleLabelItemTBC.TextSize = New System.Drawing.Size(104, 13)
        '
        'layPocetRezov
        '
        Me.layPocetRezov.Control = Me.BCalcEditPocetRezov
        Me.layPocetRezov.Location = New System.Drawing.Point(246, 72)
        Me.layPocetRezov.Name = "layPocetRezov"
        Me.layPocetRezov.Size = New System.Drawing.Size(220, 24)
        Me.layPocetRezov.Text = "Počet rezov"
        Me.layPocetRezov.TextSize = New System.Drawing.Size(104, 13)
        '
        'SimpleLabelItemTAC
        '
        Me.SimpleLabelItemTAC.AllowHotTrack = False
        Me.SimpleLabelItemTAC.CustomizationFormText = "min."
        Me.SimpleLabelItemTAC.Location = New System.Drawing.Point(441, 96)
        Me.SimpleLabelItemTAC.MaxSize = New System.Drawing.Size(25, 0)
        Me.SimpleLabelItemTAC.MinSize = New System.Drawing.Size(25, 17)
        Me.SimpleLabelItemTAC.Name = "SimpleLabelItemTAC"
        Me.SimpleLabelItemTAC.Size = New System.Drawing.Size(25, 24)
        Me.SimpleLabelItemTAC.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SimpleLabelItemTAC.Text = "min."
        Me.SimpleLabelItemTAC.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusyZaHod
        Me.LayoutControlItem2.Location = New System.Drawing.Point(246, 120)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(220, 24)
        Me.LayoutControlItem2.Text = "Kusy za hodinu"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(104, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditNormoMin
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(236, 24)
        Me.LayoutControlItem3.Text = "Normo minúty"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(104, 13)
        '
        'layTAC
        '
        Me.layTAC.Control = Me.BCalcEditJednotkovyCas
        Me.layTAC.Location = New System.Drawing.Point(246, 96)
        Me.layTAC.Name = "layTAC"
        Me.layTAC.Size = New System.Drawing.Size(195, 24)
        Me.layTAC.Text = "Jednotkový čas TAC"
        Me.layTAC.TextSize = New System.Drawing.Size(104, 13)
        '
        'BLayoutControlItemNormoSadzba
        '
        Me.BLayoutControlItemNormoSadzba.Control = Me.BTextEditNormoSadzba
        Me.BLayoutControlItemNormoSadzba.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItemNormoSadzba.Name = "BLayoutControlItemNormoSadzba"
        Me.BLayoutControlItemNormoSadzba.Size = New System.Drawing.Size(236, 24)
        Me.BLayoutControlItemNormoSadzba.Text = "Normo sadzba/ks"
        Me.BLayoutControlItemNormoSadzba.TextSize = New System.Drawing.Size(104, 13)
        '
        'layNormoSadzbaDavka
        '
        Me.layNormoSadzbaDavka.Control = Me.BCalcEditNormoSadzbaDavka
        Me.layNormoSadzbaDavka.Location = New System.Drawing.Point(0, 202)
        Me.layNormoSadzbaDavka.Name = "layNormoSadzbaDavka"
        Me.layNormoSadzbaDavka.Size = New System.Drawing.Size(236, 24)
        Me.layNormoSadzbaDavka.Text = "Normo sadzba/dávka "
        Me.layNormoSadzbaDavka.TextSize = New System.Drawing.Size(104, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(236, 178)
        Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(10, 48)
        Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'layNormoMinDavka
        '
        Me.layNormoMinDavka.Control = Me.BCalcEditNormoMinDavka
        Me.layNormoMinDavka.CustomizationFormText = "Normo sadzba/dávka "
        Me.layNormoMinDavka.Location = New System.Drawing.Point(0, 178)
        Me.layNormoMinDavka.Name = "layNormoMinDavka"
        Me.layNormoMinDavka.Size = New System.Drawing.Size(236, 24)
        Me.layNormoMinDavka.Text = "Normo minúty/dávka "
        Me.layNormoMinDavka.TextSize = New System.Drawing.Size(104, 13)
        '
        'layNormoMinDavka1
        '
        Me.layNormoMinDavka1.Control = Me.BCalcEditNormoMinOptDavka
        Me.layNormoMinDavka1.CustomizationFormText = "Normo sadzba/dávka "
        Me.layNormoMinDavka1.Location = New System.Drawing.Point(246, 178)
        Me.layNormoMinDavka1.Name = "layNormoMinDavka1"
        Me.layNormoMinDavka1.Size = New System.Drawing.Size(220, 24)
        Me.layNormoMinDavka1.Text = "N.minúty/opt.dávka "
        Me.layNormoMinDavka1.TextSize = New System.Drawing.Size(104, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditNormoSadzbaOptDavka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(246, 202)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(220, 24)
        Me.BLayoutControlItem1.Text = "N.sadzba/opt.dávka "
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(104, 13)
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(246, 144)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(220, 24)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(104, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 226)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(466, 10)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemPopis
        '
        Me.BLayoutControlItemPopis.Control = Me.BMemoEditPopis
        Me.BLayoutControlItemPopis.Location = New System.Drawing.Point(0, 236)
        Me.BLayoutControlItemPopis.Name = "BLayoutControlItemPopis"
        Me.BLayoutControlItemPopis.Size = New System.Drawing.Size(466, 41)
        Me.BLayoutControlItemPopis.Text = "Popis"
        Me.BLayoutControlItemPopis.TextSize = New System.Drawing.Size(104, 13)
        '
        'EditVykonovaNorma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(486, 365)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditVykonovaNorma"
        Me.Text = "Výkonová norma"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoSadzbaOptDavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoSadzbaDavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditJednotkovyCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetRezov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPripravnyCas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObsluha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditUroven.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTrieda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradoveCislo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNormoSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSadzba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditFinal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditKusyZaHod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoOperacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoMinDavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditNormoMinOptDavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSadzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPoradoveCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTrieda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layUroven, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layObsluha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPocetRezov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItemTAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNormoSadzba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNormoSadzbaDavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNormoMinDavka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNormoMinDavka1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLookUpEditXnoOperacia As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditKusyZaHod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNormoMin As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditFinal As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNormoSadzba As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditSadzba As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemSadzba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemNormoSadzba As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPoradoveCislo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemPoradoveCislo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoTrieda As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents layTrieda As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditUroven As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents layUroven As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditObsluha As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents layObsluha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPripravnyCas As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layTBC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItemTBC As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItemTAC As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCalcEditPocetRezov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layPocetRezov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditJednotkovyCas As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layTAC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditNormoSadzbaDavka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layNormoSadzbaDavka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditNormoMinDavka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layNormoMinDavka As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditNormoSadzbaOptDavka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNormoMinOptDavka As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layNormoMinDavka1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditPopis As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItemPopis As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
