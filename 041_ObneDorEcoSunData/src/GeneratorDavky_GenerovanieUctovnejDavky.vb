' Runs batch generation and turns postings (tKontacia) into journal documents and lines.
' GenerovanieUctovnejDavky asks the derived class for document Oids, calls SpracujDoklad for each
' while reporting progress and honouring cancellation, then lets SpracovanieNaKonci merge the
' documents made by VytvorDennikDoklad. GenerujPolozky, open to derived classes, sums or copies
' postings into KontaciaSum rows and writes them as tDennik lines into the document and into
' gdi.Davka. The shared helpers add Kratenie and Koeficient postings, rounded with a
' third-decimal-5 rule, and shift small differences against the DphVykaz and ZakladVykaz totals.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports LinqToDB.Tools
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class GeneratorDavky

    Public ReadOnly Property Zapis As Boolean
        Get
            Return gdi.Zapis
        End Get
    End Property

    Private ReadOnly Property ValidaciaOK As Boolean
        Get
            Return uow.ZoznamValidacnychSprav.Count = 0
        End Get
    End Property

    Private disposedValue As Boolean

    ''' <summary>
    ''' Runs in a fixed order: the Inicializacia hook, document selection, one SpracujDoklad per
    ''' Oid, then SpracovanieNaKonci. It returns the shared sb, so text appended during processing
    ''' comes back together with the closing line.
    ''' </summary>
    Public Function GenerovanieUctovnejDavky() As Text.StringBuilder
        Inicializacia()

        gdi.RaisePriebeh(PriebehText, "Načítanie dokladov", "1", -1, False, False)

        ' Count enumerates ZoznamOid once and the loop below enumerates it again. Pocet is the
        ' field pocet, since VB names ignore case, and keeps the total as text for the i/Pocet
        ' progress message.
        ZoznamOid = VyberDokladovPreGenerovanie()
        Pocet = ZoznamOid.Count.ToString

        gdi.RaisePriebeh(PriebehText, String.Empty, Pocet, -10, True, False)
        i = 0
        For Each Oid In ZoznamOid
            i += 1

            ' Cancelling only leaves the loop. The flag is reset so it does not stop the next run,
            ' and SpracovanieNaKonci still processes the documents handled so far.
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            gdi.RaisePriebeh($"{i}/{Pocet}", String.Empty, String.Empty, i, True, False)

            SpracujDoklad(Oid)

        Next

        SpracovanieNaKonci()
        gdi.RaisePriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

        sb.AppendLine($"Bola vygenerovaná účtovná dávka.")

        Return sb
    End Function

    ''' <summary>
    ''' Empty hook that runs first, before documents are selected.
    ''' </summary>
    Protected Overridable Sub Inicializacia()

    End Sub

#Region "Zlucenie dokladov"
    ''' <summary>
    ''' Creates a journal document with a fresh Oid and CislovatPodlaDruhuDokladu off. It registers
    ''' the document in DennikDoklady, which is created on first use, so that ZlucitDoklady can
    ''' merge it at the end of the batch.
    ''' </summary>
    Protected Function VytvorDennikDoklad() As tDennikDoklad

        Dim dd As New tDennikDoklad(uow)
        dd.Oid = Guid.NewGuid
        dd.CislovatPodlaDruhuDokladu = False

        If DennikDoklady Is Nothing Then
            DennikDoklady = New XPCollectionSun(Of tDennikDoklad)(uow, False)
        End If

        DennikDoklady.Add(dd)

        Return dd
    End Function
#End Region

#Region "Generovanie polozek"
    ''' <summary>
    ''' Writes the postings of one source document into dendok. When every posting has a
    ''' ManualnaKontaciaPol, each becomes its own line through DajKontacieCore; when none has one,
    ''' they are summed by type, account, HS, Zakazka and side through DajKontacieSumovane; a mix
    ''' raises ExceptionValidaciaCommit. ZdrojOid becomes GroupOid of each line, and a non-empty
    ''' somZOprPol replaces every line's note.
    ''' </summary>
    Protected Sub GenerujPolozky(dendok As tDennikDoklad, kontacie As XPCollectionSun(Of tKontacia), ZdrojOid As Guid, Optional somZOprPol As String = "")

        ' An empty collection writes nothing and also keeps kontacie(0) below from being reached.
        If kontacie.Count = 0 Then Return

        ' True as soon as one posting is manual; after the mix check below, it means that all of
        ' them are.
        Dim AutomatickeKontody As Boolean = kontacie.Any(Function(k) k.ManualnaKontaciaPol IsNot Nothing)

        If AutomatickeKontody AndAlso kontacie.Any(Function(k) k.ManualnaKontaciaPol Is Nothing) Then
            Throw New ExceptionValidaciaCommit("Manuálna a automatická kontácia sa nesmú zlučovať pred zápisom riadkov.")
        End If

        Dim kontsum As List(Of KontaciaSum) =
            If(AutomatickeKontody,
                DajKontacieCore(kontacie),
                DajKontacieSumovane(kontacie))

        If kontsum.Count = 0 Then Exit Sub

        ' A document whose rows all have MaDat+Dal of zero is skipped. Manual rows are the
        ' exception: they are still written when some MaDatCM or DalCM is nonzero.
        Dim preskocit = False
        If VsetkyNulove(kontsum) Then
            If AutomatickeKontody Then
                preskocit = Not kontsum.Any(Function(k) k.MaDatCM <> 0 OrElse k.DalCM <> 0)
            Else
                preskocit = True
            End If
        Else
            preskocit = False
        End If


        If preskocit Then Exit Sub

        Dim den As tDennik = Nothing

        ' Header values the caller left empty are taken from the first posting.
        If dendok.DruhDokladu Is Nothing Then
            dendok.DruhDokladu = kontacie(0).DruhDokladu
        End If

        If dendok.ObdobieMesiac = 0 Then
            dendok.ObdobieMesiac = kontacie(0).ObdobieMesiac
        End If

        If dendok.CisloDokladu = 0 Then
            dendok.CisloDokladu = kontacie(0).CisloDokladu
        End If

        dendok.Zauctovane = False
        ' The document and each line carry the batch number gdi.CisloDavky.
        dendok.Davka = gdi.CisloDavky

        ' Counts only the lines actually added, so numbering runs 1, 2, 3 without gaps where rows
        ' are skipped.
        Dim intPolozkaDennika As Integer = 1

        ' These are set before the lines are added, and Prepocet is called explicitly once the
        ' loop ends.
        dendok.OkamzityPrepocet = False
        dendok.AplikacnaLogikaVypnuta = True

        For Each kon As KontaciaSum In kontsum
            ' A row is skipped when MaDat+Dal is zero, unless it is manual and its MaDatCM+DalCM
            ' is nonzero. For example, a manual row with MaDat 0, Dal 0 and DalCM 12.50 is kept,
            ' while a summed row with MaDat 0 and Dal 0 is dropped.
            Dim jePrazdnaPolozkaMD_D As Boolean = kon.MaDat + kon.Dal = 0
            Dim jePrazdnaPolozkaMD_DCM As Boolean = kon.MaDatCM + kon.DalCM = 0
            'Upravujeme aby aj nuly zakaznik videl ale len v pripade automatickej kontacie
            If jePrazdnaPolozkaMD_D AndAlso (Not AutomatickeKontody OrElse jePrazdnaPolozkaMD_DCM) Then Continue For

            den = New tDennik(uow)

            dendok.Polozky.Add(den)

            den.GroupOid = ZdrojOid
            den.Polozka = intPolozkaDennika
            den.Datum = kon.Datum
            den.ObdobieMesiac = dendok.ObdobieMesiac
            den.Ucet = kon.Ucet
            den.HS = kon.HS
            den.Zakazka = kon.Zakazka
            ' Rounds to cents half away from zero, so 10.125 gives 10.13 and -10.125 gives -10.13.
            ' MaDatPresne and DalPresne keep the unrounded sums.
            den.MaDat = Math.Round(kon.MaDat, 2, MidpointRounding.AwayFromZero)
            den.MaDatPresne = kon.MaDat
            den.Dal = Math.Round(kon.Dal, 2, MidpointRounding.AwayFromZero)
            den.DalPresne = kon.Dal
            den.MaDatCM = kon.MaDatCM
            den.DalCM = kon.DalCM
            ' Manual rows keep their note as it is; summed rows are cut by DajPoznamku to the size
            ' of tDennik.Poznamka.
            den.Poznamka = If(AutomatickeKontody, kon.Poznamka, DajPoznamku(kon))
            den.ManualnaKontaciaPol = kon.ManualnaKontaciaPol
            den.Organizacia = kon.Organizacia
            den.Mena = kon.Mena
            den.Kurz = kon.Kurz
            den.VS = kon.VS
            den.Davka = gdi.CisloDavky
            den.Agenda = Agenda
            den.Modul = Modul
            den.Generoval = oAplikaciaData.AktualnyUzivatelFromUnit(uow)
            den.Generovane = gdi.DatumDavky
            den.TypKontacie = kon.TypKontacie

            If ExtensionsString.IsNotEmpty(somZOprPol) Then
                den.Poznamka = "Opravná položka k faktúre číslo " & somZOprPol
            End If

            ' Each line also goes into the batch collection gdi.Davka.
            gdi.Davka.Add(den)
            intPolozkaDennika += 1
        Next

        ' Prepocet yields dendok.Rozdiel. An unbalanced manual document is an error, while a
        ' summed one goes to the overridable KorekciaRozdielu and is then recalculated.
        dendok.Prepocet()

        If dendok.Rozdiel <> 0 Then
            If AutomatickeKontody Then
                Throw New ExceptionValidaciaCommit("Manuálna kontácia nie je vyrovnaná; automatická korekcia sa nevykoná.")
            End If
            'Vykoná sa úprava.
            KorekciaRozdielu(dendok)
            dendok.Prepocet()
        End If

        ' With the GenDavPriamoDoDennika setting, the document is marked posted right away, by the
        ' current user and at the current time.
        If oAplikaciaData.Nastavenia.GlobalPu.GenDavPriamoDoDennika = True Then
            dendok.Zauctovane = True
            dendok.Zauctoval = oAplikaciaData.AktualnyUzivatelFromUnit(uow)
            dendok.DatumZauctovania = Now
        End If

    End Sub

    ''' <summary>
    ''' True when each row has MaDat+Dal equal to zero; an empty list also gives True.
    ''' </summary>
    Private Function VsetkyNulove(kontsum As List(Of KontaciaSum)) As Boolean
        Dim vsetky_nulove As Boolean = True
        For Each kon As KontaciaSum In kontsum
            If kon.MaDat + kon.Dal <> 0 Then
                vsetky_nulove = False
                Exit For
            End If
        Next
        Return vsetky_nulove
    End Function

    ''' <summary>
    ''' Hook called from GenerujPolozky when a summed document does not balance. The base does
    ''' nothing, so the difference stays in place.
    ''' </summary>
    Protected Overridable Sub KorekciaRozdielu(ByVal dendok As tDennikDoklad)

    End Sub

    Protected Overridable Function DajPoznamku(zaznam As KontaciaSum) As String
        Return Left(zaznam.Poznamka, PoznamkaDlzka)
    End Function

    ''' <summary>
    ''' Caches the maximum size of tDennik.Poznamka, read on first use. Zero means not yet read, so
    ''' a size of 0 is queried again on every access.
    ''' </summary>
    Private _PoznamkaDlzka As Integer = 0
    Protected ReadOnly Property PoznamkaDlzka As Integer
        Get
            If _PoznamkaDlzka = 0 Then
                _PoznamkaDlzka = oAplikaciaData.GetMaxPropertySize(GetType(tDennik), "Poznamka", False)
            End If
            Return _PoznamkaDlzka
        End Get
    End Property

    ''' <summary>
    ''' Overridable source of summed rows for GenerujPolozky; the base passes the postings to
    ''' DajKontacieSumovaneCore.
    ''' </summary>
    Protected Overridable Function DajKontacieSumovane(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)
        DajKontacieSumovane = DajKontacieSumovaneCore(kontacie)
    End Function

    ''' <summary>
    ''' Sums postings into one row per distinct TypKontacie, Ucet, HS, Zakazka and StranaMD. Datum,
    ''' note, currency, rate, organisation, VS and Sklad come from the group's first posting. For
    ''' example, two debit postings of 100.00 and 50.00 on the same account and HS become one row
    ''' with MaDat 150.00.
    ''' </summary>
    Protected Shared Function DajKontacieSumovaneCore(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)

        Dim genDavPolBezPrehladu = DajGenDavDoPoznNazovUctu(kontacie)

        ' The postings are sorted before grouping, and groups keep the order of their first
        ' member, so rows come out by type, account, HS and side. Zakazka is part of the key but
        ' not of the sort order.
        Dim strSQL1 As IOrderedEnumerable(Of tKontacia) = kontacie.OrderBy(Function(k) k.TypKontacie).ThenBy(Function(k) k.Ucet?.Ucet).ThenBy(Function(k) k.HS?.Cislo).ThenBy(Function(k) k.StranaMD)
        Dim strSQl2 = strSQl1.GroupBy(Function(k) New With {Key k.TypKontacie, Key k.Ucet, Key k.HS, Key k.Zakazka, Key k.StranaMD}, Function(k) k, Function(a, g) New With {a.TypKontacie, a.Ucet, a.HS, a.Zakazka, a.StranaMD, Key g})

        ' With the GenDavDoPoznNazovUctu setting, Polozka rows that have an account take the
        ' account name as their note instead of the first posting's note.
        DajKontacieSumovaneCore =
            (From a In strSQl2
             Select New KontaciaSum With
                 {
                     .TypKontacie = a.TypKontacie,
                     .Ucet = a.Ucet,
                     .HS = a.HS,
                     .Datum = a.g.First.Datum,
                     .Zakazka = a.Zakazka,
                     .Poznamka = If(genDavPolBezPrehladu AndAlso a.Ucet IsNot Nothing And a.TypKontacie = eTypKontacie.Polozka, a.Ucet.Nazov, a.g.First.Poznamka),
                     .Mena = a.g.First.Mena,
                     .Kurz = a.g.First.Kurz,
                     .Organizacia = a.g.First.Organizacia,
                     .VS = a.g.First.VS,
                     .Sklad = a.g.First.Sklad,
                     .MaDat = a.g.Sum(Function(s As tKontacia) s.MaDat),
                     .Dal = a.g.Sum(Function(s As tKontacia) s.Dal),
                     .MaDatCM = a.g.Sum(Function(s As tKontacia) s.MaDatCM),
                     .DalCM = a.g.Sum(Function(s As tKontacia) s.DalCM)
                 }).ToList

    End Function

    ''' <summary>
    ''' Reads the GenDavDoPoznNazovUctu setting through the unit of work the collection belongs to,
    ''' and returns False for a Nothing collection.
    ''' </summary>
    Private Shared Function DajGenDavDoPoznNazovUctu(kontacie As XPCollectionSun(Of tKontacia)) As Boolean
        Dim ret As Boolean = False

        If Not kontacie Is Nothing Then
            Dim uow As UnitOfWorkEcoSun = CType(kontacie.Session, UnitOfWorkEcoSun)
            ret = uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.GenDavDoPoznNazovUctu
        End If
        Return ret

    End Function

    ''' <summary>
    ''' Copies each posting, including its ManualnaKontaciaPol, into its own KontaciaSum, sorted the
    ''' same way as DajKontacieSumovaneCore; nothing is summed.
    ''' </summary>
    Protected Shared Function DajKontacieCore(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)

        Dim strSQL1 As IOrderedEnumerable(Of tKontacia) = kontacie.OrderBy(Function(k) k.TypKontacie).ThenBy(Function(k) k.Ucet?.Ucet).ThenBy(Function(k) k.HS?.Cislo).ThenBy(Function(k) k.StranaMD)
        Dim strSQl2 = strSQl1.Select(Function(k) _
                                    New KontaciaSum With
                                        {
                                        .TypKontacie = k.TypKontacie,
                                        .ManualnaKontaciaPol = k.ManualnaKontaciaPol,
                                        .Ucet = k.Ucet,
                                        .HS = k.HS,
                                        .Datum = k.Datum,
                                        .Zakazka = k.Zakazka,
                                        .Poznamka = k.Poznamka,
                                        .Mena = k.Mena,
                                        .Kurz = k.Kurz,
                                        .Organizacia = k.Organizacia,
                                        .VS = k.VS,
                                        .Sklad = k.Sklad,
                                        .MaDat = k.MaDat,
                                        .Dal = k.Dal,
                                        .MaDatCM = k.MaDatCM,
                                        .DalCM = k.DalCM
                                        })


        DajKontacieCore = strSQl2.ToList

    End Function
#End Region

#Region "Kontacie"
    ''' <summary>
    ''' Returns the summed rows as new tKontacia objects in the collection's unit of work, leaving
    ''' out rows whose four amounts are all zero. With kontrolaNaNuluZaokruhlene the zero test uses
    ''' amounts rounded to cents, so a row with only MaDat 0.004 is dropped; without it, that row is
    ''' kept.
    ''' </summary>
    Public Shared Function DajKontacieSum(kontacie As XPCollectionSun(Of tKontacia), Optional kontrolaNaNuluZaokruhlene As Boolean = False) As XPCollectionSun(Of tKontacia)

        Dim uow As UnitOfWorkEcoSun = CType(kontacie.Session, UnitOfWorkEcoSun)
        Dim ret As New XPCollectionSun(Of tKontacia)(uow, False)

        Dim kontsum As List(Of GeneratorDavky.KontaciaSum) = DajKontacieSumovaneCore(kontacie)
        Dim k As tKontacia = Nothing

        For Each kon As GeneratorDavky.KontaciaSum In kontsum
            k = New tKontacia(uow)

            k.TypKontacie = kon.TypKontacie
            k.Ucet = kon.Ucet
            k.HS = kon.HS
            k.Datum = kon.Datum
            k.Zakazka = kon.Zakazka
            k.Poznamka = kon.Poznamka
            k.Mena = kon.Mena
            k.Kurz = kon.Kurz
            k.Organizacia = kon.Organizacia
            k.VS = kon.VS
            k.Sklad = kon.Sklad
            k.MaDat = kon.MaDat
            k.Dal = kon.Dal
            k.MaDatCM = kon.MaDatCM
            k.DalCM = kon.DalCM

            If kontrolaNaNuluZaokruhlene Then
                If Math.Round(k.MaDat, 2, MidpointRounding.AwayFromZero) = 0 And Math.Round(k.Dal, 2, MidpointRounding.AwayFromZero) = 0 _
                   And Math.Round(k.MaDatCM, 2, MidpointRounding.AwayFromZero) = 0 And Math.Round(k.DalCM, 2, MidpointRounding.AwayFromZero) = 0 Then
                Else
                    ret.Add(k)
                End If
            Else
                If k.MaDat = 0 And k.Dal = 0 And k.MaDatCM = 0 And k.DalCM = 0 Then
                Else
                    ret.Add(k)
                End If
            End If
        Next

        Return ret

    End Function

    ''' <summary>
    ''' Groups the non-Koeficient Polozka postings that have a nonzero PomernyOdpocet or
    ''' PomernyOdpocetZaklad. Rows with different percentages or BezKrateniaZakladu stay apart, and
    ''' DPH is the sum of DajDPH over the group, the amount that KontaciaKratenia reduces.
    ''' </summary>
    Public Shared Function DajKontacieSumKratene(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)

        DajKontacieSumKratene = (From k In kontacie
                                 Where k.TypKontacie = eTypKontacie.Polozka And (k.PomernyOdpocet <> 0 Or k.PomernyOdpocetZaklad <> 0) And Not k.Koeficient
                                 Order By k.TypKontacie, k.Ucet?.Ucet, k.HS?.Cislo, k.StranaMD, k.PomernyOdpocet, k.PomernyOdpocetZaklad, k.BezKrateniaZakladu
                                 Group By k.TypKontacie, k.Ucet, k.HS, k.Zakazka, k.StranaMD, k.PomernyOdpocet, k.PomernyOdpocetZaklad, k.BezKrateniaZakladu
                                 Into g = Group
                                 Select
                                 New KontaciaSum With
                                    {
                                        .TypKontacie = TypKontacie,
                                        .Ucet = Ucet,
                                        .HS = HS,
                                        .PomernyOdpocet = PomernyOdpocet,
                                        .PomernyOdpocetZaklad = PomernyOdpocetZaklad,
                                        .BezKrateniaZakladu = BezKrateniaZakladu,
                                        .Datum = g.First.Datum,
                                        .Zakazka = Zakazka,
                                        .Poznamka = g.First.Poznamka,
                                        .Mena = g.First.Mena,
                                        .Kurz = g.First.Kurz,
                                        .Organizacia = g.First.Organizacia,
                                        .VS = g.First.VS,
                                        .Sklad = g.First.Sklad,
                                        .MaDat = g.Sum(Function(s As tKontacia) s.MaDat),
                                        .Dal = g.Sum(Function(s As tKontacia) s.Dal),
                                        .MaDatCM = g.Sum(Function(s As tKontacia) s.MaDatCM),
                                        .DalCM = g.Sum(Function(s As tKontacia) s.DalCM),
                                        .DPH = g.Sum(Function(s As tKontacia) s.DajDPH)
                                    }).ToList

    End Function

    ''' <summary>
    ''' Uses the same grouping for Koeficient Polozka postings with PomernyOdpocet zero, split
    ''' further by DphPlnenie.
    ''' </summary>
    Public Shared Function DajKontacieSumKoeficient(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)

        DajKontacieSumKoeficient = (From k In kontacie
                                    Where k.TypKontacie = eTypKontacie.Polozka And k.Koeficient And k.PomernyOdpocet = 0
                                    Order By k.TypKontacie, k.Ucet?.Ucet, k.HS?.Cislo, k.StranaMD, k.DphPlnenie
                                    Group By k.TypKontacie, k.Ucet, k.HS, k.Zakazka, k.StranaMD, k.DphPlnenie
                                    Into g = Group
                                    Select
                                    New KontaciaSum With
                                        {
                                            .TypKontacie = TypKontacie,
                                            .Ucet = Ucet,
                                            .HS = HS,
                                            .DphPlnenie = DphPlnenie,
                                            .Datum = g.First.Datum,
                                            .Zakazka = Zakazka,
                                            .Poznamka = g.First.Poznamka,
                                            .Mena = g.First.Mena,
                                            .Kurz = g.First.Kurz,
                                            .Organizacia = g.First.Organizacia,
                                            .VS = g.First.VS,
                                            .Sklad = g.First.Sklad,
                                            .MaDat = g.Sum(Function(s As tKontacia) s.MaDat),
                                            .Dal = g.Sum(Function(s As tKontacia) s.Dal),
                                            .MaDatCM = g.Sum(Function(s As tKontacia) s.MaDatCM),
                                            .DalCM = g.Sum(Function(s As tKontacia) s.DalCM),
                                            .DPH = g.Sum(Function(s As tKontacia) s.DajDPH)
                                        }).ToList

    End Function

    ''' <summary>
    ''' Groups the postings that are both Koeficient and have a nonzero percentage, by DphPlnenie,
    ''' the percentages and BezKrateniaZakladu, for KontaciaKrateniePlusKoeficient.
    ''' </summary>
    Public Shared Function DajKontacieSumKratenePlusKoeficient(kontacie As XPCollectionSun(Of tKontacia)) As List(Of KontaciaSum)

        DajKontacieSumKratenePlusKoeficient = (From k In kontacie
                                               Where k.TypKontacie = eTypKontacie.Polozka And (k.PomernyOdpocet <> 0 Or k.PomernyOdpocetZaklad <> 0) And k.Koeficient
                                               Order By k.TypKontacie, k.Ucet?.Ucet, k.HS?.Cislo, k.StranaMD, k.DphPlnenie, k.PomernyOdpocet, k.PomernyOdpocetZaklad, k.BezKrateniaZakladu
                                               Group By k.TypKontacie, k.Ucet, k.HS, k.Zakazka, k.StranaMD, k.DphPlnenie, k.PomernyOdpocet, k.PomernyOdpocetZaklad, k.BezKrateniaZakladu
                                               Into g = Group
                                               Select
                                               New KontaciaSum With
                                                {
                                                    .TypKontacie = TypKontacie,
                                                    .Ucet = Ucet,
                                                    .HS = HS,
                                                    .DphPlnenie = DphPlnenie,
                                                    .PomernyOdpocet = PomernyOdpocet,
                                                    .PomernyOdpocetZaklad = PomernyOdpocetZaklad,
                                                    .BezKrateniaZakladu = BezKrateniaZakladu,
                                                    .Datum = g.First.Datum,
                                                    .Zakazka = Zakazka,
                                                    .Poznamka = g.First.Poznamka,
                                                    .Mena = g.First.Mena,
                                                    .Kurz = g.First.Kurz,
                                                    .Organizacia = g.First.Organizacia,
                                                    .VS = g.First.VS,
                                                    .Sklad = g.First.Sklad,
                                                    .MaDat = g.Sum(Function(s As tKontacia) s.MaDat),
                                                    .Dal = g.Sum(Function(s As tKontacia) s.Dal),
                                                    .MaDatCM = g.Sum(Function(s As tKontacia) s.MaDatCM),
                                                    .DalCM = g.Sum(Function(s As tKontacia) s.DalCM),
                                                    .DPH = g.Sum(Function(s As tKontacia) s.DajDPH)
                                                }).ToList

    End Function

    ''' <summary>
    ''' Adds the Kratenie postings for non-Koeficient lines through fciaGetKont, one set for each
    ''' row of DajKontacieSumKratene.
    ''' </summary>
    Public Shared Sub KontaciaKratenia(fciaGetKont As GetKont, Kontacie As XPCollectionSun(Of tKontacia))

        ' Returns early when the non-Koeficient DPH postings have neither DphKratenie nor
        ' ZakladKratenie and the non-Koeficient Polozka postings have no PomernyOdpocetZaklad,
        ' meaning all three sums are zero.
        If Kontacie.Where(Function(x) x.TypKontacie = eTypKontacie.DPH And x.Koeficient = False).Sum(Function(x) x.DphKratenie) = 0 And
            Kontacie.Where(Function(x) x.TypKontacie = eTypKontacie.DPH And x.Koeficient = False).Sum(Function(x) x.ZakladKratenie) = 0 And
            Kontacie.Where(Function(x) x.TypKontacie = eTypKontacie.Polozka And x.Koeficient = False).Sum(Function(x) x.PomernyOdpocetZaklad) = 0 Then
            Exit Sub
        End If

        Dim uow As UnitOfWorkEcoSun = CType(Kontacie.Session, UnitOfWorkEcoSun)

        Dim kontsum As List(Of KontaciaSum) = DajKontacieSumKratene(Kontacie)

        Dim kontr As New XPCollectionSun(Of tKontacia)(uow, False)

        Dim dph_kontacia As Decimal = 0
        Dim zaklad_kontacia As Decimal = 0

        For Each kon As KontaciaSum In kontsum

            Dim podkladDPH As Decimal = kon.DPH

            ' The amount is PomernyOdpocet percent of the summed DPH. For example, 20.98 at 25
            ' gives 5.245, which the rule below truncates to 5.24; 20.69 at 25 gives 5.1725, which
            ' is rounded to 5.17.
            dph_kontacia = podkladDPH / 100 * kon.PomernyOdpocet

            If MaTretieDesatinneMiesto5(dph_kontacia) Then
                dph_kontacia = Math.Truncate((dph_kontacia * 100)) / 100
            Else
                dph_kontacia = Math.Round(dph_kontacia, 2, MidpointRounding.AwayFromZero)
            End If

            VytvorKontaciuKratenia(fciaGetKont, Kontacie, uow, dph_kontacia, zaklad_kontacia, kon)

        Next

    End Sub

    ''' <summary>
    ''' True when the fraction has exactly three decimals and the third one is 5, as in 5.245 or
    ''' 0.105. The fraction times 1000 must be whole, so 5.2451 gives 245.1 and False. Its integer
    ''' text must also be three characters long, which rules out 0.045 (45) and makes negative
    ''' values False, since the minus sign adds a character.
    ''' </summary>
    Public Shared Function MaTretieDesatinneMiesto5(ByVal value As Decimal) As Boolean

        Dim zaokruhlit As Decimal = value - Math.Truncate(value)

        Dim DalejZaokruhlit As Decimal = (zaokruhlit * 1000)
        If DalejZaokruhlit <> Math.Truncate(DalejZaokruhlit) Then
            Return False
        End If

        Dim tista As Integer = CInt(Math.Truncate(DalejZaokruhlit) Mod 10)
        Dim pocetCislic As Integer = Math.Truncate(DalejZaokruhlit).ToString.Length

        Return (pocetCislic = 3 AndAlso tista = 5)

    End Function

    ''' <summary>
    ''' Writes two postings for KratenaDPH: Dal on the DPH account found among the DPH postings, and
    ''' MaDat on a Kratenie account. Unless BezKrateniaZakladu is set, two more move the reduced
    ''' base: Dal on the row's own account and MaDat on a base Kratenie account. KratenyZaklad is
    ''' returned ByRef.
    ''' </summary>
    Private Shared Sub VytvorKontaciuKratenia(ByVal fciaGetKont As GetKont, ByVal Kontacie As XPCollectionSun(Of tKontacia), ByVal uow As UnitOfWorkEcoSun, ByVal KratenaDPH As Decimal, ByRef KratenyZaklad As Decimal, kontsum As KontaciaSum)

        Dim ucetDPH As tUcetAnalytika

        Dim strKratenieAnalytikaDph As String = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieAnalytikaDph
        Dim strKratenieAnalytikaDphBezZakladu As String = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieAnalytikaDphBezZakladu
        Dim KratenieUcetDph As tUcetAnalytika = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieUcetAnalyticky
        Dim KratenieBZUcetDph As tUcetAnalytika = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieBZUcetAnalyticky
        Dim KratenieUcetZaklad As tUcetAnalytika = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieUcetZaklad
        ' These locals are True when the matching Check setting is False. Only then is a
        ' configured account used in place of the one derived from the analytics suffix.
        Dim CheckKratenieAnalytikaDph As Boolean = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.CheckKratenieAnalytikaDph = False
        Dim CheckBZKratenieAnalytikaDph As Boolean = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.CheckKratenieAnalytikaDphBezZakladu = False
        Dim CheckKratenieAnalytikaZaklad As Boolean = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.CheckKratenieAnalytikaZaklad = False
        Dim strKratenieAnalytikaZaklad As String = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieAnalytikaZaklad

        ' The DPH account comes from the first DPH posting with the same PomernyOdpocet and the
        ' same DphPlnenie object. If there is none, it comes from any DPH posting with that
        ' percentage, and it stays Nothing when nothing matches.
        ucetDPH = (From d In Kontacie
                   Where d.TypKontacie = eTypKontacie.DPH And
                         d.PomernyOdpocet = kontsum.PomernyOdpocet And
                         d.DphPlnenie Is kontsum.DphPlnenie
                   Select d.Ucet).FirstOrDefault

        If ucetDPH Is Nothing Then
            ucetDPH = (From d In Kontacie
                       Where d.TypKontacie = eTypKontacie.DPH And
                             d.PomernyOdpocet = kontsum.PomernyOdpocet
                       Select d.Ucet).FirstOrDefault
        End If

        ' Each call to fciaGetKont supplies the posting that the following lines fill.
        Dim uct As tKontacia = fciaGetKont()
        uct.Poznamka = $"{kontsum.Poznamka} - preúčtovanie krátenej DPH (PO: {kontsum.PomernyOdpocet}%)"
        uct.TypKontacie = eTypKontacie.KratenieDPH
        uct.Ucet = ucetDPH
        uct.HS = DataSpolfunEcoSun.DajHS(uct.Ucet, kontsum.HS)
        uct.Dal = KratenaDPH
        uct.KratenieAleboKoeficientDph = True

        uct = fciaGetKont()
        uct.Poznamka = $"{kontsum.Poznamka} - preúčtovanie krátenej DPH (PO: {kontsum.PomernyOdpocet}%)"
        uct.TypKontacie = eTypKontacie.KratenieDPH
        ' Uses the configured account for normal or BezKrateniaZakladu rows when allowed;
        ' otherwise DajUcetPodlaAnalytiky derives one from the row's account and the configured
        ' suffix.
        If kontsum.BezKrateniaZakladu = False Then
            If CheckKratenieAnalytikaDph AndAlso KratenieUcetDph IsNot Nothing Then
                uct.Ucet = uow.GetObjectByOid(Of tUcetAnalytika)(KratenieUcetDph)
            Else
                uct.Ucet = DajUcetPodlaAnalytiky(kontsum.Ucet, strKratenieAnalytikaDph)
            End If
        Else
            If CheckBZKratenieAnalytikaDph AndAlso KratenieBZUcetDph IsNot Nothing Then
                uct.Ucet = uow.GetObjectByOid(Of tUcetAnalytika)(KratenieBZUcetDph)
            Else
                uct.Ucet = DajUcetPodlaAnalytiky(kontsum.Ucet, strKratenieAnalytikaDphBezZakladu)
            End If
        End If

        uct.HS = DataSpolfunEcoSun.DajHS(uct.Ucet, kontsum.HS)
        uct.Zakazka = DataSpolfunEcoSun.DajZakazkuPodlaTypuUctu(uct.Ucet, kontsum.Zakazka)
        uct.MaDat = KratenaDPH

        ' The base uses PomernyOdpocetZaklad when it is set, otherwise PomernyOdpocet; for
        ' example, MaDat 1000.00 at 30 gives KratenyZaklad 300.00. Only the row's MaDat enters
        ' this calculation.
        Dim cinitel_na_percenta_POZ As Decimal = If(kontsum.PomernyOdpocetZaklad <> 0, kontsum.PomernyOdpocetZaklad, kontsum.PomernyOdpocet)

        If kontsum.BezKrateniaZakladu = False Then
            KratenyZaklad = Math.Round(kontsum.MaDat / 100 * cinitel_na_percenta_POZ, 2, MidpointRounding.AwayFromZero)

            uct = fciaGetKont()

            uct.Poznamka = $"{kontsum.Poznamka} - preúčtovanie základu krátenej DPH (PO: {cinitel_na_percenta_POZ}%)"
            uct.TypKontacie = eTypKontacie.KratenieDPH
            uct.Ucet = kontsum.Ucet
            uct.HS = DataSpolfunEcoSun.DajHS(uct.Ucet, kontsum.HS)
            uct.Zakazka = DataSpolfunEcoSun.DajZakazkuPodlaTypuUctu(uct.Ucet, kontsum.Zakazka)
            uct.Dal = KratenyZaklad
            uct.KratenieZakladuDPH = True

            uct = fciaGetKont()

            uct.Poznamka = $"{kontsum.Poznamka} - preúčtovanie základu krátenej DPH (PO: {cinitel_na_percenta_POZ}%)"
            uct.TypKontacie = eTypKontacie.KratenieDPH
            If CheckKratenieAnalytikaZaklad AndAlso KratenieUcetZaklad IsNot Nothing Then
                uct.Ucet = uow.GetObjectByOid(Of tUcetAnalytika)(KratenieUcetZaklad)
            Else
                uct.Ucet = DajUcetPodlaAnalytiky(kontsum.Ucet, strKratenieAnalytikaZaklad)
            End If
            uct.HS = DataSpolfunEcoSun.DajHS(uct.Ucet, kontsum.HS)
            uct.Zakazka = DataSpolfunEcoSun.DajZakazkuPodlaTypuUctu(uct.Ucet, kontsum.Zakazka)
            uct.MaDat = KratenyZaklad

        End If


    End Sub

    ''' <summary>
    ''' Adds Koeficient postings, one pair for each row of DajKontacieSumKoeficient, using the
    ''' KoeficientPriebezny setting.
    ''' </summary>
    Public Shared Sub KontaciaKoeficientu(fciaGetKont As GetKont, Kontacie As XPCollectionSun(Of tKontacia))

        ' Nothing to do when the DPH postings without DphKratenie carry no DphKoeficient.
        If 0 = (From x In Kontacie Where x.TypKontacie = eTypKontacie.DPH And x.DphKratenie = 0).Sum(Function(x) x.DphKoeficient) Then Exit Sub

        Dim uow As UnitOfWorkEcoSun = CType(Kontacie.Session, UnitOfWorkEcoSun)

        Dim kontsum As List(Of KontaciaSum) = DajKontacieSumKoeficient(Kontacie)

        Dim kontr As New XPCollectionSun(Of tKontacia)(uow, False)


        Dim koeficient_DPH As Decimal = 0

        Dim ADE As AplikaciaDataEcosun = CType(uow.AplikaciaData, AplikaciaDataEcosun)

        For Each kon As KontaciaSum In kontsum

            ' DPH times (1 - KoeficientPriebezny) is rounded to three decimals, then to cents with
            ' the 5 rule. For example, 10.03 with 0.5 gives 5.015, truncated to 5.01, and 100.00
            ' with 0.85 gives 15.00.
            koeficient_DPH = Math.Round(kon.DPH * (1 - ADE.Nastavenia(ADE).KoeficientPriebezny), 3)
            If MaTretieDesatinneMiesto5(koeficient_DPH) Then
                koeficient_DPH = Math.Truncate((koeficient_DPH * 100)) / 100
            Else
                koeficient_DPH = Math.Round(koeficient_DPH, 2, MidpointRounding.AwayFromZero)
            End If

            VytvorKontaciuKoeficientu(fciaGetKont, Kontacie, koeficient_DPH, kon, ADE)

        Next

    End Sub

    ''' <summary>
    ''' Writes two KoeficientDPH postings: Dal on the account of the first Koeficient DPH posting
    ''' with the same DphPlnenie, and MaDat on the configured account or on the one derived from the
    ''' analytics suffix. Returns the second posting.
    ''' </summary>
    Private Shared Function VytvorKontaciuKoeficientu(fciaGetKont As GetKont, Kontacie As XPCollectionSun(Of tKontacia), KoeficientDPH As Decimal, kontsum As KontaciaSum, ADE As AplikaciaDataEcosun) As tKontacia

        Dim strKoeficientAnalytikaDph As String = ADE.Nastavenia.GlobalPu.KoeficientAnalytikaDph
        Dim KoeficientUcetDph As tUcetAnalytika = ADE.Nastavenia.GlobalPu.KoeficientUcetAnalyticky
        Dim Check_strKoeficientAnalytikaDphUcet As Boolean = ADE.Nastavenia.GlobalPu.CheckKoeficientAnalytikaDph = False

        Dim ucetDPH As tUcetAnalytika = (From d In Kontacie
                                         Where d.TypKontacie = eTypKontacie.DPH And
                                     d.Koeficient And
                                     d.DphPlnenie Is kontsum.DphPlnenie
                                         Select d.Ucet).FirstOrDefault

        Dim uct As tKontacia = fciaGetKont()
        uct.Poznamka = $"{kontsum.Poznamka} - preúčtovanie koeficientu DPH"
        uct.TypKontacie = eTypKontacie.KoeficientDPH
        uct.Ucet = ucetDPH
        uct.HS = DataSpolfunEcoSun.DajHS(uct.Ucet, kontsum.HS)
        uct.Dal = KoeficientDPH
        uct.KratenieAleboKoeficientDph = True

        uct = fciaGetKont()
        uct.Poznamka = $"{kontsum.Poznamka} - preúčtovanie koeficientu DPH"
        uct.TypKontacie = eTypKontacie.KoeficientDPH
        If Check_strKoeficientAnalytikaDphUcet AndAlso KoeficientUcetDph IsNot Nothing Then
            ' The configured account is loaded into the unit of work of the posting itself.
            Dim UoW_lok As UnitOfWorkEcoSun = CType(uct, XpoEcoSun).Uow
            uct.Ucet = UoW_lok.GetObjectByOid(Of tUcetAnalytika)(KoeficientUcetDph)
        Else
            uct.Ucet = DajUcetPodlaAnalytiky(kontsum.Ucet, strKoeficientAnalytikaDph)
        End If

        uct.HS = DataSpolfunEcoSun.DajHS(uct.Ucet, kontsum.HS)
        uct.Zakazka = DataSpolfunEcoSun.DajZakazkuPodlaTypuUctu(uct.Ucet, kontsum.Zakazka)
        uct.MaDat = KoeficientDPH

        Return uct

    End Function

    ''' <summary>
    ''' Each row gets a Kratenie set and then a Koeficient pair, with the coefficient applied only
    ''' to the DPH left after the reduction.
    ''' </summary>
    Public Shared Sub KontaciaKrateniePlusKoeficient(fciaGetKont As GetKont, Kontacie As XPCollectionSun(Of tKontacia))

        Dim kratenia_bolo = Kontacie.Where(Function(x) x.TypKontacie = eTypKontacie.DPH And x.DphKratenie <> 0 And x.Koeficient = True).Any
        Dim pomoc_kratenie_bolo = Kontacie.Where(Function(x) x.TypKontacie = eTypKontacie.Polozka).Sum(Function(x) x.PomernyOdpocetZaklad)
        ' Returns early when no Koeficient DPH posting has DphKratenie and the Polozka postings
        ' have no PomernyOdpocetZaklad.
        If Not kratenia_bolo And pomoc_kratenie_bolo = 0 Then Exit Sub

        Dim uow As UnitOfWorkEcoSun = CType(Kontacie.Session, UnitOfWorkEcoSun)
        Dim ADE As AplikaciaDataEcosun = CType(uow.AplikaciaData, AplikaciaDataEcosun)

        Dim kontsum As List(Of KontaciaSum) = DajKontacieSumKratenePlusKoeficient(Kontacie)

        Dim kontr As New XPCollectionSun(Of tKontacia)(uow, False)

        Dim dph_kontacia As Decimal = 0
        Dim zaklad_kontacia As Decimal = 0
        Dim koeficient_DPH As Decimal = 0

        For Each kon As KontaciaSum In kontsum

            Dim podkladDPH As Decimal = kon.DPH

            dph_kontacia = podkladDPH / 100 * kon.PomernyOdpocet

            If MaTretieDesatinneMiesto5(dph_kontacia) Then
                dph_kontacia = Math.Truncate((dph_kontacia * 100)) / 100
            Else
                dph_kontacia = Math.Round(dph_kontacia, 2, MidpointRounding.AwayFromZero)
            End If

            ' For example, DPH 20.00 at 30 gives 6.00 reduced; with KoeficientPriebezny 0.8 the
            ' Koeficient amount is (20.00 - 6.00) * 0.2 = 2.80. This amount is rounded to cents
            ' half away from zero, without the 5 rule.
            koeficient_DPH = Math.Round((kon.DPH - dph_kontacia) * (1 - ADE.Nastavenia(ADE).KoeficientPriebezny), 2, MidpointRounding.AwayFromZero)

            VytvorKontaciuKratenia(fciaGetKont, Kontacie, uow, dph_kontacia, zaklad_kontacia, kon)
            VytvorKontaciuKoeficientu(fciaGetKont, Kontacie, koeficient_DPH, kon, ADE)

        Next

    End Sub

    ''' <summary>
    ''' Finds the account whose number is the synthetic account number followed by analytika, and
    ''' creates it when it is missing. Nothing in gives Nothing out, and an account without a
    ''' synthetic account raises an exception.
    ''' </summary>
    Private Shared Function DajUcetPodlaAnalytiky(ucet As tUcetAnalytika, analytika As String) As tUcetAnalytika

        If ucet Is Nothing Then
            Return Nothing
        End If

        If ucet.Syntetika Is Nothing Then
            Dim msg = $"Nie je možné nájsť účet podľa analytiky ""{analytika}"" ku ""{ucet.Ucet}"" - účet nemá priradenú syntetiku!"
            Throw New Exception(msg)
        End If

        Dim uow As UnitOfWorkEcoSun = ucet.Uow
        Dim KratenieBudeMatVlastnyUcet As tUcetAnalytika = uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse($"{NameOf(tUcetAnalytika.Ucet)} = ?", ucet.Syntetika.Ucet & analytika))
        If KratenieBudeMatVlastnyUcet Is Nothing Then
            ' With KontaciaLenCitanie above zero, no account is created and Nothing is returned.
            If uow.KontaciaLenCitanie > 0 Then
                Return Nothing
            End If

            ' The new account is created and committed in its own unit of work, so it is saved
            ' whether or not the caller's unit of work is committed. It is then loaded into the
            ' caller's unit of work by Oid.
            Using uow_ As New UnitOfWorkEcoSun(uow.AplikaciaData)
                Dim u As New tUcetAnalytika(uow_)
                u.Syntetika = uow_.GetObjectByKey(Of tUcetSyntetika)(ucet.Syntetika.Oid)
                u.Ucet = ucet.Syntetika.Ucet & analytika
                u.Typ = ucet.Typ
                u.Clenenie = ucet.Clenenie
                u.Nazov = ucet.Nazov & " - preúčtovanie krátenej DPH"
                u.NedanoveNV = True
                uow_.CommitChanges()

                DajUcetPodlaAnalytiky = uow.GetObjectByOid(Of tUcetAnalytika)(u)
            End Using
        Else
            DajUcetPodlaAnalytiky = KratenieBudeMatVlastnyUcet
        End If

    End Function

    ''' <summary>
    ''' True for an empty collection, or when no posting has a nonzero Ciastka.
    ''' </summary>
    Protected Function PrazdnaAleboNulovaKontacia(kontacia As XPCollectionSun(Of tKontacia)) As Boolean

        Dim dokladBezkontacie = kontacia.Count = 0
        Dim nulovaKontacia = Not kontacia.Where(Function(k) k.Ciastka <> 0).Any
        PrazdnaAleboNulovaKontacia = dokladBezkontacie Or nulovaKontacia

    End Function

    ''' <summary>
    ''' Brings the DPH postings in line with the DphVykaz total when they differ by less than 0.05.
    ''' The difference is MaDat-Dal summed over the DPH, KorekciaDPH and Kratenie/Koeficient
    ''' postings, minus that total. For example, 120.01 against 120.00 moves the smallest-Dal
    ''' Kratenie posting from Dal 5.24 to 5.25, and its partner from MaDat 5.24 to 5.25, so the pair
    ''' stays balanced.
    ''' </summary>
    Public Shared Sub KorekciaRozdieluDPH(kontacie As XPCollectionSun(Of tKontacia), DphPolozky As XPCollectionSun)

        Dim kontacieSP As List(Of tKontacia) = (From k In kontacie Where (k.TypKontacie = eTypKontacie.DPH Or k.TypKontacie = eTypKontacie.KorekciaDPH) Or k.KratenieAleboKoeficientDph = True Select k).ToList

        Dim rozdiel = kontacieSP.Sum(Function(x) x.MaDat - x.Dal) - (From x As tDph In DphPolozky Select x).Sum(Function(x) x.DphVykaz)

        If rozdiel <> 0 AndAlso Math.Abs(rozdiel) < 0.05D Then

            Dim kontacia_preZmenu = (From k In kontacie Where k.KratenieAleboKoeficientDph Order By k.Dal Select k).FirstOrDefault
            Dim druha_kontacia As tKontacia = Nothing
            If Not kontacia_preZmenu Is Nothing Then
                ' A posting with a Dal amount is adjusted on that side, otherwise on MaDat. Its
                ' partner is the first posting whose opposite side equals the old amount.
                If kontacia_preZmenu.Dal <> 0 Then
                    Dim datum As Decimal = kontacia_preZmenu.Dal
                    kontacia_preZmenu.Dal += rozdiel
                    druha_kontacia = (From k In kontacie Where k.MaDat = datum).FirstOrDefault
                    If Not druha_kontacia Is Nothing Then
                        druha_kontacia.MaDat += rozdiel
                    End If
                Else
                    Dim datum As Decimal = kontacia_preZmenu.MaDat
                    kontacia_preZmenu.MaDat += rozdiel
                    druha_kontacia = (From k In kontacie Where k.Dal = datum).FirstOrDefault
                    If Not druha_kontacia Is Nothing Then
                        druha_kontacia.Dal += rozdiel
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies the same adjustment to the base. The Polozka postings' MaDat-Dal, less the Dal-MaDat
    ''' of the KratenieZakladuDPH postings, is compared with the ZakladVykaz total. For example,
    ''' 1000.00 - 300.00 against 699.99 gives 0.01, which moves Dal 300.00 to 300.01 and its
    ''' partner's MaDat with it.
    ''' </summary>
    Public Shared Sub KorekciaRozdieluZakladu(kontacie As XPCollectionSun(Of tKontacia), DphPolozky As XPCollectionSun)

        Dim kontacieKratenie As List(Of tKontacia) = (From k In kontacie Where k.KratenieZakladuDPH Select k).ToList

        Dim kontacieSP As List(Of tKontacia) = (From k In kontacie Where k.TypKontacie = eTypKontacie.Polozka And k.KratenieZakladuDPH = False Select k).ToList

        Dim kontacie_rozdiel As Decimal = kontacieKratenie.Sum(Function(x) x.Dal - x.MaDat)

        Dim kontacie_suhrn_zo_vsetkych_dokladov_daneho_PO As Decimal = kontacieSP.Sum(Function(x) x.MaDat - x.Dal)


        Dim rozdiel_priamych = kontacie_suhrn_zo_vsetkych_dokladov_daneho_PO - kontacie_rozdiel - (From x As tDph In DphPolozky Select x).Sum(Function(x) x.ZakladVykaz)

        If rozdiel_priamych <> 0 AndAlso Math.Abs(rozdiel_priamych) < 0.05D Then

            Dim kontacia_preZmenu = (From k In kontacie Where k.KratenieZakladuDPH Order By k.Dal Select k).FirstOrDefault
            Dim druha_kontacia As tKontacia = Nothing
            If Not kontacia_preZmenu Is Nothing Then
                If kontacia_preZmenu.Dal <> 0 Then
                    Dim datum As Decimal = kontacia_preZmenu.Dal
                    kontacia_preZmenu.Dal += rozdiel_priamych
                    druha_kontacia = (From k In kontacie Where k.MaDat = datum).FirstOrDefault
                    If Not druha_kontacia Is Nothing Then
                        druha_kontacia.MaDat += rozdiel_priamych
                    End If
                Else
                    Dim datum As Decimal = kontacia_preZmenu.MaDat
                    kontacia_preZmenu.MaDat += rozdiel_priamych
                    druha_kontacia = (From k In kontacie Where k.Dal = datum).FirstOrDefault
                    If Not druha_kontacia Is Nothing Then
                        druha_kontacia.Dal += rozdiel_priamych
                    End If
                End If
            End If
        End If

    End Sub
#End Region

#Region "IDisposable Support"

    ''' <summary>
    ''' Drops the references to sb and ZoznamOid the first time; disposedValue makes later calls do
    ''' nothing.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not disposedValue Then
            If disposing Then
                sb = Nothing
                ZoznamOid = Nothing
            End If

            disposedValue = True
        End If
    End Sub

    ' Tento kód pridáva Visual Basic, aby sa správne implementoval vzor Dispose.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Kód vypratania umiestnite vyššie, do metódy Dispose(disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
