' Fills the named fields of the FDF form held in lFdf from the tPamPracovnyPomer in sourceObject,
' read through the unit of work uow. One pass writes the Zamestnanec and Zamestnavatel data and
' the start and end dates, then the absences that overlap a year range built from the passed
' years, then per-month assessment bases for those years. Field names are built from counters and
' month numbers, so they must match the form's own field names.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Office.Utils


Namespace EcoSun.Win.Pam
    Partial Public Class ExportToFDFPam
        Inherits MainExportToFDFPam

        ''' <summary>
        ''' lRoky must hold a List(Of Integer): item 0 is lRok1, the later year, and item 1 is
        ''' lRok2, the earlier one. A missing item stays 0. Any nonzero lTlacVZ counts as True at
        ''' the later If.
        ''' </summary>
        Public Sub PripravPotvrdenieNaNemocDavku(lTlacVZ As Integer, ByRef lRoky As Object)
            If sourceObject Is Nothing Then
                Exit Sub
            End If
            ' A value of any other type throws InvalidCastException here.
            Dim lRoky2 As List(Of Integer) = CType(lRoky, List(Of Integer))

            Dim lPracPomer As tPamPracovnyPomer = CType(sourceObject, tPamPracovnyPomer)
            Dim lRok1 = 0
            Dim lRok2 = 0
            If lRoky2.Count > 0 Then
                lRok1 = lRoky2.Item(0)
            End If
            If lRoky2.Count > 1 Then
                lRok2 = lRoky2.Item(1)
            End If

            lFdf.Nahrad("RodneCislo", lPracPomer.Zamestnanec.RodneCislo, True)
            lFdf.Nahrad("Meno", lPracPomer.Zamestnanec.Meno, True)
            lFdf.Nahrad("Priezvisko", lPracPomer.Zamestnanec.Priezvisko, True)
            lFdf.Nahrad("DatumNarodenia", lPracPomer.Zamestnanec.DatumNarodenia.ToString("dd.MM.yyyy"), True)
            lFdf.Nahrad("RodinnyStav", lPracPomer.Zamestnanec.RodinnyStavPodlaPohlavia, True)
            lFdf.Nahrad("AdresaBydliska", lPracPomer.Zamestnanec.PostovaAdresa?.CelaAdresa, True)
            lFdf.Nahrad("NazovZamestnavatela", lPracPomer.Zamestnavatel.Nazov, True)
            lFdf.Nahrad("AdresaICZ", $"{lPracPomer.Zamestnavatel.PostovaAdresa?.CelaAdresa}, {lPracPomer.Zamestnanec.SocPoistovna.SpCisloPlatitela}", True)
            lFdf.Nahrad("Nastup", lPracPomer.Zaciatok.ToString("dd.MM.yyyy"), True)
            ' If Koniec is Nothing, the lifted comparison gives Nothing, which If treats as False,
            ' so no Vypoved date is written.
            If lPracPomer.Koniec > lPracPomer.Zaciatok Then
                lFdf.Nahrad("Vypoved", lPracPomer.Koniec.Value.ToString("dd.MM.yyyy"), True)
            End If

            'Vypĺňame rozsah cez v ktorom je vypočítané predj. obdobie čerpania
            Dim lToPredchodzi As tPamNepritomnost = CType(uow.FindObject(GetType(tPamNepritomnost), DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(tPamPracovnyPomer.Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}>=? And {NameOf(tPamNepritomnost.DruhNepritomnosti)} IN(0,1,514,590,2,3,4)", lPracPomer.Oid, New Date(lRok1, uow.AplikaciaData.ROT.Obdobie, 1))), tPamNepritomnost)
            ' The form gets the day before the found record's ObdobieOd.
            If lToPredchodzi IsNot Nothing Then
                lFdf.Nahrad("NaposledyPracoval", lToPredchodzi.ObdobieOd.AddDays(-1).ToString("dd.MM.yyyy"), True)
            End If

            Dim lOdRok As Date
            Dim lDoRok As Date

            ' With lRok2 = 0, the range starts on 1 January of the application's current year
            ' (AppRok.Rok).
            If lRok2 = 0 Then
                lOdRok = New Date(ExtensionsString.ToInteger(uow.AplikaciaData.ROT.AppRok.Rok), 1, 1)
            Else
                lOdRok = New Date(lRok2, 1, 1)
            End If

            ' lDoRok is the last day of the month before ROT.Obdobie. For example, Obdobie 3 gives
            ' the last day of February.
            If lRok1 <> 0 Then
                lDoRok = New Date(lRok1, uow.AplikaciaData.ROT.Obdobie, 1).AddDays(-1)
            Else
                lDoRok = New Date(ExtensionsString.ToInteger(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1).AddDays(-1)
            End If


            ' Picks records that overlap lOdRok to lDoRok, newest first. An ObdobieDo with year 1
            ' is the default Date and is treated as still open.
            Dim NepritomnostiVRokoch = (From a In New XPQuery(Of tPamNepritomnost)(uow)
                                        Where a.PracPomer.Oid = lPracPomer.Oid AndAlso (a.ObdobieOd <= lDoRok) AndAlso (a.ObdobieDo.Year = 1 OrElse a.ObdobieDo >= lOdRok)
                                        Order By a.ObdobieOd Descending)

            ' For open records, the day count is cut off at lDoRok. ToList keeps the newest-first
            ' order for the filters below.
            Dim NepritomnostiVRokochSp = (From a In NepritomnostiVRokoch
                                          Select DruhNep = DajDovodNepritomnosti(a.DruhNepritomnosti), a.ObdobieOd, a.ObdobieDo, PocKalDni = DajPocKalDni(a.ObdobieOd, CDate(IIf(a.ObdobieDo.Year = 1, lDoRok, a.ObdobieDo))), a.DruhNepritomnosti).ToList()


            Dim lDovody As Integer = 1
            ' The pipe delimiters give whole-code matches, so code 1 does not match inside 514.
            ' Only the first four matching records fill slots 1 to 4.
            For Each lNep In NepritomnostiVRokochSp.FindAll(Function(x) ("|1|514|590|1017|1014|1015|17|18|61|221|72|").Contains($"|{CInt(x.DruhNepritomnosti).ToString}|"))
                lFdf.Nahrad($"OdDovod{lDovody.ToString}", lNep.ObdobieOd.ToString("dd.MM.yyyy"), True)
                lFdf.Nahrad($"DoDovod{lDovody.ToString}", lNep.ObdobieDo.ToString("dd.MM.yyyy"), True)
                lFdf.Nahrad($"Dovod{lDovody.ToString}", lNep.DruhNep, True)
                lDovody += 1
                If lDovody > 4 Then
                    Exit For
                End If
            Next

            ' Codes 5 and 1086 go into one text field instead of numbered slots. Each entry has
            ' the form od-do-reason, and each is followed by ", ".
            Dim NepritomnostiRD = NepritomnostiVRokochSp.FindAll(Function(x) ("|5|1086|").Contains($"|{CInt(x.DruhNepritomnosti).ToString}|"))

            Dim lRDStr = String.Empty
            For Each lrd In NepritomnostiRD
                lRDStr &= $"{lrd.ObdobieOd.ToString("dd.MM.yyyy")}-{lrd.ObdobieDo.ToString("dd.MM.yyyy")}-{lrd.DruhNep}, "
            Next
            If Not String.IsNullOrEmpty(lRDStr) Then
                lFdf.Nahrad("RDStrajk", lRDStr, True)
            End If

            ''Vyhladanie vymeriavacieho zakladu podla celeho obdobia vypoctu
            Dim lPriemerPred = New Decimal

            ' Rows are sorted by year and then by month, so the monthly fields fill in order.
            Dim Vyp = (From a In New XPQuery(Of tPamMzdyVypocet)(uow)
                       Where a.PracPomer.Oid = lPracPomer.Oid And (a.Rok = lRok2 Or a.Rok = lRok1)
                       Order By a.Rok, a.Mesiac
                       Select a.Rok, a.Mesiac, a.VymeriavaciZakladNPZamestnanec, a.PriemerNaNahradu).ToList()

            ' JvsPredVypl and JvsPoVypl split the rows into the Rok1/Mes1 group and the Rok2/Mes2
            ' group. Month 3 becomes field Mes103, and a base of 1234.5 is written as "1234.50".
            Dim lPredVypl = Vyp.FindAll(AddressOf JvsPredVypl)
            Dim lPoVypl = Vyp.FindAll(AddressOf JvsPoVypl)

            If lTlacVZ Then
                For Each lCm In lPredVypl
                    lFdf.Nahrad("Rok1", lCm.Rok.ToString, True)
                    lFdf.Nahrad($"Mes1{lCm.Mesiac.ToString.PadLeft(2, "0")}", String.Format("{0:0.00#}", lCm.VymeriavaciZakladNPZamestnanec), True)
                    lPriemerPred += lCm.VymeriavaciZakladNPZamestnanec
                Next
                For Each lCm In lPoVypl
                    lFdf.Nahrad("Rok2", lCm.Rok.ToString, True)
                    lFdf.Nahrad($"Mes2{lCm.Mesiac.ToString.PadLeft(2, "0")}", String.Format("{0:0.00#}", lCm.VymeriavaciZakladNPZamestnanec), True)
                    lPriemerPred += lCm.VymeriavaciZakladNPZamestnanec
                Next
            End If

            ' The sum is still 0 when lTlacVZ is 0 or every base is 0. In that case, if the second
            ' group has rows, ZakladnaMzda is written as a whole number, so 850.6 becomes "851".
            If lPriemerPred = 0 AndAlso lPoVypl.Count > 0 Then
                Dim lzImp = ZakladnaMzda(lPracPomer)
                If lzImp > 0 Then
                    lFdf.Nahrad("PredpokladanyPrijem", $"{String.Format("{0:0#}", lzImp)}", True)
                End If
            End If

            If PouzivatelPam IsNot Nothing Then
                lFdf.Nahrad("Vyplnil", $"{PouzivatelPam.Meno} {PouzivatelPam.Priezvisko} {PouzivatelPam.Telefon} {PouzivatelPam.Mail}", True)
            End If
            lFdf.Nahrad("DatumVyplnenia", Now.ToString("dd.MM.yyyy"), False)
        End Sub
    End Class
End Namespace
