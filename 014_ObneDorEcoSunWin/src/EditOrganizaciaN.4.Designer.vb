Partial Class EditOrganizaciaN
    Inherits Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOrganizaciaN))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim LookUpEditFunkcie2 As Fw.Win.LookUpEditFunkcie = New Fw.Win.LookUpEditFunkcie()
        '
        'BTextEditICO
        '
        Me.BTextEditICO.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditICO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditICO.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditICO.StyleController = Me.LayoutControlOrganizacia
        '
        'BTextEditSkrNazov
        '
        Me.BTextEditSkrNazov.EnterIndex = 0
        Me.BTextEditSkrNazov.EnterMoveNextControl = True
        Me.BTextEditSkrNazov.EnterStop = False
        Me.BTextEditSkrNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSkrNazov, "BTextEditSkrNazov")
        Me.BTextEditSkrNazov.Name = "BTextEditSkrNazov"
        Me.BTextEditSkrNazov.NoUpAndDown = True
        Me.BTextEditSkrNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditSkrNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSkrNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditSkrNazov.StyleController = Me.LayoutControlOrganizacia
        '
        'BTextEditID
        '
        Me.BTextEditID.EnterIndex = 0
        Me.BTextEditID.EnterMoveNextControl = True
        Me.BTextEditID.EnterStop = False
        Me.BTextEditID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditID, "BTextEditID")
        Me.BTextEditID.Name = "BTextEditID"
        Me.BTextEditID.NoUpAndDown = True
        Me.BTextEditID.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditID.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditID.ReadOnlyKeepNormalColors = True
        Me.BTextEditID.StyleController = Me.LayoutControlOrganizacia
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.DajLenPrezeranie = False
        Me.BLookUpZodpovedny.EditValueObject = Nothing
        Me.BLookUpZodpovedny.EnterIndex = 0
        Me.BLookUpZodpovedny.EnterMoveNextControl = True
        Me.BLookUpZodpovedny.EnterStop = False
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpZodpovedny, "BLookUpZodpovedny")
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpZodpovedny.NoUpAndDown = True
        Me.BLookUpZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZodpovedny.Properties.NullText = resources.GetString("BLookUpZodpovedny.Properties.NullText")
        Me.BLookUpZodpovedny.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpStav
        '
        Me.BLookUpStav.DajLenPrezeranie = False
        Me.BLookUpStav.EditValueObject = Nothing
        Me.BLookUpStav.EnterIndex = 0
        Me.BLookUpStav.EnterMoveNextControl = True
        Me.BLookUpStav.EnterStop = False
        Me.BLookUpStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpStav, "BLookUpStav")
        Me.BLookUpStav.Name = "BLookUpStav"
        Me.BLookUpStav.NoCriteriaAutoHodnota = False
        Me.BLookUpStav.NoUpAndDown = True
        Me.BLookUpStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStav.Properties.NullText = resources.GetString("BLookUpStav.Properties.NullText")
        Me.BLookUpStav.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpStav.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditNazov.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditNazov.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BTextEditNazov.Properties.Buttons2"), CType(resources.GetObject("BTextEditNazov.Properties.Buttons3"), Integer), CType(resources.GetObject("BTextEditNazov.Properties.Buttons4"), Boolean), CType(resources.GetObject("BTextEditNazov.Properties.Buttons5"), Boolean), CType(resources.GetObject("BTextEditNazov.Properties.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BTextEditNazov.Properties.Buttons7"), resources.GetObject("BTextEditNazov.Properties.Buttons8"), CType(resources.GetObject("BTextEditNazov.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BTextEditNazov.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BTextEditNazov.StyleController = Me.LayoutControlOrganizacia
        '
        'BLookUpEditXnoObratZlava
        '
        Me.BLookUpEditXnoObratZlava.DajLenPrezeranie = False
        Me.BLookUpEditXnoObratZlava.DetailMember = Nothing
        Me.BLookUpEditXnoObratZlava.EditValueObject = Nothing
        Me.BLookUpEditXnoObratZlava.EnterIndex = 0
        Me.BLookUpEditXnoObratZlava.EnterMoveNextControl = True
        Me.BLookUpEditXnoObratZlava.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoObratZlava.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoObratZlava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoObratZlava, "BLookUpEditXnoObratZlava")
        Me.BLookUpEditXnoObratZlava.Name = "BLookUpEditXnoObratZlava"
        Me.BLookUpEditXnoObratZlava.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoObratZlava.NoUpAndDown = True
        Me.BLookUpEditXnoObratZlava.ParentObject = Nothing
        Me.BLookUpEditXnoObratZlava.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoObratZlava.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoObratZlava.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoObratZlava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoObratZlava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoObratZlava.Properties.NullText = resources.GetString("BLookUpEditXnoObratZlava.Properties.NullText")
        Me.BLookUpEditXnoObratZlava.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXnoObratZlava.VypniEditTlacitka = True
        Me.BLookUpEditXnoObratZlava.VypniGridTlacitko = True
        Me.BLookUpEditXnoObratZlava.VypniNovy = False
        Me.BLookUpEditXnoObratZlava.VypniTriBodkyTlacitka = True
        '
        'BSpinEditZlavaOdberatela
        '
        resources.ApplyResources(Me.BSpinEditZlavaOdberatela, "BSpinEditZlavaOdberatela")
        Me.BSpinEditZlavaOdberatela.EnterIndex = 0
        Me.BSpinEditZlavaOdberatela.EnterStop = False
        Me.BSpinEditZlavaOdberatela.HodnotaAutomatickyPamatat = False
        Me.BSpinEditZlavaOdberatela.Name = "BSpinEditZlavaOdberatela"
        Me.BSpinEditZlavaOdberatela.NemenitDisabledColor = False
        Me.BSpinEditZlavaOdberatela.NezobrazovatKalkulacku = True
        Me.BSpinEditZlavaOdberatela.NezobrazovatNulu = False
        Me.BSpinEditZlavaOdberatela.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditZlavaOdberatela.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditZlavaOdberatela.StyleController = Me.LayoutControlOrganizacia
        Me.BSpinEditZlavaOdberatela.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditKredObmFA
        '
        Me.BImageComboBoxEditKredObmFA.EnterIndex = 0
        Me.BImageComboBoxEditKredObmFA.EnterStop = False
        Me.BImageComboBoxEditKredObmFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKredObmFA, "BImageComboBoxEditKredObmFA")
        Me.BImageComboBoxEditKredObmFA.Name = "BImageComboBoxEditKredObmFA"
        Me.BImageComboBoxEditKredObmFA.NoUpAndDown = True
        Me.BImageComboBoxEditKredObmFA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKredObmFA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKredObmFA.StyleController = Me.LayoutControlOrganizacia
        '
        'BImageComboBoxEditKredObmOBJ
        '
        Me.BImageComboBoxEditKredObmOBJ.EnterIndex = 0
        Me.BImageComboBoxEditKredObmOBJ.EnterStop = False
        Me.BImageComboBoxEditKredObmOBJ.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKredObmOBJ, "BImageComboBoxEditKredObmOBJ")
        Me.BImageComboBoxEditKredObmOBJ.Name = "BImageComboBoxEditKredObmOBJ"
        Me.BImageComboBoxEditKredObmOBJ.NoUpAndDown = True
        Me.BImageComboBoxEditKredObmOBJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKredObmOBJ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKredObmOBJ.StyleController = Me.LayoutControlOrganizacia
        '
        'BTextEditBriletorCislo
        '
        Me.BTextEditBriletorCislo.EnterIndex = 0
        Me.BTextEditBriletorCislo.EnterMoveNextControl = True
        Me.BTextEditBriletorCislo.EnterStop = False
        Me.BTextEditBriletorCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBriletorCislo, "BTextEditBriletorCislo")
        Me.BTextEditBriletorCislo.Name = "BTextEditBriletorCislo"
        Me.BTextEditBriletorCislo.NoUpAndDown = True
        Me.BTextEditBriletorCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditBriletorCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBriletorCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditBriletorCislo.StyleController = Me.LayoutControlOrganizacia
        '
        'BTextEditEAN
        '
        Me.BTextEditEAN.EnterIndex = 0
        Me.BTextEditEAN.EnterMoveNextControl = True
        Me.BTextEditEAN.EnterStop = False
        Me.BTextEditEAN.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEAN, "BTextEditEAN")
        Me.BTextEditEAN.Name = "BTextEditEAN"
        Me.BTextEditEAN.NoUpAndDown = True
        Me.BTextEditEAN.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditEAN.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEAN.ReadOnlyKeepNormalColors = True
        Me.BTextEditEAN.StyleController = Me.LayoutControlOrganizacia
        '
        'BImageComboBoxEditKreditNevysporiadaneUhrady
        '
        Me.BImageComboBoxEditKreditNevysporiadaneUhrady.EnterIndex = 0
        Me.BImageComboBoxEditKreditNevysporiadaneUhrady.EnterStop = False
        Me.BImageComboBoxEditKreditNevysporiadaneUhrady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditKreditNevysporiadaneUhrady, "BImageComboBoxEditKreditNevysporiadaneUhrady")
        Me.BImageComboBoxEditKreditNevysporiadaneUhrady.Name = "BImageComboBoxEditKreditNevysporiadaneUhrady"
        Me.BImageComboBoxEditKreditNevysporiadaneUhrady.NoUpAndDown = True
        Me.BImageComboBoxEditKreditNevysporiadaneUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditKreditNevysporiadaneUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditKreditNevysporiadaneUhrady.StyleController = Me.LayoutControlOrganizacia
        '
        'BImageComboBoxEditFormaUhrady
        '
        Me.BImageComboBoxEditFormaUhrady.EnterIndex = 0
        Me.BImageComboBoxEditFormaUhrady.EnterStop = False
        Me.BImageComboBoxEditFormaUhrady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditFormaUhrady, "BImageComboBoxEditFormaUhrady")
        Me.BImageComboBoxEditFormaUhrady.Name = "BImageComboBoxEditFormaUhrady"
        Me.BImageComboBoxEditFormaUhrady.NoUpAndDown = True
        Me.BImageComboBoxEditFormaUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditFormaUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditFormaUhrady.StyleController = Me.LayoutControlOrganizacia
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditESWID
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(500, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(276, 31)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(70, 20)
        '
        'LayoutControlItemZakAktivacia
        '
        Me.LayoutControlItemZakAktivacia.Control = Me.BCheckZakAktivacia
        resources.ApplyResources(Me.LayoutControlItemZakAktivacia, "LayoutControlItemZakAktivacia")
        Me.LayoutControlItemZakAktivacia.Location = New System.Drawing.Point(592, 0)
        Me.LayoutControlItemZakAktivacia.Name = "LayoutControlItemZakAktivacia"
        Me.LayoutControlItemZakAktivacia.Size = New System.Drawing.Size(95, 31)
        Me.LayoutControlItemZakAktivacia.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditTag1
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(521, 64)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(285, 32)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.AppearanceItemCaption.Font = CType(resources.GetObject("LayoutControlItem36.AppearanceItemCaption.Font"), System.Drawing.Font)
        Me.LayoutControlItem36.AppearanceItemCaption.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 91)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(820, 30)
        Me.LayoutControlItem36.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(96, 19)
        Me.LayoutControlItem36.TextToControlDistance = 5
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BLookUpEditXpcProfesia
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(252, 64)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(277, 32)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutTopKlient
        '
        Me.LayoutTopKlient.Control = Me.BCheckEditTopKlient
        resources.ApplyResources(Me.LayoutTopKlient, "LayoutTopKlient")
        Me.LayoutTopKlient.Location = New System.Drawing.Point(388, 30)
        Me.LayoutTopKlient.Name = "LayoutTopKlient"
        Me.LayoutTopKlient.Size = New System.Drawing.Size(130, 30)
        Me.LayoutTopKlient.TextVisible = False
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BCalcEditObratPredMinRocny
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(692, 30)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(173, 30)
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BCalcEditObratMinRocny
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(483, 30)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BCalcEditObratRocny
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(322, 30)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(161, 30)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(108, 13)
        '
        'LayoutControlGroup4
        '
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem11, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(790, 122)
        '
        'EmptySpaceItem11
        '
        resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(474, 0)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(316, 122)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.RatingControl5
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(474, 42)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.RatingControl4
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(474, 20)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.RatingControl3
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(474, 20)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.RatingControl2
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 20)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(474, 20)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.RatingControl1
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(474, 20)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(93, 13)
        '
        'LayoutControlItemDanovyUrad
        '
        Me.LayoutControlItemDanovyUrad.Control = Me.LookUpEditDanovyUrad
        resources.ApplyResources(Me.LayoutControlItemDanovyUrad, "LayoutControlItemDanovyUrad")
        Me.LayoutControlItemDanovyUrad.Location = New System.Drawing.Point(524, 17)
        Me.LayoutControlItemDanovyUrad.Name = "LayoutControlItemDanovyUrad"
        Me.LayoutControlItemDanovyUrad.Size = New System.Drawing.Size(254, 24)
        Me.LayoutControlItemDanovyUrad.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItemUhradene
        '
        Me.LayoutControlItemUhradene.Control = Me.BSpinEditKreditUhradene
        Me.LayoutControlItemUhradene.Location = New System.Drawing.Point(379, 70)
        Me.LayoutControlItemUhradene.Name = "LayoutControlItemUhradene"
        Me.LayoutControlItemUhradene.Size = New System.Drawing.Size(129, 24)
        resources.ApplyResources(Me.LayoutControlItemUhradene, "LayoutControlItemUhradene")
        Me.LayoutControlItemUhradene.TextSize = New System.Drawing.Size(70, 13)
        '
        'BLCGroupRozvoz
        '
        Me.BLCGroupRozvoz.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11})
        Me.BLCGroupRozvoz.Location = New System.Drawing.Point(452, 96)
        Me.BLCGroupRozvoz.Name = "BLCGroupRozvoz"
        Me.BLCGroupRozvoz.Padding = New DevExpress.XtraLayout.Utils.Padding(6, 2, 2, 2)
        Me.BLCGroupRozvoz.Size = New System.Drawing.Size(336, 34)
        Me.BLCGroupRozvoz.TextVisible = False
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BTextEditRozvozVarA
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(115, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem9.TextToControlDistance = 5
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.BTextEditLinkaVarA
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(115, 0)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(93, 24)
        resources.ApplyResources(Me.BLayoutControlItem10, "BLayoutControlItem10")
        Me.BLayoutControlItem10.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem10.TextSize = New System.Drawing.Size(30, 20)
        Me.BLayoutControlItem10.TextToControlDistance = 5
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.BCalcEditPoradieVarA
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(208, 0)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(114, 24)
        resources.ApplyResources(Me.BLayoutControlItem11, "BLayoutControlItem11")
        Me.BLayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem11.TextSize = New System.Drawing.Size(50, 20)
        Me.BLayoutControlItem11.TextToControlDistance = 5
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BTextEditObchReg
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(394, 25)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(102, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BLookUpSkupina4
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(394, 25)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlZr1
        '
        Me.LayoutControlZr1.Control = Me.BTextEditZr1
        resources.ApplyResources(Me.LayoutControlZr1, "LayoutControlZr1")
        Me.LayoutControlZr1.Location = New System.Drawing.Point(622, 72)
        Me.LayoutControlZr1.Name = "LayoutControlZr1"
        Me.LayoutControlZr1.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlZr1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlZr1.TextSize = New System.Drawing.Size(22, 13)
        Me.LayoutControlZr1.TextToControlDistance = 5
        Me.LayoutControlZr1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlAktualizovatOASIS
        '
        Me.LayoutControlAktualizovatOASIS.Control = Me.BCheckAktOASIS
        resources.ApplyResources(Me.LayoutControlAktualizovatOASIS, "LayoutControlAktualizovatOASIS")
        Me.LayoutControlAktualizovatOASIS.Location = New System.Drawing.Point(560, 96)
        Me.LayoutControlAktualizovatOASIS.Name = "LayoutControlAktualizovatOASIS"
        Me.LayoutControlAktualizovatOASIS.Size = New System.Drawing.Size(246, 24)
        Me.LayoutControlAktualizovatOASIS.TextVisible = False
        '
        'layUpozornenieOpf
        '
        Me.layUpozornenieOpf.Control = Me.BButtonEditMultiLineUpozornenieOpf
        resources.ApplyResources(Me.layUpozornenieOpf, "layUpozornenieOpf")
        Me.layUpozornenieOpf.Location = New System.Drawing.Point(0, 144)
        Me.layUpozornenieOpf.Name = "layUpozornenieOpf"
        Me.layUpozornenieOpf.Size = New System.Drawing.Size(806, 24)
        Me.layUpozornenieOpf.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabgrpMain, Me.layXtraTab, Me.SplitterItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(852, 473)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'tabgrpMain
        '
        resources.ApplyResources(Me.tabgrpMain, "tabgrpMain")
        Me.tabgrpMain.Location = New System.Drawing.Point(0, 0)
        Me.tabgrpMain.Name = "tabgrpMain"
        Me.tabgrpMain.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.tabgrpMain.SelectedTabPage = Me.grpOrganizacia
        Me.tabgrpMain.Size = New System.Drawing.Size(832, 246)
        Me.tabgrpMain.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpOrganizacia, Me.grpKategorizacia, Me.grpOasis, Me.grpZlavyKredity, Me.grpDoplnkove, Me.BLayoutControlGroup1})
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem21, Me.BLayoutControlItem22, Me.BLayoutControlItem23, Me.BLayoutControlItem24, Me.BEmptySpaceItem2})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(806, 197)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem21
        '
        Me.BLayoutControlItem21.Control = Me.BComboBoxEditIsDocHladanie
        Me.BLayoutControlItem21.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem21.Name = "BLayoutControlItem21"
        Me.BLayoutControlItem21.Size = New System.Drawing.Size(806, 24)
        resources.ApplyResources(Me.BLayoutControlItem21, "BLayoutControlItem21")
        Me.BLayoutControlItem21.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem21.TextSize = New System.Drawing.Size(104, 13)
        Me.BLayoutControlItem21.TextToControlDistance = 5
        '
        'BLayoutControlItem22
        '
        Me.BLayoutControlItem22.Control = Me.BComboBoxEditIsDocCisloKarty
        Me.BLayoutControlItem22.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem22.Name = "BLayoutControlItem22"
        Me.BLayoutControlItem22.Size = New System.Drawing.Size(806, 24)
        resources.ApplyResources(Me.BLayoutControlItem22, "BLayoutControlItem22")
        Me.BLayoutControlItem22.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem22.TextSize = New System.Drawing.Size(77, 13)
        Me.BLayoutControlItem22.TextToControlDistance = 5
        '
        'BLayoutControlItem23
        '
        Me.BLayoutControlItem23.Control = Me.BComboBoxEditIsDocKatalogoveCislo
        Me.BLayoutControlItem23.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem23.Name = "BLayoutControlItem23"
        Me.BLayoutControlItem23.Size = New System.Drawing.Size(806, 24)
        resources.ApplyResources(Me.BLayoutControlItem23, "BLayoutControlItem23")
        Me.BLayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem23.TextSize = New System.Drawing.Size(77, 13)
        Me.BLayoutControlItem23.TextToControlDistance = 5
        '
        'BLayoutControlItem24
        '
        Me.BLayoutControlItem24.Control = Me.BLabel2
        Me.BLayoutControlItem24.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem24.Name = "BLayoutControlItem24"
        Me.BLayoutControlItem24.Size = New System.Drawing.Size(806, 24)
        Me.BLayoutControlItem24.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(806, 101)
        '
        'grpOrganizacia
        '
        Me.grpOrganizacia.AppearanceGroup.Font = CType(resources.GetObject("grpOrganizacia.AppearanceGroup.Font"), System.Drawing.Font)
        Me.grpOrganizacia.AppearanceGroup.Options.UseFont = True
        Me.grpOrganizacia.AppearanceTabPage.HeaderActive.FontStyleDelta = CType(resources.GetObject("grpOrganizacia.AppearanceTabPage.HeaderActive.FontStyleDelta"), System.Drawing.FontStyle)
        Me.grpOrganizacia.AppearanceTabPage.HeaderActive.Options.UseFont = True
        resources.ApplyResources(Me.grpOrganizacia, "grpOrganizacia")
        Me.grpOrganizacia.ExpandButtonVisible = True
        Me.grpOrganizacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.LayoutControlItem9, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem25, Me.LayoutControlItem1, Me.LayoutControlItem18, Me.LayoutControlItemFakturacnaAdresa, Me.EmptySpaceItem15, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.EmptySpaceItem37})
        Me.grpOrganizacia.Location = New System.Drawing.Point(0, 0)
        Me.grpOrganizacia.Name = "grpOrganizacia"
        Me.grpOrganizacia.OptionsItemText.TextToControlDistance = 5
        Me.grpOrganizacia.Size = New System.Drawing.Size(806, 197)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditICO
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(289, 0)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(129, 24)
        Me.LayoutControlItem17.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(19, 13)
        Me.LayoutControlItem17.TextToControlDistance = 5
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.UPanelOsoba1
        Me.LayoutControlItem9.ImageOptions.Image = My.Resources.Resources.BO_Contact
        Me.LayoutControlItem9.Location = New System.Drawing.Point(490, 34)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(316, 88)
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem9.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(52, 16)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(806, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelCisla1
        Me.LayoutControlItem4.ImageOptions.Image = My.Resources.Resources.Telephone
        Me.LayoutControlItem4.Location = New System.Drawing.Point(263, 34)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(227, 88)
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Right
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(121, 16)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.BTextEditDIC
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(607, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(199, 24)
        Me.LayoutControlItem25.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem25.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AllowHotTrack = False
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(279, 24)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(56, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.BTextEditRegCis
        resources.ApplyResources(Me.LayoutControlItem18, "LayoutControlItem18")
        Me.LayoutControlItem18.Location = New System.Drawing.Point(428, 0)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(169, 24)
        Me.LayoutControlItem18.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(34, 13)
        Me.LayoutControlItem18.TextToControlDistance = 5
        '
        'LayoutControlItemFakturacnaAdresa
        '
        Me.LayoutControlItemFakturacnaAdresa.Control = Me.UPanelAdresaFakturacna

    End Sub

End Class
