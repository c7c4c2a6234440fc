Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
' s15g002n: written from the callers (002 uPanelGridKarta's "Prepočty" menu, SpolfunOasis and FormRocnaOasis after the
' year transfer) and the code beside them (PrepocetStavovOrganizacii, tKartaStavBase.PrepocetJednejKomplet and the
' tKartaStav* rows with their Daj*/GetPolSum): the stock rows per order (zákazka), production order, batch and position
' are found or made for each pair seen on document lines and recomputed from them.
Partial Public Class PrepoctyOasis

    ''' <summary>The stocks and average prices of all cards recomputed from the movements ("Prepočet s pohybmi").</summary>
    Public Sub PrepocetStavovPriemCenyVsetky3()
        PrepocetStavovPriemCenyVsetky2(False)
    End Sub

    Public Function PrepocetStavovZakaziek() As StringBuilder
        Return PrepocetStavovRiadkov("Prepočet stavov zákaziek",
            Function(uow) New XPQuery(Of tPolFS)(uow).Where(Function(p) p.SkladKarta IsNot Nothing And p.Zakazka IsNot Nothing).ToList().
                Select(Function(p) New Object() {p.SkladKarta.Oid, p.Zakazka.Oid}).ToList(),
            Function(uow, k) If(CType(uow.FindObject(Of tKartaStavPripad)(CriteriaOperator.Parse("Karta.Oid = ? And Pripad.Oid = ?", k(0), k(1))), tKartaStavBase),
                tKartaStavPripad.DajKartaStavPripad(uow, uow.GetObjectByKey(Of tKarta)(k(0)), uow.GetObjectByKey(Of tPripad)(k(1)), False)))
    End Function

    ''' <summary>zoznamPrikazov: the production orders' Oids to recompute; Nothing = all.</summary>
    Public Function PrepocetStavovVyrobnePrikazy(zoznamPrikazov As List(Of Guid)) As StringBuilder
        Return PrepocetStavovRiadkov("Prepočet stavov výrobných príkazov",
            Function(uow) New XPQuery(Of tPolFS)(uow).Where(Function(p) p.SkladKarta IsNot Nothing And p.DokladFS.VyrobnyPrikaz IsNot Nothing).ToList().
                Select(Function(p) New Object() {p.SkladKarta.Oid, p.DokladFS.VyrobnyPrikaz.Oid}).ToList().
                Where(Function(k) zoznamPrikazov Is Nothing OrElse zoznamPrikazov.Contains(CType(k(1), Guid))).ToList(),
            Function(uow, k) If(CType(uow.FindObject(Of tKartaStavVyrobnyPrikaz)(CriteriaOperator.Parse("Karta.Oid = ? And VyrobnyPrikaz.Oid = ?", k(0), k(1))), tKartaStavBase),
                tKartaStavVyrobnyPrikaz.DajKartaStavVyrobnyPrikaz(uow, uow.GetObjectByKey(Of tKarta)(k(0)), uow.GetObjectByKey(Of tVyrobnyPrikaz)(k(1)), False)))
    End Function

    Public Function PrepocetStavovSarze() As StringBuilder
        Return PrepocetStavovRiadkov("Prepočet stavov šarží",
            Function(uow) New XPQuery(Of tPolFsSarza)(uow).Where(Function(p) p.PolFS.SkladKarta IsNot Nothing And p.Sarza IsNot Nothing).ToList().
                Select(Function(p) New Object() {p.PolFS.SkladKarta.Oid, p.Sarza, p.Exspiracia, p.DatumVyroby, p.UDI}).ToList(),
            Function(uow, k) If(CType(uow.FindObject(Of tKartaStavSarza)(CriteriaOperator.Parse("Karta.Oid = ? And Sarza = ?", k(0), k(1))), tKartaStavBase),
                tKartaStavSarza.DajKartaStavSarza(uow, uow.GetObjectByKey(Of tKarta)(k(0)), CStr(k(1)), CDate(k(2)), CDate(k(3)), CStr(k(4)), False)))
    End Function

    Public Sub PrepocetStavovPozicii()
        PrepocetStavovRiadkov("Prepočet stavov pozícií",
            Function(uow) New XPQuery(Of tPolFsSkladovaPozicia)(uow).Where(Function(p) p.PolFS.SkladKarta IsNot Nothing And p.SkladovaPozicia IsNot Nothing).ToList().
                Select(Function(p) New Object() {p.PolFS.SkladKarta.Oid, p.SkladovaPozicia.Oid}).ToList(),
            Function(uow, k) If(CType(uow.FindObject(Of tKartaStavPozicia)(CriteriaOperator.Parse("Karta.Oid = ? And SkladovaPozicia.Oid = ?", k(0), k(1))), tKartaStavBase),
                tKartaStavPozicia.DajKartaStavPozicia(uow, uow.GetObjectByKey(Of tKarta)(k(0)), uow.GetObjectByKey(Of tSkladovaPozicia)(k(1)), False)))
    End Sub

    ' The distinct keys (card first) read from the lines; for each the row is found or made and recomputed, with the
    ' Priebeh events and the cancel flag of the other recalculations.
    Private Function PrepocetStavovRiadkov(lNazov As String, lKluce As Func(Of UnitOfWorkEcoSun, List(Of Object())), lRiadok As Func(Of UnitOfWorkEcoSun, Object(), tKartaStavBase)) As StringBuilder
        Dim txt As New StringBuilder
        RaiseEvent Priebeh(lNazov, "Načítanie položiek dokladov", "1", -1, False, False)
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
        Try
            Dim kluce As List(Of Object()) = lKluce(uowPrepocet).GroupBy(Function(k) String.Join("|", k)).Select(Function(g) g.First()).ToList()
            Dim pocet As Integer = kluce.Count
            If pocet > 0 Then txt.AppendLine($"&W{lNazov} ({pocet})")
            RaiseEvent Priebeh(lNazov, String.Empty, pocet.ToString, -10, True, False)
            Dim pocitadlo As Integer = 0
            For Each k In kluce
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    txt.AppendLine($"&VPrepočet bol prerušený ({pocitadlo}/{pocet})")
                    Exit For
                End If
                pocitadlo += 1
                Dim stav As tKartaStavBase = lRiadok(uowPrepocet, k)
                If stav Is Nothing Then Continue For
                RaiseEvent Priebeh($"{pocitadlo}/{pocet} Karta {stav.Karta?.Katalog?.Cislo}", String.Empty, String.Empty, pocitadlo, True, False)
                stav.PrepocetJednejKomplet()
            Next
        Finally
            uowPrepocet.Dispose()
        End Try
        RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        Return txt
    End Function

End Class
