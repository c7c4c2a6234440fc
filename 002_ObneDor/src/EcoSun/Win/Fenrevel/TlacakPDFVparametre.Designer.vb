Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPDFVparametre
    Inherits ObneDor.EcoSun.Win.TlacakBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakPDFVparametre))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZjednotitKopie = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditNetlacKomponenty = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxCoTlacPriAltKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.SeparatorControl2 = New DevExpress.XtraEditors.SeparatorControl()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.BTextEditKoncovka = New ObneDor.Fw.Win.bTextEdit()
        Me.BGridLookUpEditPostfix = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CheckEditTalcObrazKarty = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTriedVzostupne = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacEANPoloziek = New DevExpress.XtraEditors.CheckEdit()
        Me.BImageComboBoxEditTriedPoloziek = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.CheckEditnetlacPoznPolozky = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditNeSpodTextDokl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditNeVrchTextDokl = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditTlacCisloTov = New DevExpress.XtraEditors.CheckEdit()
        Me.BImageComboBoxSposobTlacPoVyst = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxCoTlacPriKlavese = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSpinEditPocKopii = New ObneDor.Fw.Win.bSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTlacitEANPoloziek = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditKoncovka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditPostfix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTalcObrazKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacEANPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditnetlacPoznPolozky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNeSpodTextDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNeVrchTextDokl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTlacCisloTov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxSposobTlacPoVyst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacitEANPoloziek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZjednotitKopie)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNetlacKomponenty)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriAltKlavese)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl2)
        Me.BLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKoncovka)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditPostfix)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTalcObrazKarty)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTriedVzostupne)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacEANPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTriedPoloziek)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditnetlacPoznPolozky)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditNeSpodTextDokl)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditNeVrchTextDokl)
        Me.BLayoutControl1.Controls.Add(Me.CheckEditTlacCisloTov)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxSposobTlacPoVyst)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxCoTlacPriKlavese)
        Me.BLayoutControl1.Controls.Add(Me.BSpinEditPocKopii)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(808, 224, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCheckEditZjednotitKopie
        '
        resources.ApplyResources(Me.BCheckEditZjednotitKopie, "BCheckEditZjednotitKopie")
        Me.BCheckEditZjednotitKopie.EnterIndex = 0
        Me.BCheckEditZjednotitKopie.EnterStop = False
        Me.BCheckEditZjednotitKopie.HodnotaAutomatickyPamatat = True
        Me.BCheckEditZjednotitKopie.Name = "BCheckEditZjednotitKopie"
        Me.BCheckEditZjednotitKopie.Properties.Caption = resources.GetString("BCheckEditZjednotitKopie.Properties.Caption")
        Me.BCheckEditZjednotitKopie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNetlacKomponenty
        '
        Me.BCheckEditNetlacKomponenty.EnterIndex = 0
        Me.BCheckEditNetlacKomponenty.EnterStop = False
        Me.BCheckEditNetlacKomponenty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNetlacKomponenty, "BCheckEditNetlacKomponenty")
        Me.BCheckEditNetlacKomponenty.Name = "BCheckEditNetlacKomponenty"
        Me.BCheckEditNetlacKomponenty.Properties.Caption = resources.GetString("BCheckEditNetlacKomponenty.Properties.Caption")
        Me.BCheckEditNetlacKomponenty.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxCoTlacPriAltKlavese
        '
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterIndex = 0
        Me.BImageComboBoxCoTlacPriAltKlavese.EnterStop = False
        Me.BImageComboBoxCoTlacPriAltKlavese.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxCoTlacPriAltKlavese, "BImageComboBoxCoTlacPriAltKlavese")
        Me.BImageComboBoxCoTlacPriAltKlavese.Name = "BImageComboBoxCoTlacPriAltKlavese"
        Me.BImageComboBoxCoTlacPriAltKlavese.NoUpAndDown = True
        Me.BImageComboBoxCoTlacPriAltKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxCoTlacPriAltKlavese.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxCoTlacPriAltKlavese.StyleController = Me.BLayoutControl1
        '
        'SeparatorControl2
        '
        resources.ApplyResources(Me.SeparatorControl2, "SeparatorControl2")
        Me.SeparatorControl2.Name = "SeparatorControl2"
        '
        'SeparatorControl1
        '
        resources.ApplyResources(Me.SeparatorControl1, "SeparatorControl1")
        Me.SeparatorControl1.Name = "SeparatorControl1"
        '
        'BTextEditKoncovka
        '
        Me.BTextEditKoncovka.EnterIndex = 0
        Me.BTextEditKoncovka.EnterStop = False
        Me.BTextEditKoncovka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKoncovka, "BTextEditKoncovka")
        Me.BTextEditKoncovka.Name = "BTextEditKoncovka"
        Me.BTextEditKoncovka.NoUpAndDown = True
        Me.BTextEditKoncovka.ReadOnlyKeepNormalColors = True
        Me.BTextEditKoncovka.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditPostfix
        '
        Me.BGridLookUpEditPostfix.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditPostfix, "BGridLookUpEditPostfix")
        Me.BGridLookUpEditPostfix.EditValueObject = Nothing
        Me.BGridLookUpEditPostfix.EnterIndex = 0
        Me.BGridLookUpEditPostfix.EnterMoveNextControl = True
        Me.BGridLookUpEditPostfix.EnterStop = False
        Me.BGridLookUpEditPostfix.Funkcie = Nothing
        Me.BGridLookUpEditPostfix.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditPostfix.Name = "BGridLookUpEditPostfix"
        Me.BGridLookUpEditPostfix.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditPostfix.NoUpAndDown = False
        Me.BGridLookUpEditPostfix.ParentObject = Nothing
        Me.BGridLookUpEditPostfix.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditPostfix.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditPostfix.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditPostfix.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditPostfix.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditPostfix.Properties.ImmediatePopup = True
        Me.BGridLookUpEditPostfix.Properties.NullText = resources.GetString("BGridLookUpEditPostfix.Properties.NullText")
        Me.BGridLookUpEditPostfix.Properties.PopupView = Me.GridView6
        Me.BGridLookUpEditPostfix.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditPostfix.VypniEditTlacitka = True
        Me.BGridLookUpEditPostfix.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditPostfix.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'CheckEditTalcObrazKarty
        '
        resources.ApplyResources(Me.CheckEditTalcObrazKarty, "CheckEditTalcObrazKarty")
        Me.CheckEditTalcObrazKarty.Name = "CheckEditTalcObrazKarty"
        Me.CheckEditTalcObrazKarty.Properties.Caption = resources.GetString("CheckEditTalcObrazKarty.Properties.Caption")
        Me.CheckEditTalcObrazKarty.StyleController = Me.BLayoutControl1
        '
        'CheckEditTriedVzostupne
        '
        resources.ApplyResources(Me.CheckEditTriedVzostupne, "CheckEditTriedVzostupne")
        Me.CheckEditTriedVzostupne.Name = "CheckEditTriedVzostupne"
        Me.CheckEditTriedVzostupne.Properties.Caption = resources.GetString("CheckEditTriedVzostupne.Properties.Caption")
        Me.CheckEditTriedVzostupne.StyleController = Me.BLayoutControl1
        '
        'CheckEditTlacEANPoloziek
        '
        resources.ApplyResources(Me.CheckEditTlacEANPoloziek, "CheckEditTlacEANPoloziek")
        Me.CheckEditTlacEANPoloziek.Name = "CheckEditTlacEANPoloziek"
        Me.CheckEditTlacEANPoloziek.Properties.Caption = resources.GetString("CheckEditTlacEANPoloziek.Properties.Caption")
        Me.CheckEditTlacEANPoloziek.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditTriedPoloziek
        '
        Me.BImageComboBoxEditTriedPoloziek.EnterIndex = 0
        Me.BImageComboBoxEditTriedPoloziek.EnterStop = False
        Me.BImageComboBoxEditTriedPoloziek.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditTriedPoloziek, "BImageComboBoxEditTriedPoloziek")
        Me.BImageComboBoxEditTriedPoloziek.Name = "BImageComboBoxEditTriedPoloziek"
        Me.BImageComboBoxEditTriedPoloziek.NoUpAndDown = True
        Me.BImageComboBoxEditTriedPoloziek.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditTriedPoloziek.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditTriedPoloziek.StyleController = Me.BLayoutControl1
        '
        'CheckEditnetlacPoznPolozky
        '
        resources.ApplyResources(Me.CheckEditnetlacPoznPolozky, "CheckEditnetlacPoznPolozky")
        Me.CheckEditnetlacPoznPolozky.Name = "CheckEditnetlacPoznPolozky"
        Me.CheckEditnetlacPoznPolozky.Properties.Caption = resources.GetString("CheckEditnetlacPoznPolozky.Properties.Caption")
        Me.CheckEditnetlacPoznPolozky.StyleController = Me.BLayoutControl1
        '
        'CheckEditNeSpodTextDokl
        '
        resources.ApplyResources(Me.CheckEditNeSpodTextDokl, "CheckEditNeSpodTextDokl")
        Me.CheckEditNeSpodTextDokl.Name = "CheckEditNeSpodTextDokl"
        Me.CheckEditNeSpodTextDokl.Properties.Caption = resources.GetString("CheckEditNeSpodTextDokl.Properties.Caption")
        Me.CheckEditNeSpodTextDokl.StyleController = Me.BLayoutControl1
        '
        'CheckEditNeVrchTextDokl
        '
        resources.ApplyResources(Me.CheckEditNeVrchTextDokl, "CheckEditNeVrchTextDokl")
        Me.CheckEditNeVrchTextDokl.Name = "CheckEditNeVrchTextDokl"
        Me.CheckEditNeVrchTextDokl.Properties.Caption = resources.GetString("CheckEditNeVrchTextDokl.Properties.Caption")
        Me.CheckEditNeVrchTextDokl.StyleController = Me.BLayoutControl1
        '
        'CheckEditTlacCisloTov
        '
        resources.ApplyResources(Me.CheckEditTlacCisloTov, "CheckEditTlacCisloTov")
        Me.CheckEditTlacCisloTov.Name = "CheckEditTlacCisloTov"
        Me.CheckEditTlacCisloTov.Properties.Caption = resources.GetString("CheckEditTlacCisloTov.Properties.Caption")
        Me.CheckEditTlacCisloTov.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxSposobTlacPoVyst
        '
        Me.BImageComboBoxSposobTlacPoVyst.EnterIndex = 0
        Me.BImageComboBoxSposobTlacPoVyst.EnterStop = False
        Me.BImageComboBoxSposobTlacPoVyst.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxSposobTlacPoVyst, "BImageComboBoxSposobTlacPoVyst")
        Me.BImageComboBoxSposobTlacPoVyst.Name = "BImageComboBoxSposobTlacPoVyst"
        Me.BImageComboBoxSposobTlacPoVyst.NoUpAndDown = True
        Me.BImageComboBoxSposobTlacPoVyst.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxSposobTlacPoVyst.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxSposobTlacPoVyst.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxCoTlacPriKlavese
        '
        Me.BImageComboBoxCoTlacPriKlavese.EnterIndex = 0
        Me.BImageComboBoxCoTlacPriKlavese.EnterStop = False
        Me.BImageComboBoxCoTlacPriKlavese.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxCoTlacPriKlavese, "BImageComboBoxCoTlacPriKlavese")
        Me.BImageComboBoxCoTlacPriKlavese.Name = "BImageComboBoxCoTlacPriKlavese"
        Me.BImageComboBoxCoTlacPriKlavese.NoUpAndDown = True
        Me.BImageComboBoxCoTlacPriKlavese.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxCoTlacPriKlavese.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxCoTlacPriKlavese.StyleController = Me.BLayoutControl1
        '
        'BSpinEditPocKopii
        '
        resources.ApplyResources(Me.BSpinEditPocKopii, "BSpinEditPocKopii")
        Me.BSpinEditPocKopii.Name = "BSpinEditPocKopii"
        Me.BSpinEditPocKopii.NoUpAndDown = True
        Me.BSpinEditPocKopii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditPocKopii.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditPocKopii.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem14, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem16, Me.EmptySpaceItem6, Me.LayoutControlItem5, Me.LayoutControlItem11, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItemTlacitEANPoloziek, Me.LayoutControlItem15, Me.EmptySpaceItem5, Me.EmptySpaceItem2, Me.EmptySpaceItem8, Me.EmptySpaceItem9, Me.LayoutControlItem2, Me.EmptySpaceItem10, Me.LayoutControlItem10, Me.LayoutControlItem9, Me.EmptySpaceItem7, Me.LayoutControlItem12, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(658, 415)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.CheckEditTlacCisloTov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(199, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.CheckEditTalcObrazKarty
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 75)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(148, 23)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(199, 23)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BImageComboBoxEditTriedPoloziek
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 146)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(419, 24)
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BImageComboBoxCoTlacPriKlavese
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(419, 24)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BTextEditKoncovka
        Me.LayoutControlItem16.Location = New System.Drawing.Point(209, 98)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(170, 24)
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(77, 13)
        Me.LayoutControlItem16.TextToControlDistance = 5
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(419, 194)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(219, 96)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BImageComboBoxSposobTlacPoVyst
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 194)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(419, 24)
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.CheckEditTriedVzostupne
        Me.LayoutControlItem11.Location = New System.Drawing.Point(419, 146)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(52, 24)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(471, 146)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(167, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 314)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(638, 81)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.CheckEditNeVrchTextDokl
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(199, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.CheckEditNeSpodTextDokl
        Me.LayoutControlItem4.Location = New System.Drawing.Point(209, 27)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.AppearanceItemCaption.FontSizeDelta = CType(resources.GetObject("EmptySpaceItem1.AppearanceItemCaption.FontSizeDelta"), Integer)
        Me.EmptySpaceItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("EmptySpaceItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.EmptySpaceItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 27)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 27)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(638, 27)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.EmptySpaceItem1.TextVisible = True
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.CheckEditnetlacPoznPolozky
        Me.LayoutControlItem6.Location = New System.Drawing.Point(429, 27)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(209, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItemTlacitEANPoloziek
        '
        Me.LayoutControlItemTlacitEANPoloziek.Control = Me.CheckEditTlacEANPoloziek
        Me.LayoutControlItemTlacitEANPoloziek.Location = New System.Drawing.Point(209, 51)
        Me.LayoutControlItemTlacitEANPoloziek.Name = "LayoutControlItemTlacitEANPoloziek"
        Me.LayoutControlItemTlacitEANPoloziek.Size = New System.Drawing.Size(210, 24)
        Me.LayoutControlItemTlacitEANPoloziek.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemTlacitEANPoloziek.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BGridLookUpEditPostfix
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 98)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(199, 24)
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(100, 13)
        Me.LayoutControlItem15.TextToControlDistance = 5
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(209, 75)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(210, 23)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(429, 75)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(209, 47)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(199, 27)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(10, 95)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(419, 27)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(10, 95)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SeparatorControl1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(638, 24)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(379, 98)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(40, 24)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.SeparatorControl2
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlItem10.MaxSize = New System.Drawing.Size(0, 24)
        Me.LayoutControlItem10.MinSize = New System.Drawing.Size(250, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(638, 24)
        Me.LayoutControlItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSpinEditPocKopii
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 266)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(116, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(255, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(255, 266)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(164, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BImageComboBoxCoTlacPriAltKlavese
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 242)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(419, 24)
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(160, 20)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditNetlacKomponenty
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(429, 51)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(209, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZjednotitKopie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 290)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(638, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'TlacakPDFVparametre
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "TlacakPDFVparametre"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZjednotitKopie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNetlacKomponenty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriAltKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditKoncovka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditPostfix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTalcObrazKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTriedVzostupne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacEANPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTriedPoloziek.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditnetlacPoznPolozky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNeSpodTextDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNeVrchTextDokl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTlacCisloTov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxSposobTlacPoVyst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxCoTlacPriKlavese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSpinEditPocKopii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacitEANPoloziek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Public WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents CheckEditTlacCisloTov As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditNeSpodTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditNeVrchTextDokl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditnetlacPoznPolozky As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BImageComboBoxEditTriedPoloziek As Fw.Win.bImageComboBoxEdit
    Friend WithEvents CheckEditTlacEANPoloziek As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTriedVzostupne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditTalcObrazKarty As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BTextEditKoncovka As Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditPostfix As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BImageComboBoxSposobTlacPoVyst As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BImageComboBoxCoTlacPriKlavese As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BSpinEditPocKopii As Fw.Win.bSpinEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTlacitEANPoloziek As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BImageComboBoxCoTlacPriAltKlavese As Fw.Win.bImageComboBoxEdit
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNetlacKomponenty As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZjednotitKopie As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class
End Namespace
