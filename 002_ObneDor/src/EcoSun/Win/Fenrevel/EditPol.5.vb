' Configures the item-editing form for a line of a shop document. It decides which net, gross and
' foreign-currency price editors can be edited, and how they round, from the VAT calculation mode,
' the VAT-payer flag and the user's rights. It binds the stock-card lookup to the selected
' warehouse and chooses the initial tab and focus. The Load handler drives most of this: assigning
' the warehouse lookup value raises EditValueChanged, which runs MenilSaSklad to bind or refilter
' the card search and push the warehouse into the document's CenyNaKarte. Option Compare Text
' makes every "=" string comparison here case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FenrevelPodpora
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.FenrevelPodpora
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol
    Inherits _frmEditDetail

    ''' <summary>
    ''' Builds the filter for the original-invoice picker and exits quietly when the form has no
    ''' such editor. The stock card is read at call time, so the filter reflects only the card
    ''' present when this runs.
    ''' </summary>
    Private Sub NastavCriteriaCisloPovodnejFA()
        If pbTextEditCisloPovodnejFA Is Nothing Then Exit Sub

        'kriteria cislo povodnej FA
        If EditPolozka.SkladKarta IsNot Nothing Then
            ' Excludes this document itself and allows only FA documents of the same organisation.
            ' When the item has a stock card, it also requires that the document's items contain
            ' that card. ParentDoklad must be a tDokladFenrevelShop here, or CType throws.
            CriteriaCisloPovodnejFA = CriteriaOperator.Parse("Oid<>? and FA=true and Organizacia.Oid = ? and Polozky[SkladKarta.Oid=?]",
                                                             ParentDoklad.Oid, CType(ParentDoklad, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia?.Oid, EditPolozka.SkladKarta.Oid)
        Else
            CriteriaCisloPovodnejFA = CriteriaOperator.Parse("Oid<>? and FA=true and Organizacia.Oid = ?",
                                                             ParentDoklad.Oid, CType(ParentDoklad, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia?.Oid)
        End If

        ' Binds the picker to the CisloFa property of tDokladFS documents, limited by the criteria
        ' just built.
        pbTextEditCisloPovodnejFA.SetParams(GetType(tDokladFS), "CisloFa", CriteriaCisloPovodnejFA)
    End Sub


    ''' <summary>
    ''' Returns a .NET numeric format string for quantities. For example, DesatinneMiestaPriMnozstve
    ''' = 2 gives "n2". If any link in the settings chain is Nothing, it falls back to three
    ''' decimals.
    ''' </summary>
    Public Function DajMaskuMnozstva() As String
        If AplikaciaDataEcoSun?.Nastavenia?.GlobalOasis Is Nothing Then Return "n3"
        Return "n" & AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DesatinneMiestaPriMnozstve.ToString
    End Function

    ''' <summary>
    ''' The unit setup runs first so the unit list is filled before quantity entry. BeginInvoke
    ''' posts OznacVydaj to the message queue, so the quantity text is selected only after the
    ''' current validation event has finished.
    ''' </summary>
    Private Sub BTextEditNazov_Validated(sender As Object, e As EventArgs) Handles pbTextEditNazov.Validated
        NastavMjCP()
        If TypeOf Me Is EditPolCP Then
            Me.BeginInvoke(New InvokeDelegate(AddressOf Me.OznacVydaj))
        End If
    End Sub


    Public Sub OznacVydaj()
        pbCalcEditKusy.SelectAll()
    End Sub

    ''' <summary>
    ''' Applies only to EditPolCP and EditPolCD forms; for other forms nothing changes. A free-text
    ''' item (name present, no stock card, no catalogue) gets the full unit list, and only then is
    ''' the assignment-method layout shown. The non-short-circuit And evaluates all three checks, so
    ''' EditPolozka must not be Nothing.
    ''' </summary>
    Private Sub NastavMjCP()

        Dim lmj_ks As Boolean = False
        If TypeOf Me Is EditPolCP OrElse TypeOf Me Is EditPolCD Then
            If DataSpolFun.MaHodnotu(EditPolozka.Nazov) And EditPolozka.SkladKarta Is Nothing And EditPolozka.Katalog Is Nothing Then
                pbLookUpEditMJ.Properties.DataSource = EditPolozka.MJAll
                lmj_ks = True
                ' A unit the user already chose is kept; the default is only filled into an empty
                ' editor.
                If Not DataSpolFun.MaHodnotu(pbLookUpEditMJ.EditValue) Then
                    pbLookUpEditMJ.EditValue = NajdiKS()
                End If


            End If

            If lmj_ks = True Then
                If pLayoutSposobPriradenia IsNot Nothing Then pLayoutSposobPriradenia.ContentVisible = True
            Else
                If pLayoutSposobPriradenia IsNot Nothing Then pLayoutSposobPriradenia.ContentVisible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts from the first entry of MJAll, so MJAll must contain at least one entry or the
    ''' indexing throws. The scan covers the whole list, and a later "KS" match overwrites an
    ''' earlier one. Example: [m, ks, kg] returns ks, while [m, kg] falls back to m. A unit with no
    ''' Kod yields Nothing, which never equals "KS".
    ''' </summary>
    Private Function NajdiKS() As tMJ
        Dim p_nasiel_ks As tMJ = EditPolozka.MJAll(0).MJ
        For Each lMJPVforList As MJPVforList In EditPolozka.MJAll
            If lMJPVforList.MJ.Kod?.ToUpper = "KS" Then
                p_nasiel_ks = lMJPVforList.MJ
            End If
        Next
        Return p_nasiel_ks
    End Function


    ''' <summary>
    ''' An overridable hook that does nothing here.
    ''' </summary>
    Protected Overridable Sub InitHladanie()
        'nedelam hladanie lebo sa to riesi ako relacne spojenie v tabulke Katalog
    End Sub

    ''' <summary>
    ''' Sets CriteriaPreDoklad, which MenilSaSklad later ANDs with the warehouse filter and
    ''' CriteriaCustom for the card search.
    ''' </summary>
    Protected Overridable Sub InitCriteriaPreDoklad()
        'naplnim CriteriaPreDoklad v EditPol; su to kriteria ktore obsahuju podmienky obmedzujuce vyber kariet
        'pouziva sa v combobox PoClastiach a combobox na katalohu; to obmedzenie je v tomto pripade licenciou alebo typom editpol
        CriteriaPreDoklad = tKarta.VariantCriteriaPreDoklady(AplikaciaDataEcoSun)

        ' TryCast yields Nothing for documents that are not tDokladOPF, and JeObjednavka decides
        ' on that value. A matching order replaces the document-specific variant criteria with the
        ' broader VariantCriteria.
        If ObjednavkySumarnychKarietLorreRex.JeObjednavka(TryCast(ParentDoklad, ObneDor.EcoSun.Data.tDokladOPF)) Then
            'dolezite aby sme pri editovani polozky VE hladali aj nezaradene karty
            'bez oddelovacov, ak nehladanie nezaradenych nie je opravnenie a momentalne nasho usera to neobmedzuje
            CriteriaPreDoklad = tKarta.VariantCriteria(AplikaciaDataEcoSun)
        End If

        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NezobrazovatNeplatneKartyPriVybere Then
            ' NameOf keeps the property name in the criteria text tied to the actual property. The
            ' resulting string is "PlatnostKarty <> 1".
            CriteriaPreDoklad = CriteriaPreDoklad And CriteriaOperator.Parse(String.Format("{0} <> {1}", NameOf(tKarta.PlatnostKarty), 1))
        End If
    End Sub

    ''' <summary>
    ''' Works from an effective VAT mode, in which a non-VAT payer is always treated as Nepočítať.
    ''' The net price is editable in the bottom-up and no-calculation modes, or in any mode when
    ''' DphVypocetVynutitZdola is set. Example: in Zhora mode without the flag, Cena is read-only
    ''' and CenaDPH is editable; with the flag, the two swap.
    ''' </summary>
    Private Sub NastavCeny()

        Dim p_eDphVypocet As eDphVypocet = ParentDoklad.DphVypocet

        ' Overrides the document's own mode, so every rule below sees Nepočítať for a non-payer
        ' regardless of the document setting.
        If AplikaciaData.PlatcaDPH = False Then
            p_eDphVypocet = eDphVypocet.Nepočítať
        End If

        If pbCalcEditCena IsNot Nothing Then

            Select Case p_eDphVypocet
                Case eDphVypocet.Zdola, eDphVypocet.Nepočítať, eDphVypocet.zCenyNepocitat, eDphVypocet.zCenyDphNepocitat
                    pbCalcEditCena.Properties.ReadOnly = False
                    pbCalcEditCena.TabStop = True
                Case Else
                    If DphVypocetVynutitZdola Then
                        pbCalcEditCena.Properties.ReadOnly = False
                        pbCalcEditCena.TabStop = True
                    Else
                        pbCalcEditCena.Properties.ReadOnly = True
                        pbCalcEditCena.TabStop = False
                    End If
            End Select

            ' Nested inside the Cena check, so the VAT-rate lookup is configured only when the net
            ' price editor exists. It is locked only in Nepočítať mode.
            If pbLookUpEditDph IsNot Nothing Then
                If p_eDphVypocet = eDphVypocet.Nepočítať Then
                    pbLookUpEditDph.Properties.ReadOnly = True
                    pbLookUpEditDph.TabStop = False
                Else
                    pbLookUpEditDph.Properties.ReadOnly = False
                    pbLookUpEditDph.TabStop = True
                End If
            End If

            ' Domestic editors round with ZaokruhlenieCien, while the foreign-currency (Zah)
            ' editors further down use ZaokruhlenieCienCM.
            pbCalcEditCena.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCien, "")

        End If

        If pbCalcEditCenaDPH IsNot Nothing Then

            ' Gross price uses a different mode set than net: zCenyNepocitat and zCenyDphNepocitat
            ' appear in both, so in those modes net and gross are both editable unless bottom-up
            ' is forced.
            Select Case p_eDphVypocet
                Case eDphVypocet.Zhora, eDphVypocet.zCenyNepocitat, eDphVypocet.zCenyDphNepocitat
                    'ZoSumyDPHNepocitat sem nedavam

                    '.zCenyDphNepocitat - v tomto hodnote je dovolene
                    'zmenit cenu s DPH, pretoze nedochadza k prepocitaniu

                    'ZoSumyDphNepocitat sem nepatri, lebo v tomto pripade
                    'sa prepocitava Cena s DPH pri kazdej zmene polozky,
                    'pretoze prepocet je na zaklade sumy a nie polozky,
                    'takze nie je mozne aby program pocital sumu podla polozky.


                    If Not DphVypocetVynutitZdola Then
                        pbCalcEditCenaDPH.Properties.ReadOnly = False
                        pbCalcEditCenaDPH.TabStop = True
                    Else
                        pbCalcEditCenaDPH.Properties.ReadOnly = True
                        pbCalcEditCenaDPH.TabStop = False
                    End If
                Case Else
                    pbCalcEditCenaDPH.Properties.ReadOnly = True
                    pbCalcEditCenaDPH.TabStop = False
            End Select

            pbCalcEditCenaDPH.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCien, "")

        End If


        If pbCalcEditSumaBez IsNot Nothing Then pbCalcEditSumaBez.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCien, "")
        If pbCalcEditSumaDPH IsNot Nothing Then pbCalcEditSumaDPH.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCien, "")

        If pbCalcEditSumaDoklBez IsNot Nothing Then pbCalcEditSumaDoklBez.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCien, "")
        If pbCalcEditSumaDoklDPH IsNot Nothing Then pbCalcEditSumaDoklDPH.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCien, "")

        If pbCalcEditCenaZah IsNot Nothing Then

            ' The foreign net price follows the same mode set as the domestic net price, but
            ' DphVypocetVynutitZdola is not consulted here.
            Select Case p_eDphVypocet
                Case eDphVypocet.Zdola, eDphVypocet.Nepočítať, eDphVypocet.zCenyNepocitat, eDphVypocet.zCenyDphNepocitat
                    pbCalcEditCenaZah.Properties.ReadOnly = False
                    pbCalcEditCenaZah.TabStop = True
                Case Else
                    pbCalcEditCenaZah.Properties.ReadOnly = True
                    pbCalcEditCenaZah.TabStop = False
            End Select

            pbCalcEditCenaZah.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCienCM, "")

        End If

        ' The foreign gross price is editable in the same modes as the domestic gross price, again
        ' ignoring the forced bottom-up flag.
        If pbCalcEditCenaDPHZah IsNot Nothing Then

            Select Case p_eDphVypocet
                Case eDphVypocet.Zhora, eDphVypocet.zCenyNepocitat, eDphVypocet.zCenyDphNepocitat
                    'ZoSumyDPHNepocitat sem nedavam

                    pbCalcEditCenaDPHZah.Properties.ReadOnly = False
                    pbCalcEditCenaDPHZah.TabStop = True
                Case Else
                    pbCalcEditCenaDPHZah.Properties.ReadOnly = True
                    pbCalcEditCenaDPHZah.TabStop = False
            End Select

            pbCalcEditCenaDPHZah.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCienCM, "")

        End If

        ' Line and document sums only get their rounding and are taken out of the tab order here;
        ' their read-only state is not touched.
        If pbCalcEditSumaBez IsNot Nothing Then pbCalcEditSumaBez.TabStop = False
        If pbCalcEditSumaDPH IsNot Nothing Then pbCalcEditSumaDPH.TabStop = False

        If pbCalcEditSumaDoklBez IsNot Nothing Then pbCalcEditSumaDoklBez.TabStop = False
        If pbCalcEditSumaDoklDPH IsNot Nothing Then pbCalcEditSumaDoklDPH.TabStop = False

        If pbCalcEditSumaBezZah IsNot Nothing Then
            pbCalcEditSumaBezZah.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCienCM, "")
            pbCalcEditSumaBezZah.TabStop = False
        End If
        If pbCalcEditSumaDPHZah IsNot Nothing Then
            pbCalcEditSumaDPHZah.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCienCM, "")
            pbCalcEditSumaDPHZah.TabStop = False
        End If

        If pbCalcEditSumaDoklBezZah IsNot Nothing Then
            pbCalcEditSumaDoklBezZah.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCienCM, "")
            pbCalcEditSumaDoklBezZah.TabStop = False
        End If
        If pbCalcEditSumaDoklDPHZah IsNot Nothing Then
            pbCalcEditSumaDoklDPHZah.NastavZaokruhlenie(EditPolozka.ZaokruhlenieCienCM, "")
            pbCalcEditSumaDoklDPHZah.TabStop = False
        End If

        ' For a non-payer, every VAT-related layout item is hidden, on top of the editors already
        ' being locked through the Nepočítať override.
        If AplikaciaData.PlatcaDPH = False Then
            If pLayDph IsNot Nothing Then pLayDph.ContentVisible = False
            If pLayCenaDph IsNot Nothing Then pLayCenaDph.ContentVisible = False
            If pLayCenaZahDph IsNot Nothing Then pLayCenaZahDph.ContentVisible = False
            If pLaySumaDoklDPH IsNot Nothing Then pLaySumaDoklDPH.ContentVisible = False
            If pLaySumaDoklDPHZah IsNot Nothing Then pLaySumaDoklDPHZah.ContentVisible = False
            If pLaySumaDPH IsNot Nothing Then pLaySumaDPH.ContentVisible = False
            If pLayCenaZahDph IsNot Nothing Then pLayCenaZahDph.ContentVisible = False
        End If

        ' Runs last so a missing right can lock price editors that the mode rules above just made
        ' editable; calling it earlier would let those rules reopen them.
        NastavCenyPredajne_Opravnenia()

    End Sub

    ''' <summary>
    ''' Only EditPolVE, EditPolODPFV and EditPolCP forms check a right, and any access level other
    ''' than Plny locks all four price editors. Other form types keep the editability set by
    ''' NastavCeny. If more than one TypeOf test matches, the last matching test sets the flag.
    ''' </summary>
    Private Sub NastavCenyPredajne_Opravnenia()

        ' Assigning Nothing to a Boolean gives False, so by default no lock is applied.
        Dim lZakazatEditacieCenyPredajne As Boolean = Nothing

        If TypeOf Me Is EditPolVE Then
            lZakazatEditacieCenyPredajne = AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochVE") <> ePristup.Plny
        End If

        If TypeOf Me Is EditPolODPFV Then
            lZakazatEditacieCenyPredajne = AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochOBJD_PFV") <> ePristup.Plny
        End If

        If TypeOf Me Is EditPolCP Then
            lZakazatEditacieCenyPredajne = AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitPredajnuCenuPolozkyNaDokladochCP") <> ePristup.Plny
        End If

        If lZakazatEditacieCenyPredajne = False Then
            Exit Sub
        End If

        If pbCalcEditCena IsNot Nothing Then pbCalcEditCena.ReadOnly = True
        If pbCalcEditCenaZah IsNot Nothing Then pbCalcEditCenaZah.ReadOnly = True
        If pbCalcEditCenaDPH IsNot Nothing Then pbCalcEditCenaDPH.ReadOnly = True
        If pbCalcEditCenaDPHZah IsNot Nothing Then pbCalcEditCenaDPHZah.ReadOnly = True


    End Sub

    ''' <summary>
    ''' The choice is cached in _AktivnyEditCeny on first use, so later changes to the VAT mode or
    ''' currency setting do not change the result. Zdola mode selects a net editor and every other
    ''' mode selects a gross editor; ZadavatVCudzejMene picks the foreign-currency variant. If the
    ''' chosen editor is Nothing, nothing is cached and the choice is made again on the next call.
    ''' </summary>
    Public Function AktivnyEditCeny() As bCalcEditPC
        If _AktivnyEditCeny Is Nothing Then
            If ParentDoklad.DphVypocet = eDphVypocet.Zdola Then
                If CType(EditPolozka.DokladFenrevel, tDokladFenrevelShop).ZadavatVCudzejMene Then
                    _AktivnyEditCeny = pbCalcEditCenaZah
                Else
                    _AktivnyEditCeny = pbCalcEditCena
                End If
            Else
                If CType(EditPolozka.DokladFenrevel, tDokladFenrevelShop).ZadavatVCudzejMene Then
                    _AktivnyEditCeny = pbCalcEditCenaDPHZah
                Else
                    _AktivnyEditCeny = pbCalcEditCenaDPH
                End If
            End If
        End If
        Return _AktivnyEditCeny
    End Function

    Private Sub LookUpEditXpcSklad_EditValueChanged(sender As Object, e As EventArgs) Handles pbLookUpEditXpcSklad.EditValueChanged
        MenilSaSklad()
    End Sub

    ''' <summary>
    ''' Reached from the lookup's EditValueChanged, including the assignments made in EditPol_Load.
    ''' When the value is not a tSklad, the method exits before touching the card search or the
    ''' document's price context.
    ''' </summary>
    Public Sub MenilSaSklad()

        VybranySklad = TryCast(pbLookUpEditXpcSklad.EditValue, tSklad)

        If VybranySklad Is Nothing Then Exit Sub

        Dim CriteriaSklad As CriteriaOperator = CriteriaOperator.Parse("Sklad.Oid = ?", VybranySklad.Oid)
        Dim CriteriaSearchKarta As CriteriaOperator = CriteriaSklad And CriteriaPreDoklad And CriteriaCustom
        Dim lDataQueryHelper As QueryHelper

        ' The first call binds the card search to an XPO query over tKarta in EditUnitOfWork.
        ' Later calls only replace its filter, so the columns and agenda set here stay as they
        ' were at binding.
        If pbSearchLookUpEditKarta.Binded = False Then
            lDataQueryHelper = New QueryHelper(New DevExpress.Xpo.XPQuery(Of tKarta)(EditUnitOfWork), CriteriaSearchKarta, "New(Oid)", "", "")
            ' True only for an EditPolVE form when the Sezam flag is on; it is passed on to choose
            ' the card columns.
            Dim lVydajMimoSkladu As Boolean = TypeOf Me Is EditPolVE AndAlso AplikaciaDataEcoSun.SpolocneAppData.Sezam
            Dim lAllColumns() As String = SpolfunOasis.GetStlpceKarty(EditPolozka.DokladFenrevelShop, VybranySklad, lVydajMimoSkladu)
            BindSearchLookUpEditLinq(pbSearchLookUpEditKarta, GetType(ObneDor.EcoSun.Data.tKarta), "Katalog.CisloNazov", lDataQueryHelper, "SkladKarta!", lAllColumns, 500, 0)

            pbSearchLookUpEditKarta.Agenda = Agenda & "_X"
            pbSearchLookUpEditKarta.oAplikaciaWin = AplikaciaWin
            pbSearchLookUpEditKarta.OknoZVonka = True
        Else
            pbSearchLookUpEditKarta.UpdateWhere(CriteriaSearchKarta)

            ' On a warehouse switch, the current card is re-resolved to the same catalogue item in
            ' the new warehouse. Example: a card for catalogue C in warehouse A becomes the card
            ' with Katalog C and Sklad B. If no such card exists, the lookup is cleared. The
            ' card's Katalog must not be Nothing.
            Dim lKarta As tKarta = EditPolozka.SkladKarta
            If lKarta IsNot Nothing Then
                lKarta = EditUnitOfWork.FindObject(lKarta.GetType, CriteriaOperator.Parse("Katalog.Oid = ? and Sklad.Oid = ?", lKarta.Katalog.Oid, VybranySklad.Oid))
                pbSearchLookUpEditKarta.EditValue = lKarta?.Oid
            Else
                pbSearchLookUpEditKarta.EditValue = Nothing
            End If
        End If


        ' The document's price context receives the warehouse Oid and its Neviazany flag before
        ' ZmenaHSPodlaSkladu runs.
        DirectCast(ParentDoklad, tDokladFenrevelShop).CenyNaKarte.OidSkladu = VybranySklad.Oid
        DirectCast(ParentDoklad, tDokladFenrevelShop).CenyNaKarte.SkladNeviazany = VybranySklad.Neviazany

        ZmenaHSPodlaSkladu()

    End Sub

    ''' <summary>
    ''' Order matters here: the warehouse is set first so the card search is bound, then sums,
    ''' currency fields, modules, tabs and finally the price display.
    ''' </summary>
    Private Sub EditPol_Load(sender As Object, e As EventArgs) Handles Me.Load

        If Systemove.IsDesignMode Then Exit Sub

        If pBLayoutControlItemNeuplanitZlavu IsNot Nothing Then pBLayoutControlItemNeuplanitZlavu.ContentVisible = False 'default napnut
        If oZlavyHelperWinOasis IsNot Nothing Then
            EditPolozka.oZlavyHelperDataOasis = oZlavyHelperWinOasis.oZlavyHelperDataOasis
        End If

        If pbLookUpEditXpcSklad IsNot Nothing Then
            Select Case EditMod
                ' New items take the first warehouse in the list only when none is set yet.
                ' Updates always take the warehouse of the item's stock card, or Nothing when
                ' there is no card, in which case MenilSaSklad exits early.
                Case EditMod.Insert, EditMod.InsertDoklBlok
                    If Not DataSpolFun.MaHodnotu(pbLookUpEditXpcSklad.EditValue) Then
                        If pbLookUpEditXpcSklad.Properties.DataSource.Count > 0 Then
                            pbLookUpEditXpcSklad.EditValue = pbLookUpEditXpcSklad.Properties.DataSource(0)
                        End If
                    End If
                Case EditMod.Update, EditMod.UpdateDoklBlok
                    pbLookUpEditXpcSklad.EditValue = DirectCast(EditObject, tPol).SkladKarta?.Sklad
            End Select

        End If

        AktualizujSumar()

        If pbSearchLookUpEditKarta IsNot Nothing Then pbSearchLookUpEditKarta.PoVybereZCombaNechajFocus = True

        ' In a foreign-currency document, the labels show the currency code. Only one side is
        ' enabled: ZadavatVCudzejMene disables the domestic price editors, otherwise the foreign
        ' ones are disabled.
        If CType(ParentDoklad, tDokladFenrevelShop).CudziaMena Then
            SetVisibilityMena(LayoutVisibility.Always)
            pLayCenaZah.Text = CType(ParentDoklad, tDokladFenrevelShop).Mena.KodMeny
            pLayCenaZahDph.Text = CType(ParentDoklad, tDokladFenrevelShop).Mena.KodMeny & " s DPH"

            If pLaySumaBezZah IsNot Nothing Then pLaySumaBezZah.Text = CType(ParentDoklad, tDokladFenrevelShop).Mena.KodMeny
            If pLaySumaDoklBezZah IsNot Nothing Then pLaySumaDoklBezZah.Text = CType(ParentDoklad, tDokladFenrevelShop).Mena.KodMeny

            If CType(ParentDoklad, tDokladFenrevelShop).ZadavatVCudzejMene Then
                pbCalcEditCena.Enabled = False
                pbCalcEditCenaDPH.Enabled = False
            Else
                pbCalcEditCenaZah.Enabled = False
                pbCalcEditCenaDPHZah.Enabled = False
            End If
        Else
            SetVisibilityMena(LayoutVisibility.Never)
        End If

        'vyrobne cisla a sarze
        ModulVyrobneCisla = AplikaciaData.DajViditelnost("FenrevelModulyVyrCisla")
        If ModulVyrobneCisla = False Then
            ZapniVyrobneCisla(False)
        End If

        ModulSarze = AplikaciaData.DajViditelnost("FenrevelModulySarze")
        If ModulSarze = False Then
            ZapniSarze(False)
        End If

        'skladove pozicie
        If ModulSkladovePozicie = False Then
            ZapniSkladovePozicie(False)
        End If

        ' The temporary discount editor is shown only when both settings are on and the item has
        ' no individual discount percentage yet.
        If pLayEditTempZlava IsNot Nothing Then pLayEditTempZlava.ContentVisible = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaPolozku AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.IndividZlavaNaPolozkuEditPol AndAlso EditPolozka.ZlavaIndividPercento = 0

        'nastavenie viditelnosti HS na polozke podla nastavenia
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.HsNaPolozkachPE = False Then
            If pBLayoutHS IsNot Nothing Then pBLayoutHS.ContentVisible = False
        End If

        'viditelnost clenenia
        If pbLayClenenie IsNot Nothing Then pbLayClenenie.ContentVisible = AplikaciaDataEcoSun.Licencie.AppJU

        'nepocitat, aby nepocital vo zvolenych nastaveniach
        VisibilityPreNepocitat()
        'ViditelnostPrepocetObjemu
        ViditelnostPrepocetObjemu()

        'ZOBRAZENIE PANELU ZLAV
        puPanelZlavy?.Naformatuj()

        If TabbedControlGroupPol IsNot Nothing Then

            If EditMod = EditMod.Update Then

                ' An existing item with no stock card that is text-only or has a note opens on the
                ' text tab. A CP or CD form with a filled name opens on the item tab instead, as
                ' described in the comment below.
                If EditPolozka IsNot Nothing AndAlso EditPolozka.SkladKarta Is Nothing And (EditPolozka.IbaText Or Not String.IsNullOrEmpty(EditPolozka.PoznamkaText)) Then 'pozor

                    If (TypeOf Me Is EditPolCP OrElse TypeOf Me Is EditPolCD) And DataSpolFun.MaHodnotu(EditPolozka.Nazov) Then
                        'kedze to je obycajna slov polozka budeme tam nastavovat prvu zalozku
                        If GroupPolozkaPol IsNot Nothing Then TabbedControlGroupPol.SelectedTabPage = GroupPolozkaPol
                    Else
                        If GroupTextPol IsNot Nothing Then TabbedControlGroupPol.SelectedTabPage = GroupTextPol
                    End If

                Else
                    If GroupPolozkaPol IsNot Nothing Then TabbedControlGroupPol.SelectedTabPage = GroupPolozkaPol
                End If
            Else
                If GroupPolozkaPol IsNot Nothing Then TabbedControlGroupPol.SelectedTabPage = GroupPolozkaPol
            End If
        End If

        ZobrazCenu1()

    End Sub

    ''' <summary>
    ''' Uses the document's own VAT mode, without the non-payer override that NastavCeny applies.
    ''' The foreign gross layout is touched only for foreign-currency documents.
    ''' </summary>
    Private Sub VisibilityPreNepocitat()

        If pbLookUpEditDph IsNot Nothing Then
            If ParentDoklad.DphVypocet = eDphVypocet.Nepočítať Then
                If pLayDph IsNot Nothing Then pLayDph.Visibility = LayoutVisibility.Never
                If pLayCenaDph IsNot Nothing Then pLayCenaDph.Visibility = LayoutVisibility.Never
            Else
                If pLayDph IsNot Nothing Then pLayDph.Visibility = LayoutVisibility.Always
                If pLayCenaDph IsNot Nothing Then pLayCenaDph.Visibility = LayoutVisibility.Always
            End If
        End If

        If CType(ParentDoklad, tDokladFenrevelShop).CudziaMena Then
            If pLayCenaZahDph IsNot Nothing Then
                If ParentDoklad.DphVypocet = eDphVypocet.Nepočítať Then
                    pLayCenaZahDph.Visibility = LayoutVisibility.Never

                Else
                    'ZoSumyDPH vsetko je v cudzej mene priamo z dph
                    'bez dph nema zmysel, av shope vobec nema byt:-)
                    pLayCenaZahDph.Visibility = LayoutVisibility.Always
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Everything is guarded by pLayCenaZah alone, so pLayCenaZahDph is expected to exist whenever
    ''' pLayCenaZah does.
    ''' </summary>
    Private Sub SetVisibilityMena(ByVal lVisibility As LayoutVisibility)
        If pLayCenaZah IsNot Nothing Then
            pLayCenaZah.Visibility = lVisibility
            pLayCenaZahDph.Visibility = lVisibility

            If pLaySumaBezZah IsNot Nothing Then pLaySumaBezZah.Visibility = lVisibility
            If pLaySumaDPHZah IsNot Nothing Then pLaySumaDPHZah.Visibility = lVisibility
            If pLaySumaDoklBezZah IsNot Nothing Then pLaySumaDoklBezZah.Visibility = lVisibility
            If pLaySumaDoklDPHZah IsNot Nothing Then pLaySumaDoklDPHZah.Visibility = lVisibility

        End If
    End Sub

    ''' <summary>
    ''' Walks the first bLayoutControl's focus order from its first control and stops at whichever
    ''' of the two given controls comes first. Example: order [date, pDruhy, pPrvy] picks pDruhy.
    ''' The walk ends when GetNextControl returns Nothing.
    ''' </summary>
    Private Sub FocusNaVyhladavanie(pPrvy As Control, pDruhy As Control)

        Dim lLayout As bLayoutControl
        Dim lControl As Control
        Dim lFocus As Control = Nothing

        If pPrvy Is Nothing Or pDruhy Is Nothing Then Exit Sub

        lLayout = Controls.OfType(Of bLayoutControl).FirstOrDefault
        If lLayout Is Nothing Then Exit Sub
        lControl = lLayout.FocusHelper.GetFirstControl

        If lControl Is Nothing Then Exit Sub
        If lControl Is pPrvy Then
            lFocus = pPrvy
        ElseIf lControl Is pDruhy Then
            lFocus = pDruhy
        Else
            Do
                lControl = lLayout.FocusHelper.GetNextControl(lControl)
                If lControl Is pPrvy Then
                    lFocus = pPrvy
                    Exit Do
                End If
                If lControl Is pDruhy Then
                    lFocus = pDruhy
                    Exit Do
                End If
            Loop While lControl IsNot Nothing
        End If

        If lFocus IsNot Nothing Then
            ' The found control gets focus only for new items or when there is no quantity editor;
            ' in every other case, focus goes to the quantity editor instead.
            If EditMod = EditMod.Insert Or pbCalcEditKusy Is Nothing Then
                lFocus.Select()
            Else
                pbCalcEditKusy.Select()
            End If
        End If

    End Sub

End Class
End Namespace
