Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s17 g002pc: two steps of the wage-slip print that no part holds, written from their callers (TlacakMzdovyListok.3 Tlac /
' SelneRix TlacakMzdovyListok) and the 021 report rows they fill.
Partial Public Class TlacakMzdovyListok

    ''' <summary>
    ''' "Mzdový lístok sumarizácia": one row per employee ticked in the employee combo (all of the own organisation when
    ''' none is ticked) with the worked time and wage of that employee's standard wage slips in the chosen month/year
    ''' (the same period choice as the per-employee slip).
    ''' </summary>
    Private Function PripravKolekciuNaTlac_MzdoveListkySumarizacia() As XPCollectionSunDisplay
        Dim objRetColl As New XPCollectionSunDisplay(Uow, GetType(tMzdovyListokReportSumarizacia), False)

        Dim mesiac As Integer = DajNastaveniaTlaceObdobie()
        Dim rok As Integer = DajNastaveniaTlaceRok()
        Dim strPeriod As String = "Total"
        If mesiac <> 0 AndAlso rok <> 0 Then
            strPeriod = String.Format("{0:00}/{1}", mesiac, rok)
        ElseIf rok <> 0 Then
            strPeriod = String.Format("{0}", rok)
        ElseIf mesiac <> 0 Then
            strPeriod = String.Format("{0:00} všetkých rokov", mesiac)
        End If
        parentTlacakParam.objtParametreReport.Parameter1 = strPeriod

        For Each lOsoba As tOsoba In DajNastaveniaTlacePracovniciComboBox()
            Dim lOid As Guid = lOsoba.Oid
            Dim listky = (From ml In New XPQuery(Of tUkolovyListok)(Uow)
                          Where ml.Typ = eTypUkolovehoListka.Standardny AndAlso ml.Pracovnik.Oid = lOid
                          Select ml).ToList.
                          Where(Function(ml) (mesiac = 0 OrElse ml.Datum.Month = mesiac) AndAlso (rok = 0 OrElse ml.Datum.Year = rok)).ToList
            If listky.Count = 0 Then Continue For

            Dim riadok As New tMzdovyListokReportSumarizacia(Uow)
            riadok.ObdobieARok = strPeriod
            riadok.OscMenoPriezvisko = String.Format("{0} {1} {2}", lOsoba.OSC, lOsoba.Meno, lOsoba.Priezvisko)
            riadok.OdpracovanyCas = listky.Aggregate(TimeSpan.Zero, Function(s, ml) s + ml.MnozstvoCasuE)
            riadok.Mzda = listky.Sum(Function(ml) ml.MzdaE)
            objRetColl.Add(riadok)
        Next
        Return objRetColl
    End Function

    ''' <summary>
    ''' One row of the "scanned slips by production order" report from a slip: its order, product, worker, operation,
    ''' date, serial number and box.
    ''' </summary>
    Private Function ModelTovaruReportSkenovanePoVPData(ul As tUkolovyListok) As tMzdovyListokReportSkenovanePoVP.tMzdovyListokReportSkenovanePoVPData
        Return New tMzdovyListokReportSkenovanePoVP.tMzdovyListokReportSkenovanePoVPData(Uow) With {
            .VpCislo = If(ul.VyrobnyPrikaz Is Nothing, 0, ul.VyrobnyPrikaz.Cislo),
            .VpDatum = If(ul.VyrobnyPrikaz Is Nothing, Nothing, ul.VyrobnyPrikaz.Datum),
            .VyrobokCislo = ul.Vyrobok?.Cislo,
            .VyrobokNazov = ul.Vyrobok?.Nazov,
            .PracovnikOsc = If(ul.Pracovnik Is Nothing, 0, ul.Pracovnik.OSC),
            .OperaciaKod = ul.VyrobnaOperacia?.Kod,
            .OperaciaPorCis = ul.PoradoveCislo,
            .OperaciaNazov = If(ul.VyrobnaOperacia?.Nazov, ul.OperaciaVN?.Nazov),
            .UkolListDatum = ul.Datum,
            .UkolListSerioveCis = ul.SerioveCislo,
            .UkolListSerioveCisNeorezane = ul.SerioveCislo,
            .UkolListCisloBoxu = ul.CisloBoxu}
    End Function
End Class
End Namespace
