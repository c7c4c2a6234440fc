' Hooks this module into the base bridge class. InitData runs the base initialization before this
' module's own, and VolajVolbu dispatches numbered command-line jobs after the base has handled
' the call: web-shop card download, dunning letters, dispatch e-mails and an order-status export.
' Each job casts the generic application data to AplikaciaDataEcosun and param.VolaciObjekt to the
' type its job expects, so a mismatched object makes the DirectCast throw. The jobs that send mail
' start MailyEcoSun before sending. Problems found in the INI profile are written to
' LogPrikazovehoRiadka, after which the job either continues with the next item or returns.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.FirmaEcoSun

Public Class MostikDataFenrevelDll
    Inherits MostikDataFenrevel


    Public Overrides Sub InitData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        'Inicializ8cia databázy - Vytvorenie tabuliek

        MyBase.InitData(lAplikaciaData, lenRocne)
        ' Order matters: the base data is created first, then InicializaciaOasis, then this
        ' module's own InicializaciaFenrevel.
        InicializaciaOasis.VytvorData(lAplikaciaData, lenRocne)

        Dim inicializaciaFenrevel As New InicializaciaFenrevel
        inicializaciaFenrevel.VytvorData(lAplikaciaData, lenRocne)

        inicializaciaFenrevel = Nothing
    End Sub

    ''' <summary>
    ''' The base always runs first. Codes 1 to 4 then start a job here, and any other code does
    ''' nothing more in this class.
    ''' </summary>
    Public Overrides Sub VolajVolbu(lAplikaciaData As AplikaciaData, co As Integer, param As MostikDataParams)
        MyBase.VolajVolbu(lAplikaciaData, co, param)

        Select Case co

            Case 1
                IniSpustWebObchod(lAplikaciaData, param)

            Case 2
                IniSpustUpomienky(lAplikaciaData, param)

            Case 3
                IniSpustExpedicie(lAplikaciaData, param)

            Case 4
                SpustiExportStavovObj(lAplikaciaData, param)

        End Select


    End Sub

    ''' <summary>
    ''' Spustí volanie pre sťahovanie kariet z webového obchodu
    ''' </summary>
    ''' <param name="pAplikaciaData"></param>
    ''' <param name="param"></param>
    Private Sub IniSpustWebObchod(pAplikaciaData As AplikaciaData, param As MostikDataParams)
        Dim aplikaciaData = DirectCast(pAplikaciaData, AplikaciaDataEcosun)
        Dim webObchod As tWebObchod
        ' Code 1 requires param.VolaciObjekt to be an IniWebObchod.
        Dim ini = DirectCast(param.VolaciObjekt, IniWebObchod)
        Dim uow As New UnitOfWorkEcoSun(aplikaciaData)
        Dim spracovanie As New WebObchodSpracovanie(aplikaciaData)

        MailyEcoSun.Start(aplikaciaData)

        ' Shop codes are separated by semicolons and are not trimmed; for example "A;B" processes
        ' shop A and then shop B. A code that is not found is logged and the remaining codes still
        ' run.
        Dim obchody = ini.WebObchodKody.Split(";"c)
        For Each obchodKod In obchody
            webObchod = uow.FindObject(Of tWebObchod)(CriteriaOperator.Parse($"{NameOf(tWebObchod.Kod)} = ?", obchodKod))

            If webObchod Is Nothing Then
                LogPrikazovehoRiadka.Chyba("Webový obchod zadaný v profile INI sa nenašiel.")
            Else
                ' The profile's selection and its description overwrite the found shop's card
                ' selection before processing; CType converts the profile value to eTypVyberu.
                webObchod.KartyVyber = CType(ini.Vyber, eTypVyberu)
                webObchod.KartyVyberPopis = ini.VyberPopis
                spracovanie.SpracujWebObchod(webObchod)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Spustí volanie pre spracovanie upomienok
    ''' </summary>
    ''' <param name="pAplikaciaData"></param>
    ''' <param name="param"></param>
    Private Sub IniSpustUpomienky(pAplikaciaData As AplikaciaData, param As MostikDataParams)
        Dim aplikaciaData = DirectCast(pAplikaciaData, AplikaciaDataEcosun)
        Dim ini = DirectCast(param.VolaciObjekt, IniUpomienka)
        Dim typUpom As eTypUpomienky
        Dim evDok = eUdalostZaznamuTyp.UdZáznamTyp_Neurčený
        Dim priecinok As IO.DirectoryInfo = Nothing

        ' Template number to dunning level: 2 gives Druha, 3 gives PokusZmier, 4 gives Pravnik, 5
        ' gives PodlaZakaziek. Any other number, such as 1 or 0, gives Prva.
        Select Case ini.SablonaCislo
            Case 2
                typUpom = eTypUpomienky.Druha
            Case 3
                typUpom = eTypUpomienky.PokusZmier
            Case 4
                typUpom = eTypUpomienky.Pravnik
            Case 5
                typUpom = eTypUpomienky.PodlaZakaziek
            Case Else
                typUpom = eTypUpomienky.Prva
        End Select

        ' The output folder is used only when a path is given and the folder exists; otherwise
        ' Nothing is passed to GenerovatZoznamVysledok.
        If ini.CestaPreUlozenie.IsNotEmpty Then
            priecinok = New IO.DirectoryInfo(ini.CestaPreUlozenie)

            If priecinok.Exists = False Then
                priecinok = Nothing
            End If
        End If

        ' The comparison ignores case, so "PDF" and "pdf" both choose PDF. Any other value chooses
        ' RTF.
        Dim ulozitAko = If(ini.FormatUlozenia.ToLower = "pdf", SaldoUpomienky.eUlozitAko.PDF, SaldoUpomienky.eUlozitAko.RTF)

        MailyEcoSun.Start(aplikaciaData)

        Dim upom As New SaldoUpomienky(aplikaciaData, Nothing, Nothing, Nothing)
        upom.Predmet = ini.EmailPredmet
        upom.TestMail = ini.TestEmailAdresa

        ' When the flag is set, the event type for this dunning level goes into the saldo
        ' criteria. Otherwise the undetermined type set above is passed.
        If ini.NeodosielatZnovaTyp = True Then
            evDok = upom.VratTypUdalostiDokladu(typUpom)
        End If

        ' The collection must be created and given its criteria before ToList reads it. The
        ' criteria combine days past due, the minimum amount, the dunning level and the event
        ' type.
        upom.Zoznam = New XPCollectionSun(Of tSaldo)(upom.Uow)
        upom.Zoznam.Criteria = upom.VratCriteriaPreSaldo(Nothing, Nothing, ini.DniPoSplatnosti, ini.SumaVacsiaAko, typUpom, evDok)

        Dim listSaldo As List(Of tSaldo) = upom.Zoznam.ToList

        LogPrikazovehoRiadka.Info($"Počet záznamov saldokonta pre upomienky: {listSaldo.Count}. Funkčný log: Upomienky.log.")

        upom.GenerovatZoznamVysledok(listSaldo, New SaldoUpomienky.ComboSablonaItem() With {.Typ = typUpom, .Vlastna = ini.SablonaVlastna}, priecinok, ulozitAko)

        upom.SpracovatVsetky()

        ' A non-empty report is written to Upomienky.log in the log directory, followed by a "---"
        ' line. It is mailed only when the report address passes validation.
        If upom.Report.IsNotEmpty Then
            Dim fiLog As New IO.FileInfo(IO.Path.Combine(aplikaciaData.Cesty.LogDir, "Upomienky.log"))
            Dim sLog = $"{upom.Report}---{Environment.NewLine}"
            Subory.StrToFile(sLog, fiLog.FullName, True)

            If Retazce.EmailJeSpravny(ini.ReportEmailAdresa) Then
                MailyEcoSun.Posli("", "", ini.ReportEmailAdresa, "Report upomienok", upom.Report)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Spustí volanie pre vytvorenie report expedícii objednávok
    ''' </summary>
    ''' <param name="pAplikaciaData"></param>
    ''' <param name="param"></param>
    Private Sub IniSpustExpedicie(pAplikaciaData As AplikaciaData, param As MostikDataParams)
        Dim aplikaciaData = DirectCast(pAplikaciaData, AplikaciaDataEcosun)
        Dim ini = DirectCast(param.VolaciObjekt, IniExpedicia)
        Dim uow As New UnitOfWorkEcoSun(aplikaciaData)
        ' The e-mail template is looked up by name. If it is missing, the job is logged and ends
        ' before any address is checked or any mail is sent.
        Dim emailSablona As tSablonaMail = uow.FindObject(Of tSablonaMail)(CriteriaOperator.Parse($"{NameOf(tSablonaMail.Nazov)} = ?", ini.Sablona))
        Dim obj As XPCollectionSun
        Dim kriteria As CriteriaOperator = Nothing
        Dim sPredmet = String.Empty
        Dim sSprava = String.Empty

        If emailSablona Is Nothing Then
            LogPrikazovehoRiadka.Chyba("Pre expedíciu sa nenašla e-mailová šablóna zadaná v profile INI.")
            Exit Sub
        End If

        Dim mailovePrijemcovia As New List(Of String)
        Dim mailoveAdresy = ini.EmailAdresy.Split(";"c)
        For Each mailovaAdresa In mailoveAdresy
            If Retazce.EmailJeSpravny(mailovaAdresa.Trim) Then
                mailovePrijemcovia.Add(mailovaAdresa.Trim)
            End If
        Next

        If mailovePrijemcovia.Count = 0 Then
            LogPrikazovehoRiadka.Chyba("Profil INI neobsahuje platného príjemcu e-mailu pre expedíciu.")
            Exit Sub
        End If

        MailyEcoSun.Start(aplikaciaData)

        ' kriteria starts as Nothing, and combining Nothing with And leaves just the other
        ' operand. This step excludes orders whose Vybavena is "V" or "+".
        kriteria = kriteria And CriteriaOperator.Parse($"({NameOf(OrderDocument.Vybavena)} <> ?) And ({NameOf(OrderDocument.Vybavena)} <> ?)", "V", "+")

        ' Skips orders that already have a dispatch-mail event dated on or after today minus
        ' DniOpakovanie days. For example, with DniOpakovanie 3 on the 10th, an event dated on or
        ' after the 7th blocks resending.
        kriteria = kriteria And CriteriaOperator.Parse("Not [<tUdalostZaznam>][(^.Oid = DokladOid) And (Typ = ?) And (GetDate(Datum) >= ?)]", eUdalostZaznamuTyp.UdZáznam_EmailOdoslanýExpedícia, Now.Date.AddDays(-1 * ini.DniOpakovanie))

        ' A setting chooses where the dispatch date is checked. Either any order line must have a
        ' date up to today plus DniPred, or the order header's date must meet that limit. For
        ' example, DniPred 2 on the 10th allows dates up to the 12th.
        If aplikaciaData.Nastavenia.GlobalOasis.ExpediciaNaPolozkachOBJD Then '' robim podľa toho, čo zadajú v nastaveníach
            kriteria = kriteria And CriteriaOperator.Parse("[<tPolOPF>][(^.Oid = DokladOPF) And (GetDate(DatumExpedicie) <= ?)]", Now.Date.AddDays(ini.DniPred))
        Else
            kriteria = kriteria And CriteriaOperator.Parse($"GetDate({NameOf(OrderDocument.DatumExpedicie)}) <= ?", Now.Date.AddDays(ini.DniPred))
        End If

        Dim zoznam = New XPCollectionSun(Of OrderDocument)(uow, kriteria)
        Dim pocetDoklady = 0

        ' The counter goes up before the excluded-type check, so the logged total also counts
        ' orders that were skipped.
        For Each dokOBJD In zoznam
            pocetDoklady += 1

            If ini.VyluceneTypy.IsNotEmpty AndAlso ini.VyluceneTypy.Contains(dokOBJD.Typ.Kod) Then
                Continue For
            End If

            ' A collection holding only this order, so the mail merge fills the template from this
            ' order alone.
            obj = New XPCollectionSun(uow, dokOBJD.GetType, False)
            obj.Add(dokOBJD)

            MailyMerge.DajTeloAPredmetSablony(aplikaciaData, obj, sSprava, sPredmet, emailSablona.CestaNazovSuboru, emailSablona.CestaNazovSuboru, True, "Mail", True)

            ' A failed send is logged, but the dispatch event below is still recorded. The order
            ' is therefore filtered out for the next DniOpakovanie days.
            If MailyEcoSun.Posli(mailovePrijemcovia.ToArray, String.Empty, String.Empty, sPredmet, Retazce.Rtf2Html(sSprava), eMailyFormatTela.Html) = False Then
                LogPrikazovehoRiadka.Chyba("E-mail k expedícii objednávky sa nepodarilo odoslať.")
            End If

            'Pridám udalosť, že som odoslal e-mail pre expedíciu.
            dokOBJD.VyrobUdalost(eUdalostZaznamu.UdZáznamSme, eUdalostZaznamuTyp.UdZáznam_EmailOdoslanýExpedícia, String.Join("; ", mailovePrijemcovia.ToArray).Trim(" "c, ","c))
        Next

        LogPrikazovehoRiadka.Info($"Počet objednávok spĺňajúcich vstupné podmienky expedície: {pocetDoklady}.")
    End Sub

    ''' <summary>
    ''' Spustí export stavu objenávok
    ''' </summary>
    ''' <param name="pAplikaciaData"></param>
    ''' <param name="param"></param>
    Private Sub SpustiExportStavovObj(pAplikaciaData As AplikaciaData, param As MostikDataParams)
        ' Finds WebObchodShoptet in the assembly and namespace of WebObchodBase and calls its
        ' static method with the order document. If the type or the method is not found, the
        ' chained call throws.
        GetType(WebObchodBase).Assembly.GetType(GetType(WebObchodBase).Namespace & ".WebObchodShoptet").GetMethod("SpracujExportStavuObjPoZmeneStavuNaDoklade").Invoke(Nothing, {DirectCast(param.VolaciObjekt, OrderDocument)})
    End Sub

End Class
