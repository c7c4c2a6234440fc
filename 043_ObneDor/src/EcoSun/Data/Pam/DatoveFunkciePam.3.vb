' Computes payroll figures for the PAM module from XPO-persisted records. It yields a reduction of
' employee insurance contributions tied to the exempt 13th-salary base, the day count of earlier
' 90-day care absences reaching into the application year, and the amount of a wage item valid in
' the processing month. A further routine turns a person record into an employee record by
' rewriting its stored ObjectType with raw SQL. Year and month come from the ROT settings of the
' given unit of work's application data, unless a year is passed in, so results depend on that
' context.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win    'pre PamConst


Namespace EcoSun.Data.Pam
''' <summary>
''' Datova trieda poskytuje funkcie pre pracu s objektami z modulu PAM
''' </summary>
Partial Public Class DatoveFunkciePAM
    Implements IDisposable


    ''' <summary>
    ''' Returns the sum, over up to four contribution kinds, of a fixed percentage of the employee's
    ''' yearly 13th-salary exempt base. A kind counts only when the employee paid a nonzero total of
    ''' it that year. With a base of 1000 and all four kinds paid: 14 + 40 + 30 + 10 = 94, which is
    ''' 9.4 percent.
    ''' </summary>
    Public Shared Function PonizitPoistne13Plat(ByVal lZam As tPamKmen, ByVal lMzdVyp As XPQuery(Of tPamMzdyVypocet), Optional in_rok As Integer = 0) As Decimal
        'ak priznat nemoze byt vracat 0, t.j. nepriznava sa v danom druhu
        Dim Result As Decimal = 0

        Dim intVypRok As Integer = 0
        ' A zero year means none was given, so the application year of the employee's unit of work
        ' is used.
        If in_rok = 0 Then
            intVypRok = CType(lZam.Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok
        Else
            intVypRok = in_rok
        End If

        ' Only rows of the chosen year whose employment belongs to this employee are summed, and
        ' each contribution query below uses the same filter.
        Dim dec_Zaklad13Plat As Decimal = (From w In lMzdVyp Where w.Rok = intVypRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Select w.OslobodeneZP13Plat).Sum
        ' Without an exempt base there is nothing to reduce, so the four contribution totals are
        ' never queried.
        If dec_Zaklad13Plat = 0 Then Return Result
        ' Each pass takes one contribution total with its percentage: pass 1 NP at 1.4, pass 2 SP
        ' at 4, pass 3 IP at 3, pass 4 PVN at 1.
        For i As Integer = 1 To 4
            Dim dec_TypZam As Decimal = 0
            Dim dec_TypZamPercenta As Decimal = 0
            Dim dec_TypPoj As Decimal = 0
            Select Case i
                Case 1 'vacha zamestnanec
                    dec_TypZam = (From w In lMzdVyp Where w.Rok = intVypRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Select w.NpOdvodZamestnanec).Sum
                    dec_TypZamPercenta = 1.4D
                Case 2 'vacha zamestnanec
                    dec_TypZam = (From w In lMzdVyp Where w.Rok = intVypRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Select w.SpOdvodZamestnanec).Sum
                    dec_TypZamPercenta = 4
                Case 3 'vacha zamestnanec
                    dec_TypZam = (From w In lMzdVyp Where w.Rok = intVypRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Select w.IpOdvodZamestnanec).Sum
                    dec_TypZamPercenta = 3
                Case 4 'vacha zamestnanec
                    dec_TypZam = (From w In lMzdVyp Where w.Rok = intVypRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Select w.PvnOdvodZamestnanec).Sum
                    dec_TypZamPercenta = 1
            End Select
            'ak zamestnanec sa podieloval na takej dani
            If dec_TypZam = 0 Then Continue For
            'vypocitaj pomer
            dec_TypPoj = Math.Floor(dec_Zaklad13Plat * dec_TypZamPercenta) / 100
            ' The share was cut down to whole cents before being added. A base of 1000.55 at 1.4
            ' gives floor(1400.77) = 1400, then 14.00.
            Result += dec_TypPoj

        Next

        Return Result
    End Function

    'vrati pocet dni predoslych nepritomnosti OCR90 toho isteho pracovneho pomeru v aktualnom roku
    Public Shared Function DajMiPredosleOCR90(ByRef Uow As UnitOfWorkEcoSun, in_Nepritomnost As tPamNepritomnost) As Decimal
        Dim dec_Result As Decimal = 0
        ' Days are counted only from January 1 of the application year onward.
        Dim dtmZaciatokRoka As New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 1, 1)

        'vyhladat predosle nepritomnosti OCR90, ktore zasahuju do aktualneho roka
        Dim XPColNep As New XPCollectionSun(Of tPamNepritomnost)(Uow, CriteriaOperator.Parse(String.Format("{0}=? And 
                                                                                                                                        {1}<>? And 
                                                                                                                                        {2}=? And 
                                                                                                                                        {3}<? And 
                                                                                                                                        ({4}>=? Or {5}>=?)",
                                                                                                                    NameOf(tPamNepritomnost.PracPomer),
                                                                                                                    NameOf(tPamNepritomnost.Oid),
                                                                                                                    NameOf(tPamNepritomnost.DruhNepritomnosti),
                                                                                                                    NameOf(tPamNepritomnost.ObdobieOd),
                                                                                                                    NameOf(tPamNepritomnost.ObdobieOd),
                                                                                                                    NameOf(tPamNepritomnost.ObdobieDo)), in_Nepritomnost.PracPomer.Oid, in_Nepritomnost.Oid, enumDruhNepritomnosti.Ošetrovné90d, in_Nepritomnost.ObdobieOd, dtmZaciatokRoka, dtmZaciatokRoka), New SortProperty($"{NameOf(tPamNepritomnost.ObdobieOd)}", SortingDirection.Ascending))
        ' The query keeps other absences of the same employment and of kind Ošetrovné90d that
        ' start before the given one and start or end on or after the year start, ordered by start
        ' date.
        If XPColNep.Count > 0 Then
            Dim dtmDOd, dtmDDo As Date
            For Each Polozka As tPamNepritomnost In XPColNep
                ' An absence without an end date has no known length and is skipped.
                If Polozka.ObdobieDo = Date.MinValue Then Continue For
                ' A start in the prior year is clipped to January 1, so only the in-year part
                ' counts.
                dtmDOd = If(Polozka.ObdobieOd < dtmZaciatokRoka, dtmZaciatokRoka, Polozka.ObdobieOd)
                dtmDDo = Polozka.ObdobieDo
                If dtmDDo < dtmZaciatokRoka Then Continue For
                ' Guards against stored periods whose end precedes their start.
                If dtmDDo < dtmDOd Then Continue For
                ' Days are counted inclusively. An absence from December 20 of the prior year to
                ' January 5 is clipped to January 1–5 and adds 4 + 1 = 5.
                dec_Result += DateDiff(DateInterval.Day, dtmDOd, dtmDDo) + 1
            Next
        End If
        ' Returns 0 when no earlier absence matches.
        Return dec_Result
    End Function

    'napevno dany kod mzdovej zlozky
    Public Shared Function VratHodnotuZakladnuMzdovuPolozku(lUow As UnitOfWorkEcoSun, lOidPracPomer As Guid, lDefMzdPolozkaKod As String) As Decimal
        Dim Result As Decimal = 0
        Dim GetMzdove As tPamMzdove
        Dim intVypMes As Integer = lUow.AplikaciaData.ROT.Obdobie
        Dim intVypRok As Integer = lUow.AplikaciaData.ROT.AppRok.Rok
        Dim dtmPrvyDenMesVyp As New Date(intVypRok, intVypMes, 1)
        ' For month 12 this builds January 1 of the next year; stepping back one day then gives
        ' the month's last day.
        Dim dtmPoslednyDenMesVyp As New Date(CType(IIf(intVypMes = 12, intVypRok + 1, intVypRok), Integer), CType(IIf(intVypMes = 12, 1, intVypMes + 1), Integer), 1)
        dtmPoslednyDenMesVyp = dtmPoslednyDenMesVyp.AddDays(-1)
        ' Matches a wage record for the given employment and wage item code whose validity
        ' overlaps the month. It must start on or before the last day and either end on or after
        ' the first day or have no end.
        GetMzdove = lUow.FindObject(Of tPamMzdove)(CriteriaOperator.Parse(String.Format("{0}<=? And ({1}>=? Or Isnull({2})) And {3}=? And {4}.{5}=?", NameOf(tPamMzdove.PlatnostOd), NameOf(tPamMzdove.PlatnostDo), NameOf(tPamMzdove.PlatnostDo), NameOf(tPamMzdove.PamPracovnyPomer), NameOf(tPamMzdove.MzdovaPolozka), NameOf(tPamMzdovaPolozka.Kod)), dtmPoslednyDenMesVyp, dtmPrvyDenMesVyp, lOidPracPomer, lDefMzdPolozkaKod))
        ' No matching record yields 0.
        If GetMzdove IsNot Nothing Then Result = GetMzdove.Ciastka
        Return Result
    End Function

    'vyuziva sa pre prepinanie z rezimu Osoba na rezim Zmestnanec
    'zmeni ObjectType zaznamu osoby priamo v databaze na typ zamestnanca
    Public Shared Sub ZmenOsobuNaZamestnanca(ByRef in_aplikaciaData As ObneDor.Fw.Data.AplikaciaData, ByVal in_Oid As String)
        ' Uses its own unit of work, which is disposed when the block ends.
        Using aUow As New UnitOfWorkEcoSun(in_aplikaciaData)
            Dim aEnt As DevExpress.Xpo.Metadata.XPDictionary = CType(aUow.AplikaciaData, AplikaciaDataEcosun).DictionarySun
            Dim intObjTypeRodOrganizacia As Integer = aUow.GetObjectType(aEnt.GetClassInfo(GetType(tOrganizacia))).Oid
            Dim intObjTypeRodOsoba As Integer = aUow.GetObjectType(aEnt.GetClassInfo(GetType(tOsoba))).Oid
            Dim strSQL As String
            Dim strOid As String = String.Empty
            Dim intObjTypeRodTemp As Integer = intObjTypeRodOsoba
            ' A null Oid becomes empty, and single quotes are doubled so the value stays one SQL
            ' string literal.
            strOid = If(in_Oid, String.Empty).Replace("'", "''")
            ' The ObjectType id of tPamKmen is the value written into the row.
            Dim intObjTypeRodNova As Integer = aUow.GetObjectType(aEnt.GetClassInfo(GetType(tPamKmen))).Oid
            Dim aClass As DevExpress.Xpo.Metadata.XPClassInfo = aUow.AplikaciaData.DictionarySun.GetClassInfo(GetType(tOsoba))
            ' The row stays in the tOsoba table and only its ObjectType changes. XPO picks the
            ' class from that column, so the record then loads as tPamKmen.
            Dim strTableName As String = aClass.TableName
            Select Case aUow.AplikaciaData.SQLEngine
                Case eSQLEngineType.PosgreSQL
                    ' PostgreSQL identifiers are double-quoted to keep their case.
                    strSQL = String.Format("UPDATE ""{2}"" SET ""ObjectType"" = {0} WHERE ""Oid"" = '{1}'", intObjTypeRodNova, strOid, strTableName)
                Case eSQLEngineType.MsSQL, eSQLEngineType.MsSQLxpo
                    strSQL = String.Format("UPDATE {2} SET ObjectType = {0} WHERE Oid = '{1}'", intObjTypeRodNova, strOid, strTableName)
                Case eSQLEngineType.VistaDB
                    strSQL = String.Format("UPDATE {2} SET ObjectType = {0} WHERE Oid = '{1}'", intObjTypeRodNova, strOid, strTableName)
                Case eSQLEngineType.SQLite
                    strSQL = String.Format("UPDATE {2} SET ObjectType = {0} WHERE Oid = '{1}'", intObjTypeRodNova, strOid, strTableName)
                Case Else
                    ' Unsupported engines throw before any statement is run.
                    Throw New NotImplementedException(String.Format("Chýba ObjectType SQL update tabuľky {1} pre SQL {0}", aUow.AplikaciaData.SQLEngine, strTableName))
            End Select
            ' The statement goes straight to the database through the unit of work rather than
            ' through a persistent object.
            aUow.ExecuteNonQuery(strSQL)
        End Using
    End Sub

End Class
End Namespace
