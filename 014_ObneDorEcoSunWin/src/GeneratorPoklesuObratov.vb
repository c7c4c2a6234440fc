Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

''' <summary>
''' Finds customers whose turnover in the chosen month fell below their average monthly turnover
''' over the preceding period, and renders them as an HTML table.
''' </summary>
Public Class GeneratorPoklesuObratov

    ''' <summary>
    ''' Funkcia túži vrátiť dáta o poklese odberu zákazníka na základe zadaného obdobia vo formáte zoznamu reťazcov. Pokles je vyrátaný percentuálne oproti minulému
    ''' priemernému odberu zákazníka. Medzi voliteľné atribúty patrí <paramref name="naPozadi"></paramref>
    ''' </summary>
    ''' <param name="UOW"></param>
    ''' <param name="ADE"></param>
    ''' <param name="zaObdobie">Za obdobie</param>
    ''' <param name="naPozadi">Volanie klasického spôsobu splashScreenu v prípade False alebo spustenie na pozadí</param>
    ''' <returns></returns>
    Public Shared Function DajZoznamPoklesovPreMail(UOW As UnitOfWorkEcoSun, ADE As AplikaciaDataEcosun, zaObdobie As Integer, Optional naPozadi As Boolean = True) As List(Of String())

        ' zaObdobie is compared with document month numbers below, so it must be 1 to 12.
        Dim zaUctRok As Integer = zaObdobie

        Dim zoznamVzemnychPartnerov As XPCollection(Of tOrganizacia) = New XPCollection(Of tOrganizacia)(UOW)
        Dim zoznamRiadkov As List(Of String()) = New List(Of String())

        Dim maMinulyRok = (ADE.UctovnyRok(UOW).Predosly IsNot Nothing)

        Dim mcText As String = ""
        Dim i_Spracovane As Integer = 0

        ' The splash screen is opened, updated and closed only when not running in the background.
        ' Keep all three behind the same flag.
        If Not naPozadi Then
            AplikaciaWin.SplashInit(zoznamVzemnychPartnerov.Count, "Kontrola poklesu obratov", "", "", True, False)
        End If

        For Each OP In zoznamVzemnychPartnerov

            mcText = "Zákazník nemá pokles v obrate"

            i_Spracovane += 1

            Dim total = UOW.Query(Of Data.tDokladVE).Where(Function(k) k.Organizacia.Oid = OP.Oid AndAlso k.Datum.Month = zaUctRok).Sum(Function(x) x.Celkom)

            Dim totalMinRok As Decimal = 0

            If maMinulyRok Then
                Dim minUow = DatoveFunkcieEcosun.DajUowRoka(ADE.UctovnyRok(UOW).Predosly.Nazov, UOW, False, "1")
                ' The previous-year part of the window runs from the chosen month through
                ' December.
                totalMinRok = minUow.Query(Of Data.tDokladVE).Where(Function(k) k.Organizacia.Oid = OP.Oid AndAlso k.Datum.Month >= zaUctRok _
                                                        And k.Datum.Month <= 12).Sum(Function(x) x.Celkom)
            End If

            ' The current-year part runs from January to the month before the chosen one. For
            ' January it stays 0.
            Dim totalTentoRokKozuObdobia As Decimal = 0
            If Not zaUctRok = 1 Then totalTentoRokKozuObdobia = UOW.Query(Of Data.tDokladVE).Where(Function(k) k.Organizacia.Oid = OP.Oid AndAlso k.Datum.Month >= 1 _
                                                            And k.Datum.Month < zaUctRok).Sum(Function(x) x.Celkom)
            ' With a previous year, both parts together cover 12 months. For example, month 4
            ' gives April–December (9) plus January–March (3), which is 12. Without a previous
            ' year, the divisor is the month number itself.
            Dim pocetMesiacov = DajPocetMesiacov(zaUctRok, maMinulyRok)
            Dim priemerPredosleObdobie = (totalTentoRokKozuObdobia + totalMinRok) / pocetMesiacov

            ' Only customers below the average get a row. The list is empty if nobody dropped.
            If (total - priemerPredosleObdobie) < 0 Then
                mcText = "Zákazník má pokles v obrate"
                ' The column order must match the header in VratHtmlTelo. CStr formats with the
                ' current culture's decimal separator.
                zoznamRiadkov.Add(New String() {OP.Nazov, CStr(Math.Round(total, 2)), CStr(Math.Round(priemerPredosleObdobie, 2)), CStr(Math.Round(priemerPredosleObdobie - total, 2))})
            End If

            If Not naPozadi Then
                AplikaciaWin.SplashUpdate($"{OP.Nazov}: {mcText}", "", i_Spracovane, False)
            End If

        Next OP

        If Not naPozadi Then
            AplikaciaWin.SplashClose(False)
        End If

        Return zoznamRiadkov

    End Function

    ''' <summary>
    ''' Funkcia generuje HTML kód tabuľky pre použitia v mailingoch a pod. Funkcia vyžaduje na vstupný parameter zoznam reťazcov, kde jednotlivé riadky budú tvoriť
    ''' riadky tabuľky. Každý reťazec musí obsahovať v danom poradí názov zákazníka,podrobnosti o poklese
    ''' </summary>
    ''' <param name="zoznamRiadkov"></param>
    ''' <returns></returns>
    Public Shared Function VratHtmlTelo(zoznamRiadkov As List(Of String()), obdobie As Int32, rok As Int32) As String

        Dim lc_Header = $"<tr>
                                              <td style=""border-bottom: solid"">Názov zákazníka</td>
                                              <td style=""border-bottom: solid;border-left: solid"">Obrat v {obdobie}/{rok} (Eur bez DPH)</td>
                                              <td style=""border-bottom: solid;border-left: solid"">Priemerný mes. obrat za predchádzajúce obdobie (Eur bez DPH)</td>
                                              <td style=""border-bottom: solid;border-left: solid"">Rozdiel (Eur bez DPH)</td>
                                              </tr>"

        Dim lc_Rows As String = ""

        For Each rowArr In zoznamRiadkov
            lc_Rows = lc_Rows + DajRiadokTabulky(rowArr)
        Next

        ' An empty list still yields a table with only the header row.
        Dim HTML As String = "<table><tbody>" + lc_Header + lc_Rows + "</tbody></table>"

        Return HTML

    End Function

    ''' <summary>
    ''' Funkcia pre získanie HTML kódu riadka vo formáte
    ''' <tr>
    '''   <td>xxxx</td>
    '''   <td style=""border-left: solid"">xxxE</td>
    '''   <td style=""border-left: solid"">xxxE</td>
    '''   <td style=""border-left: solid"">xxxE</td>
    ''' </tr>
    ''' </summary>
    ''' <param name="riadok"></param>
    ''' <returns></returns>
    Public Shared Function DajRiadokTabulky(riadok As String()) As String
        ' riadok needs at least four items, otherwise indexing throws. The values are inserted as
        ' given.
        Return $"<tr>
                              <td>{riadok(0)}</td>
                              <td  style=""text-align: right;border-left: solid"">{riadok(1)}</td>
                              <td  style=""text-align: right;border-left: solid"">{riadok(2)}</td>
                              <td  style=""text-align: right;border-left: solid"">{riadok(3)}</td>
                              </tr>"
    End Function

    Public Shared Function DajPocetMesiacov(obdobie As Int32, maMinulyRok As Boolean) As Int32
        Dim posledneObdobie As Int32 = obdobie
        If maMinulyRok Then posledneObdobie = 12

        Return posledneObdobie
    End Function

End Class
