' Declares the controls of a document edit form, derived from _frmEditDetail, and gives typed
' access to the object being edited and to the application data. InitpuPanelGridPol passes the
' form's discount helper to the items grid panel and then sets up that grid. EditDokladFS and
' EditDokladOPF check the runtime type of EditObject and return Nothing on a mismatch. led and ADE
' cast without checking, so they fail on an object of the wrong type.
Namespace EcoSun.Win.Fenrevel
Partial Class EditDoklad
    Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' The controls are declared WithEvents so that handlers with Handles clauses attach to them.
    ''' The Public ones can be reached from outside the form, and the Protected ones from derived
    ''' forms.
    ''' </summary>
    Public WithEvents pBLayoutControlItemCisloObj As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pBTextEditOdberZlava As ObneDor.Fw.Win.bTextEdit
    Public WithEvents pBLayoutControlItemOdberZlava As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pBTextEditCennikyOrganizacie As ObneDor.Fw.Win.bTextEdit
    Public WithEvents pBLayoutControlItemCennikyOrganizacie As DevExpress.XtraLayout.LayoutControlItem
    Protected WithEvents pbLabelControlTypDokladu As ObneDor.Fw.Win.bLabel
    ''' <summary>
    ''' The three grid panels hold items, linked orders and linked delivery notes. Only the items
    ''' panel is set up in this file, by InitpuPanelGridPol.
    ''' </summary>
    Protected WithEvents puPanelGridPol As ObneDor.EcoSun.Win.Fenrevel.uPanelGridPol
    Protected WithEvents puPanelGridObjednavky As ObneDor.EcoSun.Win.Fenrevel.uPanelGridObjednavkyFS
    Protected WithEvents puPanelGridDodacieListy As ObneDor.SelneRix.Win.Fenrevel.uPanelGridNapojeneDLFS
    Protected WithEvents pbtnObjednavky As ObneDor.Fw.Win.bSimpleButton
    Protected WithEvents pbtnDodacieListy As ObneDor.Fw.Win.bSimpleButton
    Protected WithEvents pbtnAutomatickyVyplnit As ObneDor.Fw.Win.bSimpleButton
    Public WithEvents pBLookUpEditFaktAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Public WithEvents pBLookUpEditAdresaDorucenia As ObneDor.Fw.Win.bLookUpEditXno
    Public WithEvents pBLookUpEditVlastnaAdresa As ObneDor.Fw.Win.bLookUpEditXno
    Public WithEvents pBLookUpEditVlBankovyUcet As ObneDor.Fw.Win.bLookUpEditXno
    Public WithEvents pBImageComboBoxEditFormaUhrady As ObneDor.Fw.Win.bImageComboBoxEdit
    Public WithEvents pBLookUpEditBankovyUcet As ObneDor.Fw.Win.bLookUpEditXno
    Public WithEvents pBLookUpEditUcet As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pBLookUpEditXpcDopravaIntrastat As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pBLookUpEditXpcIntraRegion As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pBLookUpEditXpcIntraDodacie As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pBLookUpEditXpcIntraDruhObchodu As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pLayoutControlGroupIntrastat As ObneDor.Fw.Win.bLayoutControlGroup
    Public WithEvents pBLookUpEditXpcKrajinaPovodu As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pBCheckEditIntrastatNezaradit As ObneDor.Fw.Win.bCheckEdit
    Public WithEvents pBLookUpEditXpcClenskyStatEU As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pBTextEditIntrastatObdobie As ObneDor.Fw.Win.bTextEdit
    Public WithEvents pBDateEditDatum As ObneDor.Fw.Win.bDateEdit
    ''' <summary>
    ''' There are six category lookups of the same type. Keep them in step when adding or renaming a
    ''' category.
    ''' </summary>
    Public WithEvents pbLookUpEditKat1 As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pbLookUpEditKat2 As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pbLookUpEditKat3 As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pbLookUpEditKat4 As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pbLookUpEditKat5 As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pbLookUpEditKat6 As ObneDor.Fw.Win.bLookUpEditXpc
    Public WithEvents pBLookUpEditXpcOrgJednotka As ObneDor.Fw.Win.bLookUpEditXpc
    Protected WithEvents pbTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Public WithEvents pbLayoutZakazka As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pLayoutZariadenie As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pLayoutzamestnanec As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pLayoutOrganizacia As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pLayoutFaktAdresa As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pLayoutPrijemca As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents pBCheckEditKatalog As ObneDor.Fw.Win.bCheckEdit
    Public WithEvents pBCalcEditKoeficient1 As ObneDor.Fw.Win.bCalcEdit
    Public WithEvents pBCalcEditKoeficient2 As ObneDor.Fw.Win.bCalcEdit
    Public WithEvents pUPanelOsoba As ObneDor.EcoSun.Win.uPanelDokladOsoba
    Public WithEvents pbTextEditDopravcaMeno As ObneDor.Fw.Win.bTextEdit
    Public WithEvents pbTextEditDopravcaMobil As ObneDor.Fw.Win.bTextEdit
    Public WithEvents pbTextEditSPZ As ObneDor.Fw.Win.bTextEdit
    Public WithEvents pBImageComboxKontrola As ObneDor.Fw.Win.bImageComboBoxEdit
    Public WithEvents pCheckNezobrazitSkener As Fw.Win.bCheckEdit

    ''' <summary>
    ''' Does nothing when the items grid panel has not been created, and in that case
    ''' NastavGridPoloziek is skipped too. The helper is assigned before NastavGridPoloziek runs, so
    ''' grid setup done then sees the form's current helper.
    ''' </summary>
    Public Sub InitpuPanelGridPol()
        If puPanelGridPol IsNot Nothing Then
            puPanelGridPol.oZlavyHelperWinOasis = oZlavyHelperWinOasis
            NastavGridPoloziek()
        End If
    End Sub

    ''' <summary>
    ''' A direct CType cast throws InvalidCastException if AplikaciaData is of an unrelated type,
    ''' and returns Nothing if AplikaciaData is Nothing.
    ''' </summary>
    Private ReadOnly Property ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' The TypeOf check makes this a safe downcast. It returns Nothing both when EditObject is
    ''' Nothing and when it is some other type, so callers must check for Nothing before use.
    ''' </summary>
    Public ReadOnly Property EditDokladFS As ObneDor.EcoSun.Data.tDokladFS
        Get
            If TypeOf EditObject Is ObneDor.EcoSun.Data.tDokladFS Then
                Return CType(EditObject, ObneDor.EcoSun.Data.tDokladFS)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Works the same way as EditDokladFS but for tDokladOPF. Use it to branch on the kind of
    ''' document being edited.
    ''' </summary>
    Public ReadOnly Property EditDokladOPF As ObneDor.EcoSun.Data.tDokladOPF
        Get
            If TypeOf EditObject Is ObneDor.EcoSun.Data.tDokladOPF Then
                Return CType(EditObject, ObneDor.EcoSun.Data.tDokladOPF)
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Unlike the typed properties above, this cast is unchecked. It throws if EditObject is not a
    ''' tDoklad, and passes Nothing through unchanged.
    ''' </summary>
    Public ReadOnly Property led As ObneDor.EcoSun.Data.tDoklad
        Get
            Return CType(EditObject, ObneDor.EcoSun.Data.tDoklad)
        End Get
    End Property
End Class
End Namespace
