' Builds account pre-assignments and invoice accounting entries for a stock or invoice document.
' Predkontacia fills the header account from the document type or its cash desk. It then gives
' each item accounts and cost centres from a tPredkontaciaOasis rule, matched by the item's card
' type and by the longest prefix of the document type code. GetKontacieFA and
' GetAutomatickeKontacieFA rebuild KontacieFA from the header, VAT lines, items and advance
' payments, then round the amounts and balance them. PredkontHelper is set only while the batch
' overload runs, and the cached Predkontacie collection gets a Filter that each lookup sets and
' then clears.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.Oasis)>
<NazovTabulky("Doklad FS", "Doklady FS")>
<KeyPropertyForImport(New String() {"Cislo", "CisloFA"})>
Partial Public MustInherit Class tDokladFS
    Inherits tDoklad


#Region " Columns "

    ''' <summary>
    ''' Set only for the duration of Predkontacia(helper); while it is Nothing, item pre-assignment
    ''' takes the interactive branch, which replaces accounts without checking the helper's
    ''' keep-filled flags.
    ''' </summary>
    Private PredkontHelper As HromadnaPredkontaciaOasisHelper
    ''' <summary>
    ''' Reset to zero at the start of every automatic invoice build in VytvorKontaciuFA.
    ''' </summary>
    Private SpotrebnaDanSpolu As Decimal
    ''' <summary>
    ''' The first three characters of the type code that _predkontacie was loaded with; compared in
    ''' the Predkontacie getter to decide whether to reload.
    ''' </summary>
    Private KodTypuPredkontacie As String = ""
    ''' <summary>
    ''' Cache behind Predkontacie; lookups temporarily put a Filter on it and must clear it
    ''' afterwards.
    ''' </summary>
    Private _predkontacie As XPCollectionSun(Of tPredkontaciaOasis)

    ''' <summary>
    ''' When True, GetKontacieSkl returns the stock entries summed by GeneratorDavky.DajKontacieSum
    ''' instead of one per line.
    ''' </summary>
    <NonPersistent>
    Public SumarnePredkontacie As Boolean


#Region " Manualne Konterovanie "

    Private _ManualnaKontaciaFA As tManualnaKontacia

    Private _ReviziaKontacnychVstupov As Long
    Private Delay As Integer
    Private cas As Integer
    Private TimeoutZamok As Integer


#End Region


    ''' <summary> Skladove karty, pre ktore sa pri ukladani zavniha stav. Pole sa naplni, pokial tab stavy sarz nepostihuje kod. </summary>
    ''' <remarks> Odpoutane z iDokladFS pri dennik -> dokl </remarks>
    Public NoveKartaSarzaStav As List(Of tKartaStavSarza)

    Private ZamknuteStavKarty As New List(Of tKarta)
    Private ZoznamKatalogOidNaPrepocet As New List(Of Guid)
    Private ZoznamKatalogOidNaPrepocetVyrobneCisla As New List(Of Guid)

#End Region

#Region "Public Variables"

    Public Const STR_Zberne As String = "Zberné doklady"
    Public Const STR_Ralvevio As String = "RALVEVIO"
    Public Const STR_eFaktura As String = "eFaktúra"

    Public ListLimitPolozky As List(Of tLimitOBJPol)

    ''' <summary>
    ''' Slúži na vytvorenie importu dokladov, ktoré zo starého systému neobsahujú maxcislo a nebolo by možné importovať
    ''' nasledujúce doklady typu Z zo starého systému.
    ''' Nastavuje sa v kóde importu.
    ''' Po importe sa prepaluje DokumentTypGeneratora
    ''' </summary>
    <NonPersistent>
    Public NehladatMaxCislaDokladu As Boolean
    <NonPersistent>
    Public OnSavedVyvolanyZPredkontacie As Boolean

#End Region

#Region "Protected Variables"

    ''' <summary>
    ''' Protidoklad ku kontaminovaniu protidokladu.
    ''' </summary>
    ''' <remarks></remarks>
    <NonPersistent>
    Private _ProtiDokladFA As tDokladPEVE

#End Region

#Region "Public Consts"

    ''' <summary>
    ''' Ak je true, tak pri prepocte karty sa spustia pre prepocet noveho aj stareho stavu (OF.FormStart by mal byt False, inak OutOfMemmory)
    ''' </summary>
    ''' <remarks></remarks>
    Private SynchronnyPrepocetKariet As Boolean

#End Region

#Region "Friend Variables"

    <NonPersistent>
    Public VysporiadajPreddavok As Boolean

#End Region

    Private _datumSplatnosti As DateTime
    Private _FAPred As Boolean
    Private _ciselnePole1 As Decimal
    Private _DLPred As Boolean
    Private _FA As Boolean
    Private _DL As Boolean
    Private _vyradenyZoSkladu As Boolean
    Private _CisloPred As Long
    Private _cislo As Long
    Private _CisloFaPred As Long
    Private _cisloFa As Long
    Private _UniqueCislo As String
    Private _UniqueCisloFA As String
    Private _cisloPovodnejFA As String
    Private _cisloDobropisu As Long
    Private _pohybClenenie As tPohybCleneniePenaznyDennik
    Private _neevidovatDSN As Boolean
    Private _PomOidDobroDokl As String
    Private _dopravaIntrastat As tDopravaIntrastat
    Private _IntrastatDodaciePodmienky As tIntrastatDodaciePodmienky
    Private _IntrastatDruhObchodu As tIntrastatDruhObchodu
    Private _IntrastatRegion As tKraj
    Private _IntrastatKrajinaPovodu As tStat
    Private _IntrastatClenskyStatEU As tStat
    Private _IntrastatObdobie As String
    Private _IntrastatNezaradit As Boolean
    Private _RokPovoduDobropisu As String
    Private _zaz_hpr As String
    Private _p_ico As String
    Private _skladnik As tUzivatel
    Private _preukaz As String
    Private _sPZ As String
    Private _prepravky As String
    Private _generatorFaOid As Guid
    Private _IdBlocku As String
    Private _StavySarze As XPCollectionSun(Of tPolFsSarza)
    Private _SkladovePozicie As XPCollectionSun(Of tPolFsSkladovaPozicia)
    Private _vyrobnyPrikaz As tVyrobnyPrikaz
    Private _PolozkyPreTlac As XPCollectionSun(Of tPolFS)
    Private _DphPolozkyPreTlac As XPCollectionSun(Of tDphPreTlac)
    Private _UhradyPFaPreTlac As XPCollectionSun(Of tSaldoPol)
    Private _UhradyPDFaPreTlac As XPCollectionSun(Of tSaldoPol)
    <NonPersistent>
    Friend SkryPolozkoveZlavyPreTlac As Boolean
    Private _ZlavyPreTlac As XPCollectionSun(Of tZlavyPreTlac)
    Private _SumarPreTlac As XPCollectionSun(Of tSumarPreTlac)
    <NonPersistent>
    Public VybavovalObj As Boolean
    Private _rozvoz As tRozvoz
    Private _cisloCP As String
    Private _eFakturaOdoslanie As tEfakturaOdoslana
    Private _eFakturaPrijatie As tEfakturaPrijata
    Private _eFakturaPovinnostOdoslat As eEfakturaPovinnostOdoslat
    Private _eFakturaPovinnostAutoVyhodnotenie As eEfakturaPovinnostAutoVyhodnotenie
    Private _eFakturaPovinnostAutoVyhodnotenieDovod As String
    Private _manualneCislo As Boolean
    Private _manualneCisloFa As Boolean
    Private _vynulovanePolozky As String
    Private SomVi As Boolean

#Region "Public Functions"
    ''' <summary>
    ''' Each derived document type supplies its own numbering for the given document type and mode.
    ''' </summary>
    Public MustOverride Sub SetCislo(lTyp As tDokladTyp, lNastavit As eNastav)
    ''' <summary>
    ''' Urobí predkontaciu dokladu
    ''' </summary>
    ''' <param name="lPredkontHelper">Objekt pre hromadnu predkontaciu</param>
    ''' <remarks></remarks>
    Public Sub Predkontacia(lPredkontHelper As HromadnaPredkontaciaOasisHelper)

        ' The helper is stored before the work and cleared afterwards, so a later
        ' PredKontaciaPolozky call on this document falls back to the interactive branch.
        PredkontHelper = lPredkontHelper
        ' Application logic is switched off here and is not switched back on by this method.
        AplikacnaLogikaVypnuta = True
        Predkontacia()
        ' The saldo is refilled only when the document already has one.
        If Saldo IsNot Nothing Then NaplnSaldoPodlaTypuDokladu()
        PredkontHelper = Nothing
    End Sub

    ''' <summary>
    ''' Urobí predkontaciu dokladu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Predkontacia()
        'ak je dokl zmazany tak nemozem robit predkontaciu
        If IsDeleted Then Exit Sub

        'ak nieje zapnuty modul uctovania v oasis tak nemoze poutzivat predkontaciu
        If Not oAplikaciaData.DajViditelnost("FenrevelModulyUctovanie") Or oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.ZiadnyPristup Then Exit Sub

        'hlavicka
        PredkontaciaHlavicky()

        'polozky
        PredkontaciaPoloziek()

    End Sub

    ''' <summary>
    ''' Spravi predkontaciu hlavickovej casti dokladu
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub PredkontaciaHlavicky()
        'ak doklad je zauctovany tak nemozem robit predkontaciu.
        If ZauctFa Then Exit Sub

        'nacitam ucet z dokladu, ten, ktory som si vyuvilil pri obsluhe dokladu. Pri hromadnej predkontacii je to jediny, ktory za posledny pouzity ucet.
        If PredkontHelper IsNot Nothing Then
            ' Any mode other than the two handled leaves the header account as it is.
            Select Case PredkontHelper.NacitanieUctov
                ' Fills only an empty account; a cash desk's account takes precedence over the
                ' type's account.
                Case HromadnaPredkontaciaOasisHelper.eNacitanieUctov.NacitatUPrazdnychUctov
                    If Ucet Is Nothing Then
                        If Typ.Pokladna Is Nothing Then
                            NastavUcet(Typ.Ucet)
                        Else
                            NastavUcet(Typ.Pokladna.Ucet)
                        End If
                    End If
                ' Overwrites the account even if one is filled, except for movement type codes 202
                ' and 204, which keep theirs.
                Case HromadnaPredkontaciaOasisHelper.eNacitanieUctov.NacitatUVsetkychUctov
                    ' Uses And, so both comparisons run and Typ.TypPohybu must be set.
                    If Typ.TypPohybu.Kod <> 202 And Typ.TypPohybu.Kod <> 204 Then
                        If Typ.Pokladna Is Nothing Then
                            NastavUcet(Typ.Ucet)
                        Else
                            NastavUcet(Typ.Pokladna.Ucet)
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Copies the account, HS and Zakazka to Predpis as well, so the prescription follows the
    ''' header.
    ''' </summary>
    Private Sub NastavUcet(lUcet As tUcetAnalytika)
        Ucet = lUcet
        'aj na predpisku
        If Predpis IsNot Nothing Then
            Predpis.Ucet = Ucet
            Predpis.HS = HS
            Predpis.Zakazka = Zakazka
        End If
    End Sub

    ''' <summary>
    ''' Reloads when nothing is cached or KodTypuPredkontacie equals the movement type code;
    ''' otherwise it returns the cached collection with whatever Filter it carries.
    ''' </summary>
    Private ReadOnly Property Predkontacie As XPCollectionSun(Of tPredkontaciaOasis)
        Get
            'nemusim znovu plnit ak ma vyplnene nejake predkontacie
            If (_predkontacie Is Nothing OrElse _predkontacie.Count = 0) Or KodTypuPredkontacie.Equals(Typ?.TypPohybu?.Kod) Then
                ' A lookup sets a Filter and then reads Count through this getter again; a filter
                ' matching zero rows triggers a reload, so the filter is saved here and reapplied
                ' to the fresh collection.
                Dim lSavedFilter = (False, CType(Nothing, CriteriaOperator))
                If _predkontacie IsNot Nothing AndAlso _predkontacie.Count = 0 AndAlso _predkontacie.Filter IsNot Nothing Then lSavedFilter = (True, _predkontacie.Filter)

                'vyplnim predkontacie
                KodTypuPredkontacie = Left(Typ?.Kod, 3)
                ' Loads rules whose TypDokladu shares the first three characters; for a type code
                ' VE123 this loads every rule starting with VE1.
                _predkontacie = New XPCollectionSun(Of tPredkontaciaOasis)(Uow, CriteriaOperator.Parse("Substring(TypDokladu,0,3)=?", KodTypuPredkontacie))
                Dim sort As New SortingCollection
                ' Descending order puts longer codes ahead of their prefixes (VE12 before VE1), so
                ' NajdiSubPk meets more specific rules first.
                sort.Add(New SortProperty("TypDokladu", DevExpress.Xpo.DB.SortingDirection.Descending))
                _predkontacie.Sorting = sort
                If lSavedFilter.Item1 Then _predkontacie.Filter = lSavedFilter.Item2
            End If
            Return _predkontacie
        End Get
    End Property
    ''' <summary>
    ''' Urobi predkontaciu vsetkych poloziek dokladu
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PredkontaciaPoloziek()
        ' Each item's application logic is switched off before its accounts are assigned, and it
        ' is left off.
        For Each pol As tPolFS In Polozky
            pol.AplikacnaLogikaVypnuta = True
            'POZOR tu vzdy predpokladame že sedi DruhUctDokladu
            PredKontaciaPolozky(pol)
        Next
    End Sub
    ''' <summary>
    ''' Looks up the rule for the item via DajPredKontaciu and delegates to the overload below.
    ''' </summary>
    Public Sub PredKontaciaPolozky(pol As tPolFS, Optional koho As eKohoPredkontovat = eKohoPredkontovat.FADL, Optional AktualizovatDruhUctDoklPodlaTypu As Boolean = False)
        PredKontaciaPolozky(pol, DajPredKontaciu(pol), koho, AktualizovatDruhUctDoklPodlaTypu)
    End Sub
    Public Sub PredKontaciaPolozky(pol As tPolFS, pk As tPredkontaciaOasis, Optional koho As eKohoPredkontovat = eKohoPredkontovat.FADL, Optional AktualizovatDruhUctDoklPodlaTypu As Boolean = False)
        ' On request, DruhUctDokladu is refreshed from the type: external movements take the
        ' invoice kind when FA, else the stock kind when DL; internal movements take the stock
        ' kind. Each applies only while that part is not posted.
        If AktualizovatDruhUctDoklPodlaTypu AndAlso Typ IsNot Nothing Then
            If TpohExterny Then
                If FA Then
                    If Not ZauctFa Then DruhUctDokladu = Typ.DruhUctDokladuFA
                ElseIf DL Then
                    If Not ZauctSkl Then DruhUctDokladu = Typ.DruhUctDokladuSkl
                End If
            ElseIf TpohInterny Then
                If Not ZauctSkl Then DruhUctDokladu = Typ.DruhUctDokladuSkl
            End If
        End If
        ' Without a matching rule the item's accounts stay untouched.
        If pk IsNot Nothing Then
            pol.PredkontaciaKod = pk.Kod
            ' In a batch run each value passes through Prepisat, so the helper can protect
            ' accounts and cost centres that are already filled.
            If PredkontHelper IsNot Nothing Then
                If FA And Not ZauctFa Then
                    If Prepisat(pol.UcetFaPol, PredkontHelper.NeprepisovatVyplneneUcty) Then pol.UcetFaPol = pk.DajUcetFaPol(pol)
                    If Prepisat(pol.HsFaPol, PredkontHelper.NeprepisovatVyplneneHS) Then pol.HsFaPol = pk.DajHsFaPol(pol)
                End If
                If DL And Not ZauctSkl Then
                    If Prepisat(pol.UcetSklMD, PredkontHelper.NeprepisovatVyplneneUcty) Then pol.UcetSklMD = pk.DajUcetSkladMd(pol)
                    If Prepisat(pol.UcetSklDL, PredkontHelper.NeprepisovatVyplneneUcty) Then pol.UcetSklDL = pk.DajUcetSkladDl(pol)
                    If Prepisat(pol.HsSklMD, PredkontHelper.NeprepisovatVyplneneHS) Then pol.HsSklMD = pk.DajHsSkladMd(pol)
                    If Prepisat(pol.HsSklDL, PredkontHelper.NeprepisovatVyplneneHS) Then pol.HsSklDL = pk.DajHsSkladDl(pol)
                End If
            Else
                'bez situaciu moze nastat z obsluhy dokladu, naplni kontacie dokla ak su prazdne
                If FA And Not ZauctFa And koho <> eKohoPredkontovat.DL Then
                    pol.UcetFaPol = pk.DajUcetFaPol(pol)
                    If pol.HsFaPol Is Nothing Then pol.HsFaPol = pk.DajHsFaPol(pol)
                End If
                If DL And Not ZauctSkl And koho <> eKohoPredkontovat.FA Then
                    pol.UcetSklMD = pk.DajUcetSkladMd(pol)
                    pol.HsSklMD = pk.DajHsSkladMd(pol)
                    pol.UcetSklDL = pk.DajUcetSkladDl(pol)
                    pol.HsSklDL = pk.DajHsSkladDl(pol)
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the value may be overwritten: always if neprepisovat is False, otherwise
    ''' only when the current value is Nothing.
    ''' </summary>
    Private Function Prepisat(objekt As XPObjectObneDor, neprepisovat As Boolean) As Boolean
        If neprepisovat Then
            If objekt Is Nothing Then Return True Else Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Returns Nothing without filtering when no rules share the type code prefix.
    ''' </summary>
    Public Function DajPredKontaciu(pol As tPolFS) As tPredkontaciaOasis
        Dim pk As tPredkontaciaOasis = Nothing
        ' za základe tabuľky typu karta a doklad porovná 
        ' vráti jednu z dvoch, podľa toho či chce účtovať všetky položky v dokle do FA alebo do DL.
        If Predkontacie.Count > 0 Then
            pk = NajdiPredkontaciu(pol)
        End If
        Return pk
    End Function
    ''' <summary>
    ''' Same lookup as NajdiPredkontaciu but for the card type Ine, so VAT lines without a stock
    ''' card get a rule.
    ''' </summary>
    Public Function NajdiPredkontaciuPrePolDPH() As tPredkontaciaOasis
        Dim pk As tPredkontaciaOasis = Nothing
        ' za základe tabuľky typu karta a doklad porovná 
        Predkontacie.Filter = CriteriaOperator.Parse("TypKarty=?", eTypKarty.Ine)
        If Predkontacie.Count = 0 Then
            pk = Nothing
        ElseIf Predkontacie.Count = 1 Then
            ' A single match is returned without comparing its TypDokladu to the document type.
            pk = Predkontacie.Object(0)
        Else
            ' With several matches the document type code decides, via NajdiSubPk over the
            ' filtered rows.
            pk = NajdiSubPk()
        End If
        Predkontacie.Filter = Nothing
        Return pk
    End Function
    Public Function NajdiPredkontaciu(pol As tPolFS) As tPredkontaciaOasis
        Dim pk As tPredkontaciaOasis = Nothing
        ' za základe tabuľky typu karta a doklad porovná 
        ' vráti jednu z dvoch, podľa toho či chce účtovať všetky položky v dokle do FA alebo do DL.
        Predkontacie.Filter = CriteriaOperator.Parse("TypKarty=?", pol?.SkladKarta?.Typ)
        If Predkontacie.Count = 0 Then
            pk = Nothing
        ElseIf Predkontacie.Count = 1 Then
            pk = Predkontacie.Object(0)
        Else
            pk = NajdiSubPk()
        End If
        Predkontacie.Filter = Nothing
        Return pk
    End Function

    ''' <summary>
    ''' Walks the filtered rules in descending TypDokladu order and returns the first whose code
    ''' equals the type code or one of its prefixes down to three characters. For type VE123 with
    ''' rules VE12 and VE1, VE12 comes first and matches at length 4. Returns Nothing when Typ is
    ''' missing or nothing matches.
    ''' </summary>
    Private Function NajdiSubPk() As tPredkontaciaOasis
        If Typ Is Nothing Then Return Nothing

        For Each sPk In Predkontacie
            ' A rule with a code longer than the document's code can never be a prefix, so it is
            ' skipped.
            If sPk.TypDokladu?.Length > Typ.Kod.Length Then Continue For

            ' najskor zmatchujem so stopercentnou zhodou
            If sPk.TypDokladu = Typ.Kod Then Return sPk
            For len As Integer = Typ.Kod.Length To 3 Step -1
                If Typ.Kod.Substring(0, len) = sPk.TypDokladu Then Return sPk
            Next
        Next
        Return Nothing
    End Function

#Region " KONTACIE "

    ''' <summary>
    ''' A manual posting set replaces the automatic entries whenever one is attached.
    ''' </summary>
    Public ReadOnly Property GetKontacieFA As XPCollectionSun(Of tKontacia)
        Get
            If ManualnaKontaciaFA IsNot Nothing Then
                Return ManualnaKontaciaSluzba.DajRiadky(ManualnaKontaciaFA)
            Else
                Return GetAutomatickeKontacieFA
            End If
        End Get
    End Property

    ''' <summary>
    ''' Rebuilds KontacieFA with correction on and manual posting off, optionally merges the lines,
    ''' rounds them and balances again.
    ''' </summary>
    Public ReadOnly Property GetAutomatickeKontacieFA As XPCollectionSun(Of tKontacia)
        Get
            ' Cleared first so repeated reads do not add the same entries twice.
            KontacieFA.RemoveAll()

            If FA Then
                VytvorKontaciuFA(True, Guid.Empty, False)
            End If
            Dim kontacie As XPCollectionSun(Of tKontacia) = KontacieFA

            ' Unless the global setting forbids merging, lines are summed into a collection that
            ' may differ from KontacieFA.
            If Not DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.GenDavNezlucovatPolozkyFA Then kontacie = GeneratorDavky.DajKontacieSum(KontacieFA, False)

            For Each kont As tKontacia In kontacie
                ' Rounds half away from zero, so 10.005 becomes 10.01.
                kont.MaDat = Math.Round(kont.MaDat, 2, MidpointRounding.AwayFromZero)
                kont.Dal = Math.Round(kont.Dal, 2, MidpointRounding.AwayFromZero)
            Next

            If FA Then
                ' Balancing runs again because rounding each line can leave a small difference,
                ' for example 0.01 across three lines.
                KorekciaRozdieluFA(kontacie)
            End If

            Return kontacie
        End Get
    End Property
    ''' <summary>
    ''' Rebuilds the stock entries from scratch on every read, the same way as the invoice side.
    ''' </summary>
    Public ReadOnly Property GetKontacieSkl As XPCollectionSun(Of tKontacia)
        Get
            KontacieSkl.RemoveAll()
            If DL Then
                VytvorKontaciuSkl(Nothing)
            End If
            If SumarnePredkontacie Then
                Return GeneratorDavky.DajKontacieSum(KontacieSkl, True)
            Else
                Return KontacieSkl
            End If
        End Get
    End Property

    ''' <summary>
    ''' Vytvori kontacie faktury
    ''' </summary>
    Public Sub VytvorKontaciuFA(Korekcia As Boolean, oznac As Guid, Optional pouzitManualnu As Boolean = True)
        ' The manual path copies the manual rows and marks advances, with no rounding, balancing
        ' or HS cleanup.
        If pouzitManualnu AndAlso ManualnaKontaciaFA IsNot Nothing Then
            KontacieFA.RemoveAll()
            KontacieFA.AddRange(ManualnaKontaciaSluzba.DajRiadky(ManualnaKontaciaFA))
            OznacZalohyFA(oznac)
        Else


            SpotrebnaDanSpolu = 0

            'hlavicka
            Dim kontHlavFA As tKontacia = KontaciaHlavickyFA()

            ' The header entry is handed to RozdelKontaciuHlavickyFAPodlaUhrad, which splits it by
            ' payments.
            RozdelKontaciuHlavickyFAPodlaUhrad(kontHlavFA)

            'dph
            For Each dph As tDph In DphPolozky
                KontaciaDph(dph)
            Next

            'polozky
            For Each pol As tPolFS In Polozky
                KontaciaPolozkyFA(pol)
            Next

            'pre PE robim kontacie kratneho dph na zaklade kontacii z PD
            'pripadne vytvorim rozdielove kontacie dph pre PE/PEVE
            If Tpoh = eTpoh.PE Or Tpoh = eTpoh.PDFD Then
                ' For PE and PDFD, the reduction and coefficient entries and the VAT and base
                ' corrections are computed from entries already in KontacieFA, so they must follow
                ' the header, VAT and item steps.
                GeneratorDavky.KontaciaKratenia(AddressOf GetKontaciaFA, KontacieFA)
                GeneratorDavky.KontaciaKoeficientu(AddressOf GetKontaciaFA, KontacieFA)
                GeneratorDavky.KontaciaKrateniePlusKoeficient(AddressOf GetKontaciaFA, KontacieFA)
                GeneratorDavky.KorekciaRozdieluDPH(KontacieFA, DphPolozky)
                GeneratorDavky.KorekciaRozdieluZakladu(KontacieFA, DphPolozky)
            End If

            ' Advances are posted after the VAT adjustments; a non-empty oznac also marks them as
            ' posted.
            KontaciaZaloh(oznac)

            'Samostatne kontacie pre spotrebnu dan
            If oAplikaciaData.SpolocneAppData.Lanrebex And Tpoh = eTpoh.VE And Not Priznak1 Then
                KontaciaSpotrebnejDane()
            End If

            ' Balancing runs before the HS cleanup, so the correction line passes through that
            ' cleanup too.
            If Korekcia Then KorekciaRozdieluFA(KontacieFA)

            'Pokial sa nesleduje HS na uct. tak ho vynulujem 
            UpravHSPodlaSledovaniaNaUcte()
        End If
    End Sub

    ''' <summary>
    ''' Ocisti HS na kontacii ak sa na uctovnom predpise nesleduje HS
    ''' </summary>
    Private Sub UpravHSPodlaSledovaniaNaUcte()
        For Each kontacia In KontacieFA
            ' The HS is also cleared when the entry has no account or SledovatHS is not set, since
            ' Nothing <> True does not count as True.
            If kontacia.Ucet?.SledovatHS <> True Then kontacia.HS = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Vyrovna priadny rozdiel na korekcnom riadku, ak je rozdiel takyto nizky tak spravi korekciu.
    ''' Vytvara rozdielovu kontaciu ak je rozdiel vyssi. 
    ''' </summary>
    ''' <param name="kontacie">skupina kontacii</param>
    ''' <remarks></remarks>
    Private Sub KorekciaRozdieluFA(kontacie As XPCollectionSun(Of tKontacia))
        'vyrovna priadny rozdiel na korekcnom riadku

        'skontroluje celkovy rozdiel v dokladovej mene
        Dim celkovyRozdiel As Decimal = kontacie.Sum(Function(x) x.MaDat - x.Dal)
        'vytvori rozdielovu kontaciu

        Dim lTpohMD As eMdDl = If(TpohMD, eMdDl.MD, eMdDl.DL)
        ' VE documents use the FV journal; every other movement uses FD.
        Dim lTypDennika As eDennikModul = If(Tpoh = eTpoh.VE, eDennikModul.FV, eDennikModul.FD)

        Dim xpcKontacie = New XPCollectionSun(kontacie)

        If Convert.ToDouble(Math.Abs(celkovyRozdiel)) <= 0.01 Then
            GeneratorDavkyFS.VyrovnajRozdielNaPolozkach(xpcKontacie, celkovyRozdiel, lTpohMD, lTypDennika)
        Else
            ' Tells the difference entry whether the movement type code is 130; without a type
            ' this is False.
            Dim lJePohyb130 As Boolean = If(Typ IsNot Nothing, Typ.TypPohybu.Kod = 130, False)
            GeneratorDavkyFS.VytvorRozdielovuPolozku(kontacie, celkovyRozdiel, lTpohMD, lTypDennika, Nothing, lJePohyb130)
        End If
    End Sub

    ''' <summary>
    ''' Used by the manual path: marks payments from advance invoices as posted under the journal
    ''' document oznac; Guid.Empty marks nothing.
    ''' </summary>
    Private Sub OznacZalohyFA(oznac As Guid)
        If oznac = Guid.Empty Then Exit Sub

        For Each uhr As tSaldoPol In Uhrady.Where(Function(x) x.zPredfaktury)
            uhr.ZauctUhr = True
            uhr.DennikDokladOid = oznac
        Next
    End Sub

    ''' <summary>
    ''' The counter starts at 10 and each advance step raises it, so every group gets its own
    ''' TypKontacie offset: the first advance gets 11, its deduction 12, the next advance 13.
    ''' </summary>
    Private Sub KontaciaZaloh(oznac As Guid)
        Dim i As Integer = 10
        For Each uhr As tSaldoPol In Uhrady.Where(Function(x) x.zPredfaktury)
            KontaciaZalohy(uhr, i)
            'kontacie odpocitania preddavku(ak slo o zalohove faktury)
            If uhr.zPreddavku Then
                'platba zalohy podla zalohovej faktury(potredbujem to pre preddavkove faktury)
                KontaciaOdpocitaniaPreddavku(uhr, i)
            End If
            If oznac <> Guid.Empty Then
                uhr.ZauctUhr = True
                uhr.DennikDokladOid = oznac
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rozpodeli kontacie otvorenych polozok podla typu uhrady
    ''' </summary>
    ''' <param name="uhr">Saldo polozka</param>
    ''' <param name="i">poradovy index vypocitanej kontacie</param>
    ''' <remarks></remarks>
    Private Sub KontaciaZalohy(uhr As tSaldoPol, ByRef i As Integer)
        ' The payment builds its own entries, which are shifted by the offset, completed with
        ' document properties, annotated with their source and moved into KontacieFA.
        uhr.VytvorKontaciu(Nothing)
        i += 1
        For Each kontUhr As tKontacia In uhr.Kontacie
            kontUhr.TypKontacie = kontUhr.TypKontacie + i
            NastavZakladneProperty(kontUhr)
            If uhr?.ZdrojovaUhradaPF?.Zdroj IsNot Nothing Then
                If TypeOf uhr.ZdrojovaUhradaPF.Zdroj Is tDokladOPF Then
                    kontUhr.Poznamka = "Zúčtovanie zálohy č." & DirectCast(uhr.ZdrojovaUhradaPF.Zdroj, tDokladOPF).CisloPF.ToString
                ElseIf TypeOf uhr.ZdrojovaUhradaPF.Zdroj Is tPokladnicnyDokladPol Then
                    kontUhr.Poznamka = "Zúčtovanie zálohy č." & DirectCast(uhr.ZdrojovaUhradaPF.Zdroj, tPokladnicnyDokladPol).PokladnaDoklad.CisloDokladu.ToString
                ElseIf TypeOf uhr.ZdrojovaUhradaPF.Zdroj Is tBankovyDokladPol Then
                    Dim uhradaPol As tBankovyDokladPol = DirectCast(uhr.ZdrojovaUhradaPF.Zdroj, tBankovyDokladPol)
                    If uhradaPol.Saldo IsNot Nothing AndAlso uhradaPol.Saldo.CisloDokladu <> 0 Then
                        kontUhr.Poznamka = String.Format("Zúčtovanie zálohy č. {0}", uhradaPol.Saldo.CisloDokladu)
                    Else
                        Dim lPoznamka As String = String.Format("Zúčtovanie zálohy (č. bank. dokladu/položky: {0}/{1}, poznámka: {2})", uhradaPol.CisloDokladu, uhradaPol.Polozka, uhradaPol.Poznamka)
                        ' Keeps the note within 100 characters: 96 characters plus the
                        ' four-character ending "...)".
                        If lPoznamka.Length > 100 Then 'osetrenie maxlength Poznamky 100
                            kontUhr.Poznamka = String.Format("{0}...)", lPoznamka.Substring(0, 96))
                        Else
                            kontUhr.Poznamka = lPoznamka
                        End If
                    End If
                Else
                    kontUhr.Poznamka = "Zúčtovanie zálohy"
                End If
            Else
                kontUhr.Poznamka = "Zúčtovanie zálohy"
            End If
            KontacieFA.Add(kontUhr)
        Next
        ' The payment's own collection is emptied once its entries are in KontacieFA.
        uhr.Kontacie.RemoveAll()
    End Sub

    ''' <summary>
    ''' Reverses the advance invoice's entries in proportion to the amount paid: with a total of
    ''' 1200 and 600 paid, m is 0.5 and an MD line of 200 becomes -100.
    ''' </summary>
    Private Sub KontaciaOdpocitaniaPreddavku(uhr As tSaldoPol, ByRef i As Integer)
        Dim kont As tKontacia
        i += 1

        ' Reading GetKontacieFA rebuilds the advance invoice's entries before they are copied
        ' here.
        For Each kontDphPF As tKontacia In uhr.DokladPDF.GetKontacieFA


            kont = GetKontaciaFA()
            kont.ImportPropertyFrom(kontDphPF, False)
            NastavZakladneProperty(kont)
            kont.TypKontacie += i

            kont.Poznamka = "Vysporiadanie DPH z preddavku č." & uhr.DokladPDF.CisloFa.ToString
            Dim m As Decimal = uhr.Uhrada / uhr.DokladPDF.Celkom
            ' The foreign currency ratio is 0 when the advance has no foreign currency total, so
            ' that side is zeroed instead of divided by zero.
            Dim mkurz As Decimal = If(uhr.DokladPDF.CmCelkom <> 0, uhr.CmUhrada / uhr.DokladPDF.CmCelkom, 0)

            ' The copied MaDat decides which side is reversed.
            If kont.MaDat <> 0 Then
                kont.MaDat = -(m * kontDphPF.MaDat)
                kont.MaDatCM = -(mkurz * kontDphPF.MaDatCM)

            Else
                kont.Dal = -(m * kont.Dal)
                kont.DalCM = -(mkurz * kontDphPF.DalCM)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Builds the header entry on MD or DL according to TpohMD. An advance invoice (tDokladPDF)
    ''' posts only its VAT; other documents post the full total.
    ''' </summary>
    Private Function KontaciaHlavickyFA() As tKontacia
        Dim kont As tKontacia = GetKontaciaFA()

        kont.TypKontacie = eTypKontacie.Hlavicka
        kont.Ucet = Ucet
        ' The HS comes from DataSpolfunEcoSun.DajHS for the header account and HS.
        kont.HS = DataSpolfunEcoSun.DajHS(Ucet, HS)
        kont.Zakazka = Zakazka
        kont.Poznamka = Organizacia?.Nazov
        If Tpoh = eTpoh.VE Or Tpoh = eTpoh.PDFV Then
            ' VE and PDFV use the invoice number as variable symbol, PE and PDFD take the
            ' document's own VS, and other movements leave it empty.
            kont.VS = CisloFa.ToString
        Else
            If Tpoh = eTpoh.PE Then
                ' The cast relies on a PE document being a tDokladPE; the PDFD branch relies on
                ' the same for tDokladPDFD.
                kont.VS = DirectCast(Me, tDokladPE).VS
            ElseIf Tpoh = eTpoh.PDFD Then
                kont.VS = DirectCast(Me, tDokladPDFD).VS
            End If
        End If

        If TypeOf Me Is tDokladPDF Then
            If TpohMD Then
                ' Domestic amounts are rounded to two decimals; the foreign currency amounts are
                ' taken unrounded.
                kont.MaDat = Math.Round(Dph, 2, MidpointRounding.AwayFromZero)
                kont.MaDatCM = CmDph
            Else
                kont.Dal = Math.Round(Dph, 2, MidpointRounding.AwayFromZero)
                kont.DalCM = CmDph
            End If

        Else
            If TpohMD Then

                kont.MaDat = Math.Round(Celkom, 2, MidpointRounding.AwayFromZero)
                kont.MaDatCM = CmCelkom
            Else
                kont.Dal = Math.Round(Celkom, 2, MidpointRounding.AwayFromZero)
                kont.DalCM = CmCelkom
            End If
        End If
        Return kont
    End Function

#End Region

#End Region


End Class
