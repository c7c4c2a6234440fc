Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolVE
    Inherits EditPol
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPolVE))
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions17 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions28 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'BCalcEditSumaDoklBezZah
        '
        Me.BCalcEditSumaDoklBezZah.TabStop = False
        Me.BCalcEditSumaDoklBezZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSumaDoklDPHZah
        '
        Me.BCalcEditSumaDoklDPHZah.EnterIndex = 0
        Me.BCalcEditSumaDoklDPHZah.EnterStop = False
        Me.BCalcEditSumaDoklDPHZah.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDoklDPHZah, "BCalcEditSumaDoklDPHZah")
        Me.BCalcEditSumaDoklDPHZah.Name = "BCalcEditSumaDoklDPHZah"
        Me.BCalcEditSumaDoklDPHZah.NemenitDisabledColor = False
        Me.BCalcEditSumaDoklDPHZah.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDoklDPHZah.NezobrazovatNulu = False
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditSumaDoklDPHZah.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditSumaDoklDPHZah.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Buttons1"), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons5"), Boolean), EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Buttons6"), resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons7"), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditSumaDoklDPHZah.Properties.Mask.EditMask = resources.GetString("BCalcEditSumaDoklDPHZah.Properties.Mask.EditMask")
        Me.BCalcEditSumaDoklDPHZah.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditSumaDoklDPHZah.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditSumaDoklDPHZah.Properties.ReadOnly = True
        Me.BCalcEditSumaDoklDPHZah.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDoklDPHZah.TabStop = False
        Me.BCalcEditSumaDoklDPHZah.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrirazkaPercento
        '
        Me.BCalcEditPrirazkaPercento.EnterIndex = 0
        Me.BCalcEditPrirazkaPercento.EnterStop = False
        Me.BCalcEditPrirazkaPercento.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrirazkaPercento, "BCalcEditPrirazkaPercento")
        Me.BCalcEditPrirazkaPercento.Name = "BCalcEditPrirazkaPercento"
        Me.BCalcEditPrirazkaPercento.NemenitDisabledColor = False
        Me.BCalcEditPrirazkaPercento.NezobrazovatKalkulacku = True
        Me.BCalcEditPrirazkaPercento.NezobrazovatNulu = False
        Me.BCalcEditPrirazkaPercento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons2"), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons3"), Integer), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons5"), Boolean), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons6"), Boolean), EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons7"), CType(resources.GetString("BCalcEditPrirazkaPercento.Properties.Buttons8"), Object), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditPrirazkaPercento.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditPrirazkaPercento.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrirazkaPercento.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPriemCena
        '
        Me.BCalcEditPriemCena.EnterIndex = 0
        Me.BCalcEditPriemCena.EnterMoveNextControl = True
        Me.BCalcEditPriemCena.EnterStop = False
        Me.BCalcEditPriemCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriemCena, "BCalcEditPriemCena")
        Me.BCalcEditPriemCena.Name = "BCalcEditPriemCena"
        Me.BCalcEditPriemCena.NemenitDisabledColor = False
        Me.BCalcEditPriemCena.NezobrazovatKalkulacku = True
        Me.BCalcEditPriemCena.NezobrazovatNulu = False
        Me.BCalcEditPriemCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriemCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNakupCena
        '
        Me.BCalcEditNakupCena.EnterIndex = 0
        Me.BCalcEditNakupCena.EnterMoveNextControl = True
        Me.BCalcEditNakupCena.EnterStop = False
        Me.BCalcEditNakupCena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNakupCena, "BCalcEditNakupCena")
        Me.BCalcEditNakupCena.Name = "BCalcEditNakupCena"
        Me.BCalcEditNakupCena.NemenitDisabledColor = False
        Me.BCalcEditNakupCena.NezobrazovatKalkulacku = True
        Me.BCalcEditNakupCena.NezobrazovatNulu = False
        Me.BCalcEditNakupCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditNakupCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcKrajinaPovodu
        '
        Me.BLookUpEditXpcKrajinaPovodu.DajLenPrezeranie = False
        Me.BLookUpEditXpcKrajinaPovodu.EditValueObject = Nothing
        Me.BLookUpEditXpcKrajinaPovodu.EnterIndex = 0
        Me.BLookUpEditXpcKrajinaPovodu.EnterStop = False
        Me.BLookUpEditXpcKrajinaPovodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcKrajinaPovodu, "BLookUpEditXpcKrajinaPovodu")
        Me.BLookUpEditXpcKrajinaPovodu.Name = "BLookUpEditXpcKrajinaPovodu"
        Me.BLookUpEditXpcKrajinaPovodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcKrajinaPovodu.NoUpAndDown = True
        Me.BLookUpEditXpcKrajinaPovodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcKrajinaPovodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcKrajinaPovodu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcKrajinaPovodu.VypniTriBodkyTlacitka = False
        '
        'BCalcEditIntrastatHmotnost
        '
        Me.BCalcEditIntrastatHmotnost.EnterIndex = 0
        Me.BCalcEditIntrastatHmotnost.EnterMoveNextControl = True
        Me.BCalcEditIntrastatHmotnost.EnterStop = False
        Me.BCalcEditIntrastatHmotnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIntrastatHmotnost, "BCalcEditIntrastatHmotnost")
        Me.BCalcEditIntrastatHmotnost.Name = "BCalcEditIntrastatHmotnost"
        Me.BCalcEditIntrastatHmotnost.NemenitDisabledColor = False
        Me.BCalcEditIntrastatHmotnost.NezobrazovatKalkulacku = True
        Me.BCalcEditIntrastatHmotnost.NezobrazovatNulu = False
        Me.BCalcEditIntrastatHmotnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditIntrastatHmotnost.Properties.Buttons1"), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons5"), Boolean), EditorButtonImageOptions17, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject44, SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, resources.GetString("BCalcEditIntrastatHmotnost.Properties.Buttons6"), resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons7"), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditIntrastatHmotnost.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditIntrastatHmotnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditIntrastatHmotnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcColnySadzobnik
        '
        Me.BLookUpEditXpcColnySadzobnik.DajLenPrezeranie = False
        Me.BLookUpEditXpcColnySadzobnik.EditValueObject = Nothing
        Me.BLookUpEditXpcColnySadzobnik.EnterIndex = 0
        Me.BLookUpEditXpcColnySadzobnik.EnterStop = False
        Me.BLookUpEditXpcColnySadzobnik.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcColnySadzobnik, "BLookUpEditXpcColnySadzobnik")
        Me.BLookUpEditXpcColnySadzobnik.Name = "BLookUpEditXpcColnySadzobnik"
        Me.BLookUpEditXpcColnySadzobnik.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcColnySadzobnik.NoUpAndDown = True
        Me.BLookUpEditXpcColnySadzobnik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcColnySadzobnik.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcColnySadzobnik.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcColnySadzobnik.VypniTriBodkyTlacitka = False
        '
        'BCalcEditIntrastatFakturovanaSuma
        '
        Me.BCalcEditIntrastatFakturovanaSuma.EnterIndex = 0
        Me.BCalcEditIntrastatFakturovanaSuma.EnterMoveNextControl = True
        Me.BCalcEditIntrastatFakturovanaSuma.EnterStop = False
        Me.BCalcEditIntrastatFakturovanaSuma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIntrastatFakturovanaSuma, "BCalcEditIntrastatFakturovanaSuma")
        Me.BCalcEditIntrastatFakturovanaSuma.Name = "BCalcEditIntrastatFakturovanaSuma"
        Me.BCalcEditIntrastatFakturovanaSuma.NemenitDisabledColor = False
        Me.BCalcEditIntrastatFakturovanaSuma.NezobrazovatKalkulacku = True
        Me.BCalcEditIntrastatFakturovanaSuma.NezobrazovatNulu = False
        Me.BCalcEditIntrastatFakturovanaSuma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons1"), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons2"), Integer), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons3"), Boolean), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons4"), Boolean), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons5"), Boolean), EditorButtonImageOptions28, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, resources.GetString("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons6"), resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons7"), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons8"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BCalcEditIntrastatFakturovanaSuma.Properties.Buttons9"), DevExpress.Utils.ToolTipAnchor))})
        Me.BCalcEditIntrastatFakturovanaSuma.StyleController = Me.BLayoutControl1
        Me.BCalcEditIntrastatFakturovanaSuma.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemStavy
        '
        Me.BLayoutControlItemStavy.Control = Me.BLabelControlStavy
        Me.BLayoutControlItemStavy.ImageOptions.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.BLayoutControlItemStavy.ImageOptions.Image = My.Resources.Resources.SkladTovar
        Me.BLayoutControlItemStavy.Location = New System.Drawing.Point(222, 230)
        Me.BLayoutControlItemStavy.Name = "BLayoutControlItemStavy"
        Me.BLayoutControlItemStavy.Size = New System.Drawing.Size(128, 39)
        resources.ApplyResources(Me.BLayoutControlItemStavy, "BLayoutControlItemStavy")
        Me.BLayoutControlItemStavy.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemStavy.TextSize = New System.Drawing.Size(24, 29)
        Me.BLayoutControlItemStavy.TextToControlDistance = 5
        '
        'BLayoutControlItemPovodCeny
        '
        Me.BLayoutControlItemPovodCeny.Control = Me.BLabelControlPovodCeny
        Me.BLayoutControlItemPovodCeny.Location = New System.Drawing.Point(222, 230)
        Me.BLayoutControlItemPovodCeny.Name = "BLayoutControlItemPovodCeny"
        Me.BLayoutControlItemPovodCeny.Size = New System.Drawing.Size(128, 30)
        resources.ApplyResources(Me.BLayoutControlItemPovodCeny, "BLayoutControlItemPovodCeny")
        Me.BLayoutControlItemPovodCeny.TextSize = New System.Drawing.Size(50, 20)
        '
        'layNakupnaCena
        '
        Me.layNakupnaCena.Control = Me.BCalcEditNakupCena
        resources.ApplyResources(Me.layNakupnaCena, "layNakupnaCena")
        Me.layNakupnaCena.Location = New System.Drawing.Point(234, 210)
        Me.layNakupnaCena.Name = "layNakupnaCena"
        Me.layNakupnaCena.Size = New System.Drawing.Size(117, 30)
        Me.layNakupnaCena.TextSize = New System.Drawing.Size(34, 13)
        '
        'layPriemCena
        '
        Me.layPriemCena.Control = Me.BCalcEditPriemCena
        resources.ApplyResources(Me.layPriemCena, "layPriemCena")
        Me.layPriemCena.Location = New System.Drawing.Point(234, 210)
        Me.layPriemCena.Name = "layPriemCena"
        Me.layPriemCena.Size = New System.Drawing.Size(234, 30)
        Me.layPriemCena.TextSize = New System.Drawing.Size(30, 13)
        '
        'BLayoutControlItemVyska
        '
        Me.BLayoutControlItemVyska.Control = Me.BCalcEditVyska
        Me.BLayoutControlItemVyska.Location = New System.Drawing.Point(234, 210)
        Me.BLayoutControlItemVyska.Name = "BLayoutControlItemVyska"
        Me.BLayoutControlItemVyska.Size = New System.Drawing.Size(152, 30)
        resources.ApplyResources(Me.BLayoutControlItemVyska, "BLayoutControlItemVyska")
        Me.BLayoutControlItemVyska.TextSize = New System.Drawing.Size(52, 13)
        '
        'BLayoutControlItemKomín
        '
        Me.BLayoutControlItemKomín.Control = Me.BCheckEditKomin
        Me.BLayoutControlItemKomín.Location = New System.Drawing.Point(320, 210)
        Me.BLayoutControlItemKomín.Name = "BLayoutControlItemKomín"
        Me.BLayoutControlItemKomín.Size = New System.Drawing.Size(164, 30)
        Me.BLayoutControlItemKomín.TextVisible = False
        '
        'BLayoutControlItemTag
        '
        Me.BLayoutControlItemTag.Control = Me.BTextEditTag
        Me.BLayoutControlItemTag.Location = New System.Drawing.Point(172, 241)
        Me.BLayoutControlItemTag.Name = "BLayoutControlItemTag"
        Me.BLayoutControlItemTag.Size = New System.Drawing.Size(117, 30)
        resources.ApplyResources(Me.BLayoutControlItemTag, "BLayoutControlItemTag")
        Me.BLayoutControlItemTag.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItemMnozstevnyPredajInfoText
        '
        Me.BLayoutControlItemMnozstevnyPredajInfoText.Control = Me.BLabelControlMnozstevnyPredajInfoText
        Me.BLayoutControlItemMnozstevnyPredajInfoText.Location = New System.Drawing.Point(0, 290)
        Me.BLayoutControlItemMnozstevnyPredajInfoText.Name = "BLayoutControlItemMnozstevnyPredajInfoText"
        Me.BLayoutControlItemMnozstevnyPredajInfoText.Size = New System.Drawing.Size(528, 33)
        resources.ApplyResources(Me.BLayoutControlItemMnozstevnyPredajInfoText, "BLayoutControlItemMnozstevnyPredajInfoText")
        Me.BLayoutControlItemMnozstevnyPredajInfoText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemMnozstevnyPredajInfoText.TextToControlDistance = 0
        Me.BLayoutControlItemMnozstevnyPredajInfoText.TextVisible = False
        '
        'BLayoutControlItemMnozstevnyPredaj
        '
        Me.BLayoutControlItemMnozstevnyPredaj.Control = Me.BCheckEditMnozstevnyPredaj
        Me.BLayoutControlItemMnozstevnyPredaj.Location = New System.Drawing.Point(0, 323)
        Me.BLayoutControlItemMnozstevnyPredaj.Name = "BLayoutControlItemMnozstevnyPredaj"
        Me.BLayoutControlItemMnozstevnyPredaj.Size = New System.Drawing.Size(528, 30)
        resources.ApplyResources(Me.BLayoutControlItemMnozstevnyPredaj, "BLayoutControlItemMnozstevnyPredaj")
        Me.BLayoutControlItemMnozstevnyPredaj.TextVisible = False
        '
        'BLayoutControlItemRenviniaVC
        '
        Me.BLayoutControlItemRenviniaVC.Control = Me.BTextEditRenviniaVC
        Me.BLayoutControlItemRenviniaVC.Location = New System.Drawing.Point(0, 332)
        Me.BLayoutControlItemRenviniaVC.Name = "BLayoutControlItemRenviniaVC"
        Me.BLayoutControlItemRenviniaVC.Size = New System.Drawing.Size(483, 44)
        resources.ApplyResources(Me.BLayoutControlItemRenviniaVC, "BLayoutControlItemRenviniaVC")
        Me.BLayoutControlItemRenviniaVC.TextSize = New System.Drawing.Size(50, 20)
        '
        'laySpotrebnaDanZKarty
        '
        Me.laySpotrebnaDanZKarty.Control = Me.BTextEditSpotrebnaDanZKarty
        Me.laySpotrebnaDanZKarty.Location = New System.Drawing.Point(241, 55)
        Me.laySpotrebnaDanZKarty.Name = "laySpotrebnaDanZKarty"
        Me.laySpotrebnaDanZKarty.Size = New System.Drawing.Size(242, 30)
        resources.ApplyResources(Me.laySpotrebnaDanZKarty, "laySpotrebnaDanZKarty")
        Me.laySpotrebnaDanZKarty.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.laySpotrebnaDanZKarty.TextSize = New System.Drawing.Size(107, 13)
        Me.laySpotrebnaDanZKarty.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditCenaBezDphNakupNP
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 211)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(479, 30)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(128, 13)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'layCenaBezSD
        '
        Me.layCenaBezSD.Control = Me.BCalcEditCenaBezSD
        Me.layCenaBezSD.Location = New System.Drawing.Point(0, 241)
        Me.layCenaBezSD.Name = "layCenaBezSD"
        Me.layCenaBezSD.Size = New System.Drawing.Size(479, 30)
        resources.ApplyResources(Me.layCenaBezSD, "layCenaBezSD")
        Me.layCenaBezSD.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCenaBezSD.TextSize = New System.Drawing.Size(61, 13)
        Me.layCenaBezSD.TextToControlDistance = 5
        '
        'layMnozstvoDalsieMJ
        '
        Me.layMnozstvoDalsieMJ.Control = Me.lblMnozstvoDalsieMJ
        Me.layMnozstvoDalsieMJ.Location = New System.Drawing.Point(241, 55)
        Me.layMnozstvoDalsieMJ.Name = "layMnozstvoDalsieMJ"
        Me.layMnozstvoDalsieMJ.Size = New System.Drawing.Size(242, 30)
        resources.ApplyResources(Me.layMnozstvoDalsieMJ, "layMnozstvoDalsieMJ")
        Me.layMnozstvoDalsieMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layMnozstvoDalsieMJ.TextToControlDistance = 0
        Me.layMnozstvoDalsieMJ.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditPoslPredCena
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 241)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(366, 30)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(115, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.LayMarzaZNakupnejRezervacie})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(503, 436)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPolozka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(503, 412)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPolozka, Me.GroupText, Me.GroupZlavy, Me.BLayoutControlGroupIntrastat})
        '
        'LayMarzaZNakupnejRezervacie
        '
        Me.LayMarzaZNakupnejRezervacie.Location = New System.Drawing.Point(0, 412)
        Me.LayMarzaZNakupnejRezervacie.Name = "LayMarzaZNakupnejRezervacie"
        Me.LayMarzaZNakupnejRezervacie.ShowInCustomizationForm = False
        Me.LayMarzaZNakupnejRezervacie.Size = New System.Drawing.Size(503, 24)
        Me.LayMarzaZNakupnejRezervacie.Text = "Marža z nákupnej rezervácie"
        Me.LayMarzaZNakupnejRezervacie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayMarzaZNakupnejRezervacie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'GroupPolozka
        '
        Me.GroupPolozka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPolozka.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPolozka, "GroupPolozka")
        Me.GroupPolozka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayCenaDph, Me.LayoutControlItem3, Me.layCenaZah, Me.EmptySpaceItem4, Me.layCenaZahDph, Me.layVyrCisla, Me.LayDph, Me.LayoutControlItem5, Me.layEditKusyMJ, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItemVyhladat, Me.LayoutControlItem6, Me.bLayZakazka, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LaySumaBezZah, Me.LaySumaDPHZah, Me.EmptySpaceItem2, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LaySumaDoklBezZah, Me.LaySumaDoklDPHZah, Me.EmptySpaceItem5, Me.SimpleSeparator1, Me.EmptySpaceItem6, Me.BLayoutControlItemStav, Me.layInfoText, Me.BLayoutControlItemNeuplanitZlavu, Me.BLayoutControlZlava, Me.laySarze, Me.BLayoutControlItemPrirazkaPercento, Me.EmptySpaceItem1, Me.layClenenie, Me.LayoutControlItemCisloPovodnejFA, Me.BLayoutControlItemtypJZO})
        Me.GroupPolozka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPolozka.Name = "GroupPolozka"
        Me.GroupPolozka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPolozka.Size = New System.Drawing.Size(479, 362)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditXpcSklad
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(231, 25)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(479, 25)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditKusy
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BLookUpEditMJ
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(159, 90)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(73, 30)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayCenaDph
        '
        Me.LayCenaDph.Control = Me.BCalcEditCenaDPH
        resources.ApplyResources(Me.LayCenaDph, "LayCenaDph")
        Me.LayCenaDph.Location = New System.Drawing.Point(232, 120)
        Me.LayCenaDph.Name = "LayCenaDph"
        Me.LayCenaDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.LayCenaDph.Size = New System.Drawing.Size(152, 30)
        Me.LayCenaDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayCenaDph.TextSize = New System.Drawing.Size(56, 13)
        Me.LayCenaDph.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditCena
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(159, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(52, 13)
        '
        'layCenaZah
        '
        Me.layCenaZah.Control = Me.BCalcEditCenaZah
        resources.ApplyResources(Me.layCenaZah, "layCenaZah")
        Me.layCenaZah.Location = New System.Drawing.Point(0, 150)
        Me.layCenaZah.Name = "layCenaZah"
        Me.layCenaZah.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.layCenaZah.Size = New System.Drawing.Size(159, 30)
        Me.layCenaZah.TextSize = New System.Drawing.Size(52, 13)
        '
        'EmptySpaceItem4
        '
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(159, 150)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(73, 30)
        '
        'layCenaZahDph
        '
        Me.layCenaZahDph.Control = Me.BCalcEditCenaDPHZah
        resources.ApplyResources(Me.layCenaZahDph, "layCenaZahDph")
        Me.layCenaZahDph.Location = New System.Drawing.Point(232, 150)
        Me.layCenaZahDph.Name = "layCenaZahDph"
        Me.layCenaZahDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.layCenaZahDph.Size = New System.Drawing.Size(152, 30)
        Me.layCenaZahDph.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layCenaZahDph.TextSize = New System.Drawing.Size(56, 13)
        Me.layCenaZahDph.TextToControlDistance = 5
        '
        'layVyrCisla
        '
        Me.layVyrCisla.Control = Me.bSimpleButtonVyrobneCisla
        Me.layVyrCisla.Location = New System.Drawing.Point(375, 90)
        Me.layVyrCisla.MaxSize = New System.Drawing.Size(104, 32)
        Me.layVyrCisla.MinSize = New System.Drawing.Size(104, 30)
        Me.layVyrCisla.Name = "layVyrCisla"
        Me.layVyrCisla.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.layVyrCisla.Size = New System.Drawing.Size(104, 30)
        Me.layVyrCisla.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layVyrCisla.TextVisible = False
        '
        'LayDph
        '
        Me.LayDph.Control = Me.BLookUpEditDph
        Me.LayDph.Location = New System.Drawing.Point(159, 120)
        Me.LayDph.Name = "LayDph"
        Me.LayDph.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 1)
        Me.LayDph.Size = New System.Drawing.Size(73, 30)
        resources.ApplyResources(Me.LayDph, "LayDph")
        Me.LayDph.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.lblMJ
        Me.LayoutControlItem5.Location = New System.Drawing.Point(323, 90)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(0, 23)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(26, 23)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 0)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(52, 30)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextVisible = False
        '
        'layEditKusyMJ
        '
        Me.layEditKusyMJ.Control = Me.BCalcEditKusyMJ
        resources.ApplyResources(Me.layEditKusyMJ, "layEditKusyMJ")
        Me.layEditKusyMJ.Location = New System.Drawing.Point(232, 90)
        Me.layEditKusyMJ.Name = "layEditKusyMJ"
        Me.layEditKusyMJ.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.layEditKusyMJ.Size = New System.Drawing.Size(91, 30)
        Me.layEditKusyMJ.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.layEditKusyMJ.TextSize = New System.Drawing.Size(10, 13)
        Me.layEditKusyMJ.TextToControlDistance = 0
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.lblZaMj
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(384, 120)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 5)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(95, 30)
        Me.LayoutControlItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.lblZaMjZah
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(384, 150)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 5, 2, 5)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(95, 30)
        Me.LayoutControlItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 3)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItemVyhladat
        '
        Me.LayoutControlItemVyhladat.Control = Me.BButtonEditVyhladat
        Me.LayoutControlItemVyhladat.Location = New System.Drawing.Point(0, 25)
        Me.LayoutControlItemVyhladat.Name = "LayoutControlItemVyhladat"
        Me.LayoutControlItemVyhladat.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.LayoutControlItemVyhladat.Size = New System.Drawing.Size(231, 30)
        resources.ApplyResources(Me.LayoutControlItemVyhladat, "LayoutControlItemVyhladat")
        Me.LayoutControlItemVyhladat.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSearchLookUpEditKarta
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(231, 30)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 3, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(248, 25)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(52, 13)
        '
        'bLayZakazka
        '
        Me.bLayZakazka.Control = Me.bSearchLookUpEditZakazka
        Me.bLayZakazka.Location = New System.Drawing.Point(0, 180)
        Me.bLayZakazka.Name = "bLayZakazka"
        Me.bLayZakazka.Size = New System.Drawing.Size(232, 31)
        resources.ApplyResources(Me.bLayZakazka, "bLayZakazka")
        Me.bLayZakazka.TextSize = New System.Drawing.Size(52, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCalcEditSumaBez
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.ImageOptions.Image = My.Resources.Resources.equalto_16x16
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 302)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(131, 30)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(24, 16)
        Me.LayoutControlItem12.TextToControlDistance = 5
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCalcEditSumaDPH
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(131, 302)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(103, 30)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextVisible = False
        '
        'LaySumaBezZah
        '
        Me.LaySumaBezZah.Control = Me.BCalcEditSumaBezZah
        resources.ApplyResources(Me.LaySumaBezZah, "LaySumaBezZah")
        Me.LaySumaBezZah.Location = New System.Drawing.Point(244, 302)
        Me.LaySumaBezZah.MaxSize = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.MinSize = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.Name = "LaySumaBezZah"
        Me.LaySumaBezZah.Size = New System.Drawing.Size(132, 30)
        Me.LaySumaBezZah.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LaySumaBezZah.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LaySumaBezZah.TextSize = New System.Drawing.Size(26, 13)
        Me.LaySumaBezZah.TextToControlDistance = 5
        Me.LaySumaBezZah.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub

End Class
End Namespace
