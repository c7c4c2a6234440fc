' Fills a loaded XML template with the header and row values of a tUctZavVykaz report and then
' works out the file path for the result. RozhodniAkyXml is the entry point: it stores the report
' in lDphVykaz, picks a template and a fill routine by the report's TypVykazu, and has the base
' class load that template through InicializujParametre. Each fill routine checks
' ChybaPriTvorbeXML, writes the //hlavicka header, writes the rows under //telo, calls
' lXml.SaveXML and then sets VyslednaCielovaCesta. For a calendar application year, period months
' and years are taken straight from the report's numbers. Otherwise they come from dates worked
' out by DatumVykazuPosunuty and DatumPredoslehoVykazuPosunuty. The header, row and path routines
' all read lDphVykaz, so they only work after RozhodniAkyXml has set it.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports System.Xml
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pu
''' <summary>
''' Builds on ExportToXML, which supplies the members this class reads and writes: uow for
''' application data, sourceObject as the input, lXml as the document being filled,
''' ChybaPriTvorbeXML whose negative value stops an export, InicializujParametre, and
''' VyslednaCielovaCesta for the output path.
''' </summary>
Public Class ExportToXmlUctZav
    Inherits ExportToXML

    ''' <summary>
    ''' Directory argument handed to InicializujParametre for every template choice in
    ''' RozhodniAkyXml.
    ''' </summary>
    Private tempUserDirectory As String

#Region "Spolocne"

    ''' <summary>
    ''' Passes the application data straight to the base class; no export state is prepared here.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub


    ''' <summary>
    ''' The report being exported. RozhodniAkyXml assigns it, and every header, row and path routine
    ''' reads it, so calling those routines directly before RozhodniAkyXml has run would find it
    ''' Nothing.
    ''' </summary>
    Private lDphVykaz As tUctZavVykaz


    ''' <summary>
    ''' Returns the first day (zaciatok True) or the last day (zaciatok False) of a report period.
    ''' With a nonzero rok, obdobie is read as a calendar month and appRok is ignored. With rok 0,
    ''' obdobie is read as a position in the fiscal year's period table of appRok. In both cases
    ''' obdobie 0 stands for the whole year.
    ''' </summary>
    Private Function DatumVykazuPosunuty(ByVal appRok As AppRok,
                                        ByVal rok As Decimal,
                                        ByVal obdobie As Decimal,
                                        ByVal zaciatok As Boolean) As Date
        ' An explicit year means plain calendar arithmetic, which is why the callers in
        ' DatumPredoslehoVykazuPosunuty pass Nothing for appRok on this path.
        If rok <> 0 Then
            ' Month 0 becomes January for a start and December for an end; any other value is
            ' clamped to 1..12. For example, obdobie 15 gives 12 and obdobie -3 gives 1.
            Dim lMesiac = If(obdobie = 0, If(zaciatok, 1, 12), Math.Max(1, Math.Min(12, CInt(obdobie))))
            Dim lBase = New Date(CInt(rok), lMesiac, 1)
            ' The end date is the first of the month plus one month minus one day, so month
            ' lengths and leap years come out right: rok 2024, obdobie 2 gives 1 Feb 2024, then 1
            ' Mar 2024, then 29 Feb 2024.
            Return If(zaciatok, lBase, lBase.AddMonths(1).AddDays(-1))
        End If
        ' Without an explicit year the fiscal year's period table is required. This exception is
        ' not caught here or in the header or path routines, so it ends the whole export.
        If appRok Is Nothing OrElse appRok.PocetObdobi = 0 Then
            Throw New InvalidOperationException("Nie je definovaný účtovný rok pre export účtovnej závierky.")
        End If
        ' Whole fiscal year: the time part of its start and end is dropped by taking .Date.
        If obdobie = 0 Then
            Return If(zaciatok, appRok.RokuZaciatok.Date, appRok.RokuKoniec.Date)
        End If
        ' Clamps the period position into 1..PocetObdobi. With 12 periods, obdobie 14 gives 12 and
        ' obdobie -1 gives 1; the table then supplies the period's start or end date.
        Dim lPos = Math.Max(1, Math.Min(appRok.PocetObdobi, CInt(obdobie)))
        Return If(zaciatok, appRok.ZaciatokObdobia(lPos), appRok.KoniecObdobia(lPos))
    End Function

    ''' <summary>
    ''' Returns a start or end date of the comparison (prior) period. It tries four sources in
    ''' order. First, an explicit prior year in rok. Second, the current report year minus one.
    ''' Third, the previous fiscal year found through ROTDict. Last, the current fiscal year's date
    ''' shifted back one year. The aktualny* arguments are the current report's year and period,
    ''' used when the prior ones are 0.
    ''' </summary>
    Private Function DatumPredoslehoVykazuPosunuty(ByVal appRok As AppRok,
                                                  ByVal rok As Decimal,
                                                  ByVal obdobie As Decimal,
                                                  ByVal aktualnyRok As Decimal,
                                                  ByVal aktualneObdobie As Decimal,
                                                  ByVal zaciatok As Boolean) As Date
        ' A prior period of 0 falls back to the current report's period. For example, obdobie 0
        ' and aktualneObdobie 3 give 3, so the comparison covers the same month one year earlier.
        Dim lObd = If(obdobie = 0, aktualneObdobie, obdobie)
        If rok <> 0 Then
            ' An explicit prior year needs no fiscal-year lookup.
            Return DatumVykazuPosunuty(Nothing, rok, lObd, zaciatok)
        End If
        If aktualnyRok <> 0 Then
            ' Example: aktualnyRok 2023, lObd 0, zaciatok True gives DatumVykazuPosunuty(Nothing,
            ' 2022, 0, True), which is 1 Jan 2022.
            Return DatumVykazuPosunuty(Nothing, aktualnyRok - 1, lObd, zaciatok)
        End If
        ' Neither year is set, so the previous fiscal year is looked up from the application data,
        ' which must be an AplikaciaBase for this cast to succeed.
        Dim lPrevApp = CType(uow.AplikaciaData, AplikaciaBase).ROTDict.PredoslyRok(appRok)
        If lPrevApp IsNot Nothing Then
            Return DatumVykazuPosunuty(lPrevApp, 0, lObd, zaciatok)
        End If
        ' No previous fiscal year exists, so the current fiscal year's date is moved back one
        ' year. AddYears turns 29 Feb into 28 Feb when the target year has no leap day.
        Return DatumVykazuPosunuty(appRok, 0, lObd, zaciatok).AddYears(-1)
    End Function

    ''' <summary>
    ''' Entry point of the export. It returns quietly when there is no source object. Otherwise it
    ''' chooses the template file name and group name by report type and forwards lAke and
    ''' lNeprepisuj unchanged to InicializujParametre. It then runs the matching fill routine. A
    ''' TypVykazu not listed below initializes nothing and writes nothing.
    ''' </summary>
    Public Sub RozhodniAkyXml(ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
        If sourceObject Is Nothing Then Exit Sub
        ' The assignment converts sourceObject at run time, so it must be a tUctZavVykaz.
        ' Everything after this line reads the report through lDphVykaz.
        lDphVykaz = sourceObject
        Dim lMenoXml As String = String.Empty
        Dim lMenoXsd As String = String.Empty
        ' UctZavierka2014 and UctZavierkaVFPp share one template and the UctZavierkaVFPp routine.
        ' UctZavierka2014m and UctZavierkaVFPm likewise share the micro template and
        ' UctZavierkaVFPm.
        Select Case lDphVykaz.Definicia.TypVykazu
            Case ObneDor.EcoSun.Data.eUctZavTypDefinicie.UctZavierka2014
                lMenoXsd = "UctZavierka2014podnikatelska"
                ' The same file name is passed for both the first and the second XML/XSD pair.
                ' InicializujParametre runs before the fill routine so that lXml holds this
                ' template when elements are written into it.
                InicializujParametre("UctZavPod", tempUserDirectory, lMenoXsd & ".xml", lMenoXsd & ".xsd", lMenoXsd & ".xml", lMenoXsd & ".xsd", lAke, lNeprepisuj)
                UctZavierkaVFPp(lAke)
            Case ObneDor.EcoSun.Data.eUctZavTypDefinicie.UctZavierkaVFPp
                lMenoXsd = "UctZavierka2014podnikatelska"
                InicializujParametre("UctZavPod", tempUserDirectory, lMenoXsd & ".xml", lMenoXsd & ".xsd", lMenoXsd & ".xml", lMenoXsd & ".xsd", lAke, lNeprepisuj)
                UctZavierkaVFPp(lAke)
            Case ObneDor.EcoSun.Data.eUctZavTypDefinicie.UctZavierka2014m
                lMenoXsd = "UctZavierka2014mikrouctovna"
                InicializujParametre("UctZavMikro", tempUserDirectory, lMenoXsd & ".xml", lMenoXsd & ".xsd", lMenoXsd & ".xml", lMenoXsd & ".xsd", lAke, lNeprepisuj)
                UctZavierkaVFPm(lAke)
            Case ObneDor.EcoSun.Data.eUctZavTypDefinicie.UctZavierkaVFPm
                lMenoXsd = "UctZavierka2014mikrouctovna"
                InicializujParametre("UctZavMikro", tempUserDirectory, lMenoXsd & ".xml", lMenoXsd & ".xsd", lMenoXsd & ".xml", lMenoXsd & ".xsd", lAke, lNeprepisuj)
                UctZavierkaVFPm(lAke)
            ' The NUJ template gets its own header routine but the same row routine as the
            ' entrepreneur form, inside UctZavierkaNUJ.
            Case ObneDor.EcoSun.Data.eUctZavTypDefinicie.UctZavierka2021NUJ
                lMenoXsd = "UctZavierka2021neziskova"
                InicializujParametre("UctZavNUJ", tempUserDirectory, lMenoXsd & ".xml", lMenoXsd & ".xsd", lMenoXsd & ".xml", lMenoXsd & ".xsd", lAke, lNeprepisuj)
                UctZavierkaNUJ(lAke)
        End Select
    End Sub

    ''' <summary>
    ''' Hlavicka formulara 2014
    ''' </summary>
    Friend Sub UctZavierkaHlavicka2014(ByVal lVelkaMala As Integer)
        ' Fills the //hlavicka part of the loaded template from the global settings' own
        ' organization and from lDphVykaz. lVelkaMala 1 also writes the small/large flags; any
        ' other value (the micro forms pass 2) leaves them as the template has them. Period
        ' elements are written one way for a calendar application year and another way for a
        ' fiscal one.
        Dim lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lVlastnaOrg = lNastavenia.Global.VlastnaOrganizacia
        Dim lEkoNace = lNastavenia.Global.SkNaceFirmy

        'odstranim SK v ICDPH
        Dim lIcdph As String = lVlastnaOrg.ICDPH
        ' lDic is taken from the VAT number without its first two characters. A 12-character ICDPH
        ' gives its last 10 characters; an ICDPH of two characters or fewer leaves lDic empty.
        Dim lIcDphLen As Integer = 0
        Dim lDic As String = String.Empty

        ' CStr on a Nothing string stays Nothing, so this branch is the missing-ICDPH case, and
        ' the written dic is then empty unless the rule below applies.
        If CStr(lVlastnaOrg.ICDPH) Is Nothing Then
            lIcdph = "SKnevyplneneICDPH"
            lDic = String.Empty
        Else
            lIcDphLen = lVlastnaOrg.ICDPH.Length
            If lVlastnaOrg.ICDPH.Length > 2 Then
                lDic = lVlastnaOrg.ICDPH.Substring(2, lIcDphLen - 2)
            End If
        End If

        ' For a non-VAT payer the DIC field is used instead. When that is missing, the whole ICDPH
        ' is used, including its first two characters.
        If lNastavenia.Global.NeplatcaDPH Then
            If CStr(lVlastnaOrg.DIC) Is Nothing Then
                lDic = lVlastnaOrg.ICDPH
            Else
                lDic = lVlastnaOrg.DIC
            End If
        End If

        Dim lFirst_DDod As String = String.Empty
        ' lRok is the application year as text. It feeds the calendar-year defaults and the datumK
        ' computation below.
        Dim lAppRok = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok

        Dim lRok As String = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
        Dim lRokMinus As String = String.Empty
        Dim lDatumOdTmp As Date
        Dim lDatumDoTmp As Date
        Dim lDatumPredDoTmp As Date
        Dim lDatumPredOdTmp As Date
        ' A calendar year only needs the previous year as text (Rok 2023 gives "2022"), because
        ' raw month numbers are written later. A fiscal year needs four dates now, and they are
        ' reused both for datumK and for the period elements. Any of these calls can throw when
        ' the fiscal year has no periods.
        If lAppRok.JeKalendarny Then
            lRokMinus = (CInt(lRok) - 1).ToString
        Else
            lDatumOdTmp = DatumVykazuPosunuty(lAppRok, lDphVykaz.RokOd, lDphVykaz.ObdobieOd, True)
            lDatumDoTmp = DatumVykazuPosunuty(lAppRok, lDphVykaz.RokDo, lDphVykaz.ObdobieDo, False)
            lDatumPredOdTmp = DatumPredoslehoVykazuPosunuty(lAppRok, lDphVykaz.PredRokOd, lDphVykaz.PredObdobieOd, lDphVykaz.RokOd, lDphVykaz.ObdobieOd, True)
            lDatumPredDoTmp = DatumPredoslehoVykazuPosunuty(lAppRok, lDphVykaz.PredRokDo, lDphVykaz.PredObdobieDo, lDphVykaz.RokDo, lDphVykaz.ObdobieDo, False)
        End If

        ' Date.MinValue in ZostavenaK means no date is stored, so one is derived. lZostavenaK
        ' starts as the current time only so that it is assigned.
        Dim lZostavenaK As Date = Now
        If lDphVykaz.ZostavenaK = Date.MinValue Then
            If lAppRok.JeKalendarny Then
                ' Calendar year: the last day of month ObdobieDo in the application year.
                ' ObdobieDo 0 with Rok 2023 gives 31 Dec 2023, and ObdobieDo 6 gives 30 Jun 2023.
                UctZavZostavenaK(lZostavenaK, lDphVykaz.ObdobieDo, CDec(lRok))
            Else
                ' Fiscal year: the end of the reported range, as already computed.
                lZostavenaK = lDatumDoTmp
            End If
            ' Day, month and year go into separate child elements without zero padding, so 5 Mar
            ' 2024 is written as "5", "3", "2024".
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "den", lZostavenaK.Day.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "mesiac", lZostavenaK.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "rok", lZostavenaK.Year.ToString)
        Else
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "den", lDphVykaz.ZostavenaK.Day.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "mesiac", lDphVykaz.ZostavenaK.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "rok", lDphVykaz.ZostavenaK.Year.ToString)
        End If
        ' The dic element always receives lDic, which may be an empty string.
        lXml.SetElementValueByParentPath("//hlavicka", "dic", 0, 0, "dic", lDic)
        lXml.SetElementValueByParentPath("//hlavicka", "ico", 0, 0, "ico", lVlastnaOrg.ICO)

        ' The NACE acronym is split by fixed positions, and only lengths 2, 5 and 7 are handled.
        ' "12.34.5" gives k1 "12", k2 "34" and k3 "5". Characters 2 and 5 are skipped as
        ' separators. Any other length writes nothing, while a missing NACE clears all three
        ' elements.
        If lEkoNace Is Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka/skNace", "k1", 0, 0, "k1", String.Empty)
            lXml.SetElementValueByParentPath("//hlavicka/skNace", "k2", 0, 0, "k2", String.Empty)
            lXml.SetElementValueByParentPath("//hlavicka/skNace", "k3", 0, 0, "k3", String.Empty)
        Else
            Select Case lEkoNace.Acronym.Length
                Case 2
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k1", 0, 0, "k1", lEkoNace.Acronym.Substring(0, 2))
                Case 5
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k1", 0, 0, "k1", lEkoNace.Acronym.Substring(0, 2))
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k2", 0, 0, "k2", lEkoNace.Acronym.Substring(3, 2))
                Case 7
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k1", 0, 0, "k1", lEkoNace.Acronym.Substring(0, 2))
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k2", 0, 0, "k2", lEkoNace.Acronym.Substring(3, 2))
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k3", 0, 0, "k3", lEkoNace.Acronym.Substring(6, 1))
            End Select
        End If

        ' Exactly one of the three type flags becomes "1" and the other two "0". A Stav outside
        ' these three values leaves the template's flags untouched.
        Select Case lDphVykaz.Stav
            Case ObneDor.EcoSun.Data.eUctZavStav.Riadna
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "riadna", "1")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mimoriadna", "0")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "priebezna", "0")
            Case ObneDor.EcoSun.Data.eUctZavStav.Mimoriadna
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "riadna", "0")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mimoriadna", "1")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "priebezna", "0")
            Case ObneDor.EcoSun.Data.eUctZavStav.Priebežná
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "riadna", "0")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mimoriadna", "0")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "priebezna", "1")
        End Select

        ' The size flags are written only when the caller asks for them with 1; a
        ' UctZavierkaJednotka other than Mala or Velka writes neither flag.
        If lVelkaMala = 1 Then
            Select Case lDphVykaz.UctovnaJednotka
                Case ObneDor.EcoSun.Data.eUctZavJednotka.Mala
                    lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mala", "1")
                    lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "velka", "0")
                Case ObneDor.EcoSun.Data.eUctZavJednotka.Velka
                    lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mala", "0")
                    lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "velka", "1")
            End Select
        End If

        ' Calendar year: raw numbers from the report are written, and 0 means a default. A 0 start
        ' month becomes 1 and a 0 end month becomes 12; a 0 year becomes the application year. For
        ' example, ObdobieOd 0, RokOd 0 and Rok 2023 give od 1/2023.
        If lAppRok.JeKalendarny Then
            If lDphVykaz.ObdobieOd = 0 Then
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "mesiac", "1")
            Else
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "mesiac", lDphVykaz.ObdobieOd.ToString)
            End If
            If lDphVykaz.RokOd = 0 Then
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "rok", lRok)
            Else
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "rok", lDphVykaz.RokOd.ToString)
            End If

            If lDphVykaz.ObdobieDo = 0 Then
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "mesiac", "12")
            Else
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "mesiac", lDphVykaz.ObdobieDo.ToString)
            End If
            If lDphVykaz.RokDo = 0 Then
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "rok", lRok)
            Else
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "rok", lDphVykaz.RokDo.ToString)
            End If

            ' Prior-period month: an explicit Pred* value wins, then the current period's month,
            ' then the same default of 1 or 12.
            If lDphVykaz.PredObdobieOd = 0 Then
                If lDphVykaz.ObdobieOd = 0 Then
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", "1")
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", lDphVykaz.ObdobieOd.ToString)
                End If
            Else
                lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", lDphVykaz.PredObdobieOd.ToString)
            End If
            ' Prior-period year: PredRokOd wins, then RokOd minus one, then the application year
            ' minus one. For example, PredRokOd 0 and RokOd 2023 give 2022.
            If lDphVykaz.PredRokOd = 0 Then
                If lDphVykaz.RokOd = 0 Then
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", lRokMinus)
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", (lDphVykaz.RokOd - 1).ToString)
                End If
            Else
                lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", lDphVykaz.PredRokOd.ToString)
            End If
            ' Same fallback chain for the end of the comparison period, with a default month of
            ' 12.
            If lDphVykaz.PredObdobieDo = 0 Then
                If lDphVykaz.ObdobieDo = 0 Then
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", "12")
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", lDphVykaz.ObdobieDo.ToString)
                End If
            Else
                lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", lDphVykaz.PredObdobieDo.ToString)
            End If
            ' End year of the comparison period: PredRokDo, else RokDo minus one, else lRokMinus.
            If lDphVykaz.PredRokDo = 0 Then
                If lDphVykaz.RokDo = 0 Then
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", lRokMinus)
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", (lDphVykaz.RokDo - 1).ToString)
                End If
            Else
                lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", lDphVykaz.PredRokDo.ToString)
            End If
        Else
            ' Fiscal year: only the month and year of the computed dates are written. For example,
            ' a start date of 1 Jul 2023 gives mesiac "7" and rok "2023".
            lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "mesiac", lDatumOdTmp.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "rok", lDatumOdTmp.Year.ToString)

            lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "mesiac", lDatumDoTmp.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "rok", lDatumDoTmp.Year.ToString)

            ' The comparison period comes from the dates DatumPredoslehoVykazuPosunuty chose
            ' above, written in the same month-and-year form.
            lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", lDatumPredOdTmp.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", lDatumPredOdTmp.Year.ToString)

            lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", lDatumPredDoTmp.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", lDatumPredDoTmp.Year.ToString)
        End If

        ' All three attached-part flags are always set to "1", whatever the report contains.
        lXml.SetElementValueByParentPath("//hlavicka/prilozeneSucasti", "prilozeneSucasti", 0, 0, "suvaha", "1")
        lXml.SetElementValueByParentPath("//hlavicka/prilozeneSucasti", "prilozeneSucasti", 0, 0, "vykazZiskovStrat", "1")
        lXml.SetElementValueByParentPath("//hlavicka/prilozeneSucasti", "prilozeneSucasti", 0, 0, "poznamky", "1")

        ' The organization name goes into a single riadok element under uctJednotka/obchMeno.
        lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/obchMeno", "obchMeno", 0, 0, "riadok", lVlastnaOrg.Nazov)

        ' The postal address is preferred over the billing address. When both are missing, no
        ' address element is written. Each part is written only when it is present. The number
        ' needs both of its parts, which are joined with a slash, so "123" and "4" give "123/4".
        If lVlastnaOrg.PostovaAdresa Is Nothing Then
            If lVlastnaOrg.FakturacnaAdresa Is Nothing Then
            Else
                If lVlastnaOrg.FakturacnaAdresa.Ulica IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "ulica", 0, 0, "ulica", lVlastnaOrg.FakturacnaAdresa.Ulica)
                If lVlastnaOrg.FakturacnaAdresa.Supisne IsNot Nothing AndAlso lVlastnaOrg.FakturacnaAdresa.Orientacne IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "cislo", 0, 0, "cislo", lVlastnaOrg.FakturacnaAdresa.Supisne & "/" & lVlastnaOrg.FakturacnaAdresa.Orientacne)
                If lVlastnaOrg.FakturacnaAdresa.PSC IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "psc", 0, 0, "psc", lVlastnaOrg.FakturacnaAdresa.PSC)
                If lVlastnaOrg.FakturacnaAdresa.Mesto IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "obec", 0, 0, "obec", lVlastnaOrg.FakturacnaAdresa.Mesto)
            End If
        Else
            If lVlastnaOrg.PostovaAdresa.Ulica IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "ulica", 0, 0, "ulica", lVlastnaOrg.PostovaAdresa.Ulica)
            If lVlastnaOrg.PostovaAdresa.Supisne IsNot Nothing AndAlso lVlastnaOrg.PostovaAdresa.Orientacne IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "cislo", 0, 0, "cislo", lVlastnaOrg.PostovaAdresa.Supisne & "/" & lVlastnaOrg.PostovaAdresa.Orientacne)
            If lVlastnaOrg.PostovaAdresa.PSC IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "psc", 0, 0, "psc", lVlastnaOrg.PostovaAdresa.PSC)
            If lVlastnaOrg.PostovaAdresa.Mesto IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "obec", 0, 0, "obec", lVlastnaOrg.PostovaAdresa.Mesto)
        End If

        ' The register designation from the global settings takes priority over the organization's
        ' own; when both are missing, nothing is written.
        If lNastavenia.Global.ObchodnyRegister IsNot Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo/oznObchodReg", "riadok", 0, 0, "riadok", lNastavenia.Global.ObchodnyRegister)
        Else
            If lVlastnaOrg.ObchodnyRegister IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo/oznObchodReg", "riadok", 0, 0, "riadok", lVlastnaOrg.ObchodnyRegister)
        End If

        ' A missing phone or fax object clears the element rather than leaving template content in
        ' it.
        If lVlastnaOrg.Telefon Is Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "telefon", 0, 0, "telefon", String.Empty)
        Else
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "telefon", 0, 0, "telefon", lVlastnaOrg.Telefon.Cislo)
        End If

        If lVlastnaOrg.Fax Is Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "fax", 0, 0, "fax", String.Empty)
        Else
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "fax", 0, 0, "fax", lVlastnaOrg.Fax.Cislo)
        End If

        ' Date.MinValue means not filled in, and today's date is used instead. The fixed
        ' "dd.MM.yyyy" pattern writes 5 Mar 2024 as "05.03.2024".
        If lDphVykaz.ZostavenaDna = Date.MinValue Then
            lXml.SetElementValueByParentPath("//hlavicka", "datZostavenia", 0, 0, "datZostavenia", Now.ToString("dd.MM.yyyy"))
        Else
            lXml.SetElementValueByParentPath("//hlavicka", "datZostavenia", 0, 0, "datZostavenia", lDphVykaz.ZostavenaDna.ToString("dd.MM.yyyy"))
        End If

        ' The approval date follows the same rule, so an unset approval date also becomes today.
        If lDphVykaz.SchvalenaDna = Date.MinValue Then
            lXml.SetElementValueByParentPath("//hlavicka", "datSchvalenia", 0, 0, "datSchvalenia", Now.ToString("dd.MM.yyyy"))
        Else
            lXml.SetElementValueByParentPath("//hlavicka", "datSchvalenia", 0, 0, "datSchvalenia", lDphVykaz.SchvalenaDna.ToString("dd.MM.yyyy"))
        End If

    End Sub

    ''' <summary>
    ''' Vykaz ziskov a strat formulara 2014
    ''' </summary>
    Friend Sub UctZavierkaRiadky2014()
        ' Writes row values by each row definition's XmlPath, split at "|". Part 0 is the parent
        ' path and part 1 the element name. Part 2 names the balance-sheet element used for a
        ' nonzero gross asset value, so asset rows with such a value need three parts. Rows with
        ' no path, or with a single part, are skipped. A zero value writes an empty string instead
        ' of "0".
        Dim lXmlPath() As String
        Dim lModified As String = String.Empty
        For Each lDPHRiadok As tUctZavRiadok In lDphVykaz.Riadky
            If Not String.IsNullOrEmpty(lDPHRiadok.Definicia.XmlPath) Then
                lXmlPath = {String.Empty}
                ' Example: "//telo/a|r01|r001" splits into "//telo/a", "r01" and "r001". The empty
                ' array assigned just before is always replaced here.
                lXmlPath = lDPHRiadok.Definicia.XmlPath.Split(New Char() {CChar("|")})
                If lXmlPath.Length > 1 Then
                    Select Case lDPHRiadok.Definicia.Zaradenie
                        Case eUctZavZaradenie.Aktíva
                            ' The gross value is converted with Convert.ToInt32, which rounds a
                            ' decimal to the nearest even whole number (2.5 gives 2, 3.5 gives 4)
                            ' and throws for values outside the Int32 range.
                            If lDPHRiadok.BruttoZaok = 0 Then
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1) & "s1", String.Empty)
                            Else
                                lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlPath(2), lXmlPath(2), 0, 0, "s1", Convert.ToInt32(lDPHRiadok.BruttoZaok))
                            End If
                            If lDPHRiadok.KorekciaZaok = 0 Then
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1) & "s2", String.Empty)
                            Else
                                ' The correction, net and prior-year values are passed through
                                ' Zaokruhli with 2 rather than converted to whole numbers.
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1) & "s2", 0, 0, lXmlPath(1) & "s2", Zaokruhli(lDPHRiadok.KorekciaZaok, 2))
                            End If

                            If lDPHRiadok.NettoZaok = 0 Then
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), String.Empty)
                            Else
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), Zaokruhli(lDPHRiadok.NettoZaok, 2))
                            End If

                            If lDPHRiadok.MinRokZaok = 0 Then
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), String.Empty)
                            Else
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), Zaokruhli(lDPHRiadok.MinRokZaok, 2))
                            End If

                        ' Liability rows write only the net and prior-year values.
                        Case eUctZavZaradenie.Pasíva
                            If lDPHRiadok.NettoZaok = 0 Then
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), String.Empty)
                            Else
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), Zaokruhli(lDPHRiadok.NettoZaok, 2))
                            End If
                            If lDPHRiadok.MinRokZaok = 0 Then
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), String.Empty)
                            Else
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), Zaokruhli(lDPHRiadok.MinRokZaok, 2))
                            End If
                        ' Profit-and-loss rows write only the net and prior-year values.
                        Case eUctZavZaradenie.Výsledovka
                            If lDPHRiadok.NettoZaok = 0 Then
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), String.Empty)
                            Else
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), Zaokruhli(lDPHRiadok.NettoZaok, 2))
                            End If
                            If lDPHRiadok.MinRokZaok = 0 Then
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), String.Empty)
                            Else
                                lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), Zaokruhli(lDPHRiadok.MinRokZaok, 2))
                            End If
                    End Select

                    Select Case lDPHRiadok.Definicia.Zaradenie
                        Case eUctZavZaradenie.Aktíva

                        Case Else

                    End Select

                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Vykaz ziskov a strat formulara 2014M
    ''' </summary>
    Friend Sub UctZavierkaRiadky2014m()
        ' Micro-form variant of the path-driven row export. Every row with a usable XmlPath writes
        ' its net and prior-year values the same way, without looking at Zaradenie. A zero value
        ' writes an empty string.
        Dim lXmlPath() As String
        Dim lModified As String = String.Empty
        For Each lDPHRiadok As tUctZavRiadok In lDphVykaz.Riadky
            If Not String.IsNullOrEmpty(lDPHRiadok.Definicia.XmlPath) Then
                lXmlPath = {String.Empty}
                ' Part 0 of the split path is the parent and part 1 the element; any further parts
                ' are ignored here.
                lXmlPath = lDPHRiadok.Definicia.XmlPath.Split(New Char() {CChar("|")})
                If lXmlPath.Length > 1 Then
                    If lDPHRiadok.NettoZaok = 0 Then
                        lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), String.Empty)
                    Else
                        lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), Zaokruhli(lDPHRiadok.NettoZaok, 2))
                    End If
                    If lDPHRiadok.MinRokZaok = 0 Then
                        lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), String.Empty)
                    Else
                        lXml.SetElementValueByParentPath(lXmlPath(0), lXmlPath(1), 0, 0, lXmlPath(1), Zaokruhli(lDPHRiadok.MinRokZaok, 2))
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Export Účtovných závierok do XML - formulár 21 18 a 2014
    ''' </summary>
    Friend Sub UctZavierkaRiadky2014vfp()
        ' Entrepreneur-form rows, also used for the NUJ form. Element ids come from the row
        ' number, not from XmlPath. Balance-sheet rows go to //telo/ucPod1Suvaha/rNNN. Asset rows
        ' fill s1–s4 with the gross, correction, net and prior-year values, and liability rows
        ' fill s5–s6 with the net and prior-year values. Profit-and-loss rows go to
        ' //telo/ucPod2VykazZS/rNN with the current and prior-year values. Rows of any other Vykaz
        ' are skipped.
        Dim lXmlParent As String = String.Empty
        Dim lCislo As Integer
        Dim lXmlId As String = "r"
        For Each lDPHRiadok As tUctZavRiadok In lDphVykaz.Riadky
            If lDPHRiadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Then
                ' Int rounds down, so PorCislo 12.7 gives 12, and Convert.ToInt32 then makes it an
                ' Integer.
                lCislo = Convert.ToInt32(Int(lDPHRiadok.Definicia.PorCislo))
                ' The id is padded to three digits and cut to three characters: 7 gives "r007" and
                ' 45 gives "r045". A four-digit 1234 keeps only its first three digits and gives
                ' "r123".
                lXmlId = "r" & lCislo.ToString.PadLeft(3, CChar("0")).Substring(0, 3)
                If lDPHRiadok.Definicia.Zaradenie = eUctZavZaradenie.Aktíva Then
                    If lDPHRiadok.BruttoZaok = 0 Then
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s1", String.Empty)
                    Else
                        ' Values are converted to whole numbers with Convert.ToInt32, which rounds
                        ' halves to even and throws OverflowException beyond the Int32 range; zero
                        ' writes an empty string instead.
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s1", Convert.ToInt32(lDPHRiadok.BruttoZaok))
                    End If
                    If lDPHRiadok.KorekciaZaok = 0 Then
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s2", String.Empty)
                    Else
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s2", Convert.ToInt32(lDPHRiadok.KorekciaZaok))
                    End If
                    If lDPHRiadok.NettoZaok = 0 Then
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s3", String.Empty)
                    Else
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s3", Convert.ToInt32(lDPHRiadok.NettoZaok))
                    End If
                    If lDPHRiadok.MinRokZaok = 0 Then
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s4", String.Empty)
                    Else
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s4", Convert.ToInt32(lDPHRiadok.MinRokZaok))
                    End If

                End If
                If lDPHRiadok.Definicia.Zaradenie = eUctZavZaradenie.Pasíva Or lDPHRiadok.Definicia.Zaradenie = eUctZavZaradenie.Pasíva Then
                    If lDPHRiadok.NettoZaok = 0 Then
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s5", String.Empty)
                    Else
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s5", Convert.ToInt32(lDPHRiadok.NettoZaok))
                    End If
                    If lDPHRiadok.MinRokZaok = 0 Then
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s6", String.Empty)
                    Else
                        lXml.SetElementValueByParentPath("//telo/ucPod1Suvaha/" & lXmlId, lXmlId, 0, 0, "s6", Convert.ToInt32(lDPHRiadok.MinRokZaok))
                    End If
                End If
            End If
            ' Profit-and-loss rows use AktStavZaok for the current column, not NettoZaok as the
            ' balance sheet does.
            If lDPHRiadok.Definicia.Vykaz = eUctZavVykaz.Výsledovka Then
                lCislo = Convert.ToInt32(Int(lDPHRiadok.Definicia.PorCislo))
                ' Two-digit ids: 7 gives "r07", and 123 is cut to "r12".
                lXmlId = "r" & lCislo.ToString.PadLeft(2, CChar("0")).Substring(0, 2)

                If lDPHRiadok.AktStavZaok = 0 Then
                    lXml.SetElementValueByParentPath("//telo/ucPod2VykazZS/" & lXmlId, lXmlId, 0, 0, "s1", String.Empty)
                Else
                    lXml.SetElementValueByParentPath("//telo/ucPod2VykazZS/" & lXmlId, lXmlId, 0, 0, "s1", Convert.ToInt32(lDPHRiadok.AktStavZaok))
                End If
                If lDPHRiadok.MinRokZaok = 0 Then
                    lXml.SetElementValueByParentPath("//telo/ucPod2VykazZS/" & lXmlId, lXmlId, 0, 0, "s2", String.Empty)
                Else
                    lXml.SetElementValueByParentPath("//telo/ucPod2VykazZS/" & lXmlId, lXmlId, 0, 0, "s2", Convert.ToInt32(lDPHRiadok.MinRokZaok))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Export Účtovných závierok do XML - formulár 2014M
    ''' </summary>
    Friend Sub UctZavierkaRiadky2014vfpm()
        ' Micro-form rows keyed by row number with two-digit ids. Balance-sheet rows write the net
        ' and prior-year values to s1 and s2 under //telo/ucMuj1Suvaha. Profit-and-loss rows write
        ' the current and prior-year values to s1 and s2 under //telo/ucMuj2VykazZS. Asset and
        ' liability rows are not told apart, so each row's number alone selects its element.
        Dim lXmlParent As String = String.Empty
        Dim lXmlId As String = "r"
        Dim lCislo As Integer
        For Each lDPHRiadok As tUctZavRiadok In lDphVykaz.Riadky
            If lDPHRiadok.Definicia.Vykaz = eUctZavVykaz.Súvaha Then
                lCislo = Convert.ToInt32(Int(lDPHRiadok.Definicia.PorCislo))
                ' Same padding rule as the two-digit profit-and-loss ids: PorCislo 3 gives "r03".
                lXmlId = "r" & lCislo.ToString.PadLeft(2, CChar("0")).Substring(0, 2)

                If lDPHRiadok.NettoZaok = 0 Then
                    lXml.SetElementValueByParentPath("//telo/ucMuj1Suvaha/" & lXmlId, lXmlId, 0, 0, "s1", String.Empty)
                Else
                    lXml.SetElementValueByParentPath("//telo/ucMuj1Suvaha/" & lXmlId, lXmlId, 0, 0, "s1", Convert.ToInt32(lDPHRiadok.NettoZaok))
                End If
                If lDPHRiadok.MinRokZaok = 0 Then
                    lXml.SetElementValueByParentPath("//telo/ucMuj1Suvaha/" & lXmlId, lXmlId, 0, 0, "s2", String.Empty)
                Else
                    lXml.SetElementValueByParentPath("//telo/ucMuj1Suvaha/" & lXmlId, lXmlId, 0, 0, "s2", Convert.ToInt32(lDPHRiadok.MinRokZaok))
                End If
            End If
            If lDPHRiadok.Definicia.Vykaz = eUctZavVykaz.Výsledovka Then
                lCislo = Convert.ToInt32(Int(lDPHRiadok.Definicia.PorCislo))
                lXmlId = "r" & lCislo.ToString.PadLeft(2, CChar("0")).Substring(0, 2)

                ' The current column again comes from AktStavZaok, converted with Convert.ToInt32.
                If lDPHRiadok.AktStavZaok = 0 Then
                    lXml.SetElementValueByParentPath("//telo/ucMuj2VykazZS/" & lXmlId, lXmlId, 0, 0, "s1", String.Empty)
                Else
                    lXml.SetElementValueByParentPath("//telo/ucMuj2VykazZS/" & lXmlId, lXmlId, 0, 0, "s1", Convert.ToInt32(lDPHRiadok.AktStavZaok))
                End If
                If lDPHRiadok.MinRokZaok = 0 Then
                    lXml.SetElementValueByParentPath("//telo/ucMuj2VykazZS/" & lXmlId, lXmlId, 0, 0, "s2", String.Empty)
                Else
                    lXml.SetElementValueByParentPath("//telo/ucMuj2VykazZS/" & lXmlId, lXmlId, 0, 0, "s2", Convert.ToInt32(lDPHRiadok.MinRokZaok))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Hlavicka formulara NUj 2021
    ''' </summary>
    Friend Sub UctZavierkaHlavicka2021NUJ(ByVal lVelkaMala As Integer)
        ' Header for the NUJ template. It follows the same steps as UctZavierkaHlavicka2014, with
        ' three differences. The non-VAT-payer rule for dic is not applied, so dic always comes
        ' from ICDPH. The name goes to //hlavicka/obchMeno rather than under uctJednotka. No
        ' register designation is written. UctZavierkaNUJ passes 1, so the size flags are written.
        Dim lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lVlastnaOrg = lNastavenia.Global.VlastnaOrganizacia
        Dim lEkoNace = lNastavenia.Global.SkNaceFirmy

        'odstranim SK v ICDPH
        Dim lIcdph As String = lVlastnaOrg.ICDPH
        Dim lIcDphLen As Integer = 0
        Dim lDic As String = String.Empty

        If CStr(lVlastnaOrg.ICDPH) Is Nothing Then
            lIcdph = "SKnevyplneneICDPH"
            lDic = String.Empty
        Else
            lIcDphLen = lVlastnaOrg.ICDPH.Length
            ' As in the 2014 header, dic is the ICDPH without its first two characters, and stays
            ' empty for two characters or fewer.
            If lVlastnaOrg.ICDPH.Length > 2 Then
                lDic = lVlastnaOrg.ICDPH.Substring(2, lIcDphLen - 2)
            End If
        End If

        Dim lFirst_DDod As String = String.Empty
        Dim lAppRok = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok

        Dim lRok As String = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
        Dim lRokMinus As String = String.Empty
        Dim lDatumOdTmp As Date
        Dim lDatumDoTmp As Date
        Dim lDatumPredDoTmp As Date
        Dim lDatumPredOdTmp As Date
        ' Calendar year: only the previous year as text is prepared. A fiscal year computes the
        ' four range dates now, and any of them can throw when the fiscal year has no periods.
        If lAppRok.JeKalendarny Then
            lRokMinus = (CInt(lRok) - 1).ToString
        Else
            lDatumOdTmp = DatumVykazuPosunuty(lAppRok, lDphVykaz.RokOd, lDphVykaz.ObdobieOd, True)
            lDatumDoTmp = DatumVykazuPosunuty(lAppRok, lDphVykaz.RokDo, lDphVykaz.ObdobieDo, False)
            lDatumPredOdTmp = DatumPredoslehoVykazuPosunuty(lAppRok, lDphVykaz.PredRokOd, lDphVykaz.PredObdobieOd, lDphVykaz.RokOd, lDphVykaz.ObdobieOd, True)
            lDatumPredDoTmp = DatumPredoslehoVykazuPosunuty(lAppRok, lDphVykaz.PredRokDo, lDphVykaz.PredObdobieDo, lDphVykaz.RokDo, lDphVykaz.ObdobieDo, False)
        End If

        Dim lZostavenaK As Date = Now
        ' An unset ZostavenaK is derived: the end of month ObdobieDo of the application year for a
        ' calendar year, or the end of the computed range otherwise.
        If lDphVykaz.ZostavenaK = Date.MinValue Then
            If lAppRok.JeKalendarny Then
                UctZavZostavenaK(lZostavenaK, lDphVykaz.ObdobieDo, CDec(lRok))
            Else
                lZostavenaK = lDatumDoTmp
            End If
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "den", lZostavenaK.Day.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "mesiac", lZostavenaK.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "rok", lZostavenaK.Year.ToString)
        Else
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "den", lDphVykaz.ZostavenaK.Day.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "mesiac", lDphVykaz.ZostavenaK.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/datumK", "datumK", 0, 0, "rok", lDphVykaz.ZostavenaK.Year.ToString)
        End If
        lXml.SetElementValueByParentPath("//hlavicka", "dic", 0, 0, "dic", lDic)
        lXml.SetElementValueByParentPath("//hlavicka", "ico", 0, 0, "ico", lVlastnaOrg.ICO)

        ' Same fixed-position NACE split: lengths 2, 5 and 7 fill k1 to k3, other lengths write
        ' nothing, and a missing NACE clears all three.
        If lEkoNace Is Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka/skNace", "k1", 0, 0, "k1", String.Empty)
            lXml.SetElementValueByParentPath("//hlavicka/skNace", "k2", 0, 0, "k2", String.Empty)
            lXml.SetElementValueByParentPath("//hlavicka/skNace", "k3", 0, 0, "k3", String.Empty)
        Else
            Select Case lEkoNace.Acronym.Length
                Case 2
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k1", 0, 0, "k1", lEkoNace.Acronym.Substring(0, 2))
                Case 5
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k1", 0, 0, "k1", lEkoNace.Acronym.Substring(0, 2))
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k2", 0, 0, "k2", lEkoNace.Acronym.Substring(3, 2))
                Case 7
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k1", 0, 0, "k1", lEkoNace.Acronym.Substring(0, 2))
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k2", 0, 0, "k2", lEkoNace.Acronym.Substring(3, 2))
                    lXml.SetElementValueByParentPath("//hlavicka/skNace", "k3", 0, 0, "k3", lEkoNace.Acronym.Substring(6, 1))
            End Select
        End If

        ' Exactly one closing-type flag is set to "1"; any other Stav leaves the template
        ' unchanged.
        Select Case lDphVykaz.Stav
            Case ObneDor.EcoSun.Data.eUctZavStav.Riadna
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "riadna", "1")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mimoriadna", "0")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "priebezna", "0")
            Case ObneDor.EcoSun.Data.eUctZavStav.Mimoriadna
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "riadna", "0")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mimoriadna", "1")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "priebezna", "0")
            Case ObneDor.EcoSun.Data.eUctZavStav.Priebežná
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "riadna", "0")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mimoriadna", "0")
                lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "priebezna", "1")
        End Select

        If lVelkaMala = 1 Then
            Select Case lDphVykaz.UctovnaJednotka
                Case ObneDor.EcoSun.Data.eUctZavJednotka.Mala
                    lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mala", "1")
                    lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "velka", "0")
                Case ObneDor.EcoSun.Data.eUctZavJednotka.Velka
                    lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "mala", "0")
                    lXml.SetElementValueByParentPath("//hlavicka/typUzavierky", "typUzavierky", 0, 0, "velka", "1")
            End Select
        End If

        ' Calendar-year period elements use the same defaults and fallback chains as the 2014
        ' header: month 0 becomes 1 or 12, year 0 becomes the application year, and prior values
        ' fall back to the current ones minus a year.
        If lAppRok.JeKalendarny Then
            If lDphVykaz.ObdobieOd = 0 Then
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "mesiac", "1")
            Else
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "mesiac", lDphVykaz.ObdobieOd.ToString)
            End If
            If lDphVykaz.RokOd = 0 Then
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "rok", lRok)
            Else
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "rok", lDphVykaz.RokOd.ToString)
            End If

            If lDphVykaz.ObdobieDo = 0 Then
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "mesiac", "12")
            Else
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "mesiac", lDphVykaz.ObdobieDo.ToString)
            End If
            If lDphVykaz.RokDo = 0 Then
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "rok", lRok)
            Else
                lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "rok", lDphVykaz.RokDo.ToString)
            End If

            If lDphVykaz.PredObdobieOd = 0 Then
                If lDphVykaz.ObdobieOd = 0 Then
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", "1")
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", lDphVykaz.ObdobieOd.ToString)
                End If
            Else
                lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", lDphVykaz.PredObdobieOd.ToString)
            End If
            If lDphVykaz.PredRokOd = 0 Then
                If lDphVykaz.RokOd = 0 Then
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", lRokMinus)
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", (lDphVykaz.RokOd - 1).ToString)
                End If
            Else
                lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", lDphVykaz.PredRokOd.ToString)
            End If
            If lDphVykaz.PredObdobieDo = 0 Then
                If lDphVykaz.ObdobieDo = 0 Then
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", "12")
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", lDphVykaz.ObdobieDo.ToString)
                End If
            Else
                lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", lDphVykaz.PredObdobieDo.ToString)
            End If
            If lDphVykaz.PredRokDo = 0 Then
                If lDphVykaz.RokDo = 0 Then
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", lRokMinus)
                Else
                    lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", (lDphVykaz.RokDo - 1).ToString)
                End If
            Else
                lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", lDphVykaz.PredRokDo.ToString)
            End If
        Else
            ' Fiscal year: the month and year of the four computed dates are written without zero
            ' padding.
            lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "mesiac", lDatumOdTmp.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/obdobie/od", "od", 0, 0, "rok", lDatumOdTmp.Year.ToString)

            lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "mesiac", lDatumDoTmp.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/obdobie/do", "do", 0, 0, "rok", lDatumDoTmp.Year.ToString)

            lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "mesiac", lDatumPredOdTmp.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/od", "od", 0, 0, "rok", lDatumPredOdTmp.Year.ToString)

            lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "mesiac", lDatumPredDoTmp.Month.ToString)
            lXml.SetElementValueByParentPath("//hlavicka/bPredObdobie/do", "do", 0, 0, "rok", lDatumPredDoTmp.Year.ToString)
        End If

        lXml.SetElementValueByParentPath("//hlavicka/prilozeneSucasti", "prilozeneSucasti", 0, 0, "suvaha", "1")
        lXml.SetElementValueByParentPath("//hlavicka/prilozeneSucasti", "prilozeneSucasti", 0, 0, "vykazZiskovStrat", "1")
        lXml.SetElementValueByParentPath("//hlavicka/prilozeneSucasti", "prilozeneSucasti", 0, 0, "poznamky", "1")

        ' Unlike the 2014 template, the name element sits directly under //hlavicka here.
        lXml.SetElementValueByParentPath("//hlavicka/obchMeno", "obchMeno", 0, 0, "riadok", lVlastnaOrg.Nazov)

        ' Postal address first, then billing address; parts that are missing, and the whole
        ' address when both are missing, are left unwritten.
        If lVlastnaOrg.PostovaAdresa Is Nothing Then
            If lVlastnaOrg.FakturacnaAdresa Is Nothing Then
            Else
                If lVlastnaOrg.FakturacnaAdresa.Ulica IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "ulica", 0, 0, "ulica", lVlastnaOrg.FakturacnaAdresa.Ulica)
                If lVlastnaOrg.FakturacnaAdresa.Supisne IsNot Nothing AndAlso lVlastnaOrg.FakturacnaAdresa.Orientacne IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "cislo", 0, 0, "cislo", lVlastnaOrg.FakturacnaAdresa.Supisne & "/" & lVlastnaOrg.FakturacnaAdresa.Orientacne)
                If lVlastnaOrg.FakturacnaAdresa.PSC IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "psc", 0, 0, "psc", lVlastnaOrg.FakturacnaAdresa.PSC)
                If lVlastnaOrg.FakturacnaAdresa.Mesto IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "obec", 0, 0, "obec", lVlastnaOrg.FakturacnaAdresa.Mesto)
            End If
        Else
            If lVlastnaOrg.PostovaAdresa.Ulica IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "ulica", 0, 0, "ulica", lVlastnaOrg.PostovaAdresa.Ulica)
            If lVlastnaOrg.PostovaAdresa.Supisne IsNot Nothing AndAlso lVlastnaOrg.PostovaAdresa.Orientacne IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "cislo", 0, 0, "cislo", lVlastnaOrg.PostovaAdresa.Supisne & "/" & lVlastnaOrg.PostovaAdresa.Orientacne)
            If lVlastnaOrg.PostovaAdresa.PSC IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "psc", 0, 0, "psc", lVlastnaOrg.PostovaAdresa.PSC)
            If lVlastnaOrg.PostovaAdresa.Mesto IsNot Nothing Then lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "obec", 0, 0, "obec", lVlastnaOrg.PostovaAdresa.Mesto)
        End If

        If lVlastnaOrg.Telefon Is Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "telefon", 0, 0, "telefon", String.Empty)
        Else
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "telefon", 0, 0, "telefon", lVlastnaOrg.Telefon.Cislo)
        End If

        If lVlastnaOrg.Fax Is Nothing Then
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "fax", 0, 0, "fax", String.Empty)
        Else
            lXml.SetElementValueByParentPath("//hlavicka/uctJednotka/sidlo", "fax", 0, 0, "fax", lVlastnaOrg.Fax.Cislo)
        End If

        ' Unset compiled and approval dates fall back to today in "dd.MM.yyyy" form.
        If lDphVykaz.ZostavenaDna = Date.MinValue Then
            lXml.SetElementValueByParentPath("//hlavicka", "datZostavenia", 0, 0, "datZostavenia", Now.ToString("dd.MM.yyyy"))
        Else
            lXml.SetElementValueByParentPath("//hlavicka", "datZostavenia", 0, 0, "datZostavenia", lDphVykaz.ZostavenaDna.ToString("dd.MM.yyyy"))
        End If

        If lDphVykaz.SchvalenaDna = Date.MinValue Then
            lXml.SetElementValueByParentPath("//hlavicka", "datSchvalenia", 0, 0, "datSchvalenia", Now.ToString("dd.MM.yyyy"))
        Else
            lXml.SetElementValueByParentPath("//hlavicka", "datSchvalenia", 0, 0, "datSchvalenia", lDphVykaz.SchvalenaDna.ToString("dd.MM.yyyy"))
        End If

    End Sub


    ''' <summary>
    ''' Vytvori cestu adresara so spravnym nazvom suboru.
    ''' </summary>
    Friend Sub UctZavierkaUlozenie()
        ' Sets VyslednaCielovaCesta to a folder plus "\UctZav_<Kod>_<MMYYYY>_<MMYYYY>.xml". For
        ' example, Kod "K" with a range from 01/2023 to 12/2023 gives
        ' "\UctZav_K_012023_122023.xml". The report's own folder is tried first and then the tax
        ' office's. The literal "NeexistujeAdresar" is stored when neither is set. The month and
        ' year parts follow the same calendar and fiscal split as the header.
        Dim lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        Dim lOdMes As String = String.Empty
        Dim lDoMes As String = String.Empty
        Dim lOdRok As String = String.Empty
        Dim lDoRok As String = String.Empty
        Dim lTypVykazu As String = lDphVykaz.Definicia.Kod

        Dim lAppRok = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok
        Dim lRok As String = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
        If lAppRok.JeKalendarny Then
            ' Calendar year: a start month of 0 becomes the current month padded to two digits, so
            ' March gives "03".
            If lDphVykaz.ObdobieOd = 0 Then
                lOdMes = Now.Month.ToString("D2")
            Else
                lOdMes = lDphVykaz.ObdobieOd.ToString("D2")
            End If
            ' When RokOd is 0, lOdRok ends up as the application year string lRok, because that is
            ' the last value assigned.
            If lDphVykaz.RokOd = 0 Then
                lOdRok = Now.Year.ToString("D4")
                lOdRok = lRok
            Else
                lOdRok = lDphVykaz.RokOd.ToString("D4")
            End If
            ' Same rule for the end month: 0 means the current month in two-digit form.
            If lDphVykaz.ObdobieDo = 0 Then
                lDoMes = Now.Month.ToString("D2")
            Else
                lDoMes = lDphVykaz.ObdobieDo.ToString("D2")
            End If
            ' When RokDo is 0, lDoRok ends up as the application year string.
            If lDphVykaz.RokDo = 0 Then
                lDoRok = Now.Year.ToString("D4")
                lDoRok = lRok
            Else
                lDoRok = lDphVykaz.RokDo.ToString("D4")
            End If
        Else
            ' Fiscal year: the computed dates give two-digit months and four-digit years, so 1 Jul
            ' 2023 gives "07" and "2023". These calls throw when the fiscal year has no periods.
            Dim lDatumOdLoc As Date = DatumVykazuPosunuty(lAppRok, lDphVykaz.RokOd, lDphVykaz.ObdobieOd, True)
            Dim lDatumDoLoc As Date = DatumVykazuPosunuty(lAppRok, lDphVykaz.RokDo, lDphVykaz.ObdobieDo, False)
            lOdMes = lDatumOdLoc.ToString("MM")
            lOdRok = lDatumOdLoc.ToString("yyyy")
            lDoMes = lDatumDoLoc.ToString("MM")
            lDoRok = lDatumDoLoc.ToString("yyyy")

        End If

        ' A folder set on the report itself wins over the tax office folder.
        VyslednaCielovaCesta = lDphVykaz.CestaNaUlozenieUctZav

        If Not String.IsNullOrEmpty(VyslednaCielovaCesta) Then
            VyslednaCielovaCesta = VyslednaCielovaCesta _
            & "\UctZav_" & lTypVykazu & "_" & lOdMes & lOdRok & "_" & lDoMes & lDoRok & ".xml"
        Else
            ' Falls back to the tax office's folder when the report has none.
            If lDanUrad IsNot Nothing Then
                If Not String.IsNullOrEmpty(lDanUrad.CestaNaUlozenieDanPrehl) Then
                    VyslednaCielovaCesta = lDanUrad.CestaNaUlozenieDanPrehl _
                        & "\UctZav_" & lTypVykazu & "_" & lOdMes & lOdRok & "_" & lDoMes & lDoRok & ".xml"
                Else
                    ' When no folder is configured at all, the literal "NeexistujeAdresar" is
                    ' stored in place of a path.
                    VyslednaCielovaCesta = "NeexistujeAdresar"
                End If
            Else
                VyslednaCielovaCesta = "NeexistujeAdresar"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns through the ByRef argument the last day of month pObdobieDo in year pRokDo. It
    ''' builds the first day of the following month and subtracts one day. For example, 2 and 2024
    ''' give 1 Mar 2024 and then 29 Feb 2024. pObdobieDo must be 0–12; 13 would build month 14 and
    ''' throw.
    ''' </summary>
    Friend Sub UctZavZostavenaK(ByRef lZostavenaK As Date,
                               ByVal pObdobieDo As Decimal, ByVal pRokDo As Decimal)
        ' A year of 0 means the current year.
        If pRokDo = 0 Then pRokDo = Now.Year
        ' Month 12 and month 0 both roll over to January of the next year, so 12/2023 becomes 1
        ' Jan 2024 and then 31 Dec 2023.
        If pObdobieDo = 12 OrElse pObdobieDo = 0 Then
            pObdobieDo = 1
            pRokDo = pRokDo + 1
        Else
            pObdobieDo = pObdobieDo + 1
        End If

        lZostavenaK = New Date(CInt(pRokDo), CInt(pObdobieDo), 1)
        lZostavenaK = lZostavenaK.AddDays(-1)
    End Sub


    ''' <summary>
    ''' Entrepreneur export driven by XmlPath. A negative ChybaPriTvorbeXML stops it before any
    ''' element is written or saved. The steps then run in a fixed order: header with size flags,
    ''' rows, save, and finally the target path.
    ''' </summary>
    Friend Sub UctZavierka2014(ByVal lAke As Integer)
        If ChybaPriTvorbeXML < 0 Then Exit Sub
        Dim lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        UctZavierkaHlavicka2014(1)
        UctZavierkaRiadky2014()
        lXml.SaveXML()

        UctZavierkaUlozenie()
    End Sub

    ''' <summary>
    ''' Micro export driven by XmlPath. Passing 2 to the header skips the small/large flags, and the
    ''' rows are written by UctZavierkaRiadky2014m before the save and the path.
    ''' </summary>
    Friend Sub UctZavierka2014m(ByVal lAke As Integer)
        If ChybaPriTvorbeXML < 0 Then Exit Sub
        Dim lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        UctZavierkaHlavicka2014(2)
        UctZavierkaRiadky2014m()
        lXml.SaveXML()

        UctZavierkaUlozenie()
    End Sub

    ''' <summary>
    ''' Entrepreneur export used for both UctZavierka2014 and UctZavierkaVFPp reports. The header is
    ''' written with size flags, then the rows by row number, then the document is saved and
    ''' VyslednaCielovaCesta is set.
    ''' </summary>
    Friend Sub UctZavierkaVFPp(ByVal lAke As Integer)
        If ChybaPriTvorbeXML < 0 Then Exit Sub
        Dim lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        UctZavierkaHlavicka2014(1)
        UctZavierkaRiadky2014vfp()
        lXml.SaveXML()

        UctZavierkaUlozenie()
    End Sub

    ''' <summary>
    ''' Micro export used for both UctZavierka2014m and UctZavierkaVFPm reports. The header omits
    ''' the size flags, and the rows are written under the ucMuj sections before the save and the
    ''' path.
    ''' </summary>
    Friend Sub UctZavierkaVFPm(ByVal lAke As Integer)
        If ChybaPriTvorbeXML < 0 Then Exit Sub
        Dim lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        UctZavierkaHlavicka2014(2)
        UctZavierkaRiadky2014vfpm()
        lXml.SaveXML()

        UctZavierkaUlozenie()
    End Sub

    ''' <summary>
    ''' NUJ export. It writes the NUJ header with size flags and reuses the entrepreneur row
    ''' routine, so the rows land under ucPod1Suvaha and ucPod2VykazZS of the loaded template. It
    ''' then saves and sets the path.
    ''' </summary>
    Friend Sub UctZavierkaNUJ(ByVal lAke As Integer)
        If ChybaPriTvorbeXML < 0 Then Exit Sub
        Dim lNastavenia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
        Dim lDanUrad = lNastavenia.Global.VlastnaOrganizacia.DanovyUrad
        UctZavierkaHlavicka2021NUJ(1)
        UctZavierkaRiadky2014vfp()
        lXml.SaveXML()

        UctZavierkaUlozenie()
    End Sub

#End Region
End Class

End Namespace
