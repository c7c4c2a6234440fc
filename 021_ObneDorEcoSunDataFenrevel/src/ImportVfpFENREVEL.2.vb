' Loads records from Visual FoxPro DBF tables into persistent types and checks the imported
' balances against the VFP source. Most import routines write a log header, may build a VFP filter
' expression (often limited to the year in FenrevelParametre.RokAppData), and pass folder, file,
' target type and filter to ImportDbf. Some routines skip the import when the DBF file is absent.
' The single-record lookups reuse a unit of work and helper from the caller and read their result
' back from the helper. KontrolaNorritec queries VFP invoices and payments through OLE DB,
' compares them with tSaldo/tSaldoPol totals, logs discrepancies and sets BolaChybaNejaka.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Helpers
Imports CsvHelper
Imports CsvHelper.Configuration
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Mask
Imports System.Data.SqlClient
Imports DevExpress.Utils.About
Imports ObneDor.EcoSun.Data.Enums
Imports System.Text.RegularExpressions
Imports DevExpress.DataProcessing
Imports System.Net.Http
Imports System.Text.Json

Partial Public Class ImportVfpFENREVEL
	Inherits ImportVfpEcosun

    ''' <summary>
    ''' Imports the whole c_sklepo.dbf with an empty filter and passes the caller's helper through
    ''' to ImportDbf.
    ''' </summary>
    Private Sub DbfImportFenrevelC_sklepo(ByVal ImportHelper As DbfImportHelper)
        Dim _filter As String = String.Empty
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import skladová pozícia: " & FenrevelCestaCisel & "\c_sklepo.dbf")
        ImportDbf(FenrevelCestaCisel, "c_sklepo.dbf", GetType(tSkladovaPozicia), _filter, ImportHelper)
    End Sub

    Private Sub DbfImportKomponentar()
        ' The VFP filter keeps only rows where both z_cmat1 and sklad1 are non-empty; "!" is VFP
        ' negation.
        Dim _filter As String = " !empty(z_cmat1) and !empty(sklad1) "
        ImportDbf(FenrevelCestaSubor, "predpis.dbf", GetType(tKomponentar), _filter)
    End Sub

    Private Sub DbfImportPracTriedy()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import prac.tried: " & FenrevelCestaCisel & "\cis_tried.dbf")
        ' An empty filter string imports every row of cis_tried.dbf.
        ImportDbf(FenrevelCestaCisel, "cis_tried.dbf", GetType(tPracaTrieda), "")
    End Sub

    Private Sub DbfImportOperacie()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import výr.operácií: " & FenrevelCestaCisel & "\cis_oper.dbf")
        ImportDbf(FenrevelCestaCisel, "cis_oper.dbf", GetType(tVyrobnaOperacia), "")
    End Sub

    Private Sub DbfImportVykonNormy()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import výkonových noriem: " & FenrevelCestaSubor & "\predpisn.dbf")
        ImportDbf(FenrevelCestaSubor, "predpisn.dbf", GetType(tVykonovaNorma), "")
    End Sub


    Private Sub DbfImportVyrobnyPrikaz(ByVal ImportHelper As DbfImportHelper)
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import výrobných príkazov: " & FenrevelCestaSuborRoot & "\vp.dbf")

        Dim Prebehol As Boolean = False
        Dim _filter As String = String.Empty
        Dim _rok As String = FenrevelParametre.RokAppData
        ' If _rok is Nothing, the null-conditional yields Nothing and the If is false, so a
        ' missing year and an empty year both leave the import unfiltered. For year Y the filter
        ' becomes " year(Datum)=Y".
        If Not _rok?.IsEmpty Then
            _filter = String.Format(" year(Datum)={0}", _rok)
        End If

        ' When vp.dbf is missing, only the log header is written and nothing is imported.
        If My.Computer.FileSystem.FileExists(FenrevelCestaSuborRoot & "\vp.dbf") Then
            ImportDbf(FenrevelCestaSuborRoot, "vp.dbf", GetType(ProductionOrder), _filter, ImportHelper)
        End If
    End Sub


    Private Sub DbfImportKmenOSC()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import osobnych cisel: " & PamCestaSubor & "\kmen.dbf")

        If My.Computer.FileSystem.FileExists(PamCestaSubor & "\kmen.dbf") Then
            ImportDbf(PamCestaSubor, "kmen.dbf", GetType(tOsoba), "")
        End If
    End Sub


    Private Sub DbfImportIndividualnyCennik()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import individ. cenníkov: " & FenrevelCestaSubor & "\ind_zozn.dbf")

        Dim _filter As String = String.Empty
        Dim _rok As String = FenrevelParametre.RokAppData
        If Not _rok?.IsEmpty Then
            Dim d As DateTime = New DateTime(_rok.ToInteger, 1, 1)
            Dim d2 As DateTime = New DateTime(_rok.ToInteger, 12, 1)

            ' Keeps price lists whose validity overlaps year Y: datum_ocz on or before Y-12-31,
            ' and datum_pcz on or after Y-01-01 or empty (open-ended).
            _filter = String.Format(" datum_ocz<=date({0},12,31) And (datum_pcz>=date({0},1,1) Or empty(datum_pcz))", _rok)
        End If

        If My.Computer.FileSystem.FileExists(FenrevelCestaSubor & "\ind_zozn.dbf") Then
            ImportDbf(FenrevelCestaSubor, "ind_zozn.dbf", GetType(tCennik), _filter)
        End If
    End Sub

    Private Sub DbfImportUkolovyListok(ByVal ImportHelper As DbfImportHelper)
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import úkolových lístkov: " & FenrevelCestaSubor & "\ukollist.dbf")
        Dim _filter As String = String.Empty
        Dim _rok As String = FenrevelParametre.RokAppData
        If Not _rok?.IsEmpty Then
            _filter = String.Format(" year(Datum)={0}", _rok)
        End If

        If My.Computer.FileSystem.FileExists(FenrevelCestaSubor & "\ukollist.dbf") Then
            ImportDbf(FenrevelCestaSubor, "ukollist.dbf", GetType(tUkolovyListok), _filter, ImportHelper)
        End If
    End Sub


    ''' <summary>
    ''' With no card, all of pceny.dbf is imported into tKatalog. With a card, only rows for its
    ''' material code are imported, also narrowed to its warehouse when Sklad.Neviazany is set. The
    ''' helper is created here and disposed at the end on both paths.
    ''' </summary>
    Private Sub DbfImportPceny(ByVal newkarta As tKarta, ByVal luow As UnitOfWorkEcoSun)
        Dim ImportHelper As New DbfImportHelper
        ImportHelper.TypImp = Global.ObneDor.EcoSun.Dbf.Import.Pomocne.eTypImportu.FenrevelKatalogDranodor
        If newkarta Is Nothing Then

            ImportDbf(FenrevelCestaSubor, "pceny.dbf", GetType(tKatalog), String.Empty, ImportHelper)
        Else
            Dim _filter As String = String.Empty
            ' A card whose Katalog.Z_cmat trims to an empty string imports nothing.
            If newkarta IsNot Nothing AndAlso Not String.IsNullOrEmpty(newkarta.Katalog.Z_cmat.Trim) Then

                ImportHelper.Karta = newkarta

                Dim _filterSklad As String = String.Empty
                If newkarta.Sklad.Neviazany Then
                    ' Each value is wrapped by DajVyrazPreHladanie before it is inserted into the
                    ' VFP filter expression.
                    _filterSklad = String.Format(" z_cmat ={0} and sklad={1} ", DajVyrazPreHladanie(newkarta.Katalog.Z_cmat), DajVyrazPreHladanie(newkarta.Sklad.Cislo))
                Else
                    _filterSklad = String.Format(" z_cmat ={0}  ", DajVyrazPreHladanie(newkarta.Katalog.Z_cmat))
                End If
                _filter = _filterSklad

                ImportDbf(FenrevelCestaSubor, "pceny.dbf", GetType(tKatalog), _filter, ImportHelper, luow, False, True)
            End If
        End If
        ImportHelper.Dispose()
        ImportHelper = Nothing
    End Sub

    ''' <summary>
    ''' Looks up a number series in two steps. First it tries an exact Druh and Typ_poh match. If
    ''' ImportHelper.CisRad is still Nothing afterwards, it retries with rows whose Typ_poh is
    ''' empty. A helper that already holds a CisRad from an earlier call skips the fallback. An
    ''' empty Druh does nothing.
    ''' </summary>
    Private Sub DbfImportFenrevelCisRad(ByVal Druh As String, ByVal Typ As String, ByVal luow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        If String.IsNullOrEmpty(Druh) Then
            Exit Sub
        End If

        Dim l_Filter As String = String.Empty
        ' In VFP, "==" compares Typ_poh exactly, while "=" on Druh follows VFP's default string
        ' comparison.
        l_Filter = String.Format(" Druh={0} and Typ_poh=={1}", DajVyrazPreHladanie(Druh), DajVyrazPreHladanie(Typ))
        ImportDbf(FenrevelCestaCisel, "cisrad.dbf", GetType(tCiselnyRad), l_Filter, ImportHelper, luow, False, True)
        If ImportHelper.CisRad Is Nothing Then
            l_Filter = String.Format(" Druh={0} and empty(Typ_poh)", DajVyrazPreHladanie(Druh))
            ImportDbf(FenrevelCestaCisel, "cisrad.dbf", GetType(tCiselnyRad), l_Filter, ImportHelper, luow, False, True)
        End If
    End Sub

    ''' <summary>
    ''' This overload queries cisrad.dbf into tCiselnyRad with the same exact-then-empty Typ_poh
    ''' fallback as DbfImportFenrevelCisRad.
    ''' </summary>
    Private Sub DbfImportFenrevelC_sklepo(ByVal Druh As String, ByVal Typ As String, ByVal luow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        If String.IsNullOrEmpty(Druh) Then
            Exit Sub
        End If

        Dim l_Filter As String = String.Empty
        l_Filter = String.Format(" Druh={0} and Typ_poh=={1}", DajVyrazPreHladanie(Druh), DajVyrazPreHladanie(Typ))
        ImportDbf(FenrevelCestaCisel, "cisrad.dbf", GetType(tCiselnyRad), l_Filter, ImportHelper, luow, False, True)
        If ImportHelper.CisRad Is Nothing Then
            l_Filter = String.Format(" Druh={0} and empty(Typ_poh)", DajVyrazPreHladanie(Druh))
            ImportDbf(FenrevelCestaCisel, "cisrad.dbf", GetType(tCiselnyRad), l_Filter, ImportHelper, luow, False, True)
        End If
    End Sub


    Private Sub DbfImportFenrevelHistoriaCien()
        zapisLogovyRiadok("*")
        zapisLogovyRiadok("Import histórie cien: " & FenrevelCestaSuborRoot & "\precen.dbf")

        ' Imports the whole precen.dbf from the root folder with no filter.
        ImportDbf(FenrevelCestaSuborRoot, "precen.dbf", GetType(tHistoriaCeny), "")
    End Sub

    ''' <summary>
    ''' Compares the outstanding balance of the VFP table named after typ with NET saldo records,
    ''' optionally up to and including datum. The totals are compared first. Per-document details
    ''' are logged only when the totals differ.
    ''' </summary>
    Public Sub KontrolaNorritec(ByVal typ As MovementType, ByVal uow As UnitOfWorkEcoSun, Optional ByVal datum As DateTime = Nothing)
        zapisLogovyRiadok(String.Format("&WKontrola NET voči VFP: Saldo {0}", typ))

        Dim _datS As String = String.Empty
        Dim sDatum As New DateTime
        ' The filter uses "< next day", so the whole day of datum is included. For a datum on day
        ' D the VFP condition is DATE of D+1. A default datum adds no date condition.
        sDatum = datum.AddDays(1)
        If datum <> Nothing Then
            _datS = String.Format("and fa.datum_f<DATE({0},{1},{2}) AND uh.datum_u<DATE({0},{1},{2})", sDatum.Year, sDatum.Month, sDatum.Day)
        End If

        Dim _typ As eSaldoAgenda
        ' MovementType.VE maps to agenda 1; every other type maps to -1.
        If typ = MovementType.VE Then
            _typ = 1
        Else
            _typ = -1
        End If

        ' UrobVfpConnection prepares oConnection, which the commands below use and which is closed
        ' at the end.
        UrobVfpConnection(FenrevelCestaSuborRoot)

        Dim oTable As DataTable
        ' The left join repeats each invoice row once per payment, so AVG recovers the invoice
        ' total while SUM adds up the payments, with a missing payment counted as 0. Example: an
        ' invoice of 100 with payments 30 and 50 gives suma 100, uhrada 80, rozdiel 20. Only rows
        ' with df>0 and cisdok1<>0 are included.
        Dim s2 As String = String.Format("select fa.zaz_hpr, cast(AVG(fa.suma_dphs) as n(20,4)) As suma, SUM(IIf(ISNULL(uh.uhciast), 000000000.00, uh.uhciast)) As uhrada, AVG(fa.suma_dphs)-SUM(IIf(ISNULL(uh.uhciast), 000000000.00, uh.uhciast)) as rozdiel, fa.cisdok1, fa.firma, typ from {0} fa left join {0}_uhra uh on fa.zaz_hpr=uh.zaz_hpr GROUP BY fa.zaz_hpr where fa.df>0 And fa.cisdok1<>0 {1} ORDER BY fa.cisdok1", typ.ToString, _datS)
        ' ENGINEBEHAVIOR 70 lets VFP accept the GROUP BY on zaz_hpr while selecting the
        ' non-grouped columns cisdok1, firma and typ.
        Using en As New OleDb.OleDbCommand("SET ENGINEBEHAVIOR 70", oConnection)
            en.ExecuteNonQuery()
        End Using
        Dim adapter = New OleDb.OleDbDataAdapter(s2, oConnection)
        Dim tabulka As String = "VfpSaldo"
        Dim myDataSet As DataSet
        Dim vfpSaldoZoznam As List(Of VfpSaldoDokladyKontrola)
        Try
            myDataSet = New DataSet
            Try
                adapter.Fill(myDataSet, tabulka)
            Catch ex As Exception
                ' A failed read sets the error flag, logs the message and leaves the method; the
                ' Finally still disposes the adapter.
                BolaChybaNejaka = 1
                zapisLogovyRiadok("&CChyba pri načítani DBF")
                zapisLogovyRiadok("&W" & ex.Message)
                Exit Sub
            End Try
            oTable = myDataSet.Tables(tabulka)
            ' Skontrolovane starts False and is set when a NET record is matched, so the final
            ' loop can report VFP rows that NET lacks.
            vfpSaldoZoznam = (From row In oTable.AsEnumerable()
            Select New VfpSaldoDokladyKontrola With {
                                .zaz_hpr = row.Field(Of String)("zaz_hpr"),
                                .suma = row.Field(Of Decimal)("suma"),
                                .uhrada = row.Field(Of Decimal)("uhrada"),
                                .rozdiel = row.Field(Of Decimal)("rozdiel"),
                                .cisdok1 = row.Field(Of Decimal)("cisdok1"),
                                .firma = row.Field(Of String)("firma"),
                                .typ = row.Field(Of String)("typ"),
                                .Skontrolovane = False
                            }).ToList()

            Dim sumA = (From x In vfpSaldoZoznam Select x.rozdiel).Sum
            Dim suma2 As Decimal
            If datum = Nothing Then
                ' Without a date, the NET side is the sum of tSaldo.Rozdiel for the agenda. With a
                ' date, it is Predpis minus Uhrada summed over tSaldoPol items dated before
                ' sDatum.
                suma2 = (From v As tSaldo In New XPQuery(Of tSaldo)(uow) Where v.Agenda = _typ Select v.Rozdiel).Sum
            Else
                suma2 = (From v As tSaldoPol In New XPQuery(Of tSaldoPol)(uow) Where v.Saldo.Agenda = _typ And v.Datum < sDatum Select (v.Predpis - v.Uhrada)).Sum
            End If

            ' Absolute tolerance: VFP 1000.15 against NET 1000.00 differs by 0.15 and passes,
            ' while a difference of 0.25 triggers the detailed report.
            If Math.Abs(sumA - suma2) < 0.2 Then
                zapisLogovyRiadok("&WOK (ignorujú so rozdiely menšie ako 0.2)")
            Else
                BolaChybaNejaka = 1
                zapisLogovyRiadok(String.Format("&VRozdiel: {0} VFP: {1} NET: {2}", sumA - suma2, sumA, suma2))
                Dim list As List(Of tSaldo) = (From v As tSaldo In New XPQuery(Of tSaldo)(uow) Where v.Agenda = _typ).ToList
                For Each t As tSaldo In list
                    Dim oSaldo As tSaldo = t
                    ' A NET record without zaz_hpr cannot be linked to VFP. It is reported only if
                    ' its Rozdiel is nonzero.
                    If oSaldo.Zaz_hpr.IsEmpty And oSaldo.Rozdiel <> 0 Then
                        zapisLogovyRiadok(String.Format("&WSaldo NET: Vo VFP neexistuje doklad {0} {1} suma: {2}, rozdiel: {3} ({4})", oSaldo.CisloDokladu, oSaldo.Organizacia.Nazov, oSaldo.Predpis, oSaldo.Rozdiel, oSaldo.Datum.ToString("dd.MM.yyyy")))
                        Continue For
                    End If

                    ' Matching uses the first VFP row with the same zaz_hpr.
                    Dim zoz = vfpSaldoZoznam.Where(Function(v) v.zaz_hpr = oSaldo.Zaz_hpr).Select(Function(v) v).FirstOrDefault
                    If zoz Is Nothing Then
                        If oSaldo.Rozdiel <> 0 Then
                            zapisLogovyRiadok(String.Format("&WSaldo NET: Vo VFP neexistuje doklad {0} {1} suma: {2}, rozdiel: {3} ({4})", oSaldo.CisloDokladu, oSaldo.Organizacia?.Nazov, oSaldo.Predpis, oSaldo.Rozdiel, oSaldo.Datum.ToString("dd.MM.yyyy")))
                        End If
                    Else
                        zoz.Skontrolovane = True
                        ' Per document, Rozdiel is compared exactly, without the 0.2 tolerance
                        ' used for the totals.
                        If oSaldo.Rozdiel <> zoz.rozdiel Then
                            zapisLogovyRiadok("&WSaldo: Rozdiel na doklade:")
                            zapisLogovyRiadok(String.Format("&WSaldo NET: {0} {1} suma: {2}, rozdiel: {3} ({4})", oSaldo.CisloDokladu, oSaldo.Organizacia?.Nazov, oSaldo.Predpis, oSaldo.Rozdiel, oSaldo.Datum.ToString("dd.MM.yyyy")))
                            zapisLogovyRiadok(String.Format("&WSaldo VFP: {0} {1} suma: {2}, rozdiel: {3}", zoz.cisdok1, zoz.firma.Trim, zoz.suma, zoz.rozdiel))
                        End If
                    End If
                Next
                ' VFP rows that no NET record matched are reported only when their rozdiel is
                ' nonzero.
                For Each x In vfpSaldoZoznam.Where(Function(v) v.Skontrolovane = False)
                    If x.rozdiel <> 0 Then zapisLogovyRiadok(String.Format("&WSaldo VFP: V NET neexistuje doklad {0} {1} suma: {2}, rozdiel: {3}", x.cisdok1, x.firma.Trim, x.suma, x.rozdiel))
                Next
            End If

        Finally
            adapter?.Dispose()
        End Try

        ' The connection is closed and released here after the comparison completes.
        oConnection.Close()
        oConnection.Dispose()
        oConnection = Nothing
    End Sub


End Class
