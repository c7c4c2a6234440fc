' Sets up the editor for a predkontácia record (EditPredkont): it binds text and lookup editors to
' the record's members, tags each editor with an eControlPredkontacie value, and preselects each
' lookup from the stored values. Account and HS lookups share mixed collections of tPredkontMix
' rows. A row points either to a plain account or HS record or to a symbolic one, told apart by
' Typ. When the user picks a row, the EditValueChanged handlers pass member names to VybeNajdiUcet
' or VybeNajdiHS. These write the chosen object into one reference member, clear the other and
' copy its code into the matching Kod member. NajdiObject, NajdiTypMix and NajdiObjectvMix all
' narrow a collection with a temporary Filter, take the first match and then reset Filter to
' Nothing, because the same collection instance is reused across several editors.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.SelneRix.Win.Pu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Win
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data


Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPredkontaciaOasis
    Inherits ObneDor.Fw.Win._frmEditDetail




    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditKod, "Kod")
        BTextEditKod.Tag = eControlPredkontacie.CISPRED

        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BTextEditNazov.Tag = eControlPredkontacie.POPIS

        ' The document-type collection is kept in lcolltypPoh. NajdiTypMix then preselects the
        ' stored TypDokladu by matching it against each item's Kod.
        lcolltypPoh = NaplnKolekciuTypov()
        SpolFun.BindXpoLookup(BLookUpEditTypDokladu, "Kod", lcolltypPoh, "TypDokladu", {"Kod", "Popis"}, Nothing, 0)
        BLookUpEditTypDokladu.Tag = eControlPredkontacie.TYP_FP
        NajdiTypMix(lcolltypPoh, EditPredkont.TypDokladu, BLookUpEditTypDokladu)

        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypKarty, GetType(eTypKarty), "TypKarty", EditObject, False)
        BLookUpEditTypKarty.Tag = eControlPredkontacie.TMX


        BindXpoTextEdit(BTextEditTypPoh, "Tpoh")
        BTextEditTypPoh.Tag = eControlPredkontacie.TPOH1

        ' Both collections are shared by all MD and DL lookups below. Each NajdiObjectvMix call
        ' leaves the Filter cleared, so the next editor again sees the full list.
        Dim lUcetCollection = DajPomCollUcov(eEditTypCollUctov.PolUcetDAL)
        Dim lHSCollection = DajPomCollHS(eEditTypCollHS.PolHSDAL)
        Dim lstrm As String = ""

        SpolFun.BindXpoLookup(BLookUpEditUcetFaPolMD, "Kod", lUcetCollection, Nothing, {"Kod", "Popis", "$Typ"}, Nothing, 2)
        BLookUpEditUcetFaPolMD.Tag = eControlPredkontacie.POMUC3
        ' Preselection priority is the plain account Oid, then the symbolic Oid, then the stored
        ' code. If UcetFaPol is set, its Oid is used even when UcetFaPolPk is also set.
        NajdiObjectvMix(lUcetCollection, EditPredkont.UcetFaPolKod, EditPredkont.UcetFaPol?.Oid, EditPredkont.UcetFaPolPk?.Oid, BLookUpEditUcetFaPolMD)

        SpolFun.BindXpoLookup(BLookUpEditHSFaPolMD, "Kod", lHSCollection, Nothing, {"Kod", "Popis", "$Typ"}, Nothing, 2)
        BLookUpEditHSFaPolMD.Tag = eControlPredkontacie.POMHS3
        NajdiObjectvMix(lHSCollection, EditPredkont.HSFaPolKod, EditPredkont.HsFaPol?.Oid, EditPredkont.HsFaPolPk?.Oid, BLookUpEditHSFaPolMD)


        SpolFun.BindXpoLookup(BLookUpEditUcetFaPolDL, "Kod", lUcetCollection, Nothing, {"Kod", "Popis", "$Typ"}, Nothing, 2)
        BLookUpEditUcetFaPolDL.Tag = eControlPredkontacie.POMUC4
        ' The DL editor is preselected from the same UcetFaPol members as the MD editor above, so
        ' both start on the same row.
        NajdiObjectvMix(lUcetCollection, EditPredkont.UcetFaPolKod, EditPredkont.UcetFaPol?.Oid, EditPredkont.UcetFaPolPk?.Oid, BLookUpEditUcetFaPolDL)

        SpolFun.BindXpoLookup(BLookUpEditHSFaPolDL, "Kod", lHSCollection, Nothing, {"Kod", "Popis", "$Typ"}, Nothing, 2)
        BLookUpEditHSFaPolDL.Tag = eControlPredkontacie.POMHS4
        NajdiObjectvMix(lHSCollection, EditPredkont.HSFaPolKod, EditPredkont.HsFaPol?.Oid, EditPredkont.HsFaPolPk?.Oid, BLookUpEditHSFaPolDL)

        SpolFun.BindXpoLookup(BLookUpEditUcetSklMD, "Kod", lUcetCollection, Nothing, {"Kod", "Popis", "$Typ"}, Nothing, 2)
        BLookUpEditUcetSklMD.Tag = eControlPredkontacie.UCET_P2
        NajdiObjectvMix(lUcetCollection, EditPredkont.UcetSkladMdKod, EditPredkont.UcetSkladMd?.Oid, EditPredkont.UcetSkladMdPk?.Oid, BLookUpEditUcetSklMD)


        SpolFun.BindXpoLookup(BLookUpEditHSSklMD, "Kod", lHSCollection, Nothing, {"Kod", "Popis", "$Typ"}, Nothing, 2)
        BLookUpEditHSSklMD.Tag = eControlPredkontacie.HS_P2
        NajdiObjectvMix(lHSCollection, EditPredkont.HSSkladMdKod, EditPredkont.HsSkladMd?.Oid, EditPredkont.HsSkladMdPk?.Oid, BLookUpEditHSSklMD)


        SpolFun.BindXpoLookup(BLookUpEditUcetSklDL, "Kod", lUcetCollection, Nothing, {"Kod", "Popis", "Typ"}, Nothing, 2)
        BLookUpEditUcetSklDL.Tag = eControlPredkontacie.UCET_P3
        NajdiObjectvMix(lUcetCollection, EditPredkont.UcetSkladDlKod, EditPredkont.UcetSkladDl?.Oid, EditPredkont.UcetSkladDlPk?.Oid, BLookUpEditUcetSklDL)

        SpolFun.BindXpoLookup(BLookUpEditHSSklDL, "Kod", lHSCollection, Nothing, {"Kod", "Popis", "Typ"}, Nothing, 2)
        BLookUpEditHSSklDL.Tag = eControlPredkontacie.HS_P3
        NajdiObjectvMix(lHSCollection, EditPredkont.HsSkladDlKod, EditPredkont.HsSkladDl?.Oid, EditPredkont.HsSkladDlPk?.Oid, BLookUpEditHSSklDL)

        Dim lcollDrUctDokl = DajMainKolekciu(eTypCollection.DruhUctDokl)
        BindXpoLookup(BLookUpEditXpcDruhK, "Druh", lcollDrUctDokl, "DruhUctDokladuKomis!", {"Druh", "Nazov"}, 0)
        BLookUpEditXpcDruhK.Tag = eControlPredkontacie.DRUHK

        Dim lcollUcet = DajMainKolekciu(eTypCollection.Ucet)
        BindXpoLookup(BLookUpEditXpcUcet_k1, "Ucet", lcollUcet, "UcetKomisObstaranie!", {"Ucet", "Nazov"}, 0)
        BLookUpEditXpcUcet_k1.Tag = eControlPredkontacie.UCET_K1

        BindXpoLookup(BLookUpEditXpcUcet_k2, "Ucet", lcollUcet, "UcetKomisPrijem!", {"Ucet", "Nazov"}, 0)
        BLookUpEditXpcUcet_k2.Tag = eControlPredkontacie.UCET_K2

        ' When the global NeplatcaDPH setting is on, only the content of LayoutControlItemDoklMD
        ' is hidden; its bindings above stay in place.
        If (POmocnyUow.AplikaciaDataSelneRix.Nastavenia.Global.NeplatcaDPH) Then

            LayoutControlItemDoklMD.ContentVisible = False


        End If

        InitPanels()

    End Sub
    ''' <summary>
    ''' Looks up one object by Oid in the collection that DajParentKolekciu returns for the given
    ''' type. It returns Nothing when there is no match. The filter is removed afterwards, so later
    ''' lookups on that collection are unaffected.
    ''' </summary>
    Public Function NajdiObject(ByVal loid As Guid, ByVal leTypCollection As eTypCollection) As XPObjectObneDor

        Dim lObject As XPObjectObneDor = Nothing
        Dim lParentCollect As XPCollectionSun = DajParentKolekciu(leTypCollection)
        lParentCollect.Filter = CriteriaOperator.Parse("Oid =?", loid)
        If lParentCollect.Count > 0 Then
            lObject = lParentCollect(0)
        End If
        lParentCollect.Filter = Nothing
        Return lObject
    End Function
    ''' <summary>
    ''' Matches only by Kod, unlike NajdiObjectvMix. When no item has that code, the editor's
    ''' EditValue becomes Nothing and its tooltip stays empty.
    ''' </summary>
    Public Sub NajdiTypMix(ByVal lParentKolekcia As XPCollectionSun, ByVal lkod As String, ByVal lLookUpEdit As bLookUpEditXpc)


        Dim lObjekt As tPredkontMix = Nothing
        Dim lcriteria As CriteriaOperator = Nothing
        lcriteria = CriteriaOperator.Parse($"{NameOf(tPredkontMix.Kod)} =?", lkod)
        lLookUpEdit.ToolTip = ""

        lParentKolekcia.Filter = lcriteria

        If lParentKolekcia.Count > 0 Then

            lObjekt = CType(lParentKolekcia(0), tPredkontMix)
            lLookUpEdit.ToolTip = lObjekt.Popis

        End If
        lParentKolekcia.Filter = Nothing
        lLookUpEdit.EditValue = lObjekt

    End Sub
    ''' <summary>
    ''' Builds a single criterion from the first of oidMain, oidSymb or lkod that applies, with both
    ''' Oids compared against IDOid. The first matching row becomes the editor's value and its Popis
    ''' the tooltip. If nothing matches, the editor is set to Nothing.
    ''' </summary>
    Public Sub NajdiObjectvMix(ByVal lParentKolekcia As XPCollectionSun, ByVal lkod As String, ByVal oidMain As Object, ByVal oidSymb As Object, ByVal lLookUpEdit As bLookUpEditXpc)


        Dim lObjekt As tPredkontMix = Nothing
        Dim lcriteria As CriteriaOperator = Nothing
        If oidMain IsNot Nothing Then
            lcriteria = CriteriaOperator.Parse($"{NameOf(tPredkontMix.IDOid)} =?", oidMain)
        ElseIf oidSymb IsNot Nothing Then
            lcriteria = CriteriaOperator.Parse($"{NameOf(tPredkontMix.IDOid)} =?", oidSymb)
        Else
            lcriteria = CriteriaOperator.Parse($"{NameOf(tPredkontMix.Kod)} =?", lkod)
        End If
        lLookUpEdit.ToolTip = ""

        ' Filtering the shared collection changes what every editor bound to it sees. The reset
        ' below must therefore run before this method returns.
        lParentKolekcia.Filter = lcriteria

        If lParentKolekcia.Count > 0 Then

            lObjekt = CType(lParentKolekcia(0), tPredkontMix)
            lLookUpEdit.ToolTip = lObjekt.Popis

        End If
        lParentKolekcia.Filter = Nothing
        lLookUpEdit.EditValue = lObjekt
    End Sub
    ''' <summary>
    ''' Takes the names of three EditPredkont members: the symbolic reference, the plain account
    ''' reference and the code. Exactly one reference ends up set and the code mirrors it.
    ''' </summary>
    Private Sub VybeNajdiUcet(ByVal lBLookUpEdit As bLookUpEditXpc, ByRef lUcetSymbolPk As String, ByVal lUcet As String, ByVal lUcetKod As String)
        ' EditValue assignments made while Loaded is False, such as those in NajdiObjectvMix
        ' during setup, are ignored here. This keeps preselection from writing back into the
        ' record.
        If Loaded = False Then Exit Sub
        If DataSpolFun.MaHodnotu(lBLookUpEdit.EditValue) Then
            Dim lMix As tPredkontMix = lBLookUpEdit.EditValue
            lBLookUpEdit.ToolTip = lMix.Popis

            Dim lUcetObject As XPObjectObneDor = Nothing

            ' A symbolic row is resolved through the UcetSymbol collection and its code is taken
            ' from tPredkontUcet.Kod. Any other row is resolved as an account and its code is
            ' taken from tUcetAnalytika.Ucet.
            If lMix.Typ = tPredkontMix.eTypZaznamu.UcetSymbol Then
                EditPredkont.SetMemberValue(lUcetSymbolPk, NajdiObject(lMix.IDOid, eTypCollection.UcetSymbol))
                lUcetObject = EditPredkont.GetMemberValue(lUcetSymbolPk)
                ' If NajdiObject found nothing, the reference is now Nothing. The code and the
                ' other reference keep their previous values.
                If lUcetObject IsNot Nothing Then
                    EditPredkont.SetMemberValue(lUcetKod, CType(lUcetObject, tPredkontUcet).Kod)
                    EditPredkont.SetMemberValue(lUcet, Nothing)
                End If
            Else
                EditPredkont.SetMemberValue(lUcet, NajdiObject(lMix.IDOid, eTypCollection.Ucet))
                lUcetObject = EditPredkont.GetMemberValue(lUcet)
                If lUcetObject IsNot Nothing Then
                    EditPredkont.SetMemberValue(lUcetKod, CType(lUcetObject, tUcetAnalytika).Ucet)
                    EditPredkont.SetMemberValue(lUcetSymbolPk, Nothing)
                End If
            End If

        Else
            ' An emptied editor clears all three members together, so no stale code or reference
            ' remains.
            EditPredkont.SetMemberValue(lUcetKod, Nothing)
            EditPredkont.SetMemberValue(lUcet, Nothing)
            EditPredkont.SetMemberValue(lUcetSymbolPk, Nothing)
            lBLookUpEdit.ToolTip = ""
        End If
    End Sub

    ''' <summary>
    ''' Same flow as VybeNajdiUcet for HS members. A symbolic row takes its code from
    ''' tPredkontHs.Kod and a plain row from tHS.Cislo. Unlike the account version, this one sets no
    ''' tooltip on selection or clearing.
    ''' </summary>
    Private Sub VybeNajdiHS(ByVal lBLookUpEdit As bLookUpEditXpc, ByRef lHSSymbolPk As String, ByVal lHS As String, ByVal lHSKod As String)
        If Loaded = False Then Exit Sub
        If DataSpolFun.MaHodnotu(lBLookUpEdit.EditValue) Then
            Dim lMix As tPredkontMix = lBLookUpEdit.EditValue

            Dim lUcetObject As XPObjectObneDor = Nothing

            ' The symbolic case is recognised by the same UcetSymbol value of eTypZaznamu that the
            ' account lookups use.
            If lMix.Typ = tPredkontMix.eTypZaznamu.UcetSymbol Then
                EditPredkont.SetMemberValue(lHSSymbolPk, NajdiObject(lMix.IDOid, eTypCollection.HsSymbol))
                lUcetObject = EditPredkont.GetMemberValue(lHSSymbolPk)
                If lUcetObject IsNot Nothing Then
                    EditPredkont.SetMemberValue(lHSKod, CType(lUcetObject, tPredkontHs).Kod)
                    EditPredkont.SetMemberValue(lHS, Nothing)
                End If
            Else
                EditPredkont.SetMemberValue(lHS, NajdiObject(lMix.IDOid, eTypCollection.Hs))
                lUcetObject = EditPredkont.GetMemberValue(lHS)
                If lUcetObject IsNot Nothing Then
                    EditPredkont.SetMemberValue(lHSKod, CType(lUcetObject, tHS).Cislo)
                    EditPredkont.SetMemberValue(lHSSymbolPk, Nothing)
                End If
            End If

        Else
            EditPredkont.SetMemberValue(lHSKod, Nothing)
            EditPredkont.SetMemberValue(lHS, Nothing)
            EditPredkont.SetMemberValue(lHSSymbolPk, Nothing)
        End If
    End Sub
    Private Sub BLookUpEditUcetFaHla_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditUcetFaPolMD.EditValueChanged
        ' Member names are passed as strings, so renaming a property on EditPredkont requires
        ' changing these literals as well.
        VybeNajdiUcet(BLookUpEditUcetFaPolMD, "UcetFaPolPk", "UcetFaPol", "UcetFaPolKod")
    End Sub

    Private Sub BLookUpEditUcetFaPol_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditUcetFaPolDL.EditValueChanged

        ' Writes the same three UcetFaPol members as the MD handler, so whichever of the two
        ' editors changes last decides the stored value.
        VybeNajdiUcet(BLookUpEditUcetFaPolDL, "UcetFaPolPk", "UcetFaPol", "UcetFaPolKod")

    End Sub

    Private Sub BLookUpEditHSFaHla_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditHSFaPolMD.EditValueChanged
        VybeNajdiHS(BLookUpEditHSFaPolMD, "HsFaPolPk", "HsFaPol", "HSFaPolKod")
    End Sub

    Private Sub BLookUpEditHSFaPol_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditHSFaPolDL.EditValueChanged
        ' Like the MD handler above, this writes the HsFaPol members, so the two editors overwrite
        ' each other.
        VybeNajdiHS(BLookUpEditHSFaPolDL, "HsFaPolPk", "HsFaPol", "HSFaPolKod")
    End Sub

    Private Sub BLookUpEditUcetSklMD_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditUcetSklMD.EditValueChanged

        ' Stores the pick in the UcetSkladMd members, separate from the DL pair handled next.
        VybeNajdiUcet(BLookUpEditUcetSklMD, "UcetSkladMdPk", "UcetSkladMd", "UcetSkladMdKod")

    End Sub

    Private Sub BLookUpEditUcetSklDL_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditUcetSklDL.EditValueChanged

        VybeNajdiUcet(BLookUpEditUcetSklDL, "UcetSkladDlPk", "UcetSkladDl", "UcetSkladDlKod")
    End Sub

    Private Sub BLookUpEditHSSklMD_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditHSSklMD.EditValueChanged
        VybeNajdiHS(BLookUpEditHSSklMD, "HsSkladMdPk", "HsSkladMd", "HSSkladMdKod")
    End Sub

    Private Sub BLookUpEditHSSklDL_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditHSSklDL.EditValueChanged
        ' Stores the pick in the HsSkladDl members. This editor was preselected from these same
        ' members in InitProperties.
        VybeNajdiHS(BLookUpEditHSSklDL, "HsSkladDlPk", "HsSkladDl", "HsSkladDlKod")

    End Sub

End Class
End Namespace
