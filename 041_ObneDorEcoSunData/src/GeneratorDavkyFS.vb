' Posts tDokladFS documents into journal documents, in one of two modes that the derived class
' picks through GenFaSkl. VyberDokladovPreGenerovanie returns the Oids to process, SpracujDoklad
' handles one Oid at a time, and SpracovanieNaKonci finishes the batch. Each document either gets
' its own tDennikDoklad at once, or its contiations are pooled in kontaciaHromadna and the
' document is listed in ZoznamDokladov. Inicializacia creates those pooled collections, and at the
' end they become one journal document per DruhDokladu. Shared helpers spread small rounding
' differences over journal or contiation rows.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Behaviors.Common.Validation
Imports ObneDor.Fw.Data

#Region "GDFS"
Public MustInherit Class GeneratorDavkyFS
    Inherits GeneratorDavky

    Public Enum eFaSkl
        FA
        Skl
    End Enum

    ''' <summary>
    ''' FA alebo Skl
    ''' </summary>
    ''' <returns></returns>
    Public MustOverride Property GenFaSkl As eFaSkl

    ''' <summary>
    ''' The document being processed. SpracujDoklad sets it and GenerujDoklad reassigns it, so
    ''' DajPoznamku reads whichever document was assigned last.
    ''' </summary>
    Protected DokladFS As tDokladFS

    ''' <summary>
    ''' Source query. VyberDokladovPreGenerovanie narrows its current value, so it must already hold
    ''' the base set of documents before that call.
    ''' </summary>
    Protected QVsetkyDoklady As IQueryable(Of tDokladFS)
    ''' <summary>
    ''' Filled only when VypnutaOptimalizaciaGenDavok is off; otherwise it stays Nothing.
    ''' </summary>
    Protected VsetkyDoklady As List(Of tDokladFS)

    ''' <summary>
    ''' Documents waiting to be linked to an aggregated journal document. It exists only in
    ''' aggregated mode.
    ''' </summary>
    Protected ZoznamDokladov As XPCollectionSun(Of tDokladFS)

    Public Overrides Property Agenda As eDennikAgenda = eDennikAgenda.OASIS

    ''' <summary>
    ''' Casts gdi, so any other runtime type throws InvalidCastException.
    ''' </summary>
    Protected ReadOnly Property gdo As GenerovanieDavkyOasis
        Get
            Return CType(gdi, GenerovanieDavkyOasis)
        End Get
    End Property

    Public Sub New(gd As GenerovanieDavkyOasis)
        MyBase.New(gd)
        ' The member name is chosen from GenFaSkl as the derived class returns it during
        ' construction.
        Me.ZdrojoveDoklady = New XPCollectionSun(uow, GetType(tDokladFS), False)
        If Me.GenFaSkl = eFaSkl.FA Then
            Me.DennikDokladMember = "DennikDokladFa"
        Else
            Me.DennikDokladMember = "DennikDokladSkl"
        End If

    End Sub

    Protected Overrides Sub Inicializacia()
        MyBase.Inicializacia()
        ' These conditions are the same ones SpracovanieNaKonci checks. Only in these cases are
        ' the pooled collections created and the common date set.
        If GenFaSkl = eFaSkl.Skl Then
            If gdo.SkladDoklad <> eGenerSkladDoklad.PoDokladoch Then
                Datum = gdo.DatumHromDokladu
                kontaciaHromadna = New XPCollectionSun(Of tKontacia)(uow, False)
                ZoznamDokladov = New XPCollectionSun(Of tDokladFS)(uow, False)
            End If
        End If
        If GenFaSkl = eFaSkl.FA And gdo.FaHromadne Then
            Datum = gdo.DatumHromDokladu
            kontaciaHromadna = New XPCollectionSun(Of tKontacia)(uow, False)
            ZoznamDokladov = New XPCollectionSun(Of tDokladFS)(uow, False)
        End If
    End Sub

    Protected Overrides Sub SpracujDoklad(Oid As Guid)
        DokladFS = uow.GetObjectByKey(Of tDokladFS)(Oid)
        ' If GenFaSkl has any other value, the loaded document is not processed.
        If GenFaSkl = eFaSkl.FA Then
            SpracujFA()
        ElseIf GenFaSkl = eFaSkl.Skl Then
            SpracujSkl()
        End If
    End Sub

    Protected Sub SpracujFA()
        ' Documents with manual contiation are checked before anything is generated. They also
        ' always take the per-document path below, even when FaHromadne is set.
        If DokladFS.ManualnaPredkontaciaFA Then ManualnaKontaciaSluzba.OverPredGenerovanim(DokladFS)

        If gdo.FaHromadne = False Or DokladFS.ManualnaPredkontaciaFA Then

            Dim DenDok = VytvorDennikDoklad()
            ' Old contiations are cleared so that regeneration against the new journal document
            ' does not stack rows.
            DokladFS.KontacieFA.RemoveAll()
            DokladFS.VytvorKontaciuFA(True, DenDok.Oid, True)

            If DokladFS.ManualnaPredkontaciaFA = False AndAlso PrazdnaAleboNulovaKontacia(DokladFS.KontacieFA) Then
                'ak je kontacia prázdna alebo má nulové hodnoty - forcenutí userov nepridávať takúto kontáciu
                DenDok.AplikacnaLogikaVypnuta = True
                DenDok.Delete()
            Else

                GenerujPolozky(DenDok, DokladFS.KontacieFA, DokladFS.Oid, "")

                DokladFS.DennikDokladFa = DenDok
                DokladFS.ZauctFa = True
                DokladFS.AplikacnaLogikaVypnuta = True
                ZdrojoveDoklady.Add(DokladFS)
            End If
        Else
            'hromadna fa
            DokladFS.VytvorKontaciuFA(True, Guid.Empty, True)
            If DokladFS.KontacieFA.Count = 0 Then Exit Sub
            kontaciaHromadna.AddRange(DokladFS.KontacieFA)
            ZoznamDokladov.Add(DokladFS)
        End If
    End Sub

    Protected Sub SpracujSkl()
        If gdo.SkladDoklad = eGenerSkladDoklad.PoDokladoch Then
            'na kazdy doklad vlastny zapis
            DokladFS.VytvorKontaciuSkl(Me)


            ' Exits before a journal document is created, so a document without contiations leaves
            ' no empty entry and is not added to ZdrojoveDoklady.
            If DokladFS.KontacieSkl.Count = 0 Then Exit Sub


            Dim DenDok = VytvorDennikDoklad()

            GenerujPolozky(DenDok, DokladFS.KontacieSkl, DokladFS.Oid, "")
            DokladFS.DennikDokladSkl = DenDok
            DokladFS.ZauctSkl = True
            DokladFS.AplikacnaLogikaVypnuta = True
        Else
            DokladFS.VytvorKontaciuSkl(Me)
            If DokladFS.KontacieSkl.Count = 0 Then Exit Sub
            kontaciaHromadna.AddRange(DokladFS.KontacieSkl)
            ZoznamDokladov.Add(DokladFS)
        End If

        ' Reached only when at least one contiation was produced, in either mode.
        ZdrojoveDoklady.Add(DokladFS)
    End Sub

    Protected Overrides Function DajPoznamku(zaznam As GeneratorDavky.KontaciaSum) As String
        Dim pozn As String
        If DokladFS.Organizacia Is Nothing Then
            ' Only Polozka rows get the organization name. For example, note "Tovar" with Nazov
            ' "ABC" gives "Tovar (ABC)". Left then cuts the result to PoznamkaDlzka characters and
            ' leaves shorter text whole.
            pozn = If(zaznam.TypKontacie = eTypKontacie.Polozka, $"{zaznam.Poznamka}", zaznam.Poznamka)
        Else
            pozn = If(zaznam.TypKontacie = eTypKontacie.Polozka, $"{zaznam.Poznamka} ({DokladFS.Organizacia.Nazov})", zaznam.Poznamka)
        End If
        Return Left(pozn, PoznamkaDlzka)
    End Function

    Protected Overrides Function VyberDokladovPreGenerovanie() As IQueryable(Of Guid)
        ' Any other RozsahGenerovania value leaves the query unfiltered.
        Select Case gdo.RozsahGenerovania
            Case eRozsahGener.OznacX
                Me.QVsetkyDoklady = From doklad In QVsetkyDoklady
                                    Where doklad.OznacX = "X"
            Case eRozsahGener.ZaObdobie
                Me.QVsetkyDoklady = From doklad In QVsetkyDoklady
                                    Where doklad.ObdobieMesiac = gdo.Obdobie

            Case eRozsahGener.RozsahDatumov
                Me.QVsetkyDoklady = From doklad In QVsetkyDoklady
                                    Where doklad.Datum.Date >= gdo.DatumOd.Date And doklad.Datum.Date <= gdo.DatumDo.Date

        End Select


        If gdo.TypDokladu IsNot Nothing Then
            Me.QVsetkyDoklady = From doklad In QVsetkyDoklady
                                Where doklad.Typ.Oid = gdo.TypDokladu.Oid
        End If

        ' The list is read once and its Polozky, DphPolozky and Saldo.Polozky are prefetched
        ' through uow in bulk. Later per-document work then does not have to load them one by one.
        If Not uow.AplikaciaDataEcoSun.Nastavenia.GlobalPu.VypnutaOptimalizaciaGenDavok Then
            'prve celé načítanie vsetkych dokladov
            Me.VsetkyDoklady = (From doklady In QVsetkyDoklady
                                Select doklady).ToList
            gdi.RaisePriebeh($"Načítanie pomocných údajov k {VsetkyDoklady.Count} dokladom", "", "1", -99, False, False)
            uow.PreFetch(Of tDokladFS)(VsetkyDoklady, "Polozky", "DphPolozky", "Saldo.Polozky")
        End If

        ' Returns only the Oids. SpracujDoklad reloads each one by key.
        Return From doklady In QVsetkyDoklady
               Select doklady.Oid
    End Function

    Protected Overrides Sub SpracovanieNaKonci()
        If GenFaSkl = eFaSkl.Skl Then
            If gdo.SkladDoklad <> eGenerSkladDoklad.PoDokladoch Then
                ' The pool is turned into journal documents before the base finishing step runs.
                GenerujHromadnySklDoklad()
            End If
        End If

        If GenFaSkl = eFaSkl.FA And gdo.FaHromadne Then
            GenerujHromadnyFaDoklad()
        End If

        MyBase.SpracovanieNaKonci()
    End Sub

    Protected Sub GenerujHromadnySklDoklad()
        ' PoSkladoch and Hromadný both take the same route. PoDokladoch never gets here because
        ' the caller excludes it.
        If gdo.SkladDoklad = eGenerSkladDoklad.PoSkladoch Then
            GenerujHromadnySklDokladBase()
        ElseIf gdo.SkladDoklad = eGenerSkladDoklad.Hromadný Then
            GenerujHromadnySklDokladBase()
        End If

    End Sub

    Private Sub GenerujHromadnySklDokladBase()
        For Each d In From dd In kontaciaHromadna
                       Group dd By dd.DruhDokladu Into g = Group
                       Select New With {.druh = DruhDokladu}
            ' The filter leaves only contiations of this kind visible, so GenerujDoklad posts just
            ' that kind. For example, kinds A, A, B give two journal documents.
            kontaciaHromadna.Filter = CriteriaOperator.Parse("DruhDokladu=?", d.druh)

            GenerujDoklad(d.druh)
        Next
    End Sub

    Protected Sub GenerujHromadnyFaDoklad()
        For Each d In From dd In kontaciaHromadna
                       Group dd By dd.DruhDokladu Into g = Group
                       Select New With {.druh = DruhDokladu}
            ' Same grouping as the stock path: one journal document per DruhDokladu found in the
            ' pool.
            kontaciaHromadna.Filter = CriteriaOperator.Parse("DruhDokladu=?", d.druh)

            GenerujDoklad(d.druh)
        Next
    End Sub

    Private Sub GenerujDoklad(druh As tDruhUctDokladu)
        Dim dendok = VytvorDennikDoklad()

        dendok.CislovatPodlaDruhuDokladu = True
        ' The first listed document stands as the source Oid for the aggregated rows. If the list
        ' is empty, Guid.Empty is used.
        Dim oid As Guid = If(ZoznamDokladov.Count > 0, ZoznamDokladov(0).Oid, Guid.Empty)

        GenerujPolozky(dendok, kontaciaHromadna, oid, "")
        dendok.CisloDokladu = CisloDokladu

        dendok.AplikacnaLogikaVypnuta = False
        ' Clearing the kind first makes the next line a real change of value even if the kind was
        ' already set. That assignment happens while AplikacnaLogikaVypnuta is False, and the
        ' logic is switched off again afterwards.
        dendok.DruhDokladu = Nothing
        dendok.DruhDokladu = druh
        dendok.AplikacnaLogikaVypnuta = True

        ' Every document collected in ZoznamDokladov is linked to this journal document, whatever
        ' kind its contiations had.
        For Each d As tDokladFS In ZoznamDokladov
            DokladFS = d

            If GenFaSkl = eFaSkl.Skl Then
                DokladFS.DennikDokladSkl = dendok
                DokladFS.ZauctSkl = True
            Else
                DokladFS.DennikDokladFa = dendok
                DokladFS.ZauctFa = True
            End If
            DokladFS.AplikacnaLogikaVypnuta = True
            ZdrojoveDoklady.Add(DokladFS)
        Next
    End Sub

    Protected Sub SpracujRozdiel(dendok As tDennikDoklad, strana As eMdDl, RozdielUcet As tUcetAnalytika)
        ' A difference of at most 0.01 in absolute value is folded into an existing row. A larger
        ' one, such as 0.02, gets its own row.
        If (Math.Abs(dendok.Rozdiel)) <= 0.01 Then
            VyrovnajRozdielNaPolozkach(dendok.Polozky, dendok.Rozdiel, strana, Me.Modul)
        Else
            VytvorRozdielovuPolozku(dendok, strana, RozdielUcet)
        End If
    End Sub

    Public Shared Sub VyrovnajRozdielNaPolozkach(polozky As XPCollectionSun, rozdiel As Decimal, strana As eMdDl, Modul As eDennikModul)
        Dim znamienko As Integer = 1
        'obratene pre FD - dobropisy
        If Modul = eDennikModul.FD Or Modul = eDennikModul.PDFD Then
            znamienko = -1
        End If

        Dim PolozkaRozdielu As tDennikBase = Nothing
        Dim PolozkaKorekcieDPH As tDennikBase = Nothing
        For Each dp As tDennikBase In polozky
            If dp.TypKontacie = eTypKontacie.DPH Then Continue For
            ' DPH rows and any type whose numeric value is above 5 are never adjusted.
            If CInt(dp.TypKontacie) > 5 Then Continue For

            If dp.TypKontacie = eTypKontacie.KorekciaDPH Then
                If strana = eMdDl.MD Then
                    ' A KorekciaDPH row whose amount on the chosen side equals rozdiel exactly is
                    ' taken at once, and the scan stops. The comparison uses rozdiel without the
                    ' sign factor.
                    If dp.MaDat = rozdiel Then
                        PolozkaKorekcieDPH = dp
                        Exit For
                    End If
                Else
                    If dp.Dal = rozdiel Then
                        PolozkaKorekcieDPH = dp
                        Exit For
                    End If
                End If

            End If

            ' Otherwise the row with the largest absolute non-zero amount on the chosen side is
            ' kept. Ties keep the earlier row.
            If strana = eMdDl.MD Then
                If dp.MaDat <> 0 Then
                    If PolozkaRozdielu Is Nothing Then PolozkaRozdielu = dp
                    If Math.Abs(dp.MaDat) > Math.Abs(PolozkaRozdielu.MaDat) Then
                        PolozkaRozdielu = dp
                    End If
                End If
            Else
                If dp.Dal <> 0 Then
                    If PolozkaRozdielu Is Nothing Then PolozkaRozdielu = dp
                    If Math.Abs(dp.Dal) > Math.Abs(PolozkaRozdielu.Dal) Then
                        PolozkaRozdielu = dp
                    End If
                End If
            End If
        Next
        If PolozkaKorekcieDPH IsNot Nothing Then
            ' A matched correction row is zeroed and relabelled if it is a tKontacia. Any other
            ' row type is deleted.
            If TypeOf PolozkaKorekcieDPH Is tKontacia Then
                PolozkaKorekcieDPH.MaDat = 0
                PolozkaKorekcieDPH.Dal = 0
                PolozkaKorekcieDPH.Poznamka = DajPoznamkaKorekcia(PolozkaKorekcieDPH)
            Else
                PolozkaKorekcieDPH.Delete()
            End If
        ElseIf PolozkaRozdielu IsNot Nothing Then

            If strana = eMdDl.MD Then
                ' For example, MD rows 100.00, -250.00 and 30.00 with rozdiel 0.01 outside FD turn
                ' -250.00 into -249.99. If no candidate row exists, nothing changes.
                PolozkaRozdielu.MaDat += rozdiel * znamienko
            Else
                PolozkaRozdielu.Dal += rozdiel * znamienko
            End If
        End If

    End Sub

    'zámerne vynechany optimalizovany pristup
    'MD DAL
    Protected Sub SpracujRozdielSklad(dendok As tDennikDoklad)
        Dim zozDennik As List(Of tDennik) = dendok.Polozky.Cast(Of tDennik).ToList
        ' The precise MD amounts are summed and then rounded half away from zero. For example,
        ' 10.004 + 5.004 = 15.008 becomes 15.01.
        Dim sumvhildaMDnaokr As Decimal = Math.Round(zozDennik.Sum(Function(x) x.MaDatPresne), 2, MidpointRounding.AwayFromZero)
        Dim sumakdp As Decimal = dendok.Rozdiel

        Dim sumaMD As Decimal = zozDennik.Sum(Function(x) x.MaDat)
        Dim sumaDAL As Decimal = zozDennik.Sum(Function(x) x.Dal)

        Dim rozdielmd As Decimal = sumvhildaMDnaokr - sumaMD
        Dim rozdieldal As Decimal = sumvhildaMDnaokr - sumaDAL
        Dim kam As eMdDl = eMdDl.MD
        ' The two sums only choose the side. The amount always comes from dendok.Rozdiel. An MD
        ' mismatch negates it, a Dal mismatch uses it as is, and with no mismatch MD is used
        ' unchanged. For example, 15.01 against a MaDat total of 15.00 picks MD.
        If rozdielmd <> 0 Then
            kam = eMdDl.MD
            sumakdp *= -1
        ElseIf rozdieldal <> 0 Then
            kam = eMdDl.DL
        End If
        VyrovnajRozdielNaPolozkach(dendok.Polozky, sumakdp, kam, Me.Modul)
    End Sub

    Private Shared Function DajPoznamkaKorekcia(polkorekcia As tDennikBase) As String
        ' The property's maximum size comes from AplikaciaData, so the " (korekcia)" suffix never
        ' makes the note longer than that size. The cast requires the row to be an XpoEcoSun.
        Dim pozndlzka As Integer = CType(polkorekcia, XpoEcoSun).Uow.AplikaciaData.GetMaxPropertySize(polkorekcia, NameOf(polkorekcia.Poznamka), False)

        Return Left(polkorekcia.Poznamka & " (korekcia)", pozndlzka)
    End Function

    Private Sub VytvorRozdielovuPolozku(dendok As tDennikDoklad, strana As eMdDl, RozdielUcet As tUcetAnalytika)
        Dim dp As New tDennik(uow)
        ' The new row is numbered one past the current count. For example, 4 rows make it row 5.
        dp.Polozka = dendok.Polozky.Count + 1
        Dim znamienko As Integer = 1
        'obratene pre FD - dobropisy
        If Modul = eDennikModul.FD Or Modul = eDennikModul.PDFD Then
            znamienko = -1
        End If

        If strana = eMdDl.MD Then
            dp.MaDat = dendok.Rozdiel * znamienko
        Else
            dp.Dal = dendok.Rozdiel * znamienko
        End If

        dp.Poznamka = "Vyrovnanie zaokrúhľovacieho rozdielu"
        If gdo.ZaokRozdiely = eGenerZaokRozdiely.Automaticky Then
            ' In Automaticky mode the account is copied from the last existing row, so dendok must
            ' already contain at least one row.
            dp.Ucet = CType(dendok.Polozky(dendok.Polozky.Count - 1), tDennik).Ucet
        Else
            dp.Ucet = uow.GetObjectByOid(Of tUcetAnalytika)(RozdielUcet)
        End If

        dendok.Polozky.Add(dp)
        dp.NacitajZPrvejPolozky()

        ' The row is also registered in the batch, and Prepocet runs only after the row is in the
        ' collection.
        gdo.Davka.Add(dp)
        dendok.Prepocet()

    End Sub

    Public Shared Sub VytvorRozdielovuPolozku(polozky As XPCollectionSun(Of tKontacia), rozdiel As Decimal, strana As eMdDl, Modul As eDennikModul, RozdielUcet As tUcetAnalytika, Optional ByVal PouzitLast As Boolean = False)
        ' An empty collection is a no-op. The check also guards polozky(0), which supplies the
        ' unit of work for the new row.
        If polozky.Count = 0 Then Exit Sub
        Dim znamienko As Integer = 1
        'obratene pre FD - dobropisy
        If Modul = eDennikModul.FD Or Modul = eDennikModul.PDFD Then
            znamienko = -1
        End If

        Dim uow As UnitOfWorkEcoSun = CType(polozky(0), XpoEcoSun).Uow
        Dim dp As New tKontacia(uow)
        dp.Polozka = polozky.Count + 1


        If strana = eMdDl.MD Then
            dp.MaDat = rozdiel * znamienko
        Else
            dp.Dal = rozdiel * znamienko
        End If


        dp.Poznamka = "Vyrovnanie zaokrúhľovacieho rozdielu"
        ' The new row takes the latest date found among the existing contiations.
        dp.Datum = polozky.Select(Function(p) p.Datum).Max
        ' Account and HS are copied from the first Polozka-type contiation, if there is one.
        Dim posledpolozka As tKontacia = polozky.Where(Function(p) p.TypKontacie = eTypKontacie.Polozka).FirstOrDefault
        If posledpolozka IsNot Nothing Then
            dp.Ucet = posledpolozka.Ucet
            dp.HS = posledpolozka.HS
        End If
        ' With PouzitLast the values from the last contiation overwrite that choice, even when
        ' they are Nothing.
        If PouzitLast Then
            dp.Ucet = polozky.Last?.Ucet
            dp.HS = polozky.Last?.HS
        End If
        dp.TypKontacie = eTypKontacie.Polozka
        polozky.Add(dp)
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            DokladFS = Nothing
            VsetkyDoklady?.Clear()
            VsetkyDoklady = Nothing
            ' The null-conditional calls matter because these collections exist only in aggregated
            ' mode.
            Me.kontaciaHromadna?.Dispose()
            Me.ZoznamDokladov?.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class


#End Region
