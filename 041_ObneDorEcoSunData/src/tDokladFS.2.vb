' Builds the accounting postings (tKontacia records) for a financial document. Invoice-side
' postings go into KontacieFA and stock-side postings into KontacieSkl. The item, VAT, excise-tax,
' deduction and payment-split routines each create their postings through GetKontaciaFA,
' VytvorOdpocet or GetKontaciaSkl, then fill in the account, HS, note and amounts. The posting
' side is chosen by TpohMD for invoice postings and by TpohVydaj for stock postings, so one
' routine serves both directions. KontaciaPolozkyFA adds to SpotrebnaDanSpolu, and
' KontaciaSpotrebnejDane later posts that total as a single line, so items must be processed
' first. On save, AktualizujDoklad can also trigger a stock recalculation.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Utils.Extensions
Imports TaxisDrvAPI
Imports System.Data.Common
Imports DevExpress.Utils

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

#Region "Properties"

    <Nekopirovat, NeklonovatRocna>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "ManualnaKontaciaFA", "Manuálna kontácia FA")>
    Public Property ManualnaKontaciaFA() As tManualnaKontacia
        Get
            Return _ManualnaKontaciaFA
        End Get
        Set(value As tManualnaKontacia)
            ' SetPropertyValue stores the new reference in the backing field and raises XPO's
            ' change notification, so the link is persisted with the document.
            SetPropertyValue(NameOf(ManualnaKontaciaFA), _ManualnaKontaciaFA, value)
        End Set
    End Property

    <Nekopirovat>
    Public Property ReviziaKontacnychVstupov As Long
        Get
            Return _ReviziaKontacnychVstupov
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(ReviziaKontacnychVstupov), _ReviziaKontacnychVstupov, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias lets XPO evaluate this flag in database criteria as a null test, while the getter
    ''' gives the same answer in memory; the two expressions must stay equivalent.
    ''' </summary>
    <PersistentAlias("Not IsNull(ManualnaKontaciaFA)")>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "ManualnaPredkontaciaFA", "Manuálna predkontácia FA")>
    Public ReadOnly Property ManualnaPredkontaciaFA As Boolean
        Get
            Return ManualnaKontaciaFA IsNot Nothing
        End Get
    End Property
#End Region

#Region "Kontacia"

#Region "FA"
    ''' <summary>
    ''' Takes amounts off the header posting and splits them by payment. Each group of payments with
    ''' the same payment kind and account gets its own posting with the group's totals, and those
    ''' totals are subtracted from hlavicka. Example: a header MaDat of 100 with cash 30 and card 50
    ''' yields postings of 30 and 50 and leaves the header at 20. Payments totalling 100 empty the
    ''' header, which is then removed.
    ''' </summary>
    Private Sub RozdelKontaciuHlavickyFAPodlaUhrad(hlavicka As tKontacia)

        If oAplikaciaData.SpolocneAppData.AZ AndAlso JeUzavierka AndAlso TpohMD Then
            ' A payment counts when either its home or its foreign-currency amount is non-zero; if
            ' none are left, the header stays untouched.
            Dim UhradyDoKontacie As List(Of tSaldoPol) = Uhrady.Where(Function(uhrada) uhrada.Uhrada <> 0 OrElse uhrada.CmUhrada <> 0).ToList
            If UhradyDoKontacie.Count = 0 Then Exit Sub

            'Vyukroj samostatnú kontáciu pre každý druh platidla a účet
            Dim ListDruhPlatidla As List(Of tDruhPlatidla) = New XPCollectionSun(Of tDruhPlatidla)(Uow).ToList
            ' The Key fields make GroupBy compare the anonymous keys by value. Card payments are
            ' grouped under the card kind whatever their own DruhPlatidla says.
            For Each GrupaDruhov In UhradyDoKontacie.GroupBy(Function(uhrada) New With {Key .DruhPlatidla = If(uhrada.FormaUhrady = eFormaUhrady.PlatobnaKarta, eDruhPlatidla.PlatobnaKarta, uhrada.DruhPlatidla), Key .Ucet = uhrada.Ucet})

                Dim SumUhrada As Decimal = GrupaDruhov.Sum(Function(uhrada) uhrada.Uhrada)
                Dim SumCMUhrada As Decimal = GrupaDruhov.Sum(Function(uhrada) uhrada.CmUhrada)
                ' Groups whose payments cancel out, such as +20 and −20, produce no posting and do
                ' not change the header.
                If SumUhrada = 0 AndAlso SumCMUhrada = 0 Then
                    Continue For
                End If

                Dim ListUcetGrupa As List(Of tUcetAnalytika) = ListDruhPlatidla.Where(Function(platidlo) platidlo.DruhPlatidla = GrupaDruhov.Key.DruhPlatidla).Select(Function(platidlo) platidlo.Ucet).Distinct.ToList
                Dim KontaciaUhrad As tKontacia = KontaciaHlavickyFA()
                ' With exactly one configured account for the payment kind, that account is used.
                ' Otherwise the account whose number matches the payments' account is used, and
                ' Nothing if none matches.
                KontaciaUhrad.Ucet = If(ListUcetGrupa.Count = 1, ListUcetGrupa(0), ListUcetGrupa.FirstOrDefault(Function(ucet) ucet.Ucet = GrupaDruhov.Key.Ucet.Ucet))
                KontaciaUhrad.HS = DajHS(KontaciaUhrad.Ucet, HS)
                KontaciaUhrad.Poznamka = EnumHelper.GetDescription(GrupaDruhov.Key.DruhPlatidla)
                KontaciaUhrad.MaDat = SumUhrada
                KontaciaUhrad.MaDatCM = SumCMUhrada

                ' Subtracting here keeps the combined debit of the header and the split postings
                ' equal to the header's original amount.
                hlavicka.MaDat -= SumUhrada
                hlavicka.MaDatCM -= SumCMUhrada
            Next

            If hlavicka.MaDat = 0 AndAlso hlavicka.MaDatCM = 0 Then
                KontacieFA.Remove(hlavicka)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the VAT posting for one VAT line and, for correction lines, a rounding-correction
    ''' posting. A line without a rate is skipped entirely, correction included. The VAT account
    ''' follows the rate type and level; any other combination leaves Ucet as Nothing.
    ''' </summary>
    Private Sub KontaciaDph(poldph As tDph)
        If poldph.DphSadzba Is Nothing Then Exit Sub
        If poldph.Dph <> 0 Then
            Dim kont As tKontacia
            kont = GetKontaciaFA()
            kont.TypKontacie = eTypKontacie.DPH
            Select Case poldph.DphSadzba.TypDph
                Case eDphTyp.Znížená
                    Select Case poldph.DphSadzba.Uroven
                        Case eDphUroven.Prvá : kont.Ucet = poldph.DphPlnenie?.UcetDphZnizena
                        Case eDphUroven.Druhá : kont.Ucet = poldph.DphPlnenie?.UcetDphDruhaZnizena
                    End Select
                Case eDphTyp.Základná : kont.Ucet = poldph.DphPlnenie?.UcetDphZakladna
            End Select
            ' The null-conditional means a missing account or an account without HS leaves kont.HS
            ' unset instead of failing.
            If kont.Ucet?.HS IsNot Nothing Then kont.HS = DajHS(kont.Ucet, kont.Ucet.HS)
            kont.Poznamka = $"DPH {poldph.DphSadzba.Percento}% ({poldph.DokladFS.Organizacia.Nazov})"
            ' Ordinary VAT goes to Dal when TpohMD is set and to MaDat otherwise. Self-assessed
            ' VAT goes to the opposite side, negated. Example: Dph 12.345 gives 12.35 with
            ' AwayFromZero rounding; the foreign-currency amount is not rounded.
            If TpohMD Then
                If poldph.Samozdanenie Then ' Pri Tpoh.VE je samozdanenie = False takže IF je vlastne vetva Else
                    kont.MaDat = Math.Round(poldph.Dph * -1, 2, MidpointRounding.AwayFromZero)
                    kont.MaDatCM = poldph.CmDph * -1
                Else
                    kont.Dal = Math.Round(poldph.Dph, 2, MidpointRounding.AwayFromZero)
                    kont.DalCM = poldph.CmDph
                End If
            Else
                If poldph.Samozdanenie Then
                    kont.Dal = Math.Round(poldph.Dph * -1, 2, MidpointRounding.AwayFromZero)
                    kont.DalCM = poldph.CmDph * -1
                Else
                    kont.MaDat = Math.Round(poldph.Dph, 2, MidpointRounding.AwayFromZero)
                    kont.MaDatCM = poldph.CmDph
                End If
            End If
            kont.DphPlnenie = poldph.DphPlnenie
            ' For reduced deduction the posting carries full VAT minus reported VAT. Example: Dph
            ' 20 and DphVykaz 15 give DphKratenie 5.
            If poldph.Kratena Then
                kont.DphKratenie = poldph.Dph - poldph.DphVykaz
                kont.ZakladKratenie = poldph.Zaklad - poldph.ZakladVykaz
                kont.PomernyOdpocet = poldph.PomernyOdpocet
                kont.PomernyOdpocetZaklad = poldph.PomernyOdpocetZaklad
                kont.BezKrateniaZakladu = poldph.BezKrateniaZakladu
            End If
            ' The coefficient case stores the same full-minus-reported difference, but in
            ' DphKoeficient.
            If poldph.Koeficient Then
                kont.DphKoeficient = poldph.Dph - poldph.DphVykaz
                kont.Koeficient = True
            End If
        End If

        'Riadok s korekciou DPH vzniká pri validácií DPH vypočítaná z celkov na položkách
        ' > hodnoty z klasických polôžkových položiek sa neodčítajú ale vkladajú na zvlášnáné účtovanie riadky
        ' > skupinové položky síce nemajú vypočítané DPH z celkov ale v KontacieDPH sa odpočíta aj ich príspevok
        If poldph.Zaklad <> 0 And (poldph.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia Or poldph.CharakterPolozky = eCharakterPolozkyDph.KorekciaVFP) Then
            ' With the merge setting, the rounded correction is folded into the existing postings
            ' by VyrovnajRozdielNaPolozkach instead of getting its own line. The side and journal
            ' module passed follow the document direction and Tpoh.
            If Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GenDavZlucitKorekciuDPH Then
                Dim mdDl As eMdDl = If(TpohMD, eMdDl.MD, eMdDl.DL)
                Dim denn As eDennikModul = If(Tpoh = eTpoh.VE, eDennikModul.VE, eDennikModul.PE)

                Dim korekcia As Decimal = Math.Round(poldph.Zaklad, 2, MidpointRounding.AwayFromZero)
                Dim colKontacie As New XPCollectionSun(KontacieFA)
                GeneratorDavkyFS.VyrovnajRozdielNaPolozkach(colKontacie, korekcia, mdDl, denn)
            Else
                Dim kont As tKontacia
                kont = GetKontaciaFA()
                kont.TypKontacie = eTypKontacie.KorekciaDPH

                ' Account and HS come from the predkontacia found for the VAT line; if none is
                ' found, the correction posting stays without an account.
                Dim predk As tPredkontaciaOasis = NajdiPredkontaciuPrePolDPH()
                If predk IsNot Nothing Then
                    kont.Ucet = predk.UcetFaPol
                    kont.HS = DajHS(kont.Ucet, predk.DajHsFaPol(Me))
                End If

                kont.Poznamka = $"Korekcia zaokrúhlenia ({poldph.DokladFS.Organizacia.Nazov})"
                ' The correction is posted on the same side as the item postings, so it adjusts
                ' the item total rather than the VAT.
                If TpohMD Then
                    kont.Dal = Math.Round(poldph.Zaklad, 2, MidpointRounding.AwayFromZero)
                    kont.DalCM = poldph.CmZaklad
                Else
                    kont.MaDat = Math.Round(poldph.Zaklad, 2, MidpointRounding.AwayFromZero)
                    kont.MaDatCM = poldph.CmZaklad
                End If
            End If
        End If
    End Sub

    Private Sub KontaciaPolozkyFA(polozka As tPolFS)
        ' Zero-value items produce postings only in WelvaTor, and only for deduction lines coming
        ' from documents of types 200-MB or 200-KB. Those lines are recognised by their note text.
        ' A deduction yields four postings (base and VAT, both sides) and an advance payment
        ' yields two.
        If polozka.SpoluBezDPH = 0 Then
            If oAplikaciaData.SpolocneAppData.WelvaTor Then
                If polozka.DokladVE IsNot Nothing AndAlso polozka.DokladVE.Typ IsNot Nothing AndAlso polozka.DokladVE.Typ.Kod.Length > 5 Then
                    If polozka.DokladVE.Typ.Kod = "200-MB" Or polozka.DokladVE.Typ.Kod = "200-KB" Then
                        Dim kont As tKontacia
                        ' The two note checks are independent, so a note containing both texts
                        ' produces six postings. VytvorOdpocet already adds each posting to
                        ' KontacieFA, so the returned value is not needed here.
                        If polozka.Poznamka.Contains("dpočet zálohy") Then
                            kont = VytvorOdpocet(polozka, "MaDat", "Zaklad")
                            kont = VytvorOdpocet(polozka, "Dal", "Zaklad")
                            kont = VytvorOdpocet(polozka, "MaDat", "Dph")
                            kont = VytvorOdpocet(polozka, "Dal", "Dph")

                        End If
                        If polozka.Poznamka.Contains("platba k zálohovej") Then
                            kont = VytvorOdpocet(polozka, "MaDat", "Zaklad")
                            kont = VytvorOdpocet(polozka, "Dal", "Zaklad")
                        End If

                    End If
                End If
            End If
        Else
            ' Items whose catalog reports JeJCD get no posting on documents whose movement type
            ' code is 130; a missing catalog does not count as a match.
            If Typ?.TypPohybu?.Kod = 130 AndAlso polozka?.Katalog?.JeJCD Then Exit Sub
            Dim kont As tKontacia
            kont = GetKontaciaFA()
            kont.PolFS = polozka
            kont.PredkontaciaKod = polozka.PredkontaciaKod
            NastavHsUcetPolozky(kont, polozka)
            NastavZakazkuPodlaTypuUctu(kont, polozka)

            kont.TypKontacie = eTypKontacie.Polozka
            ' The note is overwritten in order: item name, then the organization name for movement
            ' type 204 when the Efn flag is set, then the account name when the global setting
            ' asks for it.
            kont.Poznamka = polozka.Nazov
            If Uow.AplikaciaDataEcoSun.SpolocneAppData.Efn AndAlso Typ?.TypPohybu?.Kod = 204 Then kont.Poznamka = Organizacia?.Nazov
            If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GenDavDoPoznNazovUctu AndAlso kont.Ucet IsNot Nothing Then kont.Poznamka = kont.Ucet.Nazov
            kont.PomernyOdpocet = polozka.PomernyOdpocet
            kont.PomernyOdpocetZaklad = polozka.PomernyOdpocetZaklad
            kont.BezKrateniaZakladu = polozka.BezKrateniaZakladu
            kont.Koeficient = polozka.Koeficient
            kont.DphPlnenie = polozka.DphPlnenie
            ' The item amount goes to Dal when TpohMD is set and to MaDat otherwise.
            If TpohMD Then
                kont.Dal = polozka.SpoluBezDPH
                kont.DalCM = polozka.CmSpoluBezDPH
                ' When the Lanrebex flag is set on a VE document without Priznak1, the excise part
                ' is taken off the credit and added to SpotrebnaDanSpolu. Example: SpoluBezDPH 100
                ' with excise 8 gives Dal 92 and adds 8 to the total. DalCM keeps the full amount.
                If oAplikaciaData.SpolocneAppData.Lanrebex And Tpoh = eTpoh.VE And Not Priznak1 Then
                    kont.Dal = polozka.SpoluBezDPH - polozka.SpotrebnaDanSpolu
                    SpotrebnaDanSpolu += polozka.SpotrebnaDanSpolu
                End If
            Else
                kont.MaDat = polozka.SpoluBezDPH
                kont.MaDatCM = polozka.CmSpoluBezDPH
            End If
        End If
    End Sub

    ''' <summary>
    ''' Posts the accumulated excise as one credit line. The account is looked up by the Oid stored
    ''' in the global setting, and HS is resolved without a requested value. The foreign-currency
    ''' amount is the total times Kurz, e.g. 8 at a rate of 25 gives 200.
    ''' </summary>
    Private Sub KontaciaSpotrebnejDane()
        Dim kont As tKontacia
        kont = GetKontaciaFA()
        kont.Ucet = Uow.GetObjectByOid(Of tUcetAnalytika)(Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UcetSpotrebnejDane)
        kont.HS = DajHS(kont.Ucet, Nothing)
        kont.TypKontacie = eTypKontacie.Polozka
        kont.Poznamka = "Spotrebná daň"
        kont.Dal = SpotrebnaDanSpolu
        kont.DalCM = SpotrebnaDanSpolu * Kurz
    End Sub

    ''' <summary>
    ''' Sets up the posting the same way GetKontaciaFA does, then uses the string arguments to pick
    ''' side and amount. Any value other than "MaDat" or "Zaklad" falls into the Dal or Dph branch.
    ''' Accounts are looked up by number in the item's unit of work; FindObject returns Nothing when
    ''' no account matches.
    ''' </summary>
    Private Function VytvorOdpocet(polozka As tPolFS, MadatDal As String, ZakladDph As String) As tKontacia
        Dim uowPolozky As UnitOfWorkEcoSun = polozka.Uow
        Dim kont As New tKontacia(Uow)
        KontacieFA.Add(kont)
        NastavZakladneProperty(kont)
        kont.Mena = Mena
        kont.Kurz = Kurz

        kont.PolFS = polozka
        kont.Poznamka = polozka.Poznamka

        kont.TypKontacie = eTypKontacie.Polozka

        If MadatDal = "MaDat" Then
            If ZakladDph = "Zaklad" Then
                kont.Ucet = uowPolozky.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", "32410"))
                kont.MaDat = polozka.CenaDph
            Else
                kont.Ucet = uowPolozky.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", "324343"))
                ' The VAT amount is negated gross minus net. Example: CenaDph 120 and CenaBezDph
                ' 100 give −20.
                kont.MaDat = (polozka.CenaDph - polozka.CenaBezDph) * -1
            End If
        Else
            If ZakladDph = "Zaklad" Then
                ' The credit base posting uses the account of the linked VE document.
                kont.Ucet = polozka.DokladVE.Ucet
                kont.Dal = polozka.CenaDph
            Else
                kont.Ucet = uowPolozky.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", "34320"))
                kont.Dal = (polozka.CenaDph - polozka.CenaBezDph) * -1
            End If
        End If
        Return kont
    End Function
    Private Sub NastavZakazkuPodlaTypuUctu(kont As tKontacia, polozka As tPolFS)
        ' The item's own Zakazka wins; the document's Zakazka is used only when the item has none.
        kont.Zakazka = If(Zakazka IsNot Nothing And polozka.Zakazka Is Nothing, Zakazka, polozka.Zakazka)
        If Not Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GenDavZakazkyVsade Then
            'Zakazka se predava len pri nakladovych a vynosovych uctoch
            Dim jeNakladVynos As Boolean? = polozka.UcetFaPol?.Typ = eTypUctu.Nákladový OrElse polozka.UcetFaPol?.Typ = eTypUctu.Výnosový
            If Not jeNakladVynos Then kont.Zakazka = Nothing
        End If
    End Sub

    ''' <summary>
    ''' HS is resolved against the item's account. The fallback to the item's requested HS applies
    ''' only when the item has a non-zero proportional deduction.
    ''' </summary>
    Private Sub NastavHsUcetPolozky(kont As tKontacia, polozka As tPolFS)
        kont.Ucet = polozka.UcetFaPol
        kont.HS = DajHS(kont.Ucet, polozka.HsFaPol)
        'ak aktualny ucet nema priradene HS tak sa poziadavka vracia na pozadovane HS z polozky
        If kont.HS Is Nothing AndAlso polozka.PomernyOdpocet <> 0 Then
            kont.HS = polozka.HsFaPol
        End If
    End Sub
    ''' <summary>
    ''' Each call adds a new posting to KontacieFA straight away and stamps the shared header
    ''' fields, so callers only fill in account, note and amounts.
    ''' </summary>
    Private Function GetKontaciaFA() As tKontacia
        Dim kont As New tKontacia(Uow)
        KontacieFA.Add(kont)
        NastavZakladneProperty(kont)
        kont.Mena = Mena
        kont.Kurz = Kurz
        Return kont
    End Function
    Private Sub NastavZakladneProperty(kont As tKontacia)
        kont.DokladFA = Me
        kont.Datum = Datum
        kont.ObdobieMesiac = ObdobieMesiac
        ' A CisloFa of 0 counts as unset, and the document number Cislo is used instead.
        kont.CisloDokladu = If(CisloFa = 0, Cislo, CisloFa)
        ' The two-argument If takes the document's own DruhUctDokladu when it is set, otherwise
        ' the type's default, and gives Nothing when Typ is Nothing.
        kont.DruhDokladu = If(DruhUctDokladu, Typ?.DruhUctDokladuFA)
        kont.Organizacia = Organizacia
    End Sub
#End Region

    ''' <summary>
    ''' Every stock item gets two passes, with proti False and then True. Items without a stock card
    ''' or with a non-stock catalog are skipped.
    ''' </summary>
    Public Sub VytvorKontaciuSkl(gd As GeneratorDavky)
        For Each polozka As tPolFS In Polozky
            If polozka.SkladKarta Is Nothing OrElse polozka.Katalog.Charakter = eCharakterKarty.Neskladová Then Continue For
            KontaciaPolozkySklad(polozka, False, gd)
            KontaciaPolozkySklad(polozka, True, gd)
        Next
    End Sub

    Private Sub KontaciaPolozkySklad(polozka As tPolFS, proti As Boolean, gd As GeneratorDavky)
        If polozka.SkladKarta Is Nothing Then Exit Sub
        ' Items with no quantity are skipped. ObrarelCentrala allows a zero average price.
        If JePIOP() Or Tpoh = eTpoh.PE Then
            'Pri PIOP-e má na účtovanie nákladov skladová cena, ktorá je na hlavičke položky kvôli inkrementu NGD > nie skladová cena
            If polozka.CenaBezDph = 0 Or (polozka.Vydaj_mj = 0 And polozka.Prijem_mj = 0) Then Exit Sub
        Else
            ' Outside PIOP and PE the average price must be non-zero, unless the setting named in
            ' the existing comment is on.
            If (polozka.PriemernaCena = 0 And Not Uow.AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala) Or (polozka.Vydaj_mj = 0 And polozka.Prijem_mj = 0) Then Exit Sub
        End If

        Dim kont As tKontacia
        ' GetKontaciaSkl sets only the document link, so date, period, number, type, organization
        ' and warehouse are filled in here. gd overrides the date and number when it supplies
        ' them.
        kont = GetKontaciaSkl()
        kont.PolFS = polozka
        kont.PredkontaciaKod = polozka.PredkontaciaKod
        NastavZakazkuPodlaTypuUctu(kont, polozka)
        kont.TypKontacie = eTypKontacie.Polozka
        kont.Poznamka = polozka.Nazov
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GenDavDoPoznNazovUctu AndAlso kont.Ucet IsNot Nothing Then kont.Poznamka = kont.Ucet.Nazov
        kont.Datum = Datum
        If gd IsNot Nothing AndAlso gd.Datum <> Nothing Then kont.Datum = gd.Datum
        kont.ObdobieMesiac = ObdobieMesiac
        kont.CisloDokladu = Cislo
        If gd IsNot Nothing AndAlso gd.CisloDokladu <> 0 Then kont.CisloDokladu = gd.CisloDokladu
        kont.DruhDokladu = If(polozka.DruhUctDokladu, Typ.DruhUctDokladuSkl)
        kont.Organizacia = Organizacia
        kont.Sklad = If(polozka.SkladKarta Is Nothing, String.Empty, polozka.SkladKarta.Sklad.Cislo)
        ' In both directions MaDat always goes with UcetSklMD and Dal with UcetSklDL, both at the
        ' same price. The direction only decides which pass produces which side, so the two passes
        ' always balance.
        If TpohVydaj Then 'vydaj z pohladu u nas (z pohladu HS je to Prijem) pri asasoch sa berie nakupna cena bez DPH
            Dim cena As Decimal = polozka.SpoluPriemCena
            If Uow.AplikaciaDataEcoSun.SpolocneAppData.ObrarelCentrala AndAlso Tpoh = eTpoh.VE Then
                cena = polozka.CenaBezDphNakupNP
            End If
            If proti Then
                kont.MaDat = cena
                kont.Ucet = polozka.UcetSklMD
                kont.HS = DajHS(kont.Ucet, polozka.HsSklMD)
            Else
                kont.Dal = cena
                kont.Ucet = polozka.UcetSklDL
                kont.HS = DajHS(kont.Ucet, polozka.HsSklDL)
            End If
        Else
            ' The price source is the item total plus ON1 and ON2 for PE, the item total for PIOP,
            ' and the average-price total otherwise.
            Dim cena As Decimal
            If Tpoh = eTpoh.PE Then
                'V pokladniciach je na položkách skladová cena
                cena = polozka.SpoluBezDPH + polozka.ON1 + polozka.ON2
            ElseIf JePIOP() Then
                cena = polozka.SpoluBezDPH
            Else
                cena = polozka.SpoluPriemCena
            End If
            If proti Then
                kont.Dal = cena
                kont.Ucet = polozka.UcetSklDL
                kont.HS = DajHS(kont.Ucet, polozka.HsSklDL)
            Else
                kont.MaDat = cena
                kont.Ucet = polozka.UcetSklMD
                kont.HS = DajHS(kont.Ucet, polozka.HsSklMD)
            End If
        End If
        ' gd?.Zapis is Nothing when gd is Nothing, which counts as False. Because this runs in
        ' both passes, CenaUctovna is written twice with the same value.
        If gd?.Zapis Then
            polozka.CenaUctovna = polozka.PriemernaCena
        End If
    End Sub

    ''' <summary>
    ''' Only the document link is set here; the caller fills in everything else.
    ''' </summary>
    Private Function GetKontaciaSkl() As tKontacia
        Dim kont As New tKontacia(Uow)
        kont.DokladSkl = Me
        KontacieSkl.Add(kont)
        Return kont
    End Function


#End Region

#Region "Prepocet skladu"

    ''' <summary>
    ''' After the base update the stock is recalculated when AktualizovatSklad is set. It is skipped
    ''' only when the type asks for no recalculation on save and the current data environment is
    ''' missing or not remote, so a remote environment always recalculates.
    ''' </summary>
    Protected Overrides Sub AktualizujDoklad()
        MyBase.AktualizujDoklad()
        'Prepocet skladu
        If AktualizovatSklad Then
            If Typ IsNot Nothing AndAlso Typ.PriUkladaniDokladuNerobitPrepocetSkladu AndAlso (AplikaciaDataEcoSun?.AktualneDatoveProstredie Is Nothing OrElse Not AplikaciaDataEcoSun.AktualneDatoveProstredie.JeRemote) Then Exit Sub
            AktualizaciaSkladu()
        End If
    End Sub

#End Region

End Class
