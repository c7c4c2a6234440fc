' Builds an advance invoice from a proforma (tDokladOPF) and one of its payments (tSaldoPol), and
' tracks how that advance is later settled. VytvorPreddavkovuFaPodlaPredfa checks the
' proforma/payment pair and picks the document type through DajKodPDFF. It then copies the header
' from the proforma, marks the payment as used and calls NaplnPolozkyzPF. That method scales each
' proforma line by the payment's share, and DorovnajCentyPDF fixes the rounding. The source
' proforma is stored as Oid, type name and year, which Zdroj resolves, possibly from another
' year's unit of work. On save, NapocetVyuctovania sums the settlement list that Vysporiadanie
' rebuilds, and deleting the document undoes the payment flags.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.Matej)>
<NazovTabulky("Doklad PDF", "Doklady PDF")>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.PDF)>
Public Class tDokladPDF
    Inherits tDokladPEVE

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        Me.InitValidator(ValidatorGlobal.PridajValidator(New tDokladPDFValidator(GetType(tDokladPDF))))
    End Sub

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "MailPDF", "Mail PDF")>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=1 and Typ=108].Count()>0,True,False)")>
    Public ReadOnly Property MailPDF() As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(MailPDF)), Boolean)
        End Get
    End Property

    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "TlacPDF", "Tlač PDF")>
    <PersistentAlias("iif([<tUdalostZaznam>][^.Oid = DokladOid and Udalost=2 and Typ=108].Count()>0,True,False)")>
    Public ReadOnly Property TlacPDF() As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(TlacPDF)), Boolean)
        End Get
    End Property


    ''' <summary>
    ''' Assigns a number only when it is not entered manually and lNastavit is CisloFA or Vsetky;
    ''' any other value changes nothing. The next number comes from NajdiMaxCisloDokladu over
    ''' CisloFa and Datum in the second numbering series. lTyp is not read here.
    ''' </summary>
    Public Overrides Sub SetCislo(ByVal lTyp As tDokladTyp, ByVal lNastavit As eNastav)
        If Not ManualneCisloFa And (eNastav.CisloFA = lNastavit Or eNastav.Vsetky = lNastavit) Then

            CisloFa = NajdiMaxCisloDokladu(NameOf(CisloFa), NameOf(Datum), tDoklad.eAkyCiselnyRad.CiselnyRad2)


        End If
    End Sub


    Public Sub VytvorPreddavkovuFaPodlaPredfa(pf As tDokladOPF)
        ' Passing Nothing makes the main overload pick the payment itself from the proforma's
        ' saldo.
        VytvorPreddavkovuFaPodlaPredfa(pf, Nothing)
    End Sub

    ''' <summary>
    ''' Vytvorenie preddavkovej faktury podla predfaktury
    ''' </summary>
    Public Sub VytvorPreddavkovuFaPodlaPredfa(pf As tDokladOPF, uhrada As tSaldoPol)

        If pf Is Nothing Then
            Throw New ArgumentNullException(NameOf(pf))
        End If
        ' Only two pairings pass: tDokladPDFV with tDokladODPFV, or tDokladPDFD with tDokladOVPFD.
        ' Every other combination reaches the throw.
        If Not TypeOf Me Is tDokladPDFV OrElse Not TypeOf pf Is tDokladODPFV Then
            If Not TypeOf Me Is tDokladPDFD OrElse Not TypeOf pf Is tDokladOVPFD Then
                Throw New InvalidOperationException("Typ preddavkovej faktúry nezodpovedá typu predfaktúry.")
            End If
        End If
        If pf.Typ?.TypPohybu Is Nothing Then
            Throw New InvalidOperationException("Predfaktúra nemá nastavený typ dokladu.")
        End If
        ' A zero total is rejected up front because NaplnPolozkyzPF divides by pf.Celkom to get
        ' the payment share.
        If pf.Celkom = 0 Then Throw New Exception($"Nie je možné pokračovať - doklad objednávky/predfaktúry ({pf.Oid}) je v nulovej cene - skontrolujte či položky majú zadanú cenu a množstvo")

        ' Auto-selection accepts a payment only if it is an Úhrada with a nonzero
        ' SumaPrePreddavok, is not already used for an advance and is not excluded. A second match
        ' throws, so exactly one candidate must exist; no match falls through to the check below.
        If uhrada Is Nothing Then
            If pf.Saldo Is Nothing Then
                Throw New InvalidOperationException("Predfaktúra nemá vytvorené saldo.")
            End If
            For Each u As tSaldoPol In pf.Saldo.Uhrady
                If u.Typ = eSaldoPolTyp.Úhrada AndAlso u.SumaPrePreddavok <> 0 AndAlso Not u.Preddavok AndAlso Not u.NeponukatDoPreddavku Then
                    If uhrada IsNot Nothing Then
                        Throw New InvalidOperationException("Predfaktúra má viac použiteľných úhrad. Vyberte konkrétnu úhradu.")
                    End If
                    uhrada = u
                End If
            Next
        End If

        If uhrada Is Nothing Then
            Throw New InvalidOperationException("Predfaktúra nemá použiteľnú úhradu pre preddavkovú faktúru.")
        End If
        ' A payment from another unit of work is reloaded by Oid into this document's Uow, so the
        ' flags set below are saved together with this document.
        If Not uhrada.Uow Is Uow Then uhrada = Uow.GetObjectByKey(Of tSaldoPol)(uhrada.Oid)
        If uhrada Is Nothing Then
            Throw New InvalidOperationException("Vybraná úhrada sa v cieľovej UOW nenašla.")
        End If

        Dim tDokladOPF As tDokladOPF = TryCast(uhrada.Saldo?.Zdroj, tDokladOPF)
        ' The payment's saldo source must be this very proforma, matching both its Oid and its
        ' exact runtime type.
        If tDokladOPF Is Nothing OrElse tDokladOPF.Oid <> pf.Oid OrElse tDokladOPF.GetType() IsNot pf.GetType() Then
            Throw New InvalidOperationException("Úhrada nepatrí k predfaktúre.")
        End If
        ' When the proforma's code has no mapping, DajKodPDFF returns 0 and the fallback below
        ' gives 350 for PDFV or 300 for PDFD.
        Dim kodPDFF As Integer = DajKodPDFF(pf.Typ.TypPohybu.Kod)


        Dim tpohPDFF As eTpoh = If(TypeOf Me Is tDokladPDFV, eTpoh.PDFV, eTpoh.PDFD)
        If kodPDFF = 0 Then
            kodPDFF = If(tpohPDFF = eTpoh.PDFV, 350, 300)
        End If

        Dim stat As String = Nothing
        Dim typDokladu As tDokladTyp
        ' Only for code 369 on an issued advance does the type lookup also filter by the proforma
        ' type's state Skratka2, which must be present.
        If kodPDFF = 369 AndAlso tpohPDFF = eTpoh.PDFV Then
            stat = pf.Typ.Stat?.Skratka2
            If String.IsNullOrEmpty(stat) Then
                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Typ dokladu {pf.Typ.Kod} nemá nastavený štát alebo jeho skratku 2")
            End If

            typDokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Tpoh = ? and TypPohybu.Kod = ? and Stat.Skratka2 = ?", tpohPDFF, kodPDFF, stat))

        Else
            typDokladu = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse("TypPohybu.Tpoh = ? and TypPohybu.Kod = ?", tpohPDFF, kodPDFF))
        End If

        If typDokladu Is Nothing AndAlso kodPDFF = 369 AndAlso tpohPDFF = eTpoh.PDFV Then
            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Nenašiel sa typ dokladu s kódom {kodPDFF} a štátom ""{stat}""")
        End If


        If typDokladu Is Nothing Then
            Throw New InvalidOperationException($"Nenašiel sa typ preddavkovej faktúry s kódom {kodPDFF}.")
        End If

        ' A fresh Oid is set before the payment is linked, so PreddavokOid on the payment equals
        ' this document's key. OnDeleting and DajVysporiadanie find the linked payments by that
        ' key.
        Oid = Guid.NewGuid()

        ZdrojovaUhrada = uhrada
        uhrada.Preddavok = True
        uhrada.PreddavokOid = Oid
        uhrada.PreddavokRok = Uow.AplikaciaData.ROT.AppRok.Rok

        ' These three values together identify the source proforma for Zdroj: its Oid, its full
        ' CLR type name and the current application year.
        OidZdroj = pf.Oid
        Tabulka = pf.GetType().ToString()
        RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok

        ' The property copy runs with application logic off. Finally turns it back on even when
        ' ImportPropertyFrom throws.
        AplikacnaLogikaVypnuta = True
        Try
            ImportPropertyFrom(pf, False)
        Finally
            AplikacnaLogikaVypnuta = False
        End Try

        ' Copied account, balance and prescription links are cleared so the advance does not
        ' share them with the proforma. TypNorritec returns none for this class.
        Ucet = Nothing
        Saldo = Nothing
        Predpis = Nothing
        ' A negative share for the advance turns the document into a credit note.
        If uhrada.SumaPrePreddavok < 0 Then
            Dobropis = True
        End If

        Tpoh = tpohPDFF
        Typ = typDokladu
        Datum = uhrada.Datum
        DatumDanPln = uhrada.Datum

        ' The rate comes from the payment. A nonzero rate also clears ZadavatVCudzejMene.
        Kurz = uhrada.Kurz
        If uhrada.Kurz <> 0 Then
            ZadavatVCudzejMene = False
        End If

        DatumV = Now()
        DL = False
        FA = True

        ' Lines are built only after Typ, Kurz and ZdrojovaUhrada are set, because NaplnPolozkyzPF
        ' uses ZdrojovaUhrada to decide on cent alignment. Sumcen then recalculates the totals
        ' from the new lines.
        NaplnPolozkyzPF(pf, Me, uhrada)
        Sumcen(False)
    End Sub

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()


        ' Unless the Uow is flagged Nemazat, the source payment and every tSaldoPol pointing at
        ' this Oid are reset. This lets the auto-selection in VytvorPreddavkovuFaPodlaPredfa offer
        ' them again.
        If Not Uow.Nemazat Then
            If ZdrojovaUhrada IsNot Nothing Then
                ZdrojovaUhrada.Preddavok = False
            End If
            Dim zoznam As List(Of tSaldoPol) = (From x In New XPQuery(Of tSaldoPol)(Uow) Where x.PreddavokOid = Oid).ToList
            If zoznam.Count > 0 Then
                For Each pol As tSaldoPol In zoznam
                    With pol
                        .PreddavokOid = Nothing
                        .PreddavokVysporiadany = False
                        .PreddavokRok = Nothing
                        .Preddavok = False
                    End With
                Next
            End If
        End If

    End Sub


    Private _samozdanenie As Boolean
    <ShowInGrid(InGrid.List)>
    Public Property Samozdanenie As Boolean
        Get
            Return _samozdanenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Samozdanenie), _samozdanenie, value)
        End Set
    End Property


    '### Odkial "copy"
    Private _ZdrojovaUhrada As tSaldoPol
    ''' <summary>
    ''' Payment this advance was created from. It is required by DajVysporiadanie,
    ''' NapocetVyuctovania and DorovnajCentyPDF.
    ''' </summary>
    Public Property ZdrojovaUhrada As tSaldoPol
        Get
            Return _ZdrojovaUhrada
        End Get
        Set(value As tSaldoPol)
            SetPropertyValue(Of tSaldoPol)(NameOf(ZdrojovaUhrada), _ZdrojovaUhrada, value)
        End Set
    End Property

    Private _oidZdroj As Guid
    ''' <summary>
    ''' Oid of the source proforma; it is resolved together with Tabulka and RokZdroja in Zdroj.
    ''' </summary>
    Public Property OidZdroj As Guid
        Get
            Return _oidZdroj
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(OidZdroj), _oidZdroj, value)
        End Set
    End Property

    Private _tabulka As String
    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Tabulka), _tabulka, value)
        End Set
    End Property

    Private _rokZdroja As String
    ''' <summary>
    ''' Year key of the source, at most 6 characters. Zdroj compares it with AppRok.Rok and may also
    ''' use it as a dictionary key or convert it with CInt.
    ''' </summary>
    <Size(6)>
    Public Property RokZdroja As String
        Get
            Return _rokZdroja
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(RokZdroja), _rokZdroja, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated lines of this document. PolozkyBase exposes them to the shared base logic.
    ''' </summary>
    <Association("polPDF-dokladPDF", GetType(tPolPDF)), Aggregated()>
    Public ReadOnly Property PolozkyPDF As XPCollectionSun
        Get
            Return GetCollection("PolozkyPDF")
        End Get
    End Property

    Public Overrides ReadOnly Property PolozkyBase() As XPCollectionSun
        Get
            Return Me.PolozkyPDF
        End Get
    End Property

    Private _vysporiadana As Boolean
    <GroupField("Príznaky")>
    Public Property Vysporiadana As Boolean
        Get
            Return _vysporiadana
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Vysporiadana), _vysporiadana, value)
        End Set
    End Property

    Private _celkomVysporiadanie As Decimal
    ''' <summary>
    ''' Total settled against this advance, written only by NapocetVyuctovania.
    ''' </summary>
    <GroupField("Sumár")>
    Public Property CelkomVysporiadanie As Decimal
        Get
            Return _celkomVysporiadanie
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(CelkomVysporiadanie), _celkomVysporiadanie, value)
        End Set
    End Property

    Private _vysporiadanie As XPCollectionSun(Of tVysporiadaniePreddavku) = Nothing
    ''' <summary>
    ''' Each read rebuilds the list as new tVysporiadaniePreddavku objects. When ZdrojovaUhrada is
    ''' Nothing, the previous value (initially Nothing) is returned.
    ''' </summary>
    Public ReadOnly Property Vysporiadanie As XPCollectionSun(Of tVysporiadaniePreddavku)
        Get
            DajVysporiadanie()
            Return _vysporiadanie
        End Get
    End Property

    Private _Zdroj As XPObjectObneDor
    Public ReadOnly Property Zdroj As XPObjectObneDor
        Get
            ' The result is cached after the first successful lookup, and no lookup happens while
            ' Tabulka is empty. Class info is found from the current assembly name and the stored
            ' type name.
            If _Zdroj Is Nothing And Not String.IsNullOrEmpty(Tabulka) Then
                Dim nazovAssembly As String = My.Application.Info.AssemblyName
                Dim classInfoPol As DevExpress.Xpo.Metadata.XPClassInfo = CType(Session, UnitOfWorkSun).GetClassInfo(nazovAssembly, Tabulka)
                ' A source from the current year loads from this Uow. Otherwise a unit of work for
                ' RokZdroja is opened, by its string key when HlavneRoky holds it as a
                ' non-calendar year, or by its integer value in every other case.
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    _Zdroj = Uow.GetObjectByKey(classInfoPol, OidZdroj)
                Else
                    'Musime potiahnut z roka
                    Dim appRok As AppRok = Nothing
                    Dim u As UnitOfWorkEcoSun
                    If Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, appRok) AndAlso Not appRok.JeKalendarny Then
                        u = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.Matej, "1")
                    Else
                        u = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.Matej, "1")
                    End If

                    _Zdroj = u.GetObjectByKey(classInfoPol, OidZdroj)
                End If
            End If

            Return _Zdroj
        End Get
    End Property
    '### Dokial

    Public Overrides Function TypNorritec() As eTypNorritec
        Return eTypNorritec.Žiadne
    End Function

    ''' <summary>
    ''' Overrides the base balance filling with no action, so this document gets no saldo from its
    ''' type, in line with Saldo being cleared after the copy.
    ''' </summary>
    Public Overrides Sub NaplnSaldoPodlaTypuDokladu()
        'Nic...
    End Sub


    Protected Overrides Sub AktualizujDphPolozky(lDatumDPH As Date, lKurzPreDPH As Decimal, Optional LenDatumy As Boolean = False)
        ' Chooses the number passed to the VAT records: CisloKV for PDFD, CisloKV or CisloFa (when
        ' CisloKV is empty) for PDFV, and an empty string for any other subtype.
        Dim cislo As String = String.Empty
        If TypeOf Me Is tDokladPDFD Then
            cislo = DirectCast(Me, tDokladPDFD).CisloKV
        ElseIf TypeOf Me Is tDokladPDFV Then
            If DirectCast(Me, tDokladPDFV).CisloKV.IsEmpty() Then
                cislo = DirectCast(Me, tDokladPDFV).CisloFa.ToString()
            Else
                cislo = DirectCast(Me, tDokladPDFV).CisloKV
            End If
        End If

        Dim datumUcby As Date = lDatumDPH
        ' The posting date starts equal to the VAT date and may be adjusted by
        ' UpravDatumyPredZapisomDoDPH before both are passed on. VAT is calculated from the gross
        ' amount (Zhora).
        UpravDatumyPredZapisomDoDPH(lDatumDPH, datumUcby)
        Call tDph.AktualizujDphPolozky(Me.DphPolozkyBase, Me.PolozkyBase, Me.TpohDPH, eDphVypocet.Zhora, Me.DatumDanPln,
                                      lDatumDPH, datumUcby, Me.Kurz, lKurzPreDPH, Me.Dobropis, Me.Dph68d, Me.JeFA, Me.Uhrady, 0,
                                      Me.Organizacia, False, Me.Typ, True, cislo, False, Date.MinValue)
    End Sub

    Private Sub DajVysporiadanie()
        If (ZdrojovaUhrada IsNot Nothing) Then

            ' The first entry is the advance itself: its total, the proforma saldo and the source
            ' payment.
            _vysporiadanie = New XPCollectionSun(Of tVysporiadaniePreddavku)(Uow, False)
            Dim obj As New tVysporiadaniePreddavku(Uow)
            obj.Preddavok = Celkom
            obj.Predfaktura = ZdrojovaUhrada.Saldo
            obj.PredfakturaUhrada = ZdrojovaUhrada
            _vysporiadanie.Add(obj)


            ' InTransaction evaluation also includes unsaved changes in this Uow. Only payments
            ' flagged zPreddavku add a settlement entry, with its Uhrada amount and the final
            ' invoice saldo.
            Dim psUhrady As New XPCollectionSun(Of tSaldoPol)(PersistentCriteriaEvaluationBehavior.InTransaction, Uow, CriteriaOperator.Parse("PreddavokOid=?", Oid))
            If psUhrady IsNot Nothing Then
                For Each polUhradaPodlaPreddavku As tSaldoPol In psUhrady
                    If (polUhradaPodlaPreddavku.zPreddavku) Then

                        Dim obj2 As New tVysporiadaniePreddavku(Uow)
                        obj2.Vysporiadanie = polUhradaPodlaPreddavku.Uhrada
                        obj2.VyuctovaciaFA = polUhradaPodlaPreddavku.Saldo
                        obj2.VyuctovaciaFAUhrada = polUhradaPodlaPreddavku

                        _vysporiadanie.Add(obj2)

                    End If
                Next
            End If
        End If
    End Sub

    Protected Overrides Sub OnSaving()
        ' With application logic off, only the base save runs. Otherwise the settlement totals are
        ' recalculated after it.
        If AplikacnaLogikaVypnuta Then
            Call MyBase.OnSaving()
        Else
            Call MyBase.OnSaving()
            NapocetVyuctovania()
        End If

    End Sub

    Public Sub NapocetVyuctovania()
        ' Sums the Vysporiadanie amounts of all entries and marks both the document and the source
        ' payment settled only on an exact match with Celkom. Example: Celkom 120 with settlements
        ' 70 and 50 gives 120 and sets both flags; 70 alone clears them.
        CelkomVysporiadanie = 0
        For Each vyuctovanie As tVysporiadaniePreddavku In Vysporiadanie
            CelkomVysporiadanie += vyuctovanie.Vysporiadanie
        Next

        If CelkomVysporiadanie - Celkom = 0 Then
            Vysporiadana = True
            ZdrojovaUhrada.PreddavokVysporiadany = True
        Else
            Vysporiadana = False
            ZdrojovaUhrada.PreddavokVysporiadany = False
        End If
    End Sub
    ''' <summary>
    ''' Pomocna funkcia pre prepozicovanie polozky do podriadenej dokladu
    ''' 
    ''' </summary>
    ''' <param name="ltDokladOPF">Doklad nad ktorym sa spravi naplnanie</param>
    Public Sub NaplnPolozkyzPF(ByVal ltDokladOPF As tDokladOPF, ByVal lDokladPDF As tDokladPDF, ByVal ltSaldoPol As tSaldoPol)
        ' Adds one line per usable proforma line, priced at that line's share of the payment and
        ' named after its VAT rate type and fulfilment code.
        Dim lItemPDFF As tPolPDF = Nothing
        Dim key As String = String.Empty
        Dim percPrePreddavkovu As Decimal = 1
        Dim kurzKoefficient As Decimal = 1

        If ltDokladOPF.Celkom = 0 Then Throw New Exception($"Nie je možné pokračovať - doklad objednávky/predfaktúry ({ltDokladOPF.Oid}) je v nulovej cene - skontrolujte či položky majú zadanú cenu a množstvo")
        ' Example: a payment share of 300 on a proforma totalling 1200 gives 0.25, so a line of
        ' 480 gross becomes 120.
        percPrePreddavkovu = ltSaldoPol.SumaPrePreddavok / ltDokladOPF.Celkom

        If ltDokladOPF.Kurz <> 0 Then
            ' Ratio of the payment rate to the proforma rate, applied only to the foreign-currency
            ' prices. Example: 25.5 / 25 = 1.02.
            kurzKoefficient = ltSaldoPol.Kurz / ltDokladOPF.Kurz
        End If

        For Each polozka As tPol In ltDokladOPF.Polozky
            key = polozka.DphSadzba?.TypDph.ToString() & " sadzba (" & polozka.DphPlnenie?.Kod.ToString() & ")"

            ' Lines with a zero foreign-currency price product and no VAT fulfilment are skipped.
            If polozka.CmSpoluDPH * polozka.CmCenaBezDph = 0 And polozka.DphPlnenie Is Nothing Then
            Else

                lItemPDFF = New tPolPDF(Uow)

                lItemPDFF.AplikacnaLogikaVypnuta = True

                lItemPDFF.DokladPDF = lDokladPDF

                lItemPDFF.SetDokladFenrevel(lDokladPDF)

                lItemPDFF.SkladKarta = Nothing

                lItemPDFF.Nazov = key

                ' When the new line lives in a different unit of work, the VAT references are
                ' fetched into its Uow before they are assigned.
                If lItemPDFF.Uow IsNot polozka.Uow Then
                    Dim DphPlnenie As tDphPlnenie = lItemPDFF.Uow.GetObjectByOid(Of tDphPlnenie)(polozka.DphPlnenie)
                    lItemPDFF.DphPlnenie = DphPlnenie
                    Dim DphSadzba As tDphSadzba = lItemPDFF.Uow.GetObjectByOid(Of tDphSadzba)(polozka.DphSadzba)
                    lItemPDFF.DphSadzba = DphSadzba
                    lItemPDFF.PomernyOdpocet = polozka.PomernyOdpocet
                    lItemPDFF.BezKrateniaZakladu = polozka.BezKrateniaZakladu
                Else
                    lItemPDFF.DphPlnenie = polozka.DphPlnenie
                    lItemPDFF.DphSadzba = polozka.DphSadzba
                End If

                lItemPDFF.PomernyOdpocet = polozka.PomernyOdpocet
                lItemPDFF.BezKrateniaZakladu = polozka.BezKrateniaZakladu
                lItemPDFF.Koeficient = polozka.Koeficient
                lItemPDFF.PolozkaPFOid = Guid.Empty

                ' Logic is turned on only around the Add, so the collection-add handling runs. It
                ' is then turned off again while prices and quantities are written directly.
                lItemPDFF.AplikacnaLogikaVypnuta = False

                Me.PolozkyPDF.Add(lItemPDFF)


                lItemPDFF.AplikacnaLogikaVypnuta = True
                lDokladPDF.AplikacnaLogikaVypnuta = True

                ' The quantity is 1 on the issue side for an issued proforma and on the receipt
                ' side otherwise, so each line's price equals its amount.
                If TypeOf ltDokladOPF Is tDokladODPFV Then
                    lItemPDFF.Vydaj_mj = 1
                    lItemPDFF.Vydaj = 1
                Else
                    lItemPDFF.Prijem_mj = 1
                    lItemPDFF.Prijem = 1
                End If

                If ltDokladOPF.Kurz <> 0 Then
                    ' Only with a nonzero proforma rate: the foreign gross is the proportional
                    ' share times the rate ratio, rounded to 2 places. The net price is then
                    ' derived from the gross using the VAT rate.
                    lItemPDFF.CmCenaDph =
                    Matematicke.Round2(lItemPDFF.CmSpoluDPH + (polozka.CmSpoluDPH * percPrePreddavkovu * kurzKoefficient), 2)
                    PrepoctyOasis.VypocitajCenyZhora(lItemPDFF.CmCenaBezDph, lItemPDFF.CmCenaDph, lItemPDFF.DphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.AUCt)
                End If

                ' The customs tariff code is appended to the name. For a commodity, with
                ' UplatnitMJvPF set, TagNum1 holds the proportional quantity. Example: 10 units ×
                ' 0.25 = 2.5.
                If polozka.Katalog IsNot Nothing AndAlso polozka.Katalog.ColnySadzobnik IsNot Nothing Then
                    lItemPDFF.ColnySadzobnik = lItemPDFF.Uow.GetObjectByOid(Of tColnySadzobnik)(polozka.Katalog.ColnySadzobnik)
                    lItemPDFF.Nazov += " " & polozka.Katalog.ColnySadzobnik.Kod
                    If Not polozka.Katalog?.ColnySadzobnik.Komodita Then
                        'ked nie je komodita
                    Else
                        If Me.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.UplatnitMJvPF Then
                            lItemPDFF.TagNum1 = Matematicke.Round2(polozka.Vydaj_mj * percPrePreddavkovu, 2)
                            lItemPDFF.MJ = lItemPDFF.Uow.GetObjectByOid(Of tMJ)(polozka.MJ)
                        End If
                    End If
                End If


                ' The domestic gross price is the proportional share without the rate ratio. The
                ' net price is derived from it the same way as above.
                lItemPDFF.CenaDph = Matematicke.Round2(lItemPDFF.SpoluDPH + (polozka.SpoluDPH * percPrePreddavkovu), 2)
                PrepoctyOasis.VypocitajCenyZhora(lItemPDFF.CenaBezDph, lItemPDFF.CenaDph, lItemPDFF.DphSadzba, eCharakterCeny.Maloobchodná, eZaokruhlenie.AUCt)

                ' For domestic reverse charge on a received proforma, net is set equal to gross
                ' and the line is flagged.
                If (TypeOf polozka.DokladFenrevel Is tDokladOVPFD) AndAlso polozka.TuzSamozdanennie Then
                    lItemPDFF.CenaBezDph = lItemPDFF.CenaDph
                    lItemPDFF.TuzSamozdanennie = True
                End If

                lItemPDFF.AplikacnaLogikaVypnuta = False
                lDokladPDF.AplikacnaLogikaVypnuta = False

            End If


        Next

        ' Alignment runs only when there is a source payment and the last created line's
        ' fulfilment reports JeSamozdanenie as False. A line without a fulfilment does not align.
        If ((lDokladPDF.ZdrojovaUhrada IsNot Nothing)) Then
            If (lItemPDFF.DphPlnenie?.JeSamozdanenie = False) Then
                DorovnajCentyPDF(Me.PolozkyPDF, ltDokladOPF, lDokladPDF)
            End If
        End If
    End Sub


    Private Sub DorovnajCentyPDF(PolozkyPDF As XPCollectionSun, ltDokladOPF As tDokladOPF, lDokladPDF As tDokladPDF)


        ' Any difference between the summed gross prices and SumaPrePreddavok is added to the line
        ' with the largest gross, and its net is rebuilt by taking VAT out of the new gross.
        ' Example: three lines of 33.33 sum to 99.99 against 100, so the largest becomes 33.34.
        Dim upresniPolozky As New XPCollection(Of tPolPDF)(PolozkyPDF)
        Dim sumCenaDph As Decimal = upresniPolozky.Sum(Function(x) x.CenaDph)
        If sumCenaDph <> lDokladPDF.ZdrojovaUhrada.SumaPrePreddavok Then
            Dim bggg As tPolPDF = upresniPolozky.OrderByDescending(Function(i) i.CenaDph).FirstOrDefault
            If bggg IsNot Nothing Then
                bggg.AplikacnaLogikaVypnuta = True
                bggg.CenaDph = bggg.CenaDph + (lDokladPDF.ZdrojovaUhrada.SumaPrePreddavok - sumCenaDph)
                bggg.CenaBezDph = bggg.CenaDph - DatoveFunkcieEcosun.DajDphZCelku(bggg.CenaDph, bggg.DphSadzba.Percento, eZaokruhlenie.AUCt)
                bggg.AplikacnaLogikaVypnuta = False
            End If
        End If

        ' The same correction for foreign-currency prices, against CMSumaPrePreddavok.
        Dim sumCmCenaDph As Decimal = upresniPolozky.Sum(Function(x) x.CmCenaDph)
        If sumCmCenaDph <> lDokladPDF.ZdrojovaUhrada.CMSumaPrePreddavok Then
            Dim bggg As tPolPDF = upresniPolozky.OrderByDescending(Function(i) i.CmCenaDph).FirstOrDefault
            If bggg IsNot Nothing Then
                bggg.AplikacnaLogikaVypnuta = True
                bggg.CmCenaDph = bggg.CmCenaDph + (lDokladPDF.ZdrojovaUhrada.CMSumaPrePreddavok - sumCmCenaDph)
                bggg.CmCenaBezDph = bggg.CmCenaDph - DatoveFunkcieEcosun.DajDphZCelku(bggg.CmCenaDph, bggg.DphSadzba.Percento, eZaokruhlenie.AUCt)
                bggg.AplikacnaLogikaVypnuta = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Maps a proforma type code to an advance type code, for example 415 to 365 or 465 to 315. Any
    ''' unlisted code returns 0, which the caller replaces with its default.
    ''' </summary>
    Public Function DajKodPDFF(lKod As Integer) As Integer
        Dim rtn As Integer = 0
        Select Case lKod
            Case 400
                rtn = 350
            Case 415
                rtn = 365
            Case 416
                rtn = 366
            Case 417
                rtn = 367
            Case 418
                rtn = 368
            Case 419
                rtn = 369
            Case 450
                rtn = 300
            Case 465
                rtn = 315
            Case 466
                rtn = 316
            Case 467
                rtn = 317
            Case 468
                rtn = 318
        End Select

        Return rtn
    End Function

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Invoice number followed by the organization name, or an empty name when there is no
            ' organization.
            Return CisloFa.ToString() & " " & If(Organizacia Is Nothing, "", Organizacia.Nazov)
        End Get
    End Property

    Public Overrides ReadOnly Property KontaciePreTlac As XPCollectionSun(Of tKontacia)
        Get
            ' Account assignments for printing come from GetKontacieFA.
            Return GetKontacieFA
        End Get
    End Property

End Class
