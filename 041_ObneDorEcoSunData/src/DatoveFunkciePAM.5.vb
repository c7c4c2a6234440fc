' Shared payroll helpers that read or change employee data through an XPO unit of work, with no
' state kept between calls. When no year or month is passed in, each routine takes it from the
' application data's ROT settings. Lookups use criteria built from NameOf property names, so
' renaming a persistent property keeps the query strings in step. One routine writes to the
' database directly: it changes a person's stored class with raw SQL whose quoting depends on the
' configured engine.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class DatoveFunkciePAM
    Inherits FunkciePamEcosun
    Implements IDisposable

    ''' <summary> 
    ''' 11. 2015 upravene pre DPaP. Vyvolat volanie PonizitPoistne13Plat(mZamestnanec, mMzdyVypocet,Year(AplikaciaRok))
    ''' </summary>
    Public Shared Function PonizitPoistne13Plat(ByVal lZam As tPamKmen, ByVal lMzdVyp As XPQuery(Of tPamMzdyVypocet), Optional in_rok As Integer = 0) As Decimal
        Dim l13plat As Decimal = 0D
        Dim lRok As Integer = 0
        ' A year of 0 means the caller left it out, so the application's working year is used.
        If in_rok = 0 Then
            lRok = lZam.Uow.AplikaciaData.ROT.AppRok.Rok
        Else
            lRok = in_rok
        End If

        Dim lRezim As Decimal
        ' This sum over the year's calculations for this employee is the base for every part. If
        ' it is zero the result is 0 and no further queries run.
        lRezim = Aggregate w In lMzdVyp Where w.Rok = lRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Into Sum(w.OslobodeneZP13Plat)
        If lRezim = 0D Then Return l13plat
        ' Each pass sums one employee contribution column over the same year and pairs it with its
        ' own multiplier.
        For i As Integer = 1 To 4
            Dim lNpSpIpPvn As Decimal = 0D
            Dim lPodielodvodov As Decimal = 0D
            Dim l13platOdvody As Decimal = 0D
            Select Case i
                Case 1
                    lNpSpIpPvn = Aggregate w In lMzdVyp Where w.Rok = lRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Into Sum(w.NpOdvodZamestnanec)
                    lPodielodvodov = 1.4D
                Case 2
                    lNpSpIpPvn = Aggregate w In lMzdVyp Where w.Rok = lRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Into Sum(w.SpOdvodZamestnanec)
                    lPodielodvodov = 4D
                Case 3
                    lNpSpIpPvn = Aggregate w In lMzdVyp Where w.Rok = lRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Into Sum(w.IpOdvodZamestnanec)
                    lPodielodvodov = 3D
                Case 4
                    lNpSpIpPvn = Aggregate w In lMzdVyp Where w.Rok = lRok And w.PracPomer.Zamestnanec.Oid = lZam.Oid Into Sum(w.PvnOdvodZamestnanec)
                    lPodielodvodov = 1D
            End Select
            ' A contribution the employee paid nothing into during the year adds nothing to the
            ' result.
            If lNpSpIpPvn = 0D Then Continue For
            ' This keeps whole hundredths of lRezim times the multiplier, rounded down. For
            ' example, a base of 123.45 with 1.4 gives Floor(172.83) = 172, so 1.72 is added. A
            ' base of 500 with all four columns non-zero gives 7 + 20 + 15 + 5 = 47.
            l13platOdvody = Math.Floor(lRezim * lPodielodvodov) / 100
            l13plat = l13plat + l13platOdvody
        Next
        Return l13plat
    End Function

    ''' <summary>
    ''' 02.201
    ''' Dajem aj predozle OCR90 pre zamestnanca. Pri testovani sme videli ze OCR po 1.1 vznikne zelezny problem. Tato funckia by mala byt pre vypocet ocr90.
    ''' </summary>
    Public Shared Function DajMiPredosleOCR90(ByRef Uow As UnitOfWorkEcoSun, in_Nepritomnost As tPamNepritomnost) As Decimal
        Dim lVystup As Decimal = 0

        Dim lPrvyDenAplRoku As New Date(Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, 1, 1)

        ' The query selects other absences of the same employment and the same kind that start
        ' before the given absence. Each must also start or end on or after 1 January of the
        ' working year, so only ones reaching into that year are returned.
        Dim lXpcNepritomnost As New XPCollectionSun(Of tPamNepritomnost)(Uow, CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}=? And {NameOf(tPamNepritomnost.Oid)}<>? And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<? And ({NameOf(tPamNepritomnost.ObdobieOd)}>=? Or {NameOf(tPamNepritomnost.ObdobieDo)}>=?)",
                                                                                           in_Nepritomnost.PracPomer.Oid, in_Nepritomnost.Oid, enumDruhNepritomnosti.Ošetrovné90d, in_Nepritomnost.ObdobieOd, lPrvyDenAplRoku, lPrvyDenAplRoku),
                                                                         New SortProperty() {New SortProperty($"{NameOf(tPamNepritomnost.ObdobieOd)}", DevExpress.Xpo.DB.SortingDirection.Ascending)})

        If lXpcNepritomnost.Count > 0 Then
            For Each lPN As tPamNepritomnost In lXpcNepritomnost
                ' Absences with no end date have no length yet and are skipped.
                If lPN.ObdobieDo = Nothing Then Continue For
                ' The start is moved up to 1 January, so only days inside the working year count.
                ' An absence from 20 December to 5 January adds 5.
                Dim dalOd As Date = If(lPN.ObdobieOd < lPrvyDenAplRoku, lPrvyDenAplRoku, lPN.ObdobieOd)
                Dim dalDo As Date = lPN.ObdobieDo
                If dalDo < lPrvyDenAplRoku Then Continue For
                If dalDo < dalOd Then Continue For
                ' DateDiff gives the gap between the two dates, and the +1 makes both the first
                ' and last day count.
                lVystup += DateDiff(DateInterval.Day, dalOd, dalDo) + 1
            Next
        End If

        Return lVystup
    End Function

    Public Shared Function VratHodnotuZakladnuMzdovuPolozku(lUow As UnitOfWorkEcoSun, lOidPracPomer As Guid, lDefMzdPolozkaKod As String) As Decimal
        Dim Vystup As Decimal = 0D
        Dim lMzd As tPamMzdove

        Dim lMesic As Integer = lUow.AplikaciaData.ROT.Obdobie
        Dim lRok As Integer = lUow.AplikaciaData.ROT.AppRok.Rok

        Dim DatumOd As Date = New Date(lRok, lMesic, 1)
        ' This finds the first day of the next month, rolling month 12 into January of the next
        ' year; stepping back one day gives the last day of the working month.
        Dim DatumDo As Date = New Date(CInt(IIf(lMesic = 12, lRok + 1, lRok)), CInt(IIf(lMesic = 12, 1, lMesic + 1)), 1)
        DatumDo = DatumDo.AddDays(-1)

        ' The item matches if its validity overlaps the working month: it starts by the month's
        ' end and ends on or after its start, or has no end. If nothing matches, 0 is returned.
        lMzd = (lUow.FindObject(Of tPamMzdove)(CriteriaOperator.Parse($"{NameOf(tPamMzdove.PlatnostOd)}<=? And ({NameOf(tPamMzdove.PlatnostDo)}>=? Or Isnull({NameOf(tPamMzdove.PlatnostDo)})) And {NameOf(tPamMzdove.PamPracovnyPomer)}=? And {NameOf(tPamMzdove.MzdovaPolozka)}.{NameOf(tDefiniciaMzdovaPolozka.Kod)}=?",
                                                                               DatumDo, DatumOd, lOidPracPomer, lDefMzdPolozkaKod)))
        If lMzd IsNot Nothing Then
            Vystup = lMzd.Ciastka
        End If

        Return Vystup
    End Function


    Public Shared Sub ZmenOsobuNaZamestnanca(ByRef in_aplikaciaData As AplikaciaData, in_Oid As String)
        Using lUow As New UnitOfWorkEcoSun(in_aplikaciaData)
            Dim lDS As DevExpress.Xpo.Metadata.XPDictionary
            lDS = lUow.AplikaciaData.DictionarySun
            Dim lObjTypeOrg = lUow.GetObjectType(lDS.GetClassInfo(GetType(tOrganizacia))).Oid
            Dim lObjTypeOsoba = lUow.GetObjectType(lDS.GetClassInfo(GetType(tOsoba))).Oid
            Dim lSQL As String
            Dim lColVal As String = String.Empty
            Dim lValInt As Integer = lObjTypeOsoba
            Dim lValString As String = in_Oid
            Dim lOidGuid As Guid
            ' Any in_Oid that is not a GUID is replaced by an empty string before it is put into
            ' the statement.
            If Not Guid.TryParse(lValString, lOidGuid) Then lValString = String.Empty
            ' The row's ObjectType is set to the type id of tPamKmen, so XPO then loads that
            ' tOsoba record as tPamKmen.
            lValInt = lUow.GetObjectType(lDS.GetClassInfo(GetType(tPamKmen))).Oid
            Dim lClfz As DevExpress.Xpo.Metadata.XPClassInfo = lUow.AplikaciaData.DictionarySun.GetClassInfo(GetType(tOsoba))
            Dim lTableNazov = lClfz.TableName
            ' Oracle needs quoted identifiers; the other supported engines share the same unquoted
            ' text. Any other engine throws before any SQL runs.
            Select Case lUow.AplikaciaData.SQLEngine
                Case eSQLEngineType.OracleSQL
                    lSQL = String.Format("UPDATE ""{2}"" SET ""ObjectType"" = {0} WHERE ""Oid"" = '{1}'", lValInt, lValString, lTableNazov)
                Case eSQLEngineType.FirebirdSQL, eSQLEngineType.FirebirdClientSQL
                    lSQL = String.Format("UPDATE {2} SET ObjectType = {0} WHERE Oid = '{1}'", lValInt, lValString, lTableNazov)
                Case eSQLEngineType.MSSQL
                    lSQL = String.Format("UPDATE {2} SET ObjectType = {0} WHERE Oid = '{1}'", lValInt, lValString, lTableNazov)
                Case eSQLEngineType.MySQL
                    lSQL = String.Format("UPDATE {2} SET ObjectType = {0} WHERE Oid = '{1}'", lValInt, lValString, lTableNazov)
                Case Else
                    Throw New NotImplementedException(String.Format("Chýba ObjectType SQL update tabuľky {1} pre SQL {0}", lUow.AplikaciaData.SQLEngine, lTableNazov))
            End Select
            ' The statement runs straight on the database through the unit of work, outside its
            ' object tracking.
            lUow.ExecuteNonQuery(lSQL)
        End Using
    End Sub

End Class
