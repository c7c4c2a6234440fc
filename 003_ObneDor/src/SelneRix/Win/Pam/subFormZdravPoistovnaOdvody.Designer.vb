Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class subFormZdravPoistovnaOdvody
    Inherits ObneDor.Fw.Win.bPanelData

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(subFormZdravPoistovnaOdvody))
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditOdvodyDividendy = New ObneDor.Fw.Win.bCalcEdit()
        Me.BButtonEditOznamenia = New ObneDor.Fw.Win.bButtonEdit()
        Me.BButtonEditVykazy = New ObneDor.Fw.Win.bButtonEdit()
        Me.BCalcEditOdvodyZamestnavatelZPS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdvodyZamestnanecZPS = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdvodyZamestnavatel = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditOdvodyZamestnanec = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMaxVymeriavaciZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMinVymeriavaciZaklad = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVykazy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOznamenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditOdvodyDividendy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditOznamenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditVykazy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdvodyZamestnavatelZPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdvodyZamestnanecZPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdvodyZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdvodyZamestnanec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMaxVymeriavaciZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMinVymeriavaciZaklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVykazy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOznamenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdvodyDividendy)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditOznamenia)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditVykazy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdvodyZamestnavatelZPS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdvodyZamestnanecZPS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdvodyZamestnavatel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdvodyZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMaxVymeriavaciZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMinVymeriavaciZaklad)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditOdvodyDividendy
        '
        Me.BCalcEditOdvodyDividendy.EnterIndex = 0
        Me.BCalcEditOdvodyDividendy.EnterStop = False
        Me.BCalcEditOdvodyDividendy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdvodyDividendy, "BCalcEditOdvodyDividendy")
        Me.BCalcEditOdvodyDividendy.Name = "BCalcEditOdvodyDividendy"
        Me.BCalcEditOdvodyDividendy.NemenitDisabledColor = False
        Me.BCalcEditOdvodyDividendy.NezobrazovatKalkulacku = True
        Me.BCalcEditOdvodyDividendy.NezobrazovatNulu = False
        Me.BCalcEditOdvodyDividendy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdvodyDividendy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdvodyDividendy.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdvodyDividendy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BButtonEditOznamenia
        '
        Me.BButtonEditOznamenia.EnterIndex = 0
        Me.BButtonEditOznamenia.EnterStop = False
        Me.BButtonEditOznamenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditOznamenia, "BButtonEditOznamenia")
        Me.BButtonEditOznamenia.Name = "BButtonEditOznamenia"
        Me.BButtonEditOznamenia.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions1, "EditorButtonImageOptions1")
        resources.ApplyResources(EditorButtonImageOptions2, "EditorButtonImageOptions2")
        Me.BButtonEditOznamenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditOznamenia.Properties.Buttons1"), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons5"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BButtonEditOznamenia.Properties.Buttons6"), resources.GetObject("BButtonEditOznamenia.Properties.Buttons7"), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditOznamenia.Properties.Buttons11"), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons15"), Boolean), EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, resources.GetString("BButtonEditOznamenia.Properties.Buttons16"), resources.GetObject("BButtonEditOznamenia.Properties.Buttons17"), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditOznamenia.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditOznamenia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.BButtonEditOznamenia.StyleController = Me.BLayoutControl1
        '
        'BButtonEditVykazy
        '
        Me.BButtonEditVykazy.EnterIndex = 0
        Me.BButtonEditVykazy.EnterStop = False
        Me.BButtonEditVykazy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditVykazy, "BButtonEditVykazy")
        Me.BButtonEditVykazy.Name = "BButtonEditVykazy"
        Me.BButtonEditVykazy.NoUpAndDown = True
        resources.ApplyResources(EditorButtonImageOptions3, "EditorButtonImageOptions3")
        resources.ApplyResources(EditorButtonImageOptions4, "EditorButtonImageOptions4")
        Me.BButtonEditVykazy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVykazy.Properties.Buttons1"), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons2"), Integer), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons3"), Boolean), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons4"), Boolean), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons5"), Boolean), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BButtonEditVykazy.Properties.Buttons6"), resources.GetObject("BButtonEditVykazy.Properties.Buttons7"), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons10"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BButtonEditVykazy.Properties.Buttons11"), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons12"), Integer), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons13"), Boolean), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons14"), Boolean), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons15"), Boolean), EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, resources.GetString("BButtonEditVykazy.Properties.Buttons16"), resources.GetObject("BButtonEditVykazy.Properties.Buttons17"), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons18"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BButtonEditVykazy.Properties.Buttons19"), DevExpress.Utils.ToolTipAnchor))})
        Me.BButtonEditVykazy.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.BButtonEditVykazy.StyleController = Me.BLayoutControl1
        '
        'BCalcEditOdvodyZamestnavatelZPS
        '
        Me.BCalcEditOdvodyZamestnavatelZPS.EnterIndex = 0
        Me.BCalcEditOdvodyZamestnavatelZPS.EnterMoveNextControl = True
        Me.BCalcEditOdvodyZamestnavatelZPS.EnterStop = False
        Me.BCalcEditOdvodyZamestnavatelZPS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdvodyZamestnavatelZPS, "BCalcEditOdvodyZamestnavatelZPS")
        Me.BCalcEditOdvodyZamestnavatelZPS.Name = "BCalcEditOdvodyZamestnavatelZPS"
        Me.BCalcEditOdvodyZamestnavatelZPS.NemenitDisabledColor = False
        Me.BCalcEditOdvodyZamestnavatelZPS.NezobrazovatKalkulacku = True
        Me.BCalcEditOdvodyZamestnavatelZPS.NezobrazovatNulu = False
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdvodyZamestnavatelZPS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.Mask.EditMask = resources.GetString("BCalcEditOdvodyZamestnavatelZPS.Properties.Mask.EditMask")
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.Precision = 2
        Me.BCalcEditOdvodyZamestnavatelZPS.Properties.ReadOnly = True
        Me.BCalcEditOdvodyZamestnavatelZPS.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdvodyZamestnavatelZPS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdvodyZamestnanecZPS
        '
        Me.BCalcEditOdvodyZamestnanecZPS.EnterIndex = 0
        Me.BCalcEditOdvodyZamestnanecZPS.EnterMoveNextControl = True
        Me.BCalcEditOdvodyZamestnanecZPS.EnterStop = False
        Me.BCalcEditOdvodyZamestnanecZPS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdvodyZamestnanecZPS, "BCalcEditOdvodyZamestnanecZPS")
        Me.BCalcEditOdvodyZamestnanecZPS.Name = "BCalcEditOdvodyZamestnanecZPS"
        Me.BCalcEditOdvodyZamestnanecZPS.NemenitDisabledColor = False
        Me.BCalcEditOdvodyZamestnanecZPS.NezobrazovatKalkulacku = True
        Me.BCalcEditOdvodyZamestnanecZPS.NezobrazovatNulu = False
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdvodyZamestnanecZPS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.Mask.EditMask = resources.GetString("BCalcEditOdvodyZamestnanecZPS.Properties.Mask.EditMask")
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.Precision = 2
        Me.BCalcEditOdvodyZamestnanecZPS.Properties.ReadOnly = True
        Me.BCalcEditOdvodyZamestnanecZPS.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdvodyZamestnanecZPS.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdvodyZamestnavatel
        '
        Me.BCalcEditOdvodyZamestnavatel.EnterIndex = 0
        Me.BCalcEditOdvodyZamestnavatel.EnterMoveNextControl = True
        Me.BCalcEditOdvodyZamestnavatel.EnterStop = False
        Me.BCalcEditOdvodyZamestnavatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdvodyZamestnavatel, "BCalcEditOdvodyZamestnavatel")
        Me.BCalcEditOdvodyZamestnavatel.Name = "BCalcEditOdvodyZamestnavatel"
        Me.BCalcEditOdvodyZamestnavatel.NemenitDisabledColor = False
        Me.BCalcEditOdvodyZamestnavatel.NezobrazovatKalkulacku = True
        Me.BCalcEditOdvodyZamestnavatel.NezobrazovatNulu = False
        Me.BCalcEditOdvodyZamestnavatel.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditOdvodyZamestnavatel.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditOdvodyZamestnavatel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdvodyZamestnavatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdvodyZamestnavatel.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdvodyZamestnavatel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdvodyZamestnavatel.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdvodyZamestnavatel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdvodyZamestnavatel.Properties.Mask.EditMask = resources.GetString("BCalcEditOdvodyZamestnavatel.Properties.Mask.EditMask")
        Me.BCalcEditOdvodyZamestnavatel.Properties.Precision = 2
        Me.BCalcEditOdvodyZamestnavatel.Properties.ReadOnly = True
        Me.BCalcEditOdvodyZamestnavatel.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdvodyZamestnavatel.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdvodyZamestnanec
        '
        Me.BCalcEditOdvodyZamestnanec.EnterIndex = 0
        Me.BCalcEditOdvodyZamestnanec.EnterMoveNextControl = True
        Me.BCalcEditOdvodyZamestnanec.EnterStop = False
        Me.BCalcEditOdvodyZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdvodyZamestnanec, "BCalcEditOdvodyZamestnanec")
        Me.BCalcEditOdvodyZamestnanec.Name = "BCalcEditOdvodyZamestnanec"
        Me.BCalcEditOdvodyZamestnanec.NemenitDisabledColor = False
        Me.BCalcEditOdvodyZamestnanec.NezobrazovatKalkulacku = True
        Me.BCalcEditOdvodyZamestnanec.NezobrazovatNulu = False
        Me.BCalcEditOdvodyZamestnanec.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditOdvodyZamestnanec.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditOdvodyZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdvodyZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdvodyZamestnanec.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdvodyZamestnanec.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdvodyZamestnanec.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditOdvodyZamestnanec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditOdvodyZamestnanec.Properties.Mask.EditMask = resources.GetString("BCalcEditOdvodyZamestnanec.Properties.Mask.EditMask")
        Me.BCalcEditOdvodyZamestnanec.Properties.Precision = 2
        Me.BCalcEditOdvodyZamestnanec.Properties.ReadOnly = True
        Me.BCalcEditOdvodyZamestnanec.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdvodyZamestnanec.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMaxVymeriavaciZaklad
        '
        Me.BCalcEditMaxVymeriavaciZaklad.EnterIndex = 0
        Me.BCalcEditMaxVymeriavaciZaklad.EnterMoveNextControl = True
        Me.BCalcEditMaxVymeriavaciZaklad.EnterStop = False
        Me.BCalcEditMaxVymeriavaciZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxVymeriavaciZaklad, "BCalcEditMaxVymeriavaciZaklad")
        Me.BCalcEditMaxVymeriavaciZaklad.Name = "BCalcEditMaxVymeriavaciZaklad"
        Me.BCalcEditMaxVymeriavaciZaklad.NemenitDisabledColor = False
        Me.BCalcEditMaxVymeriavaciZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxVymeriavaciZaklad.NezobrazovatNulu = False
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMaxVymeriavaciZaklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.Mask.EditMask = resources.GetString("BCalcEditMaxVymeriavaciZaklad.Properties.Mask.EditMask")
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.Precision = 2
        Me.BCalcEditMaxVymeriavaciZaklad.Properties.ReadOnly = True
        Me.BCalcEditMaxVymeriavaciZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxVymeriavaciZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMinVymeriavaciZaklad
        '
        Me.BCalcEditMinVymeriavaciZaklad.EnterIndex = 0
        Me.BCalcEditMinVymeriavaciZaklad.EnterMoveNextControl = True
        Me.BCalcEditMinVymeriavaciZaklad.EnterStop = False
        Me.BCalcEditMinVymeriavaciZaklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMinVymeriavaciZaklad, "BCalcEditMinVymeriavaciZaklad")
        Me.BCalcEditMinVymeriavaciZaklad.Name = "BCalcEditMinVymeriavaciZaklad"
        Me.BCalcEditMinVymeriavaciZaklad.NemenitDisabledColor = False
        Me.BCalcEditMinVymeriavaciZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditMinVymeriavaciZaklad.NezobrazovatNulu = False
        Me.BCalcEditMinVymeriavaciZaklad.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BCalcEditMinVymeriavaciZaklad.Properties.Appearance.Options.UseBackColor = True
        Me.BCalcEditMinVymeriavaciZaklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMinVymeriavaciZaklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMinVymeriavaciZaklad.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMinVymeriavaciZaklad.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMinVymeriavaciZaklad.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMinVymeriavaciZaklad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMinVymeriavaciZaklad.Properties.Mask.EditMask = resources.GetString("BCalcEditMinVymeriavaciZaklad.Properties.Mask.EditMask")
        Me.BCalcEditMinVymeriavaciZaklad.Properties.Precision = 2
        Me.BCalcEditMinVymeriavaciZaklad.Properties.ReadOnly = True
        Me.BCalcEditMinVymeriavaciZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditMinVymeriavaciZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlGroup2, Me.LayoutControlItemVykazy, Me.LayoutControlItemOznamenia})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(571, 207)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditMinVymeriavaciZaklad
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(285, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditMaxVymeriavaciZaklad
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(285, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem14, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(571, 117)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditOdvodyZamestnanec
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCalcEditOdvodyZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(283, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCalcEditOdvodyZamestnanecZPS
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem10.TextToControlDistance = 5
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditOdvodyZamestnavatelZPS
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(283, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(282, 30)
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCalcEditOdvodyDividendy
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(283, 30)
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(136, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(283, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(282, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVykazy
        '
        Me.LayoutControlItemVykazy.Control = Me.BButtonEditVykazy
        resources.ApplyResources(Me.LayoutControlItemVykazy, "LayoutControlItemVykazy")
        Me.LayoutControlItemVykazy.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItemVykazy.Name = "LayoutControlItemVykazy"
        Me.LayoutControlItemVykazy.Size = New System.Drawing.Size(571, 30)
        Me.LayoutControlItemVykazy.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItemOznamenia
        '
        Me.LayoutControlItemOznamenia.Control = Me.BButtonEditOznamenia
        resources.ApplyResources(Me.LayoutControlItemOznamenia, "LayoutControlItemOznamenia")
        Me.LayoutControlItemOznamenia.Location = New System.Drawing.Point(0, 177)
        Me.LayoutControlItemOznamenia.Name = "LayoutControlItemOznamenia"
        Me.LayoutControlItemOznamenia.Size = New System.Drawing.Size(571, 30)
        Me.LayoutControlItemOznamenia.TextSize = New System.Drawing.Size(136, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCalcEditMinVymeriavaciZaklad
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditMaxVymeriavaciZaklad
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(284, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(286, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditOdvodyZamestnanec
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCalcEditOdvodyZamestnavatel
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem2"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCalcEditOdvodyZamestnanecZPS
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem9.Name = "LayoutControlItem3"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(184, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCalcEditOdvodyZamestnavatelZPS
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(281, 30)
        Me.LayoutControlItem11.Name = "LayoutControlItem4"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(199, 13)
        Me.LayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BButtonEditVykazy
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItem13.Name = "LayoutControlItem7"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(570, 32)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(117, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BButtonEditOznamenia
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 147)
        Me.LayoutControlItem15.Name = "LayoutControlItem8"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(570, 45)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(117, 13)
        '
        'subFormZdravPoistovnaOdvody
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "subFormZdravPoistovnaOdvody"
        resources.ApplyResources(Me, "$this")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditOdvodyDividendy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditOznamenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditVykazy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdvodyZamestnavatelZPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdvodyZamestnanecZPS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdvodyZamestnavatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdvodyZamestnanec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMaxVymeriavaciZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMinVymeriavaciZaklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVykazy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOznamenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditMinVymeriavaciZaklad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditMaxVymeriavaciZaklad As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOdvodyZamestnanec As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOdvodyZamestnavatel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOdvodyZamestnanecZPS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOdvodyZamestnavatelZPS As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditVykazy As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemVykazy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BButtonEditOznamenia As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItemOznamenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditOdvodyDividendy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
