Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPracovnaFunkcia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracovnaFunkcia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditNadcas = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNedela = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditSobota = New ObneDor.Fw.Win.bCheckEdit()
        Me.BEnumGridLookUpEditKetegoria = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BTextEditNazovFunkcie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditKodFunkcie = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCSobota = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNedela = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LCNadcas = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditPocitatPremiu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLCGenerovatPremiu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpcOdchylka = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLCOdchylka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditCiastkaPremie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLCCiastka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLCGroupPritomnostnaPremia = New ObneDor.Fw.Win.bLayoutControlGroup()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditNadcas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNedela.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSobota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditKetegoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazovFunkcie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKodFunkcie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCSobota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNedela, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCNadcas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPocitatPremiu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCGenerovatPremiu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcOdchylka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCOdchylka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCiastkaPremie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCCiastka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLCGroupPritomnostnaPremia, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.ForeColor"), System.Drawing.Color)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastkaPremie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcOdchylka)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPocitatPremiu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNadcas)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNedela)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSobota)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditKetegoria)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovFunkcie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKodFunkcie)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditNadcas
        '
        Me.BCheckEditNadcas.EnterIndex = 0
        Me.BCheckEditNadcas.EnterStop = False
        Me.BCheckEditNadcas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNadcas, "BCheckEditNadcas")
        Me.BCheckEditNadcas.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNadcas.Name = "BCheckEditNadcas"
        Me.BCheckEditNadcas.Properties.Caption = resources.GetString("BCheckEditNadcas.Properties.Caption")
        Me.BCheckEditNadcas.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNedela
        '
        Me.BCheckEditNedela.EnterIndex = 0
        Me.BCheckEditNedela.EnterStop = False
        Me.BCheckEditNedela.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNedela, "BCheckEditNedela")
        Me.BCheckEditNedela.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNedela.Name = "BCheckEditNedela"
        Me.BCheckEditNedela.Properties.Caption = resources.GetString("BCheckEditNedela.Properties.Caption")
        Me.BCheckEditNedela.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSobota
        '
        Me.BCheckEditSobota.EnterIndex = 0
        Me.BCheckEditSobota.EnterStop = False
        Me.BCheckEditSobota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSobota, "BCheckEditSobota")
        Me.BCheckEditSobota.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSobota.Name = "BCheckEditSobota"
        Me.BCheckEditSobota.Properties.Caption = resources.GetString("BCheckEditSobota.Properties.Caption")
        Me.BCheckEditSobota.StyleController = Me.BLayoutControl1
        '
        'BEnumGridLookUpEditKetegoria
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditKetegoria, "BEnumGridLookUpEditKetegoria")
        Me.BEnumGridLookUpEditKetegoria.EnterIndex = 0
        Me.BEnumGridLookUpEditKetegoria.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditKetegoria.EnterStop = False
        Me.BEnumGridLookUpEditKetegoria.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditKetegoria.MenuManager = Me.BarManagerEdit
        Me.BEnumGridLookUpEditKetegoria.Name = "BEnumGridLookUpEditKetegoria"
        Me.BEnumGridLookUpEditKetegoria.NoUpAndDown = True
        Me.BEnumGridLookUpEditKetegoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditKetegoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditKetegoria.Properties.NullText = resources.GetString("BEnumGridLookUpEditKetegoria.Properties.NullText")
        Me.BEnumGridLookUpEditKetegoria.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazovFunkcie
        '
        Me.BTextEditNazovFunkcie.EnterIndex = 0
        Me.BTextEditNazovFunkcie.EnterMoveNextControl = True
        Me.BTextEditNazovFunkcie.EnterStop = False
        Me.BTextEditNazovFunkcie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazovFunkcie, "BTextEditNazovFunkcie")
        Me.BTextEditNazovFunkcie.Name = "BTextEditNazovFunkcie"
        Me.BTextEditNazovFunkcie.NoUpAndDown = True
        Me.BTextEditNazovFunkcie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazovFunkcie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazovFunkcie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazovFunkcie.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazovFunkcie.StyleController = Me.BLayoutControl1
        '
        'BTextEditKodFunkcie
        '
        Me.BTextEditKodFunkcie.EnterIndex = 0
        Me.BTextEditKodFunkcie.EnterMoveNextControl = True
        Me.BTextEditKodFunkcie.EnterStop = False
        Me.BTextEditKodFunkcie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKodFunkcie, "BTextEditKodFunkcie")
        Me.BTextEditKodFunkcie.Name = "BTextEditKodFunkcie"
        Me.BTextEditKodFunkcie.NoUpAndDown = True
        Me.BTextEditKodFunkcie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditKodFunkcie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditKodFunkcie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKodFunkcie.ReadOnlyKeepNormalColors = True
        Me.BTextEditKodFunkcie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LCSobota, Me.LCNedela, Me.LCNadcas, Me.BLCGroupPritomnostnaPremia})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(527, 264)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditKodFunkcie
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(527, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazovFunkcie
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(527, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BEnumGridLookUpEditKetegoria
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(527, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(113, 13)
        '
        'LCSobota
        '
        Me.LCSobota.Control = Me.BCheckEditSobota
        Me.LCSobota.Location = New System.Drawing.Point(0, 90)
        Me.LCSobota.Name = "LCSobota"
        Me.LCSobota.Size = New System.Drawing.Size(527, 29)
        Me.LCSobota.TextSize = New System.Drawing.Size(0, 0)
        Me.LCSobota.TextVisible = False
        '
        'LCNedela
        '
        Me.LCNedela.Control = Me.BCheckEditNedela
        Me.LCNedela.Location = New System.Drawing.Point(0, 119)
        Me.LCNedela.Name = "LCNedela"
        Me.LCNedela.Size = New System.Drawing.Size(527, 29)
        Me.LCNedela.TextSize = New System.Drawing.Size(0, 0)
        Me.LCNedela.TextVisible = False
        '
        'LCNadcas
        '
        Me.LCNadcas.Control = Me.BCheckEditNadcas
        Me.LCNadcas.Location = New System.Drawing.Point(0, 148)
        Me.LCNadcas.Name = "LCNadcas"
        Me.LCNadcas.Size = New System.Drawing.Size(527, 29)
        Me.LCNadcas.TextSize = New System.Drawing.Size(0, 0)
        Me.LCNadcas.TextVisible = False
        '
        'BCheckEditPocitatPremiu
        '
        Me.BCheckEditPocitatPremiu.EnterIndex = 0
        Me.BCheckEditPocitatPremiu.EnterStop = False
        Me.BCheckEditPocitatPremiu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPocitatPremiu, "BCheckEditPocitatPremiu")
        Me.BCheckEditPocitatPremiu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPocitatPremiu.Name = "BCheckEditPocitatPremiu"
        Me.BCheckEditPocitatPremiu.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditPocitatPremiu.StyleController = Me.BLayoutControl1
        '
        'BLCGenerovatPremiu
        '
        Me.BLCGenerovatPremiu.Control = Me.BCheckEditPocitatPremiu
        Me.BLCGenerovatPremiu.Location = New System.Drawing.Point(0, 0)
        Me.BLCGenerovatPremiu.Name = "BLCGenerovatPremiu"
        Me.BLCGenerovatPremiu.Size = New System.Drawing.Size(260, 30)
        Me.BLCGenerovatPremiu.TextSize = New System.Drawing.Size(0, 0)
        Me.BLCGenerovatPremiu.TextVisible = False
        '
        'BLookUpEditXpcOdchylka
        '
        Me.BLookUpEditXpcOdchylka.DajLenPrezeranie = False
        Me.BLookUpEditXpcOdchylka.EditValueObject = Nothing
        Me.BLookUpEditXpcOdchylka.EnterIndex = 0
        Me.BLookUpEditXpcOdchylka.EnterStop = False
        Me.BLookUpEditXpcOdchylka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcOdchylka, "BLookUpEditXpcOdchylka")
        Me.BLookUpEditXpcOdchylka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcOdchylka.Name = "BLookUpEditXpcOdchylka"
        Me.BLookUpEditXpcOdchylka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcOdchylka.NoUpAndDown = True
        Me.BLookUpEditXpcOdchylka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpc1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcOdchylka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcOdchylka.VypniTriBodkyTlacitka = False
        '
        'BLCOdchylka
        '
        Me.BLCOdchylka.Control = Me.BLookUpEditXpcOdchylka
        Me.BLCOdchylka.Location = New System.Drawing.Point(0, 30)
        Me.BLCOdchylka.Name = "BLCOdchylka"
        Me.BLCOdchylka.Size = New System.Drawing.Size(521, 33)
        resources.ApplyResources(Me.BLCOdchylka, "BLCOdchylka")
        Me.BLCOdchylka.TextSize = New System.Drawing.Size(113, 13)
        '
        'BCalcEditCiastkaPremie
        '
        Me.BCalcEditCiastkaPremie.EnterIndex = 0
        Me.BCalcEditCiastkaPremie.EnterStop = False
        Me.BCalcEditCiastkaPremie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCiastkaPremie, "BCalcEditCiastkaPremie")
        Me.BCalcEditCiastkaPremie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastkaPremie.Name = "BCalcEditCiastkaPremie"
        Me.BCalcEditCiastkaPremie.NemenitDisabledColor = False
        Me.BCalcEditCiastkaPremie.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastkaPremie.NezobrazovatNulu = False
        Me.BCalcEditCiastkaPremie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCiastkaPremie.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastkaPremie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLCCiastka
        '
        Me.BLCCiastka.Control = Me.BCalcEditCiastkaPremie
        Me.BLCCiastka.Location = New System.Drawing.Point(260, 0)
        Me.BLCCiastka.Name = "BLCCiastka"
        Me.BLCCiastka.Size = New System.Drawing.Size(261, 30)
        resources.ApplyResources(Me.BLCCiastka, "BLCCiastka")
        Me.BLCCiastka.TextSize = New System.Drawing.Size(113, 13)
        '
        'BLCGroupPritomnostnaPremia
        '
        Me.BLCGroupPritomnostnaPremia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLCGenerovatPremiu, Me.BLCCiastka, Me.BLCOdchylka})
        Me.BLCGroupPritomnostnaPremia.Location = New System.Drawing.Point(0, 177)
        Me.BLCGroupPritomnostnaPremia.Name = "BLCGroupPritomnostnaPremia"
        Me.BLCGroupPritomnostnaPremia.OptionsItemText.TextToControlDistance = 5
        Me.BLCGroupPritomnostnaPremia.Size = New System.Drawing.Size(527, 87)
        resources.ApplyResources(Me.BLCGroupPritomnostnaPremia, "BLCGroupPritomnostnaPremia")
        '
        'EditPracovnaFunkcia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPracovnaFunkcia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditNadcas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNedela.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSobota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditKetegoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazovFunkcie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKodFunkcie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCSobota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNedela, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCNadcas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPocitatPremiu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCGenerovatPremiu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcOdchylka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCOdchylka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCiastkaPremie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCCiastka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLCGroupPritomnostnaPremia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazovFunkcie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditKodFunkcie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditKetegoria As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNadcas As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditNedela As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSobota As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LCSobota As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCNedela As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LCNadcas As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPocitatPremiu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLCGenerovatPremiu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCiastkaPremie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLookUpEditXpcOdchylka As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLCGroupPritomnostnaPremia As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLCCiastka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCOdchylka As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
