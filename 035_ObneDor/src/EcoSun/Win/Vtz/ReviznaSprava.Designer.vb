Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReviznaSprava
  Inherits ObneDor.Fw.Win.bXtraForm

  'Állítsa az űrlapot (Form) felülbírálva a tervező (Designer) által létrehozott eseményt, hogy megtisztítsa a 
  'komponens (Component) listáját.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'A Windows Form-tervezőhöz szükséges
  Private components As System.ComponentModel.IContainer

  'A Windows Form-tervező segítségével módosítható.  
  'Ne módosítsa ezt a metódust a kódszerkesztő segítségével.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
    Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
    Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
    Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReviznaSprava))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.BGridLookUpEditXnoPrevadzka = New ObneDor.Fw.Win.bGridLookUpEditXno()
    Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
    Me.BLookUpEditXnoDruhPrehliadky = New ObneDor.Fw.Win.bLookUpEditXno()
    Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSimpleButtonTlac = New ObneDor.Fw.Win.bSimpleButton()
    Me.BLookUpEditDruhZariadenia = New ObneDor.Fw.Win.bLookUpEdit()
    Me.BGridLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bGridLookUpEditXno()
    Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItemOrganizacia = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItemDruhZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItemDruhPrehliadky = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItemPrevadzka = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BLookUpEditXnoDruhPrehliadkyCis = New ObneDor.Fw.Win.bLookUpEditXno()
    Me.LayoutControlItemDruhPrehliadkyCis = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemDruhPrehliadky, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLookUpEditXnoDruhPrehliadkyCis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItemDruhPrehliadkyCis, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadkyCis)
    Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPrevadzka)
    Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
    Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhPrehliadky)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTlac)
    Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhZariadenia)
    Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoOrganizacia)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDruhPrehliadky})
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(766, 51, 250, 350)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'BGridLookUpEditXnoPrevadzka
    '
    Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
    resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
    Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
    LookUpEditFunkcie1.LookUpEdit = Nothing
    Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie1
    Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = False
    Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
    Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
    Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
    Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
    Me.BGridLookUpEditXnoPrevadzka.Properties.View = Me.GridView1
    Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
    Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = True
    Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
    '
    'GridView1
    '
    Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.GridView1.OptionsView.ShowGroupPanel = False
    '
    'BDateEditDatum
    '
    resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
    Me.BDateEditDatum.EnterMoveNextControl = True
    Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
    Me.BDateEditDatum.Name = "BDateEditDatum"
    Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BDateEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BDateEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
    Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
    Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
    Me.BDateEditDatum.Properties.NullDate = New Date(0)
    Me.BDateEditDatum.Properties.ShowWeekNumbers = True
    Me.BDateEditDatum.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.BDateEditDatum.StyleController = Me.BLayoutControl1
    '
    'BLookUpEditXnoDruhPrehliadky
    '
    Me.BLookUpEditXnoDruhPrehliadky.DetailMember = Nothing
    Me.BLookUpEditXnoDruhPrehliadky.EnterMoveNextControl = True
    LookUpEditFunkcie2.LookUpEdit = Nothing
    Me.BLookUpEditXnoDruhPrehliadky.Funkcie = LookUpEditFunkcie2
    Me.BLookUpEditXnoDruhPrehliadky.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BLookUpEditXnoDruhPrehliadky, "BLookUpEditXnoDruhPrehliadky")
    Me.BLookUpEditXnoDruhPrehliadky.Name = "BLookUpEditXnoDruhPrehliadky"
    Me.BLookUpEditXnoDruhPrehliadky.ParentObject = Nothing
    Me.BLookUpEditXnoDruhPrehliadky.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BLookUpEditXnoDruhPrehliadky.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BLookUpEditXnoDruhPrehliadky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.Buttons2"), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons3"), Integer), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons4"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons5"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons6"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.Buttons9"), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons10"), Object), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons12"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons13"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.Buttons14"), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons15"), Integer), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons16"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons17"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons18"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons19"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons20"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject4, resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.Buttons21"), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons22"), Object), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons23"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons24"), Boolean)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons25"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.Buttons26"), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons27"), Integer), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons28"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons29"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons30"), Boolean), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons31"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons32"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.Buttons33"), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons34"), Object), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons35"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoDruhPrehliadky.Properties.Buttons36"), Boolean))})
    Me.BLookUpEditXnoDruhPrehliadky.Properties.NullText = resources.GetString("BLookUpEditXnoDruhPrehliadky.Properties.NullText")
    Me.BLookUpEditXnoDruhPrehliadky.StyleController = Me.BLayoutControl1
    Me.BLookUpEditXnoDruhPrehliadky.VypniEditTlacitka = True
    Me.BLookUpEditXnoDruhPrehliadky.VypniGridTlacitko = True
    '
    'BSimpleButtonKoniec
    '
    resources.ApplyResources(Me.BSimpleButtonKoniec, "BSimpleButtonKoniec")
    Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
    Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
    '
    'BSimpleButtonTlac
    '
    resources.ApplyResources(Me.BSimpleButtonTlac, "BSimpleButtonTlac")
    Me.BSimpleButtonTlac.Name = "BSimpleButtonTlac"
    Me.BSimpleButtonTlac.StyleController = Me.BLayoutControl1
    '
    'BLookUpEditDruhZariadenia
    '
    Me.BLookUpEditDruhZariadenia.EnterMoveNextControl = True
    Me.BLookUpEditDruhZariadenia.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BLookUpEditDruhZariadenia, "BLookUpEditDruhZariadenia")
    Me.BLookUpEditDruhZariadenia.Name = "BLookUpEditDruhZariadenia"
    Me.BLookUpEditDruhZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BLookUpEditDruhZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditDruhZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BLookUpEditDruhZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BLookUpEditDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BLookUpEditDruhZariadenia.Properties.NullText = resources.GetString("BLookUpEditDruhZariadenia.Properties.NullText")
    Me.BLookUpEditDruhZariadenia.StyleController = Me.BLayoutControl1
    '
    'BGridLookUpEditXnoOrganizacia
    '
    Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
    resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
    Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
    LookUpEditFunkcie3.LookUpEdit = Nothing
    Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie3
    Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
    Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
    Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
    Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
    Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
    Me.BGridLookUpEditXnoOrganizacia.Properties.View = Me.BGridLookUpEditXno1View
    Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
    Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = True
    Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
    '
    'BGridLookUpEditXno1View
    '
    Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
    Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemOrganizacia, Me.EmptySpaceItem1, Me.LayoutControlItemDruhZariadenia, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem3, Me.LayoutControlItemPrevadzka, Me.LayoutControlItemDruhPrehliadkyCis})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(362, 210)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItemOrganizacia
    '
    Me.LayoutControlItemOrganizacia.Control = Me.BGridLookUpEditXnoOrganizacia
    resources.ApplyResources(Me.LayoutControlItemOrganizacia, "LayoutControlItemOrganizacia")
    Me.LayoutControlItemOrganizacia.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItemOrganizacia.Name = "LayoutControlItemOrganizacia"
    Me.LayoutControlItemOrganizacia.Size = New System.Drawing.Size(362, 30)
    Me.LayoutControlItemOrganizacia.TextSize = New System.Drawing.Size(83, 13)
    Me.LayoutControlItemOrganizacia.TextToControlDistance = 5
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 150)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(362, 28)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItemDruhZariadenia
    '
    Me.LayoutControlItemDruhZariadenia.Control = Me.BLookUpEditDruhZariadenia
    resources.ApplyResources(Me.LayoutControlItemDruhZariadenia, "LayoutControlItemDruhZariadenia")
    Me.LayoutControlItemDruhZariadenia.Location = New System.Drawing.Point(0, 60)
    Me.LayoutControlItemDruhZariadenia.Name = "LayoutControlItemDruhZariadenia"
    Me.LayoutControlItemDruhZariadenia.Size = New System.Drawing.Size(362, 30)
    Me.LayoutControlItemDruhZariadenia.TextSize = New System.Drawing.Size(83, 13)
    Me.LayoutControlItemDruhZariadenia.TextToControlDistance = 5
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.BSimpleButtonTlac
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(61, 178)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(122, 32)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextToControlDistance = 0
    Me.LayoutControlItem1.TextVisible = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BSimpleButtonKoniec
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(183, 178)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(118, 32)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem2.TextToControlDistance = 0
    Me.LayoutControlItem2.TextVisible = False
    '
    'LayoutControlItemDruhPrehliadky
    '
    Me.LayoutControlItemDruhPrehliadky.Control = Me.BLookUpEditXnoDruhPrehliadky
    resources.ApplyResources(Me.LayoutControlItemDruhPrehliadky, "LayoutControlItemDruhPrehliadky")
    Me.LayoutControlItemDruhPrehliadky.Location = New System.Drawing.Point(0, 120)
    Me.LayoutControlItemDruhPrehliadky.Name = "LayoutControlItemDruhPrehliadky"
    Me.LayoutControlItemDruhPrehliadky.Size = New System.Drawing.Size(362, 30)
    Me.LayoutControlItemDruhPrehliadky.TextSize = New System.Drawing.Size(83, 13)
    Me.LayoutControlItemDruhPrehliadky.TextToControlDistance = 5
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(249, 90)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(113, 30)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 178)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(61, 32)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(301, 178)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(61, 32)
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.BDateEditDatum
    resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
    Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 90)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(249, 30)
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(83, 13)
    Me.LayoutControlItem3.TextToControlDistance = 5
    '
    'LayoutControlItemPrevadzka
    '
    Me.LayoutControlItemPrevadzka.Control = Me.BGridLookUpEditXnoPrevadzka
    resources.ApplyResources(Me.LayoutControlItemPrevadzka, "LayoutControlItemPrevadzka")
    Me.LayoutControlItemPrevadzka.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlItemPrevadzka.Name = "LayoutControlItemPrevadzka"
    Me.LayoutControlItemPrevadzka.Size = New System.Drawing.Size(362, 30)
    Me.LayoutControlItemPrevadzka.TextSize = New System.Drawing.Size(83, 13)
    Me.LayoutControlItemPrevadzka.TextToControlDistance = 5
    '
    'BLookUpEditXnoDruhPrehliadkyCis
    '
    Me.BLookUpEditXnoDruhPrehliadkyCis.DetailMember = Nothing
    Me.BLookUpEditXnoDruhPrehliadkyCis.EnterMoveNextControl = True
    Me.BLookUpEditXnoDruhPrehliadkyCis.Funkcie = Nothing
    Me.BLookUpEditXnoDruhPrehliadkyCis.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BLookUpEditXnoDruhPrehliadkyCis, "BLookUpEditXnoDruhPrehliadkyCis")
    Me.BLookUpEditXnoDruhPrehliadkyCis.Name = "BLookUpEditXnoDruhPrehliadkyCis"
    Me.BLookUpEditXnoDruhPrehliadkyCis.ParentObject = Nothing
    Me.BLookUpEditXnoDruhPrehliadkyCis.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    Me.BLookUpEditXnoDruhPrehliadkyCis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXno1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BLookUpEditXnoDruhPrehliadkyCis.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BLookUpEditXnoDruhPrehliadkyCis.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
    Me.BLookUpEditXnoDruhPrehliadkyCis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXno1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.BLookUpEditXnoDruhPrehliadkyCis.Properties.NullText = resources.GetString("BLookUpEditXno1.Properties.NullText")
    Me.BLookUpEditXnoDruhPrehliadkyCis.StyleController = Me.BLayoutControl1
    Me.BLookUpEditXnoDruhPrehliadkyCis.VypniEditTlacitka = False
    Me.BLookUpEditXnoDruhPrehliadkyCis.VypniGridTlacitko = False
    '
    'LayoutControlItemDruhPrehliadkyCis
    '
    Me.LayoutControlItemDruhPrehliadkyCis.Control = Me.BLookUpEditXnoDruhPrehliadkyCis
    resources.ApplyResources(Me.LayoutControlItemDruhPrehliadkyCis, "LayoutControlItemDruhPrehliadkyCis")
    Me.LayoutControlItemDruhPrehliadkyCis.Location = New System.Drawing.Point(0, 120)
    Me.LayoutControlItemDruhPrehliadkyCis.Name = "LayoutControlItemDruhPrehliadkyCis"
    Me.LayoutControlItemDruhPrehliadkyCis.Size = New System.Drawing.Size(362, 30)
    Me.LayoutControlItemDruhPrehliadkyCis.TextSize = New System.Drawing.Size(83, 13)
    Me.LayoutControlItemDruhPrehliadkyCis.TextToControlDistance = 5
    '
    'ReviznaSprava
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.LayNewPouzit = False
    Me.Name = "ReviznaSprava"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.BGridLookUpEditXnoPrevadzka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLookUpEditXnoDruhPrehliadky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLookUpEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BGridLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemOrganizacia, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemDruhPrehliadky, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemPrevadzka, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLookUpEditXnoDruhPrehliadkyCis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItemDruhPrehliadkyCis, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
  Friend WithEvents BSimpleButtonKoniec As Fw.Win.bSimpleButton
  Friend WithEvents BSimpleButtonTlac As Fw.Win.bSimpleButton
  Friend WithEvents BLookUpEditDruhZariadenia As Fw.Win.bLookUpEdit
  Friend WithEvents BGridLookUpEditXnoOrganizacia As Fw.Win.bGridLookUpEditXno
  Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
  Friend WithEvents LayoutControlItemOrganizacia As Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
  Friend WithEvents LayoutControlItemDruhZariadenia As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
  Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditXnoDruhPrehliadky As Fw.Win.bLookUpEditXno
  Friend WithEvents LayoutControlItemDruhPrehliadky As Fw.Win.bLayoutControlItem
  Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
  Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
  Friend WithEvents EmptySpaceItem4 As Fw.Win.bEmptySpaceItem
  Friend WithEvents BDateEditDatum As Fw.Win.bDateEdit
  Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
  Friend WithEvents BGridLookUpEditXnoPrevadzka As Fw.Win.bGridLookUpEditXno
  Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents LayoutControlItemPrevadzka As Fw.Win.bLayoutControlItem
  Friend WithEvents BLookUpEditXnoDruhPrehliadkyCis As Fw.Win.bLookUpEditXno
  Friend WithEvents LayoutControlItemDruhPrehliadkyCis As Fw.Win.bLayoutControlItem
End Class
End Namespace
