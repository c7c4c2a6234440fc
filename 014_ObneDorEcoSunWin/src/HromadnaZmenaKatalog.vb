' Applies bulk field changes to tKatalog objects, with special handling for two members.
' CreateUcZmenaLookupItem gives HlavnyDodavatel a lookup over organizations and SkupinovaOid a
' lookup over group catalogs only. ZmenPole then turns the picked object into what the catalog
' stores: a supplier relation or a bare Oid. Other members go through the base class, and
' VariantZapisuj is called on an object before it is committed.
Option Compare Text
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Public Class HromadnaZmenaKatalog
    Inherits HromadnaZmenaData

    Public Sub New()
    End Sub

    Public Sub New(ByVal lPanelGrid As Fw.Win.uPanelGrid)
        MyBase.new(lPanelGrid)
    End Sub

    Public Overrides Sub ZmenPole(ByVal hzPrvok As Fw.Win.bCheckPlusEditor)
        Dim m As String = GridObjekt.ClassInfo.GetMember(hzPrvok.Member).Name
        If m = "HlavnyDodavatel" Then
            ' Looks for an existing relation between the chosen organization and this catalog in
            ' the catalog's own unit of work, so a pair that is already linked reuses its relation
            ' instead of gaining a second one.
            Dim rel As tOrganizaciaRelacia = GridObjekt.Uow.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse("Organizacia = ? And Katalog = ?", CType(hzPrvok.Value, tOrganizacia), CType(GridObjekt, tKatalog)))
            If rel Is Nothing Then
                ' No link yet: a new relation is made in the same unit of work and becomes the
                ' main supplier.
                Dim r As tOrganizaciaRelacia = VytvorRelaciu(CType(hzPrvok.Value, tOrganizacia), CType(GridObjekt, tKatalog), CType(GridObjekt.Uow, UnitOfWorkEcoSun))
                CType(GridObjekt, tKatalog).HlavnyDodavatel = r
            Else
                CType(GridObjekt, tKatalog).HlavnyDodavatel = rel
            End If
        ElseIf m = "SkupinovaOid" Then
            If hzPrvok.Value IsNot Nothing Then
                ' The catalog keeps only the Oid of the chosen group catalog; clearing the editor
                ' stores Guid.Empty.
                CType(GridObjekt, tKatalog).SkupinovaOid = CType(hzPrvok.Value, tKatalog).Oid
            Else
                CType(GridObjekt, tKatalog).SkupinovaOid = Guid.Empty
            End If
        Else
            MyBase.ZmenPole(hzPrvok)
        End If
    End Sub

    Public Overrides Sub CreateUcZmenaLookupItem(ci As XPClassInfo, m As XPMemberInfo, Optional criteria As CriteriaOperator = Nothing)
        ' Only these two members get custom lookups; every other member goes to the base without
        ' the criteria argument.
        If m.Name = "HlavnyDodavatel" Then
            VytvorControlHlavnyDodavatel(ci, m)
        ElseIf m.Name = "SkupinovaOid" Then
            VytvorControlSkupinovaOid(ci, m)
        Else
            MyBase.CreateUcZmenaLookupItem(ci, m)
        End If
    End Sub

    Private Sub VytvorControlSkupinovaOid(ci As XPClassInfo, m As XPMemberInfo)
        Dim lue As New ucZmenaGridLookUp
        NastavUcZmena(lue, ci, m)

        ' The list offers only catalogs with Skupinova = True, showing Cislo and Nazov.
        SpolFun.BindXpoGridLookup(lue.bLookUp, NameOf(tKatalog.Nazov),
                             New XPServerCollectionSourceSun(Panel.Uow, GetType(tKatalog), CriteriaOperator.Parse($"{NameOf(tKatalog.Skupinova)}=?", True), False),
                             m.Name + "!", New String() {NameOf(tKatalog.Cislo), NameOf(tKatalog.Nazov)}, Nothing, 0, "")
        CreateLayoutItem(lue)
    End Sub

    Private Sub VytvorControlHlavnyDodavatel(pClassInfo As XPClassInfo, pMemberInfo As XPMemberInfo)
        Dim lue As New ucZmenaGridLookUp
        NastavUcZmena(lue, pClassInfo, pMemberInfo)

        SpolFun.BindXpoGridLookup(lue.bLookUp, NameOf(tOrganizacia.Nazov),
                             New XPServerCollectionSourceSun(Panel.Uow, GetType(tOrganizacia)),
                             pMemberInfo.Name + "!", New String() {NameOf(tOrganizacia.Nazov)}, Nothing, 0, "")
        CreateLayoutItem(lue)
    End Sub

    Private Sub HromadnaZmenaKatalog_PredCommitomObjektu(Objekt As XPObjectObneDor) Handles MyBase.PredCommitomObjektu
        ' Runs on the PredCommitomObjektu event; a Nothing object is skipped before the cast.
        If Objekt Is Nothing Then Return
        CType(Objekt, tKatalog).VariantZapisuj()
    End Sub

    Private Function VytvorRelaciu(ByVal pDodavatel As tOrganizacia, ByVal pKatalog As tKatalog, ByVal uow As UnitOfWorkEcoSun) As tOrganizaciaRelacia
        ' The relation is only created in the passed unit of work, not committed here.
        Dim _HlavnyDodavatel As New tOrganizaciaRelacia(uow)
        _HlavnyDodavatel.Katalog = pKatalog
        _HlavnyDodavatel.Organizacia = pDodavatel
        Return _HlavnyDodavatel
    End Function

End Class
