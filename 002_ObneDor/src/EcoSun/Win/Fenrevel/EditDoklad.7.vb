' Save-time checks and keyboard handling for the document edit form. BeforeSave runs a chain of
' confirmations and corrections on the edited document (Led) and then hands off to the base class.
' The BeforeValidate handler redoes issuance confirmations through the EcoSun unit of work. Save
' refuses to re-save a committed new document and wraps the base save in a change-notification
' scope. Load and Shown pick the items tab and set layout visibility and read-only fields from
' application settings and document type. ProcessCmdKey sends hotkeys to helpers that report
' through a ByRef flag whether the key message should be emptied before base processing.
Imports ObneDor.Fw.Win.Info
Imports ObneDor.Fw.Win.bXtraGrid
Imports ObneDor.Fw.Win.bBackgroundWorker
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Base.uSelect
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditDoklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Each check may prompt the user. Declining removal of discarded items returns -1 cast to
    ''' OdpovedPredSaved, so the base BeforeSave is never reached. All other branches fall through,
    ''' so the base class still gives the final answer.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        If DirectCast(Led, tDokladFenrevelShop).VyradenePolozky > 0 Then
            If Yn("Pri uložení dokladu budú 'vyradené' položky vymazané.",
                  "Uložiť doklad?") Then
                ' Discarded items are deleted only after the user agrees; otherwise the save is
                ' refused rather than storing them.
                Led.ZmazVyradenePolozky()
            Else
                Return CType(-1, OdpovedPredSaved)
            End If
        End If

        ' zmazanie zle nageneroanych DphPolozokBase
        If Led.DphPolozkyBase IsNot Nothing Then
            ' Only entries whose character is PotvrdenyPredpisDph are collected, and ToList
            ' materializes them before the unit of work deletes them.
            Dim DphZaznamy = (From d As tDphBase In Led.DphPolozkyBase Where d.CharakterPolozky = eCharakterPolozkyDph.PotvrdenyPredpisDph).ToList

            If DphZaznamy.Count > 0 Then
                EditUnitOfWork.Delete(DphZaznamy)
            End If
        End If

        ' Pre-posting applies only when an existing FS document is edited, not to new or copied
        ' ones.
        If TypeOf Led Is tDokladFS AndAlso EditMod = EditMod.EditData Then
            ' FA and DL items are pre-posted separately, each only when its flag is set and its
            ' Pred flag is still False. For example, FA = True with FAPred = False pre-posts every
            ' item for the customer side, while DL with DLPred already True is left alone.
            If EditDokladFS.FAPred = False And EditDokladFS.FA Then
                For Each polozka As tPolFS In EditDokladFS.Polozky
                    EditDokladFS.PredKontaciaPolozky(polozka, eKohoPredkontovat.OdberatelskyUonline, False)
                Next
            End If

            If EditDokladFS.DLPred = False And EditDokladFS.DL Then
                For Each polozka As tPolFS In EditDokladFS.Polozky
                    EditDokladFS.PredKontaciaPolozky(polozka, eKohoPredkontovat.Dodanie, False)
                Next
            End If
        End If

        If AplikaciaData.SpolocneAppData.Tormero Then
            If TypeOf Led Is tDokladPE Then
                Dim zmenaCennikovUzIndikovana As Boolean = False
                ' First pass: each item flagged for a sale-price change is re-evaluated by
                ' ZmenitCenuPodlaPrirazky, and its result replaces the flag. The local flag
                ' records whether any item is still marked afterwards.
                For Each polozka As tPolFS In CType(CType(Led, tDokladPE), tDokladFS).Polozky
                    If polozka.ZmenaPredajnychCienNaKarte Then
                        polozka.ZmenaPredajnychCienNaKarte = SpolFunES.ZmenitCenuPodlaPrirazky(polozka)
                    End If
                    If polozka.ZmenaPredajnychCienNaKarte Then
                        zmenaCennikovUzIndikovana = True
                    End If
                Next

                If zmenaCennikovUzIndikovana Then
                    ' One question covers all items. Answering no clears the flag on every item,
                    ' so no price card is marked for change.
                    If Not Yn("Chcete zmeniť predajne ceny podľa prirážky?") Then
                        For Each polozka As tPolFS In CType(CType(Led, tDokladPE), tDokladFS).Polozky
                            polozka.ZmenaPredajnychCienNaKarte = False
                        Next
                    End If
                End If
            ElseIf TypeOf Led Is tDokladVI Then
                Dim VI As tDokladVI = CType(Led, tDokladVI)
                ' Null-conditional access gives Nothing when the counter-warehouse or the type is
                ' missing. AndAlso on nullable Booleans then yields Nothing or False, and If
                ' treats Nothing as False, so the question is asked only when both parts are True.
                Dim JeNeviazany As Boolean? = VI?.Protisklad?.Neviazany
                Dim JeVoPrijme As Boolean? = (VI?.Typ?.TypPohybu.Kod = 253)
                Dim JeVoPrijmeNaNeviazanyProtisklad As Boolean? = JeNeviazany AndAlso JeVoPrijme
                If JeVoPrijmeNaNeviazanyProtisklad Then
                    ' Agreeing only sets ProtidokladZmenaPredajnychCienNaKarte; no price is
                    ' changed here.
                    If Yn($"Aktualizovať na sklade {VI.Protisklad.Cislo} predajné ceny podľa prirážky?") Then
                        VI.ProtidokladZmenaPredajnychCienNaKarte = True
                    End If
                End If
            End If
        End If

        If ADE.SpolocneAppDataEcoSun.Welbenex Then
            ' IsUseHS is True when the document has at least one item. It is False when there are
            ' none or Led is Nothing, and Nothing when PolozkyBase is Nothing.
            Dim IsUseHS As Boolean? = Led IsNot Nothing AndAlso (Led.PolozkyBase?.Count > 0)
            ' Taken together, the condition passes only when IsUseHS is True and the HS lookup
            ' exists on the form.
            If (IsUseHS Is Nothing OrElse IsUseHS) AndAlso pBLookUpEditXpcHS IsNot Nothing AndAlso IsUseHS IsNot Nothing Then
                ' Warehouse numbers of all item cards, in row order. Duplicates are kept, so the
                ' group check below sees every item.
                Dim VsetkyArtiklyKartSkladov = (From p As tPol In Led.PolozkyBase Where TypeOf p Is tPol AndAlso p.SkladKarta IsNot Nothing Order By p.PoradieRiadku Select p.SkladKarta.Sklad.Cislo).ToList
                Dim hlaskyHS As New List(Of String)
                Dim vyskyt As New List(Of tHS)

                For Each skl In VsetkyArtiklyKartSkladov
                    Dim HS = EditPol.DajHSPodlaSkladu(skl, Led)
                    ' Item2 = True marks a warehouse whose HS differs from the document's. The
                    ' message and the candidate HS are collected in two separate lists.
                    If HS.Item1 IsNot Nothing AndAlso HS.Item2 = True Then
                        Dim hlaska As String = $"Sklad ""{skl}"" sa nezhoduje so zvoleným HS dokladu ""{Led.HS?.Cislo}"" - chcete zmeniť HS dokladu na ""{HS.Item1.Cislo}""?"
                        hlaskyHS.Add(hlaska)
                        vyskyt.Add(HS.Item1)
                    End If
                Next

                ' The two lists are deduplicated independently. Messages include the warehouse
                ' number, but candidates are compared as HS objects. For example, warehouses A and
                ' B that both resolve to HS X leave two messages but one candidate, so the message
                ' for A is asked and X is assigned on yes.
                hlaskyHS = hlaskyHS.Distinct.ToList
                vyskyt = vyskyt.Distinct.ToList
                ' Items from several warehouse groups block any HS assignment. A single candidate
                ' is offered as a change, and several candidates are only listed.
                If EditPol.DajHSPodlaSkladu_suPolozkyZRoznychSkupinSkladov(VsetkyArtiklyKartSkladov) Then
                    Vystraha("Zvolené položky sú z viacerých skupín skladov - nie je možné priradiť HS")
                ElseIf vyskyt.Count = 1 Then
                    If Yn(hlaskyHS.First) Then
                        Led.HS = vyskyt.First
                    End If
                ElseIf vyskyt.Count > 1 Then
                    Vystraha("HS dokladu sa nezhoduje so zvolenými kartami. Je niekoľko možností cieľových HS. Možnosti: " & vbNewLine & String.Join(vbNewLine, hlaskyHS))
                End If
            End If
        End If

        Return MyBase.BeforeSave(TypSave)
    End Function

    ''' <summary>
    ''' Nothing is checked if an earlier handler already cancelled, or if the unit of work is not a
    ''' UnitOfWorkEcoSun. Previous confirmations are cleared first so they are asked again. A False
    ''' result cancels validation and so the save.
    ''' </summary>
    Private Sub EditDoklad_BeforeValidate_SaveCancelable(sender As Object, e As CancelEventArgs) Handles Me.BeforeValidate_SaveCancelable
        If e.Cancel Then Exit Sub

        Dim uow = TryCast(EditUnitOfWork, UnitOfWorkEcoSun)
        If uow Is Nothing Then Exit Sub

        uow.ZrusPotvrdeniaFinstat()
        Dim cancel = Not uow.PotvrdVystavenieDokladovFinstat(Nothing, False)
        e.Cancel = cancel
    End Sub

    Public Overrides Function Save(TypSave As SavedType) As Boolean
        ' A new document whose object was already committed must not be inserted a second time, so
        ' the user is told to close the form.
        If EditMod = EditMod.NewData And EditObjektCommited Then
            Zakaz("Doklad už bol uložený, zavrite formulár.")
            Return False
        End If

        If Led.StavImportu = eStavImportuDokladu.Importovany Then 'Ak bol doklad novo importovany
            Led.StavImportu = eStavImportuDokladu.NoveUpravenyPoImporte 'Nastav 20 - Nove zmeneny po importe
        End If

        ' The Using scope brackets the base save, so the notification object is disposed whether
        ' the save returns or throws.
        Using EfakturaKontrolaZmien.ZacniOznamovanieDemo(EditUnitOfWork, Nothing)
            Return MyBase.Save(TypSave)
        End Using

    End Function

    ''' <summary>
    ''' At design time all runtime logic is skipped. Otherwise the items tab is brought to the front
    ''' before the import warning is shown.
    ''' </summary>
    Private Sub EditDoklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If

        If pXtraTabControl IsNot Nothing AndAlso pTabPagePolozky IsNot Nothing Then
            If Not pXtraTabControl.SelectedTabPage.Equals(pTabPagePolozky) Then
                pXtraTabControl.SelectedTabPage = pTabPagePolozky
            End If
        End If

        ZobrazVystrahuAkBolImportovany()
    End Sub

    Private Sub EditDoklad_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        Select Case e.KeyCode
            Case Keys.PageDown
                ' PageDown jumps straight to item entry; the returned Boolean is not used here.
                AktivujDopisovaniePolozky()
        End Select

    End Sub

    ''' <summary>
    ''' Switches to the items tab and focuses the item grid if the grid is enabled. On an empty grid
    ''' it clicks New and returns True; otherwise it returns False.
    ''' </summary>
    Private Function AktivujDopisovaniePolozky() As Boolean
        If pXtraTabControl IsNot Nothing AndAlso pTabPagePolozky IsNot Nothing Then
            If pXtraTabControl.SelectedTabPage.Equals(pTabPagePolozky) = False Then pXtraTabControl.SelectedTabPage = pTabPagePolozky
        End If

        Dim nic_polozky As Boolean

        ' When the panel is missing, ?. yields Nothing, and Nothing = True is not True, so the
        ' block is skipped.
        If puPanelGridPol?.GridControl.Enabled = True Then
            ActiveControl = puPanelGridPol.GridControl
            If puPanelGridPol.GridView.DataRowCount = 0 Then
                puPanelGridPol.BarButtonItemNovy.PerformClick()
                nic_polozky = True
            End If
        End If

        Return nic_polozky
    End Function

    ''' <summary>
    ''' After orders are picked, discounts and margin are recalculated and the first tab is
    ''' selected. For PE documents, each item is then passed to ZobrazKartySoZmenenouCenou to show
    ''' cards whose price changed.
    ''' </summary>
    Private Sub BSimpleButtonObjednavky_Click(sender As Object, e As EventArgs) Handles pbtnObjednavky.Click
        puPanelGridObjednavky?.VyberObjednavky()
        NastavZlavy()
        VypisMarzu()
        pXtraTabControl.SelectedTabPageIndex = 0
        If TypeOf Led Is tDokladPE Then
            For Each polozka As tPol In CType(CType(Led, tDokladPE), tDokladFS).Polozky
                SpolfunOasis.ZobrazKartySoZmenenouCenou(AplikaciaWin, Led.AplikaciaDataEcoSun, Led.Uow, polozka, EditMod, False)
            Next
        End If
    End Sub

    Private Sub BarButtonItemSpravitVazbuNaObj_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSpravitVazbuNaObj.ItemClick
        PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu()
    End Sub

    ''' <summary>
    ''' Lets the user pick orders in a dialog filtered by the document's organisation, then links
    ''' them without copying their data. Documents with TpohVydaj set search VE orders; all others
    ''' search PE.
    ''' </summary>
    Protected Overridable Sub PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu()
        If EditDokladFS IsNot Nothing AndAlso puPanelGridObjednavky IsNot Nothing Then
            Dim FilterString As String = String.Empty
            Dim Tpoh = If(DirectCast(EditDokladFS, tDokladFenrevelShop).TpohVydaj, eTpoh.VE, eTpoh.PE)
            Dim FilterCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            uPanelGridObjednavkyFS.CriteriaOrganizacia(FilterString, FilterCriteria, EditDokladFS)
            Dim form As New GridVyberObjadnavok(Tpoh, EditDokladFS.Uow,
                                                            AplikaciaWin, FilterCriteria,
                                                            FilterString, EditMod, EditDokladFS)

            If form.ShowDialog() = DialogResult.OK Then
                Dim pom = uPanelGridObjednavkyFS.VratVybraneObjednavky(form)
                ' The chosen orders are re-read by Oid through an XPQuery on the document's own
                ' unit of work before they are linked.
                Dim pomOids = From o In pom Select o.Key.Oid

                Dim objednavkyNaPriradenie As List(Of tDokladOPF) = (From o In New DevExpress.Xpo.XPQuery(Of tDokladOPF)(EditDokladFS.Uow) Where pomOids.Contains(o.Oid)).ToList

                EditDokladFS.PriradObjednavkuBezVyplnaniaUdajovTjSpravIbaVazbu(objednavkyNaPriradenie)
            End If

            ' The dialog is disposed whether or not it was confirmed.
            form?.Dispose()
        End If
    End Sub

    Private Sub pbtnDodacieListy_Click(sender As Object, e As EventArgs) Handles pbtnDodacieListy.Click
        puPanelGridDodacieListy?.VyberDodacieListy()
        pXtraTabControl.SelectedTabPageIndex = 0
    End Sub

    Private Sub pBLookUpEditAdresaDorucenia_EditValueObjectChanged(sender As bLookUpEditBase, value As Fw.Data.XPObjectObneDor) Handles pBLookUpEditAdresaDorucenia.EditValueObjectChanged
        If value IsNot Nothing And value IsNot DBNull.Value Then
            Dim ziskajPrevadzka As Object = value.GetMemberValue($"{NameOf(tAdresa.Prevadzka)}")
        End If

        ' Any change of delivery address re-initialises the person panel.
        InitPanelOsoba()

    End Sub

    Private Sub pBSearchLookUpEditOrganizacia_DataSourceRefreshed() Handles pBSearchLookUpEditOrganizacia.DataSourceRefreshed
        ' Reloading the organisation lookup refreshes the collections tied to it.
        RefreshChildCollections(pBSearchLookUpEditOrganizacia, True)
    End Sub

    ''' <summary>
    ''' Decides whether the job field belongs on the header. With jobs disabled the answer is False,
    ''' and with no per-item job setting it is True. For example, ZakazkyNaPolozkach on a Reklamacia
    ''' document falls to the second test, which is False because the setting is not
    ''' ZakazkyNaPolozkachAObjednavky.
    ''' </summary>
    Private Function ZakazkaNaHlavicke() As Boolean
        If CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Zakazky Then
            ' The enum is used as a Boolean here, so any non-zero setting enters this branch.
            If CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZakazkyNaPolozkachN Then
                If CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = EcoSun.Data.eZakazkyNaPolozkach.ZakazkyNaPolozkach AndAlso Not (DirectCast(Led, tDokladFenrevelShop).Tpoh = eTpoh.Reklamacia OrElse CInt(DirectCast(Led, tDokladFenrevelShop).Tpoh) = 450) Then
                    Return True
                Else
                    Return CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = EcoSun.Data.eZakazkyNaPolozkach.ZakazkyNaPolozkachAObjednavky AndAlso (CInt(DirectCast(Led, tDokladFenrevelShop).Tpoh) <> 200 AndAlso CInt(DirectCast(Led, tDokladFenrevelShop).Tpoh) <> 400)
                End If
            Else
                Return True
            End If
        Else
            Return False
        End If
    End Function

    Private Sub EditDoklad_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' Save starts disabled when the form is shown.
        BarButtonItemUloz.Enabled = False

        ' The job layout item is visible only when jobs are enabled and ZakazkaNaHlavicke agrees.
        If pbLayoutZakazka IsNot Nothing Then pbLayoutZakazka.ContentVisible = (CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Zakazky AndAlso ZakazkaNaHlavicke())

        If pSplitterItemPolozky IsNot Nothing Then
            ' The items splitter is collapsed only when a VE document is edited under the shared
            ' application flag; otherwise it is expanded.
            If AplikaciaData.SpolocneAppData.Talbeto AndAlso TypeOf Led Is tDokladVE AndAlso EditMod = EditMod.EditData Then
                pSplitterItemPolozky.IsCollapsed = True
            Else
                pSplitterItemPolozky.IsCollapsed = False
            End If
        End If

        ' GetValueOrDefault(False) treats a missing settings object as Intrastat being off. With
        ' Intrastat on, PEVE documents also get null values for transport, region, trade type and
        ' delivery terms, and their member state set.
        If (CType(Me.AplikaciaData, AplikaciaDataEcosun)?.Nastavenia.Global.FenrevelModulyIntrastat).GetValueOrDefault(False) Then
            If pLayoutControlGroupIntrastat IsNot Nothing Then
                pLayoutControlGroupIntrastat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
            If TypeOf Led Is tDokladPEVE Then
                NastavNullValue_Doprava(Led)
                NastavNullValue_Region(Led)
                NastavNullValue_DruhObchodu(Led)
                NastavNullValue_DodaciePodmienky(Led)
                NastavValue_ClenskyStat()
            End If
        Else
            If pLayoutControlGroupIntrastat IsNot Nothing Then
                pLayoutControlGroupIntrastat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End If


        NastavPodlaTypu()

        ' The customer discount field is display-only; with no organisation selected it shows 0.
        If pBTextEditOdberZlava IsNot Nothing Then
            pBTextEditOdberZlava.ReadOnly = True
            Dim organizacia As tOrganizacia = CType(Me.pBSearchLookUpEditOrganizacia.EditValueObject, tOrganizacia)
            If organizacia IsNot Nothing Then
                ZobrazOdberatelskuZlavu(organizacia.OdberatelskaZlava)
            Else
                ZobrazOdberatelskuZlavu(0)
            End If
        End If

        ZobrazCennikyOrganizacie()

        NastavPovoloenieZmenyTypuDokladu()

        ' uprava technickeho zodpovedneho
        If AplikaciaData.SpolocneAppData.Tormero Then
            ' Under the shared flag, new documents start with no responsible person.
            If Led.NovyZaznam Then
                DirectCast(Led, tDokladFenrevelShop).Zodpovedny = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' An existing VE document's type can't be changed without any FENREVEL_TypVE access; new
    ''' documents are unaffected.
    ''' </summary>
    Private Sub NastavPovoloenieZmenyTypuDokladu()
        If TypeOf Led Is tDokladVE And EditMod = EditMod.EditData Then
            If EditUnitOfWork.Pristup("FENREVEL_TypVE") = Fw.Data.ePristup.None Then
                pbLookUpTypDokladu.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Plus acts as Next for new or copied documents and as Save when editing. In view mode nothing
    ''' happens and the flag stays False.
    ''' </summary>
    Private Sub BoloStlacenePlus(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False
        If EditMod = EditMod.NewData Or EditMod = EditMod.CopyData Then
            VyprazdnitBuffer = True

            UcStyriEditTlacitka1.cmdDalsi.PerformClick()
        ElseIf EditMod = EditMod.EditData Then
            VyprazdnitBuffer = True

            UcStyriEditTlacitka1.cmdUlozit.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Each helper resets VyprazdnitBuffer and sets it when it handled the key. msg is then set to
    ''' Nothing, so the base class receives an empty message.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Enter
                BoloStlaceneEnter(VyprazdnitBuffer)
            Case Keys.Add
                ' Numpad Plus is left alone while the focused control in the active container is
                ' exactly an RTFpanel. GetType IsNot compares exact types, so subclasses still
                ' trigger the shortcut.
                If ActiveControl?.GetContainerControl()?.ActiveControl IsNot Nothing Then
                    If ActiveControl.GetContainerControl().ActiveControl.GetType IsNot GetType(Fw.Win.RTFpanel) Then
                        BoloStlacenePlus(VyprazdnitBuffer)
                    End If
                End If
            Case Keys.Alt Or Keys.F2
                BoloStlaceneAltF2(VyprazdnitBuffer)
            Case Keys.T Or Keys.Control Or Keys.Alt
                BoloStlaceneCtrlAltT(VyprazdnitBuffer)
        End Select

        If VyprazdnitBuffer Then
            msg = Nothing
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub EditDoklad_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+M without Alt or Shift shows the document margin text, but only under either of two
        ' shared application flags.
        If e.Control AndAlso e.Alt = False AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.M
                    If ADE.SpolocneAppDataEcoSun.ZenleTix OrElse ADE.SpolocneAppDataEcoSun.Syrevan Then Oznam(TextMarzeDokladu)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Outside view mode, Alt+F2 opens customer card selection and consumes the key.
    ''' </summary>
    Private Sub BoloStlaceneAltF2(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False
        If EditMod = Fw.Win.EditMod.ViewData Then
            Exit Sub
        Else
            VyprazdnitBuffer = True

            ZakaznickaKartaVybrat()
        End If
    End Sub

    ''' <summary>
    ''' Outside view mode, Ctrl+Alt+T clicks apply-scanned-quantity only when that button is
    ''' visible, but the key is consumed even when it is hidden.
    ''' </summary>
    Private Sub BoloStlaceneCtrlAltT(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False
        If EditMod = Fw.Win.EditMod.ViewData Then
            Exit Sub ' vypnute
        Else
            VyprazdnitBuffer = True
            If BarButtonItemAplikovatScanMnozstvo.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                BarButtonItemAplikovatScanMnozstvo.PerformClick()
            End If
        End If
    End Sub

End Class
End Namespace
