Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

''' <summary>
''' g012d: the year-end closing of single-entry bookkeeping (JU), which FormRocnaJu runs. It is in no part; written from
''' its caller and in the manner of RocnaUzavierkaPu: the JU settings and code lists are copied into the new year, and
''' AktualizujAgendy carries each money-journal agenda's balance over (opening balance + receipts - expenses of the
''' source year). The JU closing posts no batches, so GenerovatDavky is only kept for the form.
''' </summary>
Public Class RocnaUzavierkaJu
    Inherits RocnaUzavierkaBase

    Public GenerovatDavky As Boolean = True

    Public Sub New(ByVal lAplikaciaDataDo As AplikaciaData,
                   ByVal lAplikaciaDataZ As AplikaciaData,
                   ByVal lRokZdroj As String, ByVal lRokCiel As String)
        MyBase.New(lAplikaciaDataDo, lAplikaciaDataZ, lRokZdroj, lRokCiel)
        CestaSuboruLog = "RocnaJU"
    End Sub

    Public Overrides Sub SpracujRocne(rezim As eRocnaRezim)
        MyBase.SpracujRocne(rezim)
        If rezim = eRocnaRezim.AktualizujInserty Then Inserty()
    End Sub

    Private Sub Inserty()
        ' The reverse closing has no JU parameters (ReverznaRocnaParams), so it copies nothing here.
        If JeReverznaUzavierka Then Exit Sub
        Dim lParametreSql As New ParametreSql
        lParametreSql.Vypnut = True
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.updateSQL, lParametreSql)
        PripravSQLRiadok(GetType(tNastaveniaEcoSunGlobalRocna), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tAgendaPenaznyDennik), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tPohybCleneniePenaznyDennik), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tCiselnyRad), eRocnaSqlCmd.selectSQL)
        PripravSQLRiadok(GetType(tPredkontaciaJU), eRocnaSqlCmd.selectSQL)
        lParametreSql.Vypnut = False
        PripravSQLRiadok(Nothing, eRocnaSqlCmd.updateSQL, lParametreSql)
    End Sub

    ''' <summary>
    ''' The new opening balance of each agenda of the target year: its source-year opening balance plus the receipts
    ''' minus the expenses of the source year's money-journal documents in the records (not Nezaradeny, as the JU
    ''' agenda's state in uPanelPokladnaPrehladZaObd counts them).
    ''' </summary>
    Public Sub AktualizujAgendy()
        Dim col As New XPCollection(Of tAgendaPenaznyDennik)(UowCiel)
        ImportPriebeh("Aktualizácie agend peňažného denníka", String.Empty, (col.Count + 1).ToString, -1, True)
        ImportPriebeh("Načítanie pohybov", "Aktualizácie agend", String.Empty, 1)
        Dim qDoklady As New XPQuery(Of tPenaznyDennikDoklad)(UowZdroj)
        Dim lSumarizovanePohyby = qDoklady.Where(Function(x) Not x.Nezaradeny).
                                      GroupBy(Function(x) x.AgendaDennik.Oid).
                                      Select(Function(s) New With {.Agenda = s.Key,
                                                                   .Prijem = s.Sum(Function(x) x.Prijem),
                                                                   .Vydaj = s.Sum(Function(x) x.Vydaj),
                                                                   .PrijemCM = s.Sum(Function(x) x.PrijemCM),
                                                                   .VydajCM = s.Sum(Function(x) x.VydajCM)}).ToList
        Dim qAgendy As New XPQuery(Of tAgendaPenaznyDennik)(UowZdroj)
        Dim lAgendy = (From a In qAgendy Select a.Oid, a.PocStav, a.PocStavCM).ToList
        Dim iter As Integer = 1
        For Each a In col
            iter += 1
            ImportPriebeh(String.Format("Agenda {0}", a.Cislo), "Aktualizácia agendy", String.Empty, iter)
            Dim lA = lAgendy.Where(Function(z) z.Oid = a.Oid).FirstOrDefault
            Dim poh = lSumarizovanePohyby.Where(Function(b) b.Agenda = a.Oid).FirstOrDefault
            If lA IsNot Nothing Then
                a.PocStav = lA.PocStav + If(poh Is Nothing, 0D, poh.Prijem - poh.Vydaj)
                a.PocStavCM = lA.PocStavCM + If(poh Is Nothing, 0D, poh.PrijemCM - poh.VydajCM)
                If UowCiel.AplikaciaData.ROT.AppRok.JeKalendarny Then
                    a.PocStavDatum = New Date(CInt(RokCiel), 1, 1)
                Else
                    a.PocStavDatum = UowCiel.AplikaciaData.ROT.AppRok.RokuZaciatok
                End If
            End If
            UowCiel.CommitChanges()
        Next
        ImportPriebeh(String.Empty, String.Empty, String.Empty, -3)
    End Sub

End Class
