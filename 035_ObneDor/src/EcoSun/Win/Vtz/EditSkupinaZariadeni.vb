' Provides an edit form for a device group that binds its name, compliance flag, kind,
' organization and operation lookups, and hosts child grids for its devices and bulk inspections.
' Setup runs only when the parameterized constructor is used outside design mode. In master-detail
' mode it copies each original device's organization onto the matching device of the edited group.
' Changing the organization refilters the operation lookup.
Namespace EcoSun.Win.Vtz
Public Class EditSkupinaZariadeni

    ''' <summary>
    ''' Casts EditObject on every read, so it throws InvalidCastException if the edited object is
    ''' not a device group.
    ''' </summary>
    Public ReadOnly Property EditObjectSkupinaZariadeni() As Data.tSkupinaZariadeni
        Get
            Return CType(EditObject, Data.tSkupinaZariadeni)
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
    Public Sub New(EDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If

    End Sub

    Private Sub InitProperties()
        With Data.tCisDefiniciePrehliadky.Fields
            BEnumGridLookUpEditDruhZariadenia.SetParams(Me, .DruhVtz.PropertyName, GetType(Data.EnumDruhVTZ), False)
        End With

        With Data.tOrganizacia.Fields
            ' The organization lookup reads from a server-side collection in EditUnitOfWork and
            ' shows the name and full postal address columns.
            BindXpoGridLookup(BGridLookUpEditXnoOrganizacia, .Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tOrganizacia)),
    Data.tSkupinaZariadeni.Fields.Organizacia.PropertyName & "!", New String() {.Nazov.PropertyName, .PostovaAdresa.CelaAdresa.PropertyName}, 0)

        End With

        ' The operation lookup's visibility comes from the "CrmModulyPrevadzky" application
        ' setting.
        BGridLookUpEditXnoPrevadzka.jeViditelny = AplikaciaData.DajViditelnost("CrmModulyPrevadzky")

        With Data.tPrevadzka.Fields
            BindXpoGridLookup(BGridLookUpEditXnoPrevadzka, .Nazov.PropertyName, New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(Data.tPrevadzka)),
    Data.tSkupinaZariadeni.Fields.Prevadzka.PropertyName & "!", New String() {.Nazov.PropertyName}, 0)

        End With

        With Data.tSkupinaZariadeni.Fields
            BindXpoTextEdit(BTextEditNazov, .Nazov.PropertyName)
            BindXpoCheckEdit(BCheckEditVyhovujePrevadzke, .VyhovujePrevadzke.PropertyName)
        End With

        SetGridPanels()

        ' Anonymous types with Key fields compare all five values, so a device pairs with its
        ' original only if the creation time, name, contract, serial and register numbers all
        ' match. Unmatched devices keep their organization.
        If EDP.EditMod = Fw.Win.EditMod.MasterDetail Then
            Dim vPovodny As Data.tSkupinaZariadeni = CType(ParentGridView.GetRow(ParentGridView.FocusedRowHandle), Data.tSkupinaZariadeni)
            Dim vVzajomnyVysledok = From povodne In vPovodny.Zariadenia.Cast(Of Data.tZariadenie)()
                                    Join nove In EditObjectSkupinaZariadeni.Zariadenia.Cast(Of Data.tZariadenie)()
        On New With {Key povodne.LogDatumVytvorenia, Key povodne.Nazov, Key povodne.CisloZmluvy,
                     Key povodne.SerioveCislo, Key povodne.EvidencneCislo} Equals New _
            With {Key nove.LogDatumVytvorenia, Key nove.Nazov, Key nove.CisloZmluvy,
                  Key nove.SerioveCislo, Key nove.EvidencneCislo}
        Select New With {povodne, nove}

            For Each vRow In vVzajomnyVysledok
                ' Looks up the organization by Oid in the new device's own unit of work rather
                ' than assigning the original's instance.
                vRow.nove.Organizacia = vRow.nove.Uow.FindObjectByOid(Of Data.tOrganizacia)(vRow.povodne.Organizacia.Oid, False)
            Next
        End If
    End Sub

    Private Sub SetGridPanels()
        UPanelGridHromadneZariadenia1.InitAsChildEdit(EditObject, Data.tSkupinaZariadeni.Fields.Zariadenia.PropertyName, GetType(EditZariadenie), AplikaciaWin, True, Nothing, True)
        UPanelGridHromadnePrehliadky1.InitAsChildEdit(EditObject, Data.tSkupinaZariadeni.Fields.HromadnePrehliadky.PropertyName, GetType(EditHromadnaPrehliadka), AplikaciaWin, True, Nothing, True)
    End Sub
    Private Sub BGridLookUpEditXnoOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoOrganizacia.EditValueChanged
        NastavLookupyPodlaOrganizacie()
    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()
        ' Filters the operation lookup by the currently selected organization.
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditXnoOrganizacia)
    End Sub

End Class
End Namespace
