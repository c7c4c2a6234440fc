Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu

    ''' <summary>
    ''' s16 g012j: the members of the asset print that its code calls and no part holds, over 041's asset records
    ''' (tOdpisovanyMajetok, its movements tPohybMajetok and monthly write-offs tOdpisMesacnyMajetok).
    ''' </summary>
    Partial Public Class TlacakPuMajetok

        ''' <summary>
        ''' The first day of the date's month (DajZoznamMajetku compares retirement by month).
        ''' </summary>
        Private Shared Function DajPrvyMesiac(datum As Date) As Date
            Return New Date(datum.Year, datum.Month, 1)
        End Function

        ''' <summary>
        ''' The date an asset was fully written off: the last day of the first month (in Polozka order) whose accounting
        ''' write-off brought the residual value to zero. Nothing while it is not written off, or when it is not written
        ''' off at all (Neodpisovany).
        ''' </summary>
        Private Shared Function DajDatumOdpisaneho(majetok As tOdpisovanyMajetok) As Date?
            If majetok.Neodpisovany Then Return Nothing
            Dim mesiac = majetok.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().OrderBy(Function(m) m.Polozka).
                FirstOrDefault(Function(m) m.OdpisUctovny > 0 AndAlso m.ZostatokUctovny <= 0)
            If mesiac Is Nothing OrElse mesiac.Rok < 1 OrElse mesiac.Mesiac < 1 OrElse mesiac.Mesiac > 12 Then Return Nothing
            Return New Date(mesiac.Rok, mesiac.Mesiac, Date.DaysInMonth(mesiac.Rok, mesiac.Mesiac))
        End Function

        ''' <summary>
        ''' The movements of the additions (905: acquisition, putting into use, price increase) or disposals (906: full or
        ''' partial disposal, price decrease) report dated datumOd..datumDo, of valid assets, narrowed by the same lists as
        ''' DajZoznamMajetku (Oids of HS, asset account and category 1, Guid.Empty = none; accounting depreciation group
        ''' texts), ordered by date and register number.
        ''' </summary>
        Private Function DajPohyby(datumOd As Date, datumDo As Date, sposobTlace As tTlacakPrehladMajetku.eSposobTlaceMajetku,
                                   vybraneHS As List(Of Object), vybraneSkupiny As List(Of Object), vybraneUcty As List(Of Object),
                                   vybraneKategorie As List(Of Object)) As List(Of tPohybMajetok)
            Dim od As Date = datumOd.Date, poDen As Date = datumDo.Date.AddDays(1)
            Dim pohyby = (From p As tPohybMajetok In New XPQuery(Of tPohybMajetok)(Uow)
                          Where p.Datum >= od AndAlso p.Datum < poDen AndAlso p.Karta IsNot Nothing AndAlso p.Karta.Neplatny = False).ToList

            If sposobTlace = tTlacakPrehladMajetku.eSposobTlaceMajetku.ubytkyMajetku Then
                pohyby = pohyby.Where(Function(p) p.JeZnizenieVyradenie).ToList
            Else
                pohyby = pohyby.Where(Function(p) p.JeNavysenieZaradenie).ToList
            End If

            If vybraneHS IsNot Nothing Then
                pohyby = pohyby.Where(Function(p) vybraneHS.OfType(Of Guid).Contains(If(p.Karta.HS?.Oid, Guid.Empty))).ToList
            End If
            If vybraneUcty IsNot Nothing Then
                pohyby = pohyby.Where(Function(p) vybraneUcty.OfType(Of Guid).Contains(If(p.Karta.UcetMajetku?.Oid, Guid.Empty))).ToList
            End If
            If vybraneSkupiny IsNot Nothing Then
                pohyby = pohyby.Where(Function(p) vybraneSkupiny.OfType(Of String).Contains(tTlacakPrehladMajetku.DajOdpisovuSkupinu(p.Karta, p.Datum).Uctovna)).ToList
            End If
            If vybraneKategorie IsNot Nothing Then
                pohyby = pohyby.Where(Function(p) vybraneKategorie.OfType(Of Guid).Contains(If(p.Karta.Kategoria1?.Oid, Guid.Empty))).ToList
            End If

            Return pohyby.OrderBy(Function(p) p.Datum).ThenBy(Function(p) p.Karta.EvidCislo).ToList
        End Function

    End Class
End Namespace
