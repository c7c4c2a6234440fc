' Computes a DPH report (tDphVykaz) from the tDph items of the accounting data. Vypocet first
' brings items from other accounting years into the report's own unit of work, then rebuilds the
' report rows from its definition and fills them. Rows are filled in two passes: sums of matching
' items first, then rows computed from other rows or from the previous report. The totals are
' committed before DphZaradenieKV is run. Every step shares `uow` and `Vykaz`, collects messages
' in `sb` and reports progress through the Priebeh event.
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class DphZaradenie
    ''' <summary>
    ''' Unit of work of the report itself, taken from lVykaz.Uow; every current-year change made
    ''' here is committed through it, together with the report.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private oAplikaciaData As AplikaciaDataEcosun

    ''' <summary>
    ''' Report being computed; rows, details, totals and flags are all written onto this object.
    ''' </summary>
    Private Vykaz As tDphVykaz
    '--
    Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
    ''' <summary>
    ''' Collects messages about an invalid date range and about items moved from one detail to
    ''' another, for the caller to read after Vypocet.
    ''' </summary>
    Public sb As StringBuilder
    '--
    '--
    Public Sub New(ByVal lAplikaciaData As AplikaciaData, ByVal lVykaz As tDphVykaz)
        ' The argument is declared as AplikaciaData but stored in an AplikaciaDataEcosun field, so
        ' the conversion happens at run time and the object passed in must actually be of that
        ' type.
        oAplikaciaData = lAplikaciaData
        Vykaz = lVykaz
        uow = lVykaz.Uow
        sb = New StringBuilder
    End Sub

#Region "Vypocet"

    ''' <summary>
    ''' The order is required: the transfer must commit the items of other years before the rows are
    ''' built, and the rows must be filled and committed before DphZaradenieKV processes the report.
    ''' </summary>
    Public Sub Vypocet()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' A calendar year uses the plain previous-year transfer; otherwise the range-based
        ' transfer validates the report dates and, on failure, stops the whole calculation with
        ' the reason left in sb.
        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
            PrenesDPHzMinulehoRoka()
        ElseIf PrenesDPHZInychRokov() = False Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        VynulujVykazNaDphPolozkach()

        'Vytvorenie riadkov vykazu
        VytvorRiadkyVykazu()

        'Priradenie poloziek DPH k riadkom vykazu
        NaplnRiadkyVykazu()

        ' Runs only after NaplnRiadkyVykazu has committed the rows and totals.
        Dim oDphZaradenieKV = New DphZaradenieKV(oAplikaciaData, Vykaz)
        oDphZaradenieKV.SpracovanieKV()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
    Private Sub VynulujVykazNaDphPolozkach()
        Vykaz.VynulujVykazNaDphPolozkach()
    End Sub
    ''' <summary>
    ''' Copies the previous year's items whose DatumVykaz falls in the current year into this year,
    ''' marks the copies as Minuly, and deletes Minuly items that no longer exist in the previous
    ''' year.
    ''' </summary>
    Private Sub PrenesDPHzMinulehoRoka()
        Dim min = oAplikaciaData.UctovnyRok(uow).Predosly
        ' In the first accounting year there is nothing to transfer.
        If min Is Nothing Then Exit Sub

        ' The previous year is opened through its own application data and its own unit of work,
        ' so the two years are committed separately.
        Dim oAppDataPredchRok = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(oAplikaciaData, min.Nazov, oAplikaciaData.ROT.Aplikacia)

        Dim UowPredchRok = New UnitOfWorkEcoSun(oAppDataPredchRok)

        Dim criteria As CriteriaOperator = CriteriaOperator.Parse("GetYear(DatumVykaz) = ?", CInt(oAplikaciaData.Rok))
        Dim PolozkyDPHPredchRok As XPCollectionSun(Of tDph) = New XPCollectionSun(Of tDph)(UowPredchRok, criteria)

        Dim PolozkaDPH As tDph
        For Each oPredchRokPolozkaDPH As tDph In PolozkyDPHPredchRok
            ' An item that already exists here and belongs to a closed report is left untouched,
            ' so a closed report never changes.
            PolozkaDPH = uow.GetObjectByKey(Of tDph)(oPredchRokPolozkaDPH.Oid)
            If PolozkaDPH IsNot Nothing Then
                If PolozkaDPH.Vykaz?.Uzavrety Then
                    Continue For
                End If
            End If
            '--
            Dim neskloneq As Boolean = False
            Dim changedpropertiesq As New List(Of String)
            ' CloneRocna copies the previous-year object into uow and returns the copy, which then
            ' carries the transfer flags.
            PolozkaDPH = ClonerHelper.CloneRocna(neskloneq, changedpropertiesq, UowPredchRok, oPredchRokPolozkaDPH, uow, "")
            PolozkaDPH.PrenosDphRok = eDphRok.Minuly
            PolozkaDPH.PravePrenesenaZMinulehoRoka = True

            'Zmenim PrenosDphRok na eDphRok.Nasledujuci aby sa polozka nepocitala do povinnosti minuleho roka
            oPredchRokPolozkaDPH.PrenosDphRok = eDphRok.Nasledujuci

            'Potvrdime zmeny v predchadzajucom roku
            UowPredchRok.IgnorovatZamknuteObdobie = True
            ' Both years are committed for each item, so if an item fails, the items handled
            ' before it stay committed.
            UowPredchRok.CommitChanges()
            'Potvrdime zmeny v aktualnom roku
            uow.CommitChanges()
        Next

        ' Second pass over every Minuly item of the current year, to find copies whose source has
        ' disappeared.
        Dim PolozkyDPH As XPCollectionSun(Of tDph) = New XPCollectionSun(Of tDph)(uow, CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDph.PrenosDphRok)), eDphRok.Minuly))
        For Each oPolozkaDPH As tDph In PolozkyDPH
            ' PolozkyDPHPredchRok still holds the items skipped as closed, so their copies keep
            ' the flag True and are not deleted.
            Dim oPredchRokPolozkaDPH = PolozkyDPHPredchRok.NajdiObjekt(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDph.Oid)), oPolozkaDPH.Oid))
            If oPredchRokPolozkaDPH IsNot Nothing Then
                'v predchadzajucom roku existuje
                oPolozkaDPH.PravePrenesenaZMinulehoRoka = True
            Else
                'v predchadzajucom roku neexistuje
                oPolozkaDPH.PravePrenesenaZMinulehoRoka = False
            End If
        Next
        ' The filter leaves only the copies with no source in the collection, and Delete then
        ' removes just those.
        PolozkyDPH.Filter = CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDph.PravePrenesenaZMinulehoRoka)), False)
        'polozky ktore nie su prenesene z minuleho roka zmazem
        uow.Delete(PolozkyDPH)
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Range-based transfer for a non-calendar year: returns False, with a message in sb, when the
    ''' dates are invalid or the report is in the wrong year, and True after a completed transfer.
    ''' </summary>
    Private Function PrenesDPHZInychRokov() As Boolean
        ' Comparing a Date with Nothing compares it with Date.MinValue, so an unset start or end
        ' date fails the check, as does an end before the start.
        If Vykaz.DatumOd <> Nothing AndAlso Vykaz.DatumDo <> Nothing AndAlso Vykaz.DatumDo >= Vykaz.DatumOd Then
            'ok
        Else
            sb.AppendLine("Výkaz DPH nemá platný dátumový rozsah.")
            Return False
        End If

        ' The report must be stored in the year that contains its end date; a report whose end
        ' date has no year also fails.
        Dim appRokKoniec = oAplikaciaData.ROTDict.RokPreDatum(Vykaz.DatumDo)
        If appRokKoniec Is Nothing OrElse appRokKoniec.Rok <> oAplikaciaData.ROT.AppRok.Rok Then
            sb.AppendLine($"Výkaz DPH za {Vykaz.DatumOd:d} - {Vykaz.DatumDo:d} musí byť uložený v účtovnom roku, ktorý obsahuje jeho koncový dátum.")
            Return False
        End If

        ' Every year that overlaps the report range, plus the year before the current one, is a
        ' source; the current year itself is skipped in the loop.
        Dim zoznamRokovNaPrenos = New List(Of AppRok)(oAplikaciaData.ROTDict.RokyPretinajuceRozsah(Vykaz.DatumOd, Vykaz.DatumDo))

        'Pridam aj predosly rok
        Dim rokMinuly As AppRok = oAplikaciaData.ROTDict.PredoslyRok(oAplikaciaData.ROT.AppRok)
        If rokMinuly IsNot Nothing AndAlso zoznamRokovNaPrenos.Contains(rokMinuly) = False Then zoznamRokovNaPrenos.Add(rokMinuly)

        Dim zoznamPrenesenych As New HashSet(Of Guid)
        For Each rokNaPrenos As AppRok In zoznamRokovNaPrenos
            If rokNaPrenos.Rok = oAplikaciaData.ROT.AppRok.Rok Then
                Continue For
            End If
            ' Each source year gets its own unit of work, which is disposed after that year's
            ' changes are committed.
            Using uowTamojsi = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(oAplikaciaData, rokNaPrenos.Rok, oAplikaciaData.ROT.Aplikacia, "1")
                Dim PolozkyDPH As New XPCollectionSun(Of tDph)(uowTamojsi, DajCriteriaPrenosDPH(Vykaz.DatumOd, Vykaz.DatumDo))
                For Each polozkaDPH As tDph In PolozkyDPH
                    ' The Oid is recorded before the closed check, so an item skipped as closed
                    ' still counts as present in its source for the cleanup below.
                    zoznamPrenesenych.Add(polozkaDPH.Oid)

                    Dim PolozkaDphUnitOfWork = uow.GetObjectByKey(Of tDph)(polozkaDPH.Oid)

                    If PolozkaDphUnitOfWork IsNot Nothing AndAlso JeVUzavretomVykaze(PolozkaDphUnitOfWork) Then
                        Continue For
                    End If
                    '--
                    Dim neskloneq As Boolean = False
                    Dim changedpropertiesq As New List(Of String)
                    ' The source item is cloned into uow; its counterpart in the source year is
                    ' set to Nasledujuci so that year no longer counts it.
                    PolozkaDphUnitOfWork = ClonerHelper.CloneRocna(neskloneq, changedpropertiesq, uowTamojsi, polozkaDPH, uow, "")
                    PolozkaDphUnitOfWork.PrenosDphRok = eDphRok.Minuly
                    PolozkaDphUnitOfWork.PravePrenesenaZMinulehoRoka = True
                    'Zmenim PrenosDphRok na eDphRok.Nasledujuci aby sa polozka nepocitala do povinnosti minuleho roka
                    polozkaDPH.PrenosDphRok = eDphRok.Nasledujuci
                Next
                ' Source years may be locked periods, so the lock is ignored for this commit.
                uowTamojsi.IgnorovatZamknuteObdobie = True
                uowTamojsi.CommitChanges()
            End Using
        Next
        uow.CommitChanges()
        ' Cleanup scope: current-year Minuly items whose DatumVykaz or DatumKV lies in the report
        ' range.
        Dim criteriaPrenesene As CriteriaOperator = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDph.PrenosDphRok)), eDphRok.Minuly),
                                                                         DajCriteriaPrenosDPH(Vykaz.DatumOd, Vykaz.DatumDo))
        Dim PolozkyDPHNaPrenos As New XPCollectionSun(Of tDph)(uow, criteriaPrenesene)
        Dim polozkyNaZmazanie = New List(Of tDph)
        For Each rec As tDph In PolozkyDPHNaPrenos
            ' For example, a copy made on an earlier run whose source item has since been deleted
            ' is not in zoznamPrenesenych, so its flag becomes False and it is deleted, unless it
            ' sits in a closed report or a closed KV report.
            rec.PravePrenesenaZMinulehoRoka = zoznamPrenesenych.Contains(rec.Oid)
            If rec.PravePrenesenaZMinulehoRoka = False AndAlso Not JeVUzavretomVykaze(rec) Then
                polozkyNaZmazanie.Add(rec)
            End If
        Next rec
        uow.Delete(polozkyNaZmazanie)
        uow.CommitChanges()
        Return True
    End Function

    ''' <summary>
    ''' Matches items whose DatumVykaz or DatumKV lies in the range. The upper bound is the day
    ''' after datumDo's date and is exclusive, so a datumDo with a time of day still covers that
    ''' whole last day.
    ''' </summary>
    Private Shared Function DajCriteriaPrenosDPH(datumOd As Date, datumDo As Date) As CriteriaOperator
        Dim datDo As Date = datumDo.Date.AddDays(1)
        Dim criteriaVykazDPH As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDph.DatumVykaz)} >= ? And {NameOf(tDph.DatumVykaz)} < ?", datumOd.Date, datDo)
        Dim criteriaVydanieKV As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tDph.DatumKV)} >= ? And {NameOf(tDph.DatumKV)} < ?", datumOd.Date, datDo)
        Dim criteriaPrenesene As CriteriaOperator = CriteriaOperator.Or(criteriaVykazDPH, criteriaVydanieKV)
        Return criteriaPrenesene
    End Function

    ''' <summary>
    ''' True when the item's own report is closed, or when the report of its KV detail row is
    ''' closed; any missing link in that chain gives False.
    ''' </summary>
    Private Shared Function JeVUzavretomVykaze(polozka As tDph) As Boolean
        If polozka.Vykaz IsNot Nothing AndAlso polozka.Vykaz.Uzavrety Then Return True

        Dim detailKV = polozka.KontrolnyVykazDetail
        Return detailKV IsNot Nothing AndAlso detailKV.Riadok IsNot Nothing AndAlso detailKV.Riadok.Vykaz IsNot Nothing AndAlso detailKV.Riadok.Vykaz.Uzavrety
    End Function

#End Region

#Region "Priradenie dph k riadkom vykazu"

    ''' <summary>
    ''' Fills the rows in two passes. The first pass sums item amounts into details that have no
    ''' Riadok reference. The second pass computes the referencing details from other rows or from
    ''' the previous report. It then sets the report totals and the supplementary-report difference
    ''' rows, and commits.
    ''' </summary>
    Private Sub NaplnRiadkyVykazu()
        Dim tji As tDphVykazDetail

        Dim cnt As Integer = Vykaz.Riadky.Count
        RaiseEvent Priebeh("Nápočet výkazu DPH", String.Empty, cnt.ToString, -10, False, False)
        Dim p As Integer = 0
        For Each riadok As tDphVykazRiadok In Vykaz.Riadky
            '--v pripade ze sa pocita vykaz druhy krat kolekcia Detaily uz nebude prazdna
            riadok.Suma = 0
            ' Existing details are recycled rather than deleted, so a repeated calculation reuses
            ' them and the Add below does not duplicate them.
            riadok.Detaily.Recykluj(Nothing)
            '--
            For Each detail As tDphDefiniciaVykazDetail In riadok.Definicia.DphDetaily
                ' Details that point to another row are left for the second pass.
                If Not detail.Riadok.IsEmpty Then Continue For
                '--
                Dim criteria As CriteriaOperator
                criteria = DajCriteriaVykazDPH(Vykaz, detail)
                '--
                Dim polozkyDPH As New XPCollection(Of tDph)(uow, criteria)
                Dim basis = 0D
                Dim tax = 0D

                tji = riadok.Detaily.DajRecyklovanyAleboNovy(Nothing)
                tji.Definicia = detail
                riadok.Detaily.Add(tji)
                For Each polozkaDPH As tDph In polozkyDPH
                    ' Only items from a document type marked as reportable, from cash, journal or
                    ' money-journal documents, or transferred from the previous year are counted.
                    If Not (If(polozkaDPH.DokladFS?.Typ.DphVykazovat, False) OrElse
                            polozkaDPH.PokladnaDoklad IsNot Nothing OrElse
                            polozkaDPH.DennikDoklad IsNot Nothing OrElse
                            polozkaDPH.PenaznyDennikDoklad IsNot Nothing OrElse
                            polozkaDPH.PrenosDphRok = eDphRok.Minuly) Then
                        Continue For 'polozky za ktore sa nevykazuje DPH
                    End If
                    '--
                    Dim preskocit As Boolean = False
                    ' For these definition codes, a reduced-rate detail of the first level does
                    ' not sum second-level items, and the reverse. Such an item is still assigned
                    ' to the detail below, only its amounts are left out.
                    If Vykaz.Definicia.Kod = "2025/07 v2" OrElse Vykaz.Definicia.Kod = "2025/07 v3" OrElse Vykaz.Definicia.Kod = "2025/07 v4" Then
                        If tji?.Definicia IsNot Nothing AndAlso polozkaDPH?.DphSadzba IsNot Nothing Then
                            Dim DphTyp As eDphTyp = tji.Definicia.TypDph
                            Dim UrovenDph As eDphUroven = tji.Definicia.UrovenDph
                            Dim PolozkaDphUroven As eDphUroven = polozkaDPH.DphSadzba.Uroven

                            If (DphTyp = eDphTyp.Znížená) Then
                                If ((UrovenDph = eDphUroven.Prvá AndAlso PolozkaDphUroven = eDphUroven.Druhá) Or (UrovenDph = eDphUroven.Druhá AndAlso PolozkaDphUroven = eDphUroven.Prvá)) Then
                                    preskocit = True
                                End If
                            End If
                        End If
                    End If

                    If preskocit = False Then
                        basis = basis + polozkaDPH.ZakladVykaz
                        tax = tax + polozkaDPH.DphVykaz
                    End If

                    ' An item holds one detail for its DPH amount and one for its base;
                    ' overwriting an earlier assignment is logged to sb.
                    If tji.Definicia.DphCast = eDphCast.DPH Then
                        If polozkaDPH.VykazDetailDPH IsNot Nothing Then
                            sb.AppendLine(String.Format("DPH z položky {0} priradená do {1} bola preradená do {2}", $"{polozkaDPH.Oid}", $"{polozkaDPH.VykazDetailDPH.LogString}", $"{tji.LogString}"))
                        End If
                        polozkaDPH.VykazDetailDPH = tji
                    Else
                        If polozkaDPH.VykazDetailZaklad IsNot Nothing Then
                            sb.AppendLine(String.Format("Základ z položky {0} priradený do {1} bol preradený do {2}", $"{polozkaDPH.Oid}", $"{polozkaDPH.VykazDetailZaklad.LogString}", $"{tji.LogString}"))
                        End If
                        polozkaDPH.VykazDetailZaklad = tji
                    End If
                    ' The item is stamped with this report and a snapshot of document kind,
                    ' tax-person status and IC DPH at the time of calculation.
                    polozkaDPH.Vykaz = Vykaz
                    '
                    polozkaDPH.DruhDokladu = polozkaDPH.DruhDokladuAkt
                    '
                    If polozkaDPH.Organizacia IsNot Nothing Then polozkaDPH.NezdanitelnaOsoba = polozkaDPH.Organizacia.PravnySubjekt = EnumPravnySubjekt.NezdanOsoba_Obcan
                    If polozkaDPH.DokladFS IsNot Nothing Then
                        polozkaDPH.ICDPH = polozkaDPH.DokladFS.ICDPH
                    Else
                        polozkaDPH.ICDPH = polozkaDPH.Organizacia?.ICDPH
                    End If
                Next
                ' The integer value of Funkcia multiplies the total; for example, with a value of
                ' 1 a tax of 100 gives 100.
                If tji.Definicia.DphCast = eDphCast.DPH Then
                    '--
                    tji.Suma = tax * CInt(tji.Definicia.Funkcia)
                ElseIf tji.Definicia.DphCast = eDphCast.Základ Then
                    '--
                    tji.Suma = basis * CInt(tji.Definicia.Funkcia)
                End If

                riadok.Suma += tji.Suma
            Next detail

            p += 1
            RaiseEvent Priebeh($"Načítanie dokladov {p}/{cnt}", String.Empty, String.Empty, p, True, False)
        Next

        ' Lookup list over the same row objects, so sums updated in the second pass become visible
        ' to the rows read after them.
        Dim oVykazyRiadkyXPC = New XPCollection(Of tDphVykazRiadok)(Vykaz.Riadky)
        '--
        RaiseEvent Priebeh("Nápočet výkazu DPH", String.Empty, cnt.ToString, -1, False, False)
        p = 0
        ' Starts as True and is cleared as soon as any row ends positive after the sign rule.
        Vykaz.NevzniklaPovinnost = True
        ' Rows are processed in ascending row number, so a row that refers to a lower number reads
        ' its final sum, while a higher number is read before its own second-pass details are
        ' added.
        Vykaz.Riadky.Sorting = New SortingCollection(New SortProperty("Definicia.Riadok", DB.SortingDirection.Ascending))
        For Each oVykazRiadok As tDphVykazRiadok In Vykaz.Riadky
            For Each detail As tDphDefiniciaVykazDetail In oVykazRiadok.Definicia.DphDetaily
                If detail.Riadok.IsEmpty = False Then
                    tji = oVykazRiadok.Detaily.DajRecyklovanyAleboNovy(Nothing)
                    oVykazRiadok.Detaily.Add(tji)
                    tji.Definicia = detail

                    Dim suma As Decimal
                    If tji.Definicia.NacitatZPredchVykazu = True Then
                        suma = DajSumuZPredchVykazu(tji, oVykazyRiadkyXPC)
                    Else
                        ' Sums every row with the referenced row number; a number with no row
                        ' gives 0.
                        suma = (From oVykazRiadokPom In oVykazyRiadkyXPC Where oVykazRiadokPom.Definicia.Riadok = tji.Definicia.Riadok).Sum(Function(x As tDphVykazRiadok) x.Suma)
                    End If
                    tji.Suma = suma * CInt(tji.Definicia.Funkcia)

                    ' When NeuplatnitNO is set, the ONOPO row takes none of its computed details
                    ' into its own sum, though each detail keeps its value.
                    oVykazRiadok.Suma += If(oVykazRiadok.Definicia.Riadok = Vykaz.Definicia.RiadokONOPO AndAlso Vykaz.NeuplatnitNO, 0, tji.Suma)
                End If
            Next

            ' The sign rule keeps only the allowed sign: under AkJeZáporné a sum of 50 becomes 0
            ' and -50 stays; AkJeKladné does the opposite.
            Select Case oVykazRiadok.Definicia.Uplatnit
                Case eUplatnitPodlaZnamienka.AkJeZáporné
                    If oVykazRiadok.Suma > 0 Then
                        oVykazRiadok.Suma = 0
                    End If
                Case eUplatnitPodlaZnamienka.AkJeKladné
                    If oVykazRiadok.Suma < 0 Then
                        oVykazRiadok.Suma = 0
                    End If
            End Select
            '--
            If oVykazRiadok.Suma > 0 Then
                Vykaz.NevzniklaPovinnost = False
            End If
            p += 1
            RaiseEvent Priebeh($"Spracovanie súčtov {p}/{cnt}", String.Empty, String.Empty, p, True, False)
        Next
        '--
        Dim riadokDP = oVykazyRiadkyXPC.FirstOrDefault(Function(x) x.Definicia.Riadok = Vykaz.Definicia.RiadokDP)
        ' A total whose row is missing from the definition is 0.
        Vykaz.DanovaPovinnost = If(riadokDP Is Nothing, 0, riadokDP.Suma)
        '
        Dim riadokNO = oVykazyRiadkyXPC.FirstOrDefault(Function(x) x.Definicia.Riadok = Vykaz.Definicia.RiadokNO)
        Vykaz.NadmernyOdpocet = If(riadokNO Is Nothing, 0, riadokNO.Suma)
        '
        Dim riadokONOPO = oVykazyRiadkyXPC.FirstOrDefault(Function(x) x.Definicia.Riadok = Vykaz.Definicia.RiadokONOPO)
        Vykaz.OdpocNOzPredchObdobia = If(riadokONOPO Is Nothing, 0, riadokONOPO.Suma)
        '
        Dim r88, r166 As tDphVykazRiadok

        ' For a supplementary report, the difference row is computed against the source report;
        ' the conditions are checked in order and a later match overwrites an earlier one. If none
        ' match, the row keeps its computed sum, which is then copied into the next row.
        If Vykaz.StavDP = eDphVykazStav.Dodatočné Then
            If Vykaz.Definicia.TypVykazu = eTypDphVykaz.DPHVyk2012 Then
                '--
                r88 = oVykazyRiadkyXPC.FirstOrDefault(Function(x) x.Definicia.Riadok = "037")
                '
                If Vykaz.DanovaPovinnost > 0 And Vykaz.ZdrojDodatocnehoDP.DanovaPovinnost > 0 Then
                    '--
                    r88.Suma = Vykaz.DanovaPovinnost - Vykaz.ZdrojDodatocnehoDP.DanovaPovinnost
                End If

                ' For example, a source NO of 100 and a new NO of 70 give 100 - 70 = 30; a new NO
                ' of 80 against a source DP of 50 would instead give -(80 + 50) = -130.
                If Vykaz.NadmernyOdpocet > 0 And Vykaz.ZdrojDodatocnehoDP.NadmernyOdpocet > 0 Then
                    '--
                    r88.Suma = Vykaz.ZdrojDodatocnehoDP.NadmernyOdpocet - Vykaz.NadmernyOdpocet
                End If


                If Vykaz.DanovaPovinnost > 0 And Vykaz.ZdrojDodatocnehoDP.NadmernyOdpocet > 0 Then
                    '--
                    r88.Suma = Vykaz.DanovaPovinnost + Vykaz.ZdrojDodatocnehoDP.NadmernyOdpocet
                End If

                If Vykaz.NadmernyOdpocet > 0 And Vykaz.ZdrojDodatocnehoDP.DanovaPovinnost > 0 Then
                    '--
                    r88.Suma = (Vykaz.NadmernyOdpocet + Vykaz.ZdrojDodatocnehoDP.DanovaPovinnost) * -1
                End If

                '--
                r166 = oVykazyRiadkyXPC.FirstOrDefault(Function(x) x.Definicia.Riadok = "038")
                '
                r166.Suma = r88.Suma
            ElseIf Vykaz.Definicia.TypVykazu = eTypDphVykaz.DPHVyk2021 Or Vykaz.Definicia.TypVykazu = eTypDphVykaz.DPHVyk2025 Then
                '
                Dim r86, r87 As tDphVykazRiadok
                '--
                r86 = oVykazyRiadkyXPC.FirstOrDefault(Function(x) x.Definicia.Riadok = "036")
                '
                If Vykaz.DanovaPovinnost > 0 And Vykaz.ZdrojDodatocnehoDP.DanovaPovinnost > 0 Then
                    '--
                    r86.Suma = Vykaz.DanovaPovinnost - Vykaz.ZdrojDodatocnehoDP.DanovaPovinnost
                End If

                ' Same rules as for the 2012 form, written to rows 036 and 037 instead of 037 and
                ' 038.
                If Vykaz.NadmernyOdpocet > 0 And Vykaz.ZdrojDodatocnehoDP.NadmernyOdpocet > 0 Then
                    '--
                    r86.Suma = Vykaz.ZdrojDodatocnehoDP.NadmernyOdpocet - Vykaz.NadmernyOdpocet
                End If


                If Vykaz.DanovaPovinnost > 0 And Vykaz.ZdrojDodatocnehoDP.NadmernyOdpocet > 0 Then
                    '--
                    r86.Suma = Vykaz.DanovaPovinnost + Vykaz.ZdrojDodatocnehoDP.NadmernyOdpocet
                End If

                If Vykaz.NadmernyOdpocet > 0 And Vykaz.ZdrojDodatocnehoDP.DanovaPovinnost > 0 Then
                    '--
                    r86.Suma = (Vykaz.NadmernyOdpocet + Vykaz.ZdrojDodatocnehoDP.DanovaPovinnost) * -1
                End If
                '--
                r87 = oVykazyRiadkyXPC.FirstOrDefault(Function(x) x.Definicia.Riadok = "037")
                '
                r87.Suma = r86.Suma
            End If
        End If
        '

        RaiseEvent Priebeh("Nápočet výkazu DPH", "Zápis do databázy", "1", -10, False, False)
        ' The computed data is committed first; the cleared PotrebnyPrepocet flag is committed on
        ' its own afterwards.
        uow.CommitChanges()
        '-------------
        Vykaz.PotrebnyPrepocet = False
        uow.CommitChanges()
        '------
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    End Sub

    ''' <summary>
    ''' Returns the previous report's sum for the detail's row number, capped by the current sum of
    ''' the MaxDoRiadku row; with no previous report it starts from 0.
    ''' </summary>
    Private Function DajSumuZPredchVykazu(detail As tDphVykazDetail, riadky As XPCollection(Of tDphVykazRiadok)) As Decimal
        Dim result As Decimal = 0
        Dim oPredchVykaz = detail.Riadok.Vykaz?.PredchVykaz
        If oPredchVykaz IsNot Nothing Then
            '--
            Dim uowTamojsi = If(uow Is oPredchVykaz.Uow, uow, oPredchVykaz.Uow)
            Dim riadkyPredch = New XPQuery(Of tDphVykazRiadok)(uowTamojsi)
            ' When the previous report lives in another unit of work, the NO carried over is read
            ' from that report's own NO row number, since its definition may number rows
            ' differently.
            If detail.Definicia.Riadok = detail.Riadok.Vykaz.Definicia.RiadokNO AndAlso oPredchVykaz.Uow IsNot uow Then
                'pri odpocte sa vychadza z vykazu vykazaneho
                result = (From detPredch In riadkyPredch Where detPredch.Vykaz.Oid = oPredchVykaz.Oid And detPredch.Definicia.Riadok = oPredchVykaz.Definicia.RiadokNO).Sum(Function(x As tDphVykazRiadok) x.Suma)
            Else
                'u ostatnych sa vychadza zo zadaneho vykazu
                result = (From detPredch In riadkyPredch Where detPredch.Vykaz.Oid = oPredchVykaz.Oid And detPredch.Definicia.Riadok = detail.Definicia.Riadok).Sum(Function(x As tDphVykazRiadok) x.Suma)
            End If
        End If
        '--
        If detail.Definicia.MaxDoRiadku.IsEmpty = False Then
            Dim maxSumaRiadku = riadky.Where(Function(x) x.Definicia.Riadok = detail.Definicia.MaxDoRiadku).Sum(Function(x1) x1.Suma)
            If maxSumaRiadku < result Then
                result = maxSumaRiadku
            End If
        End If
        '--
        Return result
    End Function
    ''' <summary>
    ''' Rebuilds the rows as one row per definition row, recycling the existing row objects so a
    ''' repeated calculation does not pile up rows.
    ''' </summary>
    Private Sub VytvorRiadkyVykazu()
        Dim riadokNovy As tDphVykazRiadok

        Vykaz.Riadky.Recykluj(Nothing)

        For Each oRiadokDefinicia As tDphDefiniciaVykazRiadok In Vykaz.Definicia.DphRiadky
            riadokNovy = Vykaz.Riadky.DajRecyklovanyAleboNovy(Nothing)
            riadokNovy.Definicia = oRiadokDefinicia
            Vykaz.Riadky.Add(riadokNovy)
        Next
    End Sub


    ''' <summary>
    ''' Criteria for the items of one detail: DatumVykaz within the report range, with the day after
    ''' DatumDo as an exclusive upper bound, plus the detail's Dobropis, rate type and plnenie.
    ''' Unlike DajCriteriaPrenosDPH, it does not look at DatumKV.
    ''' </summary>
    Public Shared Function DajCriteriaVykazDPH(Vykaz As tDphVykaz, DetailDef As tDphDefiniciaVykazDetail) As CriteriaOperator
        Dim crit2, critKrit, CritTyp, CritPlnenie, critUroven As CriteriaOperator
        crit2 = CriteriaOperator.Parse(String.Format("{0} >= ? And {0} < ?", NameOf(tDph.DatumVykaz)), Vykaz.DatumOd, Vykaz.DatumDo.AddDays(1))
        critKrit = CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDph.Dobropis)), DetailDef.Dobropis)
        CritTyp = CriteriaOperator.Parse(String.Format("{0}=?", tDph.Fields.DphSadzba.TypDph.PropertyName), DetailDef.TypDph)
        CritPlnenie = CriteriaOperator.Parse(String.Format("{0}=?", tDph.Fields.DphPlnenie.PropertyName), DetailDef.DphPlnenie)
        '
        Dim crit = CriteriaOperator.And(crit2, critKrit, CritTyp, CritPlnenie)

        ' Definitions whose code contains "2025/07" also match the rate level, so items at the
        ' first and second reduced levels go to separate details.
        If DetailDef.DphVykazDefiniciaRiadok.DphVykazDefinicia.Kod.Contains("2025/07") Then
            critUroven = CriteriaOperator.Parse(String.Format("{0}=?", tDph.Fields.DphSadzba.Uroven.PropertyName), DetailDef.UrovenDph)

            crit = CriteriaOperator.And(crit2, critKrit, CritTyp, critUroven, CritPlnenie)
        End If
        Return crit
    End Function

#End Region

End Class
