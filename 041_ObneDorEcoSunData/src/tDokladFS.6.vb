' Extends the abstract document class with values that XPO computes from persistent alias
' criteria, with related-record collections, and with report lists that are rebuilt on every read.
' The alias properties count matching event records, sum item quantities or aggregate the linked
' orders. Each of their getters only evaluates its alias, so the same expression can also drive
' XPO filtering and sorting. Each print collection is cached in a field and is emptied and
' refilled from Polozky, DphPolozky or Uhrady on each read, so an earlier reference sees its
' contents replaced. The packaging properties split items by whether their unit type is
' ObalNeoddeliteľný and total quantity or value without VAT.
Imports System.Text.Json.Serialization
Imports ObneDor.EcoSun.Dbf.Import
Imports System.ComponentModel
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata.Helpers
Imports DevExpress.Data.Helpers
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad


    ''' <summary>
    ''' True when at least one tUdalostZaznam row points back to this document (^.Oid = DokladOid)
    ''' with Udalost 1 and Typ 102. The iif turns the count test into a plain Boolean, so the
    ''' DirectCast below always gets True or False.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=1 and Typ=102].Count()>0,True,False)"),
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "MailDL", "Mail DL")>
    Public ReadOnly Property MailDL() As Boolean
        Get
            Return DirectCast(EvaluateAlias("MailDL"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Same free-join test as MailDL, but with Udalost 2. The four Mail/Tlac flags differ only in
    ''' their Udalost and Typ pair.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=102].Count()>0,True,False)"),
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacDL", "Tlač DL")>
    Public ReadOnly Property TlacDL() As Boolean
        Get
            Return DirectCast(EvaluateAlias("TlacDL"), Boolean)
        End Get
    End Property

    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=101].Count()>0,True,False)"),
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacFA", "Tlač FA")>
    Public ReadOnly Property TlacFA() As Boolean
        Get
            Return DirectCast(EvaluateAlias("TlacFA"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Udalost 1 with Typ 101, the Mail counterpart of TlacFA.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=1 and Typ=101].Count()>0,True,False)"),
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "MailFA", "Mail FA")>
    Public ReadOnly Property MailFA() As Boolean
        Get
            Return DirectCast(EvaluateAlias("MailFA"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Poznamka must equal 'RALVEVIO' exactly. Events of the same type with another note do not
    ''' count.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=3 and Typ=102 and Poznamka='RALVEVIO'].Count()>0,True,False)"),
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "RalvevioExport", "RALVEVIO export"), GroupField("RALVEVIO")>
    Public ReadOnly Property RalvevioExport() As Boolean
        Get
            Return DirectCast(EvaluateAlias("RalvevioExport"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Uses Udalost 5 instead of 3, with the same Poznamka filter as RalvevioExport. Both flags
    ''' share the RALVEVIO group.
    ''' </summary>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=5 and Typ=102 and Poznamka='RALVEVIO'].Count()>0,True,False)"),
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "RalvevioImport", "RALVEVIO import"), GroupField("RALVEVIO")>
    Public ReadOnly Property RalvevioImport() As Boolean
        Get
            Return DirectCast(EvaluateAlias("RalvevioImport"), Boolean)
        End Get
    End Property


    ''' <summary>
    ''' Compares total Prijem + Vydaj over all items with total MnozstvoScan. For example, items
    ''' summing to 10 against scans of 10 give 'OK', and scans of 4 give 'Čiastočne v poriadku'.
    ''' Scans of 12 also give 'Čiastočne v poriadku', because the second test only checks that some
    ''' quantity was scanned. A scan total of 0 that differs from the expected total gives 'Bez
    ''' kontroly'.
    ''' </summary>
    <PersistentAlias("iif([Polozky].Sum(Prijem + Vydaj) = [Polozky].Sum(MnozstvoScan), 'OK', iif([Polozky].Sum(MnozstvoScan) <> 0, 'Čiastočne v poriadku', 'Bez kontroly'))"),
     DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "KontrolaScan", "Kontrola množstva zo skenera"), GroupField("Príznaky")>
    Public ReadOnly Property KontrolaScan() As String
        Get
            Return EvaluateAlias("KontrolaScan")
        End Get
    End Property


    ''' <summary>
    ''' Joins the CisloOBJ values of linked orders with ', ' and skips links that have no order or
    ''' no number. For example, numbers A1, null and B2 give 'A1, B2'.
    ''' </summary>
    <PersistentAlias("[Objednavky][not IsNull(Objednavka) and not IsNull(Objednavka.CisloOBJ)].LISTAGG(Objednavka.CisloOBJ,', ')"),
   DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "CislaObjednavok", "Čísla objednávok")>
    Public ReadOnly Property CislaObjednavok() As String
        Get
            Return DirectCast(EvaluateAlias("CislaObjednavok"), String)
        End Get
    End Property


    <PersistentAlias("[Objednavky][not IsNull(Objednavka) and not IsNull(Objednavka.ParcelID)].LISTAGG(Objednavka.ParcelID,', ')"),
     DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "CislaBalikoboxovObjednavok", "Čísla balíkoboxov objednávok"), GroupField("Čísla")>
    Public ReadOnly Property CislaBalikoboxovObjednavok() As String
        Get
            Return DirectCast(EvaluateAlias("CislaBalikoboxovObjednavok"), String)
        End Get
    End Property


    ''' <summary>
    ''' True only if every link has an order whose Saldo is marked Uhradene. A link without an order
    ''' or Saldo lowers the filtered count and makes the result False. With no linked orders both
    ''' counts are 0, so the result is True.
    ''' </summary>
    <PersistentAlias("iif([Objednavky][not IsNull(Objednavka) and not IsNull(Objednavka.Saldo) and Objednavka.Saldo.Uhradene].Count()=[Objednavky].Count(),True,False)"),
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZaplatenePF", "Zaplané PF")>
    Public ReadOnly Property ZaplatenePF() As Boolean
        Get
            Return DirectCast(EvaluateAlias("ZaplatenePF"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Stricter variant: each linked order must also have PF true, a non-zero Predpis and an Uhrada
    ''' within 0.05 of Predpis. For example, Predpis 100.00 with Uhrada 99.96 passes (difference
    ''' 0.04), while Uhrada 99.90 fails. As with ZaplatenePF, a document with no links gives True.
    ''' </summary>
    <PersistentAlias("iif([Objednavky][not IsNull(Objednavka) and Objednavka.PF= true and not IsNull(Objednavka.Saldo) and (Abs(Objednavka.Saldo.Uhrada - Objednavka.Saldo.Predpis) <= 0.05 and Objednavka.Saldo.Predpis <> 0)].Count()=[Objednavky].Count(),True,False)"),
     DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZaplatenePFPlusMinus", "Zaplané PF plus mínus")>
    Public ReadOnly Property ZaplatenePFPlusMinus() As Boolean
        Get
            Return DirectCast(EvaluateAlias("ZaplatenePFPlusMinus"), Boolean)
        End Get
    End Property


    <PersistentAlias("[Objednavky][not IsNull(Objednavka) and not IsNull(Objednavka.Saldo)].Max(Objednavka.Saldo.DatumPoslednejUhrady)"),
     DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "DatumPoslednejUhradyNaPF", "Dátum poslednej úhrady na PF")>
    Public ReadOnly Property DatumPoslednejUhradyNaPF() As Date
        Get
            ' If no linked order has a Saldo, Max is null and the implicit conversion from Object
            ' yields the default Date value.
            Return EvaluateAlias("DatumPoslednejUhradyNaPF")
        End Get
    End Property


    ''' <summary>
    ''' Takes the latest Datum among the linked orders and falls back to Today() when none has a
    ''' date. This gives the DirectCast to Date a value even for documents without orders.
    ''' </summary>
    <PersistentAlias("iif(IsNull([Objednavky][not IsNull(Objednavka) and not IsNull(Objednavka.Datum)].Max(Objednavka.Datum)), Today(), [Objednavky][not IsNull(Objednavka) and not IsNull(Objednavka.Datum)].Max(Objednavka.Datum))"),
     DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "DatumObjednavky", "Dátum poslednej objednávky")>
    Public ReadOnly Property DatumObjednavky() As Date
        Get
            Return DirectCast(EvaluateAlias("DatumObjednavky"), Date)
        End Get
    End Property

    <VisibleForReport>
    Public ReadOnly Property MenaDokladu() As String
        Get
            'Hodnotu tekuca nevraciame ako NULL, pretoze tuto hodnotu zobrazujeme do zostav kde NULL nedava zmysel
            Return If(Mena Is Nothing, DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena?.KodMeny, Mena.KodMeny)
        End Get
    End Property


    ''' <summary>
    ''' Aggregated makes these VAT rows part of the document, so XPO deletes them together with it.
    ''' </summary>
    <Aggregated, Association("DokladFS-DphPolozka", GetType(tDph)), VisibleForReport, Nekopirovat()>
    Public Overridable ReadOnly Property DphPolozky() As XPCollectionSun
        Get
            Return GetCollection("DphPolozky")
        End Get
    End Property


    <Aggregated, Association("Doklad-ON", GetType(tON))>
    Public Overridable ReadOnly Property ONPolozky() As XPCollectionSun
        Get
            Return GetCollection("ONPolozky")
        End Get
    End Property

    <Aggregated, Association("FS-OPF2FS", GetType(tDokladOPF2FS)), Nekopirovat>
    Public ReadOnly Property Objednavky() As XPCollectionSun
        Get
            Return GetCollection("Objednavky")
        End Get
    End Property

    '-----------------------------------------------------------------------Vyrobny prikaz
    Public ReadOnly Property VyrobnyPrikazPred As tVyrobnyPrikaz
        Get
            ' Reads the earlier value through GetOldValue with Nothing as the fallback. The key
            ' must match the name passed to SetPropertyValue in the VyrobnyPrikaz setter.
            Return GetOldValue("VyrobnyPrikaz", Nothing)
        End Get
    End Property

    Public ReadOnly Property Sarze As XPCollectionSun(Of tPolFsSarza)
        Get
            ' Returns Nothing while the object is loading. Otherwise it builds the collection
            ' once, holding batch rows whose PolFS belongs to this document. The Oid value is
            ' fixed into the criteria when the collection is created.
            If IsLoading Then Return Nothing
            If _StavySarze Is Nothing Then
                _StavySarze = New XPCollectionSun(Of tPolFsSarza)(Uow, CriteriaOperator.Parse("PolFS.DokladFS.Oid=?", Oid))
            End If
            Return _StavySarze
        End Get
    End Property

    <VisibleForReport>
    Public ReadOnly Property SkladovePozicie As XPCollectionSun(Of tPolFsSkladovaPozicia)
        Get
            ' Same lazy pattern as Sarze, applied to storage positions.
            If IsLoading Then Return Nothing
            If _SkladovePozicie Is Nothing Then
                _SkladovePozicie = New XPCollectionSun(Of tPolFsSkladovaPozicia)(Uow, CriteriaOperator.Parse("PolFS.DokladFS.Oid=?", Oid))
            End If
            Return _SkladovePozicie
        End Get
    End Property


    <Association("VP-DokladFS"), DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "VyrobnyPrikaz", "Výrobný príkaz")>
    Public Property VyrobnyPrikaz As tVyrobnyPrikaz
        Get
            Return _vyrobnyPrikaz
        End Get
        Set(value As tVyrobnyPrikaz)
            SetPropertyValue(Of tVyrobnyPrikaz)("VyrobnyPrikaz", _vyrobnyPrikaz, value)
        End Set
    End Property

    '-----------------------------------------------------------------------Vyrobny prikaz

    Protected Overrides Sub ZakazkaPrepocet()
        ' The base recalculation runs only when Zaz_hpr is empty; otherwise it is skipped
        ' entirely.
        If Zaz_hpr.IsEmpty Then
            MyBase.ZakazkaPrepocet()
        End If

    End Sub

    Public Overrides Sub UlohyPrepocet()
        ' The base step runs first, then every task gets CisloFa as text, replacing any
        ' CisloDokladu the base step set.
        MyBase.UlohyPrepocet()
        For Each uloha In Ulohy
            uloha.CisloDokladu = CisloFa.ToString
        Next
    End Sub

    <VisibleForReport>
    Public ReadOnly Property PolozkyPreTlac() As XPCollectionSun(Of tPolFS)
        Get
            ' The cached collection is created once without loading (False), then emptied and
            ' refilled from Polozky on each read. Reports therefore get a separate list holding
            ' the same item instances.
            If _PolozkyPreTlac Is Nothing Then
                _PolozkyPreTlac = New XPCollectionSun(Of tPolFS)(Uow, False)
            Else
                _PolozkyPreTlac.RemoveAll()
            End If

            Dim polFS As tPolFS
            For Each polFS In Polozky
                _PolozkyPreTlac.Add(polFS)
            Next

            Return _PolozkyPreTlac
        End Get
    End Property


    Public Overrides ReadOnly Property DphPolozkyPreTlac() As XPCollectionSun(Of tDphPreTlac)
        Get
            Dim dphPreTlac As tDphPreTlac
            ' The document counts as home currency when Mena is unset or equals the configured
            ' DomacaMena. In that case the CM print columns copy the document-currency amounts
            ' instead of the Cm* fields.
            Dim isDomaca = Mena Is Nothing OrElse Mena.Oid = Uow.AplikaciaDataEcoSun.Nastavenia.Global.DomacaMena.Oid
            If _DphPolozkyPreTlac Is Nothing Then
                _DphPolozkyPreTlac = New XPCollectionSun(Of tDphPreTlac)(Uow, False)
            Else
                _DphPolozkyPreTlac.RemoveAll()
            End If

            For Each dph As tDph In DphPolozky
                ' Each VAT row is copied into a new print row created for this document and does
                ' not alter the source tDph.
                dphPreTlac = New tDphPreTlac(Uow, Me)
                dphPreTlac.ImportPropertyFrom(dph, False)

                ' Rows of character PDF print their before-deduction amounts in section PDFa and
                ' are skipped when all three are zero. In a foreign currency their CM columns are
                ' not assigned here.
                If dphPreTlac.CharakterPolozky = eCharakterPolozkyDph.PDF Then
                    If dphPreTlac.ZakladPredOdpoctom = 0 And dphPreTlac.DphPredOdpoctom = 0 And dphPreTlac.CelkomPredOdpoctom = 0 Then Continue For
                    dphPreTlac.Sekcia = tDphPreTlac.eSekcia.PDFa

                    dphPreTlac.ZakladTlac = dphPreTlac.ZakladPredOdpoctom
                    dphPreTlac.DphTlac = dphPreTlac.DphPredOdpoctom
                    dphPreTlac.CelkomTlac = dphPreTlac.CelkomPredOdpoctom
                    If isDomaca Then
                        dphPreTlac.ZakladTlacCM = dphPreTlac.ZakladPredOdpoctom
                        dphPreTlac.DphTlacCM = dphPreTlac.DphPredOdpoctom
                        dphPreTlac.CelkomTlacCM = dphPreTlac.CelkomPredOdpoctom
                    End If
                Else
                    ' Other rows go to section Dph and are dropped when base, VAT and total are
                    ' all zero. For example, base 100, VAT 20 and total 120 in a foreign currency
                    ' fill the document columns with 100, 20 and 120 and the CM columns with
                    ' CmZaklad, CmDph and CmCelkom.
                    If dphPreTlac.Zaklad = 0 And dphPreTlac.Dph = 0 And dphPreTlac.Celkom = 0 Then Continue For
                    dphPreTlac.Sekcia = tDphPreTlac.eSekcia.Dph

                    dphPreTlac.ZakladTlac = dphPreTlac.Zaklad
                    If isDomaca Then dphPreTlac.ZakladTlacCM = dphPreTlac.Zaklad Else dphPreTlac.ZakladTlacCM = dphPreTlac.CmZaklad
                    dphPreTlac.DphTlac = dphPreTlac.Dph
                    If isDomaca Then dphPreTlac.DphTlacCM = dphPreTlac.Dph Else dphPreTlac.DphTlacCM = dphPreTlac.CmDph
                    dphPreTlac.CelkomTlac = dphPreTlac.Celkom
                    If isDomaca Then dphPreTlac.CelkomTlacCM = dphPreTlac.Celkom Else dphPreTlac.CelkomTlacCM = dphPreTlac.CmCelkom


                End If
                _DphPolozkyPreTlac.Add(dphPreTlac)
            Next

            ' Print order is rate percent descending, then supply code ascending.
            _DphPolozkyPreTlac.Sorting.Add(New SortProperty($"{NameOf(tDphPreTlac.DphSadzba)}.{NameOf(tDphSadzba.Percento)}", DevExpress.Xpo.DB.SortingDirection.Descending))
            _DphPolozkyPreTlac.Sorting.Add(New SortProperty($"{NameOf(tDphPreTlac.DphPlnenie)}.{NameOf(tDphPlnenie.Kod)}", DevExpress.Xpo.DB.SortingDirection.Ascending))

            Return _DphPolozkyPreTlac
        End Get
    End Property

    Public Overrides ReadOnly Property UhradyPFaPreTlac() As XPCollectionSun(Of tSaldoPol)
        Get
            If _UhradyPFaPreTlac Is Nothing Then
                _UhradyPFaPreTlac = New XPCollectionSun(Of tSaldoPol)(Uow, False)
            Else
                _UhradyPFaPreTlac.RemoveAll()
            End If
            ' Keeps only payments flagged zPredfaktury; the PDFa list below filters on zPreddavku
            ' instead. A payment with both flags appears in both lists.
            For Each item In Uhrady
                If item.zPredfaktury = False Then Continue For
                _UhradyPFaPreTlac.Add(item)
            Next
            Return _UhradyPFaPreTlac
        End Get
    End Property

    Public Overrides ReadOnly Property UhradyPDFaPreTlac() As XPCollectionSun(Of tSaldoPol)
        Get
            If _UhradyPDFaPreTlac Is Nothing Then
                _UhradyPDFaPreTlac = New XPCollectionSun(Of tSaldoPol)(Uow, False)
            Else
                _UhradyPDFaPreTlac.RemoveAll()
            End If
            For Each item In Uhrady
                If item.zPreddavku = False Then Continue For
                _UhradyPDFaPreTlac.Add(item)
            Next
            Return _UhradyPDFaPreTlac
        End Get
    End Property

    'Full Export #662
    Public ReadOnly Property NeVratnyObalMnozstvo() As Decimal
        Get
            ' Selects the ObalPolozka of each item whose MJPV has type ObalNeoddeliteľný and sums
            ' those packaging items' Vydaj_mj. A packaging item shared by two such items is
            ' counted twice.
            Return (From p In Polozky.Cast(Of tPolFS) Where p.MJPV IsNot Nothing AndAlso p.ObalPolozka IsNot Nothing AndAlso p.MJPV.Typ = eTypMJ.ObalNeoddeliteľný Select x = p.ObalPolozka).Sum(Function(p) p.Vydaj_mj)
        End Get
    End Property

    Public ReadOnly Property NeVratnyObalHodnota() As Decimal
        Get
            ' Same selection as NeVratnyObalMnozstvo, summing the packaging items' SpoluBezDPH.
            Dim l1 As List(Of tPolFS) = (From p In Polozky.Cast(Of tPolFS) Where p.MJPV IsNot Nothing AndAlso p.ObalPolozka IsNot Nothing AndAlso p.MJPV.Typ = eTypMJ.ObalNeoddeliteľný Select x = p.ObalPolozka).ToList
            Return l1.Sum(Function(p) p.SpoluBezDPH)
        End Get
    End Property


    Public ReadOnly Property VratnyObalMnozstvo() As Decimal
        Get
            ' Builds the same non-separable packaging list, then sums the Vydaj_mj of the items
            ' themselves, not of their packaging, wherever the item's ObalPolozka is outside that
            ' list. For example, if item A has unit type ObalNeoddeliteľný and packaging P1 while
            ' item B has packaging P2, only B counts. A further item with packaging P1 is excluded
            ' too.
            Dim l1 As List(Of tPolFS) = (From p In Polozky.Cast(Of tPolFS) Where p.MJPV IsNot Nothing AndAlso p.ObalPolozka IsNot Nothing AndAlso p.MJPV.Typ = eTypMJ.ObalNeoddeliteľný Select x = p.ObalPolozka).ToList
            Dim Mnozstvo = Polozky.Cast(Of tPolFS).Where(Function(p) p.ObalPolozka IsNot Nothing AndAlso (Not l1.Contains(p.ObalPolozka))).Sum(Function(p) p.Vydaj_mj)
            Return Mnozstvo
        End Get
    End Property


    Public ReadOnly Property VratnyObalHodnota() As Decimal
        Get
            Dim l1 As List(Of tPolFS) = (From p In Polozky.Cast(Of tPolFS) Where p.MJPV IsNot Nothing AndAlso p.ObalPolozka IsNot Nothing AndAlso p.MJPV.Typ = eTypMJ.ObalNeoddeliteľný Select x = p.ObalPolozka).ToList
            ' Same exclusion as VratnyObalMnozstvo, summing each remaining item's own SpoluBezDPH.
            Dim Hodnota = Polozky.Cast(Of tPolFS).Where(Function(p) p.ObalPolozka IsNot Nothing AndAlso (Not l1.Contains(p.ObalPolozka))).Sum(Function(p) p.SpoluBezDPH)
            Return Hodnota
        End Get
    End Property


End Class
