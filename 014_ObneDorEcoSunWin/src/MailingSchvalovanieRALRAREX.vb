' Runs the scheduled RALRAREX jobs from a background timer. MakeEventDoWork calls
' OdosielanieMailov when a user is logged in. That method first runs the full ImportRALRAREX
' import, then automatic approval from the date stored in ralrarex.dat. In the first month of a
' quarter it then either mails the quarterly report or clears the sent flags, depending on the
' configured day. OdoslatStvrtrocnyReport collects the invoicing persons of the own organization
' once. For each BytovyDom partner not yet flagged, it gathers the persons holding listed posts,
' finds the report for the quarter just ended and hands everything to
' WfsSchvalovanie.PosliNotifikaciu. Each house is then flagged OdoslanyStvrtrocnyPrehlad and
' committed, which keeps it out of later runs until VynulujPriznakStvrtrocnyReport clears the
' flag.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class MailingSchvalovanieRALRAREX
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    ''' <summary>
    ''' Unit of work shared by every call of OdoslatStvrtrocnyReport and
    ''' VynulujPriznakStvrtrocnyReport made from OdosielanieMailov on this instance; organizations
    ''' are saved and committed through it one at a time.
    ''' </summary>
    Public DataUow As UnitOfWorkSun = New UnitOfWorkEcoSun(AplData)
    Public Spustenie As DateTime = Now()

    Public Sub New(lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)
    End Sub

#Region "Automatické Schválovačky"
    ''' <summary>
    ''' Hands the stored date of the last approval run and today to WfsAutomatRalrarex.Spracuj;
    ''' nothing in this method writes a new date back to ralrarex.dat.
    ''' </summary>
    Private Sub SpustiAutomatSchvalovanie()
        ' The second line of ralrarex.dat must hold three comma-separated numbers, read as year,
        ' month, day. A file with fewer than two lines throws.
        Dim lPosledneSpustenie = IO.File.ReadAllLines($"{AplData.Cesty.Adresar}\ralrarex.dat")
        Dim lPosl = lPosledneSpustenie.ElementAt(1).Split(",")
        ' The three parts are strings converted implicitly to Integer for the DateTime
        ' constructor, so a non-numeric part or an impossible date such as 2023,2,30 throws.
        Dim PoslSChvalovania As New DateTime(lPosl(0), lPosl(1), lPosl(2))

        WfsAutomatRalrarex.Spracuj(AplData, PoslSChvalovania, Today)
    End Sub

#End Region

#Region "Mailing Reporty fakturantom"
    Public Shared Sub OdoslatStvrtrocnyReport(ByVal pAplData As AplikaciaDataEcosun, ByVal pDataUow As UnitOfWorkSun)
        ' Post names matched against each house's persons; order matters because a person is
        ' recorded only once per house, so someone holding two of these posts is listed under the
        ' one that comes first here.
        Dim lZoznamFunkcii() As String = {"Zástupca vlastníkov", "Zástupca vlastníkov s podpísaným poučením", "Predseda spoločenstva", "Predseda rady spoločenstva", "Konateľ"}
        Dim lZoznamPoverenychOsob As Dictionary(Of Guid, tWfsDefiniciaKrok.OsobaPost) = New Dictionary(Of Guid, tWfsDefiniciaKrok.OsobaPost)
        ' Starts with one empty entry so the array passed to PosliNotifikaciu is never Nothing;
        ' the first person found overwrites that entry.
        Dim lZoznamEmailovPoverenychOsoba() As String = {String.Empty}
        Dim lIndexPoverenych As Integer = 0
        Dim lRozdelovanieNaMailing As String = String.Empty
        Dim lZoznamFunkciiEmaily As Dictionary(Of String, String()) = New Dictionary(Of String, String())
        Dim lFunkciaEmail() As String = Nothing
        Dim lIndexFunkcii As Integer = 0
        Dim lvykazKvartal As tPraca
        Dim lvykazKvartalInt As Integer
        Dim lJeZMinulehoRoku As Boolean = False
        Dim lWfs As WfsSchvalovanie = New WfsSchvalovanie(pAplData)
        Dim sw As New System.IO.StringWriter()
        sw.WriteLine("****SPUSTENIE ODOSIELANIA MAILOV;" & " Dátum a čas spustenia: " & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss"))
        ' Selects BytovyDom partners whose OdoslanyStvrtrocnyPrehlad flag is null or not 1, so
        ' houses already handled by an earlier run are skipped.
        Dim lRalrarexCollection = New Fw.Data.XPCollectionSun(Of tOrganizacia)(pDataUow, CriteriaOperator.Parse("TypPartnera = ? AND (OdoslanyStvrtrocnyPrehlad IS NULL OR OdoslanyStvrtrocnyPrehlad <> 1)", EnumTypPartnera.BytovyDom))
        If lRalrarexCollection.Count = 0 Then
            sw.WriteLine("Vyhľadanie bytových domov: Neboli nájdené žiadne bytové domy")
            sw.WriteLine("======================================================")
            Subory.StrToFile(sw.ToString, IO.Path.Combine(pAplData.Cesty.LogDir, "RALRAREXOdosielanieEmailov.log"), True)
            Exit Sub
        End If
        sw.WriteLine("Vyhľadanie bytových domov: OK." & " Bolo nájdených " & lRalrarexCollection.Count & " bytových domov")
        'Zoznam fakturantov vlastnej organizácie
        sw.WriteLine("----ZAČIATOK FAKTÚRANTOV VLASTNEJ ORGANIZÁCIE----")
        sw.WriteLine("Zoznam fakturantov:")
        ' Invoicing recipients come from the own organization and are collected once, before the
        ' house loop, then passed unchanged with every house's notification.
        Dim lZoznamFakturantov() As String = {"Fakturant"}
        Dim lZoznamPoverenychOsobFakturant As Dictionary(Of Guid, tWfsDefiniciaKrok.OsobaPost) = New Dictionary(Of Guid, tWfsDefiniciaKrok.OsobaPost)
        Dim lRalrarex As tOrganizacia = pAplData.Nastavenia.Global.VlastnaOrganizacia
        Dim lZoznamEmailovFakturanta() As String = {String.Empty}
        Dim lIndexFakturantov As Integer = 0
        For Each funkciaFakturant In lZoznamFakturantov
            For Each ufFakturant As tWfsOsobaOrganizacia In lRalrarex.WfsOsoby
                ' With no Post the null-conditional yields Nothing and the If does not match; And
                ' evaluates both sides, and links marked Neplatny are skipped.
                If ufFakturant.Post?.Nazov.Equals(funkciaFakturant.Trim) And Not ufFakturant.Neplatny Then
                    ' Keying by the person's Oid stops a person with several matching links from
                    ' being added twice; persons with no Mail object are left out.
                    If Not lZoznamPoverenychOsobFakturant.ContainsKey(ufFakturant.Osoba.Oid) Then
                        If ufFakturant.Osoba.Mail IsNot Nothing Then
                            lZoznamPoverenychOsobFakturant.Add(ufFakturant.Osoba.Oid, New tWfsDefiniciaKrok.OsobaPost(ufFakturant.Osoba, ufFakturant.Post, ufFakturant.Osoba.Mail?.Cislo))
                            ' Grows the array by exactly one slot per accepted person, so after
                            ' three persons it holds indices 0 to 2.
                            ReDim Preserve lZoznamEmailovFakturanta(lIndexFakturantov)
                            lZoznamEmailovFakturanta(lIndexFakturantov) = ufFakturant.Osoba.Mail?.Cislo
                            lIndexFakturantov += 1
                            sw.WriteLine("Číslo, Meno, Email")
                            sw.WriteLine(lIndexFakturantov & ", " & ufFakturant.Osoba.CeleMeno & ", " & ufFakturant.Osoba.Mail?.Cislo)
                        End If
                    End If
                End If
            Next
        Next
        If lIndexFakturantov = 0 Then sw.WriteLine("Nebol nájdeny žiadny faktúrant")
        sw.WriteLine("----KONIEC FAKTÚRANTOV VLASTNEJ ORGANIZÁCIE----")

        For Each ralrarex In lRalrarexCollection
            sw.WriteLine($"----ZAČIATOK POVERENÝCH OSOB BYTOVÉHO DOMU {ralrarex.Nazov}----")
            ' Resets the per-house state before the next house; the recipient array is sized again
            ' by ReDim Preserve as this house's persons are added.
            Array.Clear(lZoznamEmailovPoverenychOsoba, 0, lIndexPoverenych)
            lZoznamPoverenychOsob.Clear()
            lIndexPoverenych = 0
            lZoznamFunkciiEmaily = New Dictionary(Of String, String())
            For Each funkcia In lZoznamFunkcii
                sw.WriteLine("Funkcia: " & funkcia)
                For Each uf As tWfsOsobaOrganizacia In ralrarex.WfsOsoby
                    If uf.Post?.Nazov.Equals(funkcia.Trim) And Not uf.Neplatny Then
                        If Not lZoznamPoverenychOsob.ContainsKey(uf.Osoba.Oid) Then
                            If uf.Osoba.Mail IsNot Nothing Then
                                lZoznamPoverenychOsob.Add(uf.Osoba.Oid, New tWfsDefiniciaKrok.OsobaPost(uf.Osoba, uf.Post, uf.Osoba.Mail?.Cislo))
                                ReDim Preserve lZoznamEmailovPoverenychOsoba(lIndexPoverenych)
                                lZoznamEmailovPoverenychOsoba(lIndexPoverenych) = uf.Osoba.Mail?.Cislo
                                lIndexPoverenych += 1
                                ' Groups addresses by post name, so PosliNotifikaciu receives for
                                ' example the key Konateľ mapped to that person's address.
                                If lZoznamFunkciiEmaily.Keys.Contains(uf.Post.Nazov) Then
                                    lZoznamFunkciiEmaily(uf.Post.Nazov).Add(uf.Osoba.Mail?.Cislo)
                                Else
                                    ReDim Preserve lFunkciaEmail(0)
                                    lFunkciaEmail(0) = uf.Osoba.Mail?.Cislo
                                    lZoznamFunkciiEmaily.Add(uf.Post.Nazov, lFunkciaEmail)
                                End If
                                sw.WriteLine("Číslo, Meno, Email")
                                sw.WriteLine(lIndexPoverenych & ", " & uf.Osoba.CeleMeno & ", " & uf.Osoba.Mail?.Cislo)
                            End If
                        End If
                    End If
                Next
            Next
            If lIndexPoverenych = 0 Then sw.WriteLine("Nebola nájdená žiadna poverená osoba")
            Dim idMesiaca = Month(Today)
            Dim idYearForKvartalZOdblokovania = Year(Today)

            ' Picks the quarter that just ended. May gives 1, August gives 2 and November gives 3.
            ' February gives quarter 4 of the previous year and also sets lJeZMinulehoRoku.
            If idMesiaca > 9 Then
                '  10, 11, 12 :
                lvykazKvartalInt = 3
            ElseIf idMesiaca > 6 Then
                ' 7, 8, 9 :
                lvykazKvartalInt = 2
            ElseIf idMesiaca <= 3 Then
                '1, 2, 3 :
                lvykazKvartalInt = 4
                ' This flag is only ever set to True and never reset inside the loop; within one
                ' run the month is the same for every house, so each house takes the same branch.
                lJeZMinulehoRoku = True
                idYearForKvartalZOdblokovania -= 1
            Else
                '4, 5, 6 :
                lvykazKvartalInt = 1
            End If

            If lJeZMinulehoRoku Then
                ' For a previous-year quarter the report is matched by the JeZMinulehoRoku flag
                ' instead of by year; FindObject returns Nothing when no report matches.
                lvykazKvartal = pDataUow.FindObject(Of tPraca)(CriteriaOperator.Parse($"{NameOf(tPraca.Organizacia)}=? AND {NameOf(tPraca.UplynulyKvartal)}=? AND {NameOf(tPraca.JeZMinulehoRoku)}=?", ralrarex.Oid, lvykazKvartalInt, lJeZMinulehoRoku))
            Else
                ' Otherwise the report must start in the current calendar year. In August, for
                ' example, this finds the quarter-2 report whose DatumZaciatok year equals this
                ' year.
                lvykazKvartal = pDataUow.FindObject(Of tPraca)(CriteriaOperator.Parse($"{NameOf(tPraca.Organizacia)}=? AND {NameOf(tPraca.UplynulyKvartal)}=? AND GetYear({NameOf(tPraca.DatumZaciatok)})=?", ralrarex.Oid, lvykazKvartalInt, Today.Year))
            End If
            If lvykazKvartal IsNot Nothing Then
                sw.WriteLine($"Bol nájdený výkaz pre kvartál {lvykazKvartalInt} bude odoslaný osobám tohoto bytového domu.")
                ' Sends to the house's persons and to the invoicing persons, with the
                ' post-to-address map and the found report; the house is flagged below whether or
                ' not a report existed.
                lWfs.PosliNotifikaciu(lZoznamEmailovPoverenychOsoba, lZoznamEmailovFakturanta, lZoznamFunkciiEmaily, lvykazKvartal, "Fakturant", False, lJeZMinulehoRoku)
            Else
                sw.WriteLine($"Pre kvartál {lvykazKvartalInt} nebol nájdený žiadny výkaz")
            End If
            'Jednorázovo update BD na kredit uhradený
            If ralrarex.PrekrocenyKredit > 0 Then ralrarex.KreditUhradene = ralrarex.PrekrocenyKredit
            'Nastavenie príznaku pre vyňatie z budúceho mailing
            ralrarex.SetMemberValue("OdoslanyStvrtrocnyPrehlad", True)
            ralrarex.SaveAndCommit()

            sw.WriteLine($"----KONIEC POVERENÝCH OSOB BYTOVÉHO DOMU {ralrarex.Nazov}----")
        Next

        sw.WriteLine("****UKONČENIE ODOSIELANIA MAILOV")
        sw.WriteLine("======================================================")
        ' The log for the whole run is built in memory and written only here, so an exception
        ' inside the loop leaves no log of this run.
        Subory.StrToFile(sw.ToString, IO.Path.Combine(pAplData.Cesty.LogDir, "RALRAREXOdosielanieEmailov.log"), True)
    End Sub

    Public Shared Sub VynulujPriznakStvrtrocnyReport(ByVal pAplData As AplikaciaDataEcosun, ByVal pDataUow As UnitOfWorkSun)
        Dim lOdoslanyPreHlad As Boolean = False
        Dim swNulovanie As New System.IO.StringWriter()
        Dim lStlpec As Integer = 0

        swNulovanie.WriteLine("****SPUSTENIE ODOSIELANIA MAILOV;" & " Dátum a čas spustenia: " & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss"))

        Dim lRalrarexCollection = New Fw.Data.XPCollectionSun(Of tOrganizacia)(pDataUow, CriteriaOperator.Parse("TypPartnera = ? AND (OdoslanyStvrtrocnyPrehlad IS NULL OR OdoslanyStvrtrocnyPrehlad = 1)", EnumTypPartnera.BytovyDom))
        If lRalrarexCollection.Count = 0 Then
            swNulovanie.WriteLine("Nenašiel sa žiadny bytový dom")
            swNulovanie.WriteLine("======================================================")
            Subory.StrToFile(swNulovanie.ToString, IO.Path.Combine(pAplData.Cesty.LogDir, "RALRAREXNulovanieStvrtrocnychPrehladov.log"), True)
            Exit Sub
        End If
        swNulovanie.WriteLine("Nulovanie príznaku 'Odoslany Stvrtrocny Prehlad' ")
        For Each ralrarex In lRalrarexCollection
            ' A null flag converts to False, so houses selected through the IS NULL branch of the
            ' criteria are left unchanged and not counted.
            lOdoslanyPreHlad = ralrarex.GetMemberValue("OdoslanyStvrtrocnyPrehlad")
            If lOdoslanyPreHlad Then
                ralrarex.SetMemberValue("OdoslanyStvrtrocnyPrehlad", False)
                ralrarex.SaveAndCommit()
                swNulovanie.WriteLine("Príznak bol vynulovaný pre bytový dom: " & ralrarex.Nazov)
                lStlpec += 1
            End If
        Next
        ' lStlpec counts only the houses whose flag was actually cleared.
        swNulovanie.WriteLine("Príznak bol vynulovaný pre " & lStlpec & "bytových domov")
        swNulovanie.WriteLine("======================================================")
        Subory.StrToFile(swNulovanie.ToString, IO.Path.Combine(pAplData.Cesty.LogDir, "RALRAREXNulovanieStvrtrocnychPrehladov.log"), True)
    End Sub

#End Region
    ''' <summary>
    ''' Runs the full ImportRALRAREX import synchronously on the worker thread, with the background
    ''' flag set, before any approval or mailing step.
    ''' </summary>
    Private Sub ImportDomus()
        Dim imp As New ImportRALRAREX(AplData, True)
        imp.spustenieNaPozadi = True
        imp.ImportVsetkoDomus()
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: import, then automatic approval, then the quarterly report
    ''' steps.
    ''' </summary>
    Public Sub OdosielanieMailov(SplashVisible As Boolean)
        Dim lChvalovanieVykazov As Boolean = False
        ' Months 1, 4, 7 and 10 open a quarter; the quarterly report steps are considered only in
        ' those months.
        If Today.Month = 1 Or Today.Month = 4 Or Today.Month = 7 Or Today.Month = 10 Then
            lChvalovanieVykazov = True
        End If
        ImportDomus()
        SpustiAutomatSchvalovanie()
        ' With ProModulyMailFakturantDen = 5, reports go out on April 5. The flags are cleared on
        ' April 6, because yesterday's day number then equals 5, and every house is open again for
        ' the next quarter.
        If lChvalovanieVykazov = True AndAlso AplData.Nastavenia.Global.ProModulyMailFakturantDen = Today.Day Then OdoslatStvrtrocnyReport(AplData, DataUow)
        If lChvalovanieVykazov = True AndAlso AplData.Nastavenia.Global.ProModulyMailFakturantDen = Today.AddDays(-1).Day Then VynulujPriznakStvrtrocnyReport(AplData, DataUow)
        If AplData.Nastavenia.Global.ProModulyMailRocnyReportDen = Today.DayOfYear Then

        End If
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)
        ' The whole job is skipped while no user is logged in.
        If AplData.AktualnyUzivatel Is Nothing Then Exit Sub
        OdosielanieMailov(False)
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code. Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
