' Extends the item editor for a document with behaviour that switches on application flags in
' SpolocneAppData (Tormero, Rallevik, Wood, Pelmevex) and on user and global settings. BeforeSave
' settles how changed purchase prices reach sale prices and may open a modal excise-duty form
' before handing over to the base check. The Intrastat group fills its country prompt, a
' movement-type warning and a default invoiced sum each time it is shown. For Pelmevex, choosing a
' card loads the supplier catalogue number into a text field, and Save writes that field back to
' the supplier relation only after the base save succeeds.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolPE
    Inherits EditPol

    ''' <summary>
    ''' The steps run in order: price-change handling, then the excise form, then the base result is
    ''' returned. Because ShowDialog blocks, the excise form is closed before the base check runs.
    ''' </summary>
    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved
        ' With Tormero, a suppressed price-change window and a flagged catalogue, the sale prices
        ' are marked for change on the card instead of prompting.
        If AplikaciaData.SpolocneAppData.Tormero AndAlso
           AplikaciaData.Nastavenia.UzivatelOasis.NezobrazovatOknoZmenaCeny AndAlso
           DirectCast(EditObject, tPolFS).Katalog IsNot Nothing AndAlso
           DirectCast(EditObject, tPolFS).Katalog.ImportXlsPeZmenitPredajnuCenu Then
            DirectCast(EditObject, tPolFS).ZmenaPredajnychCienNaKarte = True
        Else
            ' The changed-price cards are listed unless the user setting is o2NaKarteTlac and the
            ' global ZmenaPredajnychCienPoZadaniON flag is on. For example, o2NaKarteTlac with the
            ' global flag off still shows the list.
            If AplikaciaData.Nastavenia.UzivatelOasis.ZmenuCenyPredCenyVykonatPodla <> eZmenaCenyNakupu.o2NaKarteTlac OrElse
               Not AplikaciaData.Nastavenia.GlobalOasis.ZmenaPredajnychCienPoZadaniON Then
                ' A new UnitOfWorkEcoSun is passed here, not EditUnitOfWork.
                SpolfunOasis.ZobrazKartySoZmenenouCenou(AplikaciaWinEcoSun, AplikaciaDataEcoSun, New UnitOfWorkEcoSun(AplikaciaDataEcoSun), EditPolozka, EditMod, True)
            End If
        End If
        ' If SkladKarta or Katalog is Nothing, the null-conditional comparison yields Nothing,
        ' which If treats as False, so no form opens. Only movement code 115 with a non-zero
        ' SpotrebnaDan opens it.
        If AplikaciaData?.Nastavenia.Global.FenrevelModulySpotrebnaDan AndAlso
           EditPolozka.DokladFenrevel.Typ.TypPohybu.Kod = 115 AndAlso
           EditPolozka.SkladKarta?.Katalog?.SpotrebnaDan <> 0 Then
            Dim FormularSpotrebnaDan = New FormSpotrebnaDan(AplikaciaWin, DirectCast(EditPolozka, tPolFS))
            FormularSpotrebnaDan.ShowDialog()
        End If
        Return MyBase.BeforeSave(TypSave)
    End Function

#Region "Override"

    ''' <summary>
    ''' The base criteria are built first and then ANDed, so this step can only narrow the card list
    ''' to catalogues whose main supplier relation points to the document's organization.
    ''' </summary>
    Protected Overrides Sub InitCriteriaPreDoklad()
        MyBase.InitCriteriaPreDoklad()
        If ParentDokladPE?.KartyZaDodavatela AndAlso ParentDokladPE?.Organizacia IsNot Nothing Then
            CriteriaPreDoklad = CriteriaOperator.And(CriteriaPreDoklad, CriteriaOperator.Parse($"({NameOf(tPolFS.Katalog)}.{NameOf(tKatalog.HlavnyDodavatel)}.{NameOf(tOrganizaciaRelacia.Organizacia)}.Oid = ?)", ParentDokladPE.Organizacia.Oid))
        End If
    End Sub

    Private Sub NastavValue_KrajinaPovodu()
        If BLookUpEditXpcKrajinaPovodu Is Nothing Then
            Return
        End If
        ' The cast requires the document to be a tDokladPEVE; any other type throws
        ' InvalidCastException.
        Dim dok As tDokladFS = DirectCast(DirectCast(EditObject, tPolFS).DokladFS, tDokladPEVE)
        If dok.IntrastatKrajinaPovodu IsNot Nothing Then
            ' The prompt shows only while the editor is empty. It prefers the document's Intrastat
            ' country abbreviation and otherwise falls back to the member-state value.
            DirectCast(BLookUpEditXpcKrajinaPovodu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = dok.IntrastatKrajinaPovodu.Skratka2
        Else
            DirectCast(BLookUpEditXpcKrajinaPovodu.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = dok.IntrastatClenskyStat
        End If
    End Sub

    Private Sub NastavValue_Vystrahu()
        If Not (AplikaciaDataEcoSun.SpolocneAppData.Rallevik) Then Return
        Dim dok As tDoklad = DirectCast(DirectCast(EditObject, tPolFS).DokladFS, tDokladPEVE)
        ' The message only warns and does not stop editing. A code of 117 shows it, while 116 does
        ' not.
        If Not (dok.Typ.TypPohybu.Kod = 115) And Not (dok.Typ.TypPohybu.Kod = 116) Then
            Fw.Win.Info.Oznam("Intrastat iba z pohybov 115 alebo 116.")
        End If
    End Sub

    Private Sub BLayoutControlGroupIntrastat_Shown(sender As Object, e As EventArgs) Handles BLayoutControlGroupIntrastat.Shown
        NastavValue_KrajinaPovodu()
        NastavValue_Vystrahu()
        If EditMod = Fw.Win.EditMod.emNew Then
            ' Only new items get a default. For example, 3 pieces at 12.50 give 37.50. An existing
            ' item keeps its stored sum.
            BCalcEditIntrastatFakturovanaSuma.Value = BCalcEditKusy.Value * BCalcEditCena.Value
        End If
    End Sub

    Private Sub BCalcEditKusy_Validated(sender As Object, e As EventArgs) Handles BCalcEditKusy.Validated
        ' While a save is under way, SaveStatus is not emNone, so validation then does not open
        ' the total-sum entry.
        If AplikaciaDataEcoSun.SpolocneAppData.Wood And SaveStatus = eSaveStatus.emNone Then
            EditPolozka.ZadatCelkovuSumu()
        End If
    End Sub

    Private Sub BarButtonItemZadatCelkovuSumu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZadatCelkovuSumu.ItemClick
        ' This button offers the same total-sum entry at any time, with no flag check.
        EditPolozka.ZadatCelkovuSumu()
    End Sub

#End Region

#Region "Events"

    Private Sub OnEtiketyItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick
        ' Labels are only offered for tpSklad documents. The owning form is found from the parent
        ' form of EDP.PanelGrid, and nothing happens if that form is not an EditPE.
        If ParentDokladPE.Tpoh = eTpoh.tpSklad Then
            Dim EditPEForm As EditPE = TryCast(DirectCast(EDP.PanelGrid, System.Windows.Forms.ContainerControl).ParentForm, EditPE)
            If EditPEForm IsNot Nothing Then
                Dim GridEtikety As New GridEtikety(AplikaciaWin, EditPEForm.EditParametre.PanelGrid)
                GridEtikety.ShowDialog()
            End If
        End If
    End Sub

    Private Sub BSearchLookUpEditKarta_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditKarta.EditValueChanged
        If Not AplikaciaData.SpolocneAppData.Pelmevex Then Return
        ' The relation is matched by object reference to the document's organization and the
        ' item's catalogue.
        Dim OrgRelacia = (From x As tOrganizaciaRelacia In New XPQuery(Of tOrganizaciaRelacia)(EditUnitOfWork)
                          Where x.Organizacia Is EditPolozka.DokladFenrevel.Organizacia AndAlso
                              x.Katalog Is EditPolozka.Katalog).
                          FirstOrDefault()
        ' If no relation is found, the text field keeps whatever it held before.
        If OrgRelacia Is Nothing Then Return
        BTextEditDodKatCislo.Text = OrgRelacia.KatalogoveCislo
    End Sub

    ''' <summary>
    ''' For Pelmevex the base save runs first, and a failed save returns False before the supplier
    ''' catalogue number is touched. An empty text field leaves any existing relation unchanged.
    ''' </summary>
    Public Overrides Function Save(ByVal TypSave As SavedType) As Boolean
        If Not AplikaciaData.SpolocneAppData.Pelmevex Then Return MyBase.Save(TypSave)
        If Not MyBase.Save(TypSave) Then Return False
        If BTextEditDodKatCislo.Text.IsNotEmpty Then
            ' Here the match uses Oid values rather than references.
            Dim OrgRelacia = (From x As tOrganizaciaRelacia In New XPQuery(Of tOrganizaciaRelacia)(EditUnitOfWork)
                          Where x.Organizacia.Oid = EditPolozka.DokladFenrevel.Organizacia.Oid AndAlso
                              x.Katalog.Oid = EditPolozka.Katalog.Oid).FirstOrDefault()
            If OrgRelacia IsNot Nothing Then
                OrgRelacia.KatalogoveCislo = BTextEditDodKatCislo.Text
            Else
                ' A missing relation is created in EditUnitOfWork, the same unit of work that
                ' holds the edited item.
                OrgRelacia = New tOrganizaciaRelacia(EditUnitOfWork)
                OrgRelacia.Organizacia = EditPolozka.DokladFenrevel.Organizacia
                OrgRelacia.Katalog = EditPolozka.Katalog
                OrgRelacia.KatalogoveCislo = BTextEditDodKatCislo.Text
            End If
            ' The relation becomes the main supplier only when the catalogue has neither its own
            ' number nor a main supplier, so an existing main supplier is never replaced.
            If EditPolozka.Katalog.KatalogoveCislo.IsEmpty AndAlso EditPolozka.Katalog.HlavnyDodavatel Is Nothing Then
                EditPolozka.Katalog.HlavnyDodavatel = OrgRelacia
            End If
        End If
        Return True
    End Function

#End Region

End Class
End Namespace
