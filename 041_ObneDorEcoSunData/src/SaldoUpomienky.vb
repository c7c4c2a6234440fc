' Builds payment reminders from receivable saldo records, one per organization, and then either
' emails each reminder with a PDF copy attached or saves it as an RTF or PDF file in a folder.
' VratCriteriaPreSaldo builds the filter a caller uses to pick records. GenerovatZoznamVysledok
' groups the picked records into output objects and fixes the template, the output channel and the
' save format. SpracovatVsetky then walks those outputs, calls Odoslat or Ulozit, and writes an
' event record per document through UdalostDokladuUlozit. All of this shares one unit of work and
' the fields set during generation, so generation must run before processing.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System.Runtime.Caching
Imports ObneDor.Fw.Data
Imports System.IO

''' <summary>
''' Keeps the state that links the generation step to the processing step, so one instance is meant
''' to carry one reminder run from start to end.
''' </summary>
Public Class SaldoUpomienky
    ''' <summary>
    ''' GenerovatZoznamVysledok picks Subor only when it gets a directory that exists, and Mail in
    ''' every other case.
    ''' </summary>
    Public Enum eFormaVystupu
        Mail
        Subor
    End Enum

    ''' <summary>
    ''' One template choice; when Vlastna is set, the custom file with the "_v" suffix is used
    ''' instead of the original template.
    ''' </summary>
    Public Class ComboSablonaItem
        Public Text As String
        Public Typ As eTypUpomienky
        Public Vlastna As Boolean
    End Class

    Public ParentFilter As CriteriaOperator
    Public OrganizaciaFilter As CriteriaOperator
    Public ParentForm As Form
    Public AppData As AplikaciaDataEcosun
    ''' <summary>
    ''' Every output object, output line and event record is created in this one unit of work, and
    ''' UdalostDokladuUlozit commits it.
    ''' </summary>
    Public Uow As UnitOfWorkEcoSun
    Public Zoznam As XPCollectionSun(Of tSaldo)
    ''' <summary>
    ''' Holds one reminder per organization and is replaced on every GenerovatZoznamVysledok call.
    ''' </summary>
    Public ZoznamVysledok As XPCollectionSun(Of tVystupUpomienka)
    Public Typ As eTypUpomienky
    Public FormaVystupu As eFormaVystupu
    ''' <summary>
    ''' SablonaRTF holds only a file name, not a full path, while SablonaRTFDetail is always built
    ''' from the original template's name, even when a custom template is chosen.
    ''' </summary>
    Public SablonaRTF, SablonaRTFDetail As String
    Public Adresar As DirectoryInfo
    ''' <summary>
    ''' When not empty, this becomes the email subject and, after file-name sanitizing, the name of
    ''' the attached PDF.
    ''' </summary>
    Public Predmet As String = String.Empty
    ''' <summary>
    ''' When not empty, every email goes only to this address, and the organization's own contacts
    ''' are ignored.
    ''' </summary>
    Public TestMail As String = String.Empty
    ''' <summary>
    ''' SpracovatVsetky rebuilds this text log, adding one block per organization.
    ''' </summary>
    Public Report As String = String.Empty
    Public UlozitAko As eUlozitAko

    ''' <summary>
    ''' When True, a progress window is shown and the saved files are opened at the end; when False,
    ''' processing runs with no UI.
    ''' </summary>
    Public Property Win As Boolean = False

    ''' <summary>
    ''' Creates a unit of work owned by this instance; all later objects and commits go through it.
    ''' </summary>
    Public Sub New(pAppData As AplikaciaDataEcosun, pParentForm As Form, pParentFilter As CriteriaOperator, pOrganizaciaFilter As CriteriaOperator)
        AppData = pAppData
        ParentForm = pParentForm
        ParentFilter = pParentFilter
        OrganizaciaFilter = pOrganizaciaFilter
        Uow = New UnitOfWorkEcoSun(AppData)
    End Sub

    ''' <summary>
    ''' Any reminder type without a Case here returns the default zero value of the event enum.
    ''' </summary>
    Public Function VratTypUdalostiDokladu(pTyp As eTypUpomienky) As eUdalostZaznamuTyp
        Dim udalost_cena As New eUdalostZaznamuTyp
        Select Case pTyp
            Case eTypUpomienky.Prva
                udalost_cena = eUdalostZaznamuTyp.UpomienkaPrva
            Case eTypUpomienky.Druha
                udalost_cena = eUdalostZaznamuTyp.UpomienkaDruha
            Case eTypUpomienky.PokusZmier
                udalost_cena = eUdalostZaznamuTyp.UpomienkaPokusZmier
            Case eTypUpomienky.Pravnik
                udalost_cena = eUdalostZaznamuTyp.UpomienkaPravnik
            Case eTypUpomienky.PodlaZakaziek
                udalost_cena = eUdalostZaznamuTyp.BliziSaSplatnostPodlaZakaziek
        End Select

        Return udalost_cena
    End Function

    ''' <summary>
    ''' Does the reverse mapping of VratTypUdalostiDokladu; an event type without a Case returns the
    ''' default zero reminder type.
    ''' </summary>
    Public Function VratTypUpomienky(pTyp As eUdalostZaznamuTyp) As eTypUpomienky
        Dim typ_upomienky As New eTypUpomienky
        Select Case pTyp
            Case eUdalostZaznamuTyp.UpomienkaPrva
                typ_upomienky = eTypUpomienky.Prva
            Case eUdalostZaznamuTyp.UpomienkaDruha
                typ_upomienky = eTypUpomienky.Druha
            Case eUdalostZaznamuTyp.UpomienkaPokusZmier
                typ_upomienky = eTypUpomienky.PokusZmier
            Case eUdalostZaznamuTyp.UpomienkaPravnik
                typ_upomienky = eTypUpomienky.Pravnik
            Case eUdalostZaznamuTyp.BliziSaSplatnostPodlaZakaziek
                typ_upomienky = eTypUpomienky.PodlaZakaziek
        End Select

        Return typ_upomienky
    End Function

    ''' <summary>
    ''' Any unlisted value, including Prva, falls back to the first-reminder name.
    ''' </summary>
    Public Function VratSablonaNazov(pTyp As eTypUpomienky) As String
        Dim nazov As String
        Select Case pTyp
            Case eTypUpomienky.Druha
                nazov = "Druhá upomienka"
            Case eTypUpomienky.PokusZmier
                nazov = "Pokus o zmier"
            Case eTypUpomienky.Pravnik
                nazov = "Právnik"
            Case eTypUpomienky.PodlaZakaziek
                nazov = "Blížiaci sa termín splatnosti (podľa zákaziek)"
            Case Else
                nazov = "Prvá upomienka"
        End Select

        Return nazov
    End Function

    ''' <summary>
    ''' Gives the template base name without an extension; the original and custom paths both add
    ''' their suffix to it.
    ''' </summary>
    Public Function VratSablonaSuborNazov(pTyp As eTypUpomienky) As String
        Dim nazov As String
        Select Case pTyp
            Case eTypUpomienky.Druha
                nazov = "MailyMerge_SaldoUpomienkaDruha"
            Case eTypUpomienky.PokusZmier
                nazov = "MailyMerge_SaldoUpomienkaPokusZmier"
            Case eTypUpomienky.Pravnik
                nazov = "MailyMerge_SaldoUpomienkaPravnik"
            Case eTypUpomienky.PodlaZakaziek
                nazov = "MailyMerge_SaldoUpomienkaPodlaZakaziek"
            Case Else
                nazov = "MailyMerge_SaldoUpomienkaPrva"
        End Select

        Return nazov
    End Function

    ''' <summary>
    ''' For example, Druha resolves to MailyMerge_SaldoUpomienkaDruha.rtf in the original templates
    ''' directory.
    ''' </summary>
    Public Function VratSablonaOriginalCesta(pTyp As eTypUpomienky) As FileInfo
        Dim nazov As String = $"{VratSablonaSuborNazov(pTyp)}.rtf"
        Dim cesta As New FileInfo(Path.Combine(AppData.Cesty.DefaultDir(Cesty.eTypDefault._SablonyRtf, EnumDefDir.Original), nazov))

        Return cesta
    End Function

    ''' <summary>
    ''' Looks in the same directory as the original, adding "_v" before the extension, so Prva gives
    ''' MailyMerge_SaldoUpomienkaPrva_v.rtf.
    ''' </summary>
    Public Function VratSablonaVlastnaCesta(pTyp As eTypUpomienky) As FileInfo
        Dim nazov As String = $"{VratSablonaSuborNazov(pTyp)}_v.rtf"
        Dim cesta As New FileInfo(Path.Combine(AppData.Cesty.DefaultDir(Cesty.eTypDefault._SablonyRtf, EnumDefDir.Original), nazov))

        Return cesta
    End Function

    ''' <summary>
    ''' Starts from Nothing because XPO's And operator with a null operand yields the other operand,
    ''' so each optional part can be added without special cases.
    ''' </summary>
    Public Function VratCriteriaPreSaldo(pOrganizaciaFilter As CriteriaOperator, pOknoFilter As CriteriaOperator, pDni As Integer, pSuma As Decimal, pTyp As eTypUpomienky, pTypUdalosti As eUdalostZaznamuTyp) As CriteriaOperator
        Dim CriteriaKriteria As CriteriaOperator = Nothing

        If pOrganizaciaFilter IsNot Nothing Then CriteriaKriteria = CriteriaKriteria And pOrganizaciaFilter
        If pOknoFilter IsNot Nothing Then CriteriaKriteria = CriteriaKriteria And pOknoFilter

        ' Leaves out organizations flagged for no reminders; a null flag counts as allowed.
        CriteriaKriteria = CriteriaKriteria And
                           CriteriaOperator.Parse($"({ NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizacia.NeposielatUpomienky)} = ?) Or (IsNull({NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizacia.NeposielatUpomienky)}))", False)

        ' Keeps only receivables with a positive Predpis that are not marked as paid.
        CriteriaKriteria = CriteriaKriteria And
                           CriteriaOperator.Parse($"({NameOf(tSaldo.Predpis)} > ?) And ({NameOf(tSaldo.Uhradene)} = ?) And ({NameOf(tSaldo.Typ)} = ?)", 0, False, eTypNorritec.Pohľadávky)

        ' Applies the same rule to the record's status: a flagged status leaves the record out,
        ' and a null flag lets it through.
        CriteriaKriteria = CriteriaKriteria And
                           CriteriaOperator.Parse($"({NameOf(tSaldo.Stav)}.{NameOf(tStavSaldo.NeposielatUpomienky)} = ?) Or (IsNull({NameOf(tSaldo.Stav)}.{NameOf(tStavSaldo.NeposielatUpomienky)}))", False)

        ' Leaves out records that already have an event of this type whose DokladOid equals the
        ' record's Oid. UdalostDokladuUlozit writes exactly such events, so a repeat run with the
        ' same type skips documents already handled.
        If pTypUdalosti <> eUdalostZaznamuTyp.Nic Then
            CriteriaKriteria = CriteriaKriteria And
                               CriteriaOperator.Parse("Not [<tUdalostZaznam>][(^.Oid = DokladOid) And (Typ = ?)]", pTypUdalosti)
        End If

        ' A pDni of zero adds no due-date condition.
        If pDni <> 0 Then
            If pDni > 0 Then
                ' With pDni = 10 and today being June 30, the cutoff is June 20. PodlaZakaziek
                ' then matches only records due exactly on June 20, while the other types match
                ' anything due on or before it.
                If pTyp = eTypUpomienky.PodlaZakaziek Then
                    CriteriaKriteria = CriteriaKriteria And
                                       CriteriaOperator.Parse($"GetDate({NameOf(tSaldo.DatumSplatnosti)}) = ?", Now.Date.AddDays(-1 * pDni))
                Else
                    CriteriaKriteria = CriteriaKriteria And
                                       CriteriaOperator.Parse($"GetDate({NameOf(tSaldo.DatumSplatnosti)}) <= ?", Now.Date.AddDays(-1 * pDni))
                End If
            Else
                ' A negative pDni turns the cutoff into a future date: -5 gives -1 * -5 = +5 days,
                ' so only records due exactly five days from today match.
                CriteriaKriteria = CriteriaKriteria And
                                   CriteriaOperator.Parse($"GetDate({NameOf(tSaldo.DatumSplatnosti)}) = ?", Now.Date.AddDays(-1 * pDni))
            End If
        End If

        ' Filters on a property named Rozdiel being at least pSuma; a zero or negative pSuma turns
        ' the threshold off.
        If pSuma > 0 Then
            CriteriaKriteria = CriteriaKriteria And
                               CriteriaOperator.Parse($"{NameOf(tVystupRiadokUpomienka.Rozdiel)} >= ?", pSuma)
        End If

        Return CriteriaKriteria
    End Function

    ''' <summary>
    ''' Groups the records by organization, builds one output per organization sorted by name, adds
    ''' its lines sorted by job number and a total per currency, and then sets the template, channel
    ''' and save format that SpracovatVsetky reads.
    ''' </summary>
    Public Sub GenerovatZoznamVysledok(pZoznam As List(Of tSaldo), pComboSablonaItem As ComboSablonaItem, pAdresar As DirectoryInfo, pUlozitAko As eUlozitAko)
        ZoznamVysledok = New XPCollectionSun(Of tVystupUpomienka)(Uow, False)
        Dim upomienka As tVystupUpomienka
        Dim riadok_upomienka As tVystupRiadokUpomienka
        Dim dict_org As New Dictionary(Of tOrganizacia, XPCollectionSun(Of tSaldo))
        Dim dict_mena As Dictionary(Of String, Decimal)

        'prerozdelim zoznam na organizacie
        For Each saldo As tSaldo In pZoznam
            ' A null record or a record without an organization is skipped with no message.
            If saldo?.Organizacia Is Nothing Then
                Continue For
            End If

            If Not dict_org.ContainsKey(saldo.Organizacia) Then
                dict_org.Add(saldo.Organizacia, New XPCollectionSun(Of tSaldo)(Uow, False))
            End If

            dict_org(saldo.Organizacia).Add(saldo)
        Next

        'naplnim spracovavacie zoznamy
        For Each dict_pair As KeyValuePair(Of tOrganizacia, XPCollectionSun(Of tSaldo)) In dict_org.OrderBy(Function(x) x.Key.Nazov)
            upomienka = New tVystupUpomienka(Uow)
            upomienka.Organizacia = dict_pair.Key
            ' Loads the own organization again by Oid inside this unit of work, so it lives in the
            ' same session as the output object.
            upomienka.VlastnaOrganizacia = Uow.FindObjectByOid(Of tOrganizacia)(AppData.Nastavenia.Global.VlastnaOrganizacia.Oid, False)
            upomienka.DatumAktualny = Now
            upomienka.Uzivatel = AppData.AktualnyUzivatelFromUnit(Uow)
            dict_mena = New Dictionary(Of String, Decimal)

            ' Records without a job sort last because "ZZZZZZ" stands in for their number.
            For Each saldo As tSaldo In dict_pair.Value.OrderBy(Function(x) If(x.Zakazka IsNot Nothing, x.Zakazka.Cislo, "ZZZZZZ"))
                riadok_upomienka = New tVystupRiadokUpomienka(Uow)
                riadok_upomienka.Saldo = saldo
                riadok_upomienka.Datum = saldo.DatumVystavenia
                riadok_upomienka.DatumSplatnosti = saldo.DatumSplatnosti
                ' Days past due, cut to whole days; it is negative for records not yet due.
                riadok_upomienka.PoSplatnosti = (Now - riadok_upomienka.DatumSplatnosti).Days
                riadok_upomienka.VarSymbol = saldo.VarSymbol
                riadok_upomienka.Zakazka = saldo.Zakazka

                ' Foreign-currency records use their Cm amounts. A missing currency on the record,
                ' or a missing home currency, gives the label "Chyba", and those amounts are
                ' summed under that label.
                If saldo.CudziaMena Then
                    riadok_upomienka.Predpis = saldo.CmPredpis
                    riadok_upomienka.Uhrada = saldo.CmUhrada
                    riadok_upomienka.Rozdiel = saldo.CmRozdiel
                    If saldo.Mena IsNot Nothing Then
                        riadok_upomienka.Mena = saldo.Mena.KodMeny
                    Else
                        riadok_upomienka.Mena = "Chyba"
                    End If
                Else
                    riadok_upomienka.Predpis = saldo.Predpis
                    riadok_upomienka.Uhrada = saldo.Uhrada
                    riadok_upomienka.Rozdiel = saldo.Rozdiel
                    If AppData.Nastavenia.Global.DomacaMena?.KodMeny IsNot Nothing Then
                        riadok_upomienka.Mena = AppData.Nastavenia.Global.DomacaMena.KodMeny
                    Else
                        riadok_upomienka.Mena = "Chyba"
                    End If
                End If

                ' Adds up the outstanding difference per currency code for this organization's
                ' total.
                If Not dict_mena.ContainsKey(riadok_upomienka.Mena) Then
                    dict_mena.Add(riadok_upomienka.Mena, 0)
                End If

                If saldo.CudziaMena Then
                    dict_mena(riadok_upomienka.Mena) += saldo.CmRozdiel
                Else
                    dict_mena(riadok_upomienka.Mena) += saldo.Rozdiel
                End If

                upomienka.Norritec.Add(riadok_upomienka)
            Next

            'osumarizujem
            For Each suma As KeyValuePair(Of String, Decimal) In dict_mena
                If upomienka.Sumar.IsNotEmpty Then
                    upomienka.Sumar += Environment.NewLine
                End If
                upomienka.Sumar += $"{suma.Value:n2} {suma.Key}"
            Next

            ZoznamVysledok.Add(upomienka)
        Next

        ' This is set after grouping, and SpracovatVsetky, Odoslat, Ulozit and the event records
        ' all read it later.
        Typ = pComboSablonaItem.Typ
        SablonaRTF = If(pComboSablonaItem.Vlastna, VratSablonaVlastnaCesta(pComboSablonaItem.Typ).Name, VratSablonaOriginalCesta(pComboSablonaItem.Typ).Name)
        SablonaRTFDetail = $"{Path.GetFileNameWithoutExtension(VratSablonaOriginalCesta(pComboSablonaItem.Typ).FullName)}Detail.rtf"

        ' A directory that is missing or Nothing silently falls back to email, so UlozitAko and
        ' Adresar stay unchanged in that case.
        If pAdresar IsNot Nothing AndAlso pAdresar.Exists Then
            FormaVystupu = eFormaVystupu.Subor
            Adresar = pAdresar
            UlozitAko = pUlozitAko
        Else
            FormaVystupu = eFormaVystupu.Mail
        End If
    End Sub

    ''' <summary>
    ''' Depends on ZoznamVysledok and the template and channel fields that GenerovatZoznamVysledok
    ''' sets.
    ''' </summary>
    Public Sub SpracovatVsetky()
        Report = $"Dátum a čas spracovania: {Now:dd.MM.yyyy HH:mm}{Environment.NewLine}{Environment.NewLine}"
        Dim vysledok As Boolean
        Dim pocet_spracovania As Integer
        Dim chyba As String
        ' In file mode this stays empty, because only Odoslat replaces it, so reports then carry
        ' no email line.
        Dim maily(-1) As String
        Dim subor As FileInfo = Nothing
        Dim list_otvor_subory As New List(Of FileInfo)
        Dim pocet_celkom As Integer = ZoznamVysledok.Count

        If Win Then
            ' The progress window shows the outputs processed so far and one result line per
            ' organization.
            Info.ListInicializacia("Spracovanie upomienok", "Priebeh spracovania:", True, Integer.MinValue, Integer.MaxValue)
            Info.OknoList.StartPosition = FormStartPosition.CenterScreen
            Info.OknoList.ShowInTaskbar = True
            Info.ListShow(False)
            Application.DoEvents()
        End If

        For Each upomienka As tVystupUpomienka In ZoznamVysledok
            pocet_spracovania += 1
            chyba = String.Empty

            If Win Then
                Info.ListProgress(pocet_spracovania, 0, pocet_celkom)
                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, upomienka.Organizacia.Nazov, String.Empty)
                Info.ListRiadokPridatVysledok("Spracovanie")
                Application.DoEvents()
            End If

            ' The event records are written from this copy of the lines, which is disposed right
            ' after.
            Dim norritec As New XPCollectionSun(upomienka.Norritec)

            Select Case FormaVystupu
                Case eFormaVystupu.Mail
                    vysledok = Odoslat(upomienka, chyba, maily)
                Case eFormaVystupu.Subor
                    ' Reset for each organization, so an earlier organization's file is never
                    ' reported or opened again for a later one.
                    subor = Nothing
                    vysledok = Ulozit(upomienka, chyba, subor)
                    If subor IsNot Nothing Then list_otvor_subory.Add(subor)
            End Select

            ' Events are written only on success. Each write commits the unit of work, so events
            ' for earlier organizations stay saved even if a later one fails.
            If vysledok Then UdalostDokladuUlozit(norritec, FormaVystupu)
            norritec.Dispose()
            Report += $"{VratReport(vysledok, upomienka, chyba, maily, subor)}{Environment.NewLine}"

            If Win Then
                If vysledok Then
                    Info.ListRiadokPridatVysledok($"OK")
                Else
                    Info.ListRiadokPridatVysledok($"Chyba!")
                    Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, chyba, String.Empty)
                End If

                Application.DoEvents()
            End If
        Next

        ' The result dialog comes first, and saved files are opened only after it.
        If Win Then
            Info.ListShowDialog(False)
            OtvoritSubory(list_otvor_subory)
        End If
    End Sub

    ''' <summary>
    ''' Adds the email line only when addresses exist and the file line only when the file exists on
    ''' disk, so each block reflects the channel actually used.
    ''' </summary>
    Private Function VratReport(pVysledok As Boolean, pVystup As tVystupUpomienka, pChyba As String, pMaily() As String, pSubor As FileInfo) As String
        Dim text_reportu As String = String.Empty

        text_reportu += $"Organizácia: {pVystup.Organizacia.Nazov}{Environment.NewLine}"
        ' The trim removes the ", " left behind by an empty trailing entry. For example, TestMail
        ' "a@b" becomes "a@b;", splits into "a@b" and "", joins to "a@b, " and is trimmed back to
        ' "a@b".
        If pMaily.Count > 0 Then text_reportu += $"Email: {String.Join(", ", pMaily).Trim(" "c, ","c)}{Environment.NewLine}"
        If pSubor IsNot Nothing AndAlso pSubor.Exists Then text_reportu += $"Súbor: {pSubor.FullName}{Environment.NewLine}"

        If pVysledok Then
            text_reportu += $"Výsledok: OK{Environment.NewLine}"
        Else
            text_reportu += $"Výsledok: Chyba: {pChyba}{Environment.NewLine}"
        End If

        Return text_reportu
    End Function

    ''' <summary>
    ''' Writes one event per reminder line, carrying the reminder type, the channel, the user, the
    ''' saldo's Oid and type name, and the current application year, then commits once.
    ''' </summary>
    Private Sub UdalostDokladuUlozit(pNorritec As XPCollectionSun, pFormaVystupu As eFormaVystupu)
        Dim udalost As tUdalostZaznam

        For Each riadok_norritec As tVystupRiadokUpomienka In pNorritec
            udalost = New tUdalostZaznam(Uow)
            udalost.Typ = VratTypUdalostiDokladu(Typ)
            Select Case pFormaVystupu
                Case eFormaVystupu.Mail
                    udalost.Udalost = eUdalostZaznamu._Email
                Case eFormaVystupu.Subor
                    udalost.Udalost = eUdalostZaznamu.UlozenieDoObjemnehoFormatu
            End Select
            udalost.Datum = Now
            udalost.Uzivatel = AppData.AktualnyUzivatelFromUnit(Uow)
            udalost.DokladOid = riadok_norritec.Saldo.Oid
            udalost.Tabulka = riadok_norritec.Saldo.GetType.ToString
            udalost.RokZdroja = AppData.ROT.AppRok.Rok
        Next

        Uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Recipients are resolved in order: TestMail first; otherwise communication entries flagged
    ''' for reminders that hold a valid address; and only if none qualify, the organization's Mail.
    ''' The template is then merged into an HTML body and a PDF attachment in the temp folder.
    ''' </summary>
    Private Function Odoslat(pVystup As tVystupUpomienka, ByRef pChyba As String, ByRef pMaily() As String) As Boolean
        Dim mail As String
        Dim mail_zoznam As String = String.Empty

        pChyba = String.Empty
        pMaily = New String(-1) {}

        'overenie mailovej adresy
        If pVystup.Organizacia Is Nothing Then
            pChyba = "Chýba organizácia!"
            Return False
        End If

        If ExtensionsString.IsEmpty(TestMail) Then
            'z komunikacnych cisel
            For Each cislo As tKomunikacneCislo In pVystup.Organizacia.KomunikacnyZoznamAll
                ' Entries without a type or with a TypID other than 4 are skipped.
                If cislo.TypCisla Is Nothing Then Continue For
                If cislo.TypCisla.TypID <> 4 Then Continue For

                If Not cislo.MailUpomienky Then Continue For

                mail = cislo.Cislo.Trim()

                'overim spravnost mailovej adresy
                If Not ExtensionsString.IsEmpty(mail) AndAlso Retazce.EmailJeSpravny(mail) Then
                    mail_zoznam += $"{mail};"
                End If
            Next

            'z atributu organizacia.mail
            If ExtensionsString.IsEmpty(mail_zoznam) Then
                If pVystup.Organizacia.Mail IsNot Nothing Then
                    mail = pVystup.Organizacia.Mail.Cislo.Trim()
                    'overim spravnost mailovej adresy
                    If Not ExtensionsString.IsEmpty(mail) AndAlso Retazce.EmailJeSpravny(mail) Then
                        mail_zoznam += $"{mail};"
                    End If
                End If
            End If

            ' Trailing semicolons are removed so that the split yields no empty address.
            mail_zoznam = mail_zoznam.Trim(";"c)

            If ExtensionsString.IsEmpty(mail_zoznam) Then
                pChyba = "Organizácia nemá zvolený mailový kontakt pre upomienky, alebo má nekorektnú mailovú adresu!"
                Return False
            End If
        Else
            ' This trailing semicolon is not trimmed, so the split adds one empty entry, which
            ' VratReport later trims from the report.
            mail_zoznam = $"{TestMail};"
        End If

        pMaily = mail_zoznam.Split(";"c)

        Dim predmet_suboru As String
        Dim telo_subor As FileInfo
        Dim telo As String
        Dim stream As Stream

        Select Case Typ
            Case eTypUpomienky.Druha
                predmet_suboru = "Druhá upomienka"
            Case eTypUpomienky.PokusZmier
                predmet_suboru = "Upomienka - pokus o zmier"
            Case eTypUpomienky.Pravnik
                predmet_suboru = "Právnik"
            Case eTypUpomienky.PodlaZakaziek
                predmet_suboru = "Blížiaci sa termín splatnosti"
            Case Else
                predmet_suboru = "Prvá upomienka"
        End Select

        ' A custom subject also renames the attachment, after sanitizing it for use as a file
        ' name.
        If ExtensionsString.IsNotEmpty(Me.Predmet) Then predmet_suboru = Retazce.KorektnyNazovSuboru(Me.Predmet.Trim())

        ' The same temp name is reused for every organization, so each attachment overwrites the
        ' one before.
        telo_subor = New FileInfo(Path.Combine(AppData.Cesty.Temp, predmet_suboru & ".pdf"))

        Using mer As New MailyMerge
            ' If the PDF file can't be created, the merge still runs without a stream and the
            ' email goes out with no attachment.
            Try
                stream = New FileStream(telo_subor.FullName, FileMode.Create)
            Catch ex As Exception
                stream = Nothing
            End Try

            telo = mer.JedenMasterDetail(AppData, pVystup, pVystup.Norritec, SablonaRTF, SablonaRTFDetail, stream)
            If stream IsNot Nothing Then stream.Close()

            ' An empty merge result is reported as a missing template.
            If ExtensionsString.IsEmpty(telo) Then
                pChyba = $"Chýba šablóna '{SablonaRTF}'!"

                Return False
            End If

            ' The PDF is attached only when its stream was opened and the file now exists.
            If stream IsNot Nothing AndAlso telo_subor.Exists Then
                Odoslat = MailyEcoSun.Posli(pMaily, String.Empty, String.Empty, Me.Predmet, telo, eMailyFormatTela.HTML, eMailySposobOdoslania.Priamo, {telo_subor})
            Else
                Odoslat = MailyEcoSun.Posli(pMaily, String.Empty, String.Empty, Me.Predmet, telo, eMailyFormatTela.HTML, eMailySposobOdoslania.Priamo, New FileInfo() {})
            End If
        End Using

        If Odoslat Then
            pChyba = String.Empty
        Else
            pChyba = "Nepodarilo sa odoslať email!"
        End If

        Return Odoslat
    End Function

    ''' <summary>
    ''' Builds the file name from the sanitized organization name and the type label. RTF output
    ''' writes the merged text directly, while PDF output lets the merge write into a file stream.
    ''' </summary>
    Private Function Ulozit(pVystup As tVystupUpomienka, ByRef pChyba As String, ByRef pSubor As FileInfo) As Boolean
        Dim suborname As String
        Dim telo As String = String.Empty
        Dim subor As FileInfo = Nothing

        ' The result starts as True, and only a failed RTF write sets it to False. A PDF stream
        ' that cannot be opened does not count as a failure here.
        Ulozit = True
        pChyba = String.Empty
        pSubor = Nothing

        If pVystup.Organizacia Is Nothing Then
            pChyba = "Chýba organizácia!"

            Return False
        End If

        Select Case Typ
            Case eTypUpomienky.Druha
                suborname = "Druhá upomienka"
            Case eTypUpomienky.PokusZmier
                suborname = "Upomienka - pokus o zmier"
            Case eTypUpomienky.Pravnik
                suborname = "Právnik"
            Case eTypUpomienky.PodlaZakaziek
                suborname = "Blížiaci sa termín splatnosti"
            Case Else
                suborname = "Prvá upomienka"
        End Select

        Using mer As New MailyMerge
            Select Case UlozitAko
                Case eUlozitAko.RTF
                    ' The file name takes the form "<organization> (<type label>).rtf" in the
                    ' chosen folder.
                    subor = New FileInfo(Path.Combine(Adresar.FullName, $"{Retazce.KorektnyNazovSuboru(pVystup.Organizacia.Nazov)} ({suborname}).rtf"))
                    telo = mer.JedenMasterDetail(AppData, pVystup, pVystup.Norritec, SablonaRTF, SablonaRTFDetail)
                    Try
                        ' Passing False as the append flag overwrites any existing file of the
                        ' same name.
                        My.Computer.FileSystem.WriteAllText(subor.FullName, telo, False)
                    Catch ex As Exception
                        Ulozit = False
                    End Try
                Case eUlozitAko.PDF
                    subor = New FileInfo(Path.Combine(Adresar.FullName, $"{Retazce.KorektnyNazovSuboru(pVystup.Organizacia.Nazov)} ({suborname}).pdf"))
                    Dim stream As Stream

                    Try
                        stream = New FileStream(subor.FullName, FileMode.Create)
                    Catch ex As Exception
                        stream = Nothing
                    End Try

                    telo = mer.JedenMasterDetail(AppData, pVystup, pVystup.Norritec, SablonaRTF, SablonaRTFDetail, stream)
                    If stream IsNot Nothing Then stream.Close()
            End Select
        End Using

        ' An empty merge result is checked before the write result, so a missing template takes
        ' precedence over a write error.
        If ExtensionsString.IsEmpty(telo) Then
            pChyba = $"Chýba šablóna '{SablonaRTF}'!"

            Return False
        End If

        If Ulozit Then
            pChyba = String.Empty
            ' The file is handed back only when it exists on disk, so only such files are later
            ' reported and opened.
            If subor IsNot Nothing AndAlso subor.Exists Then pSubor = subor
        Else
            pChyba = "Nepodarilo sa uložiť súbor!"
        End If

        Return Ulozit
    End Function

    ''' <summary>
    ''' Acts only in file mode, and asks for confirmation before opening more than 10 files; files
    ''' that have disappeared are skipped.
    ''' </summary>
    Private Sub OtvoritSubory(pSubory As List(Of FileInfo))
        If FormaVystupu <> eFormaVystupu.Subor Then Exit Sub
        If pSubory.Count = 0 Then Exit Sub

        If pSubory.Count > 10 Then
            If Not Info.Yn($"Počet uložených upomienok je {pSubory.Count}!", "Otvoriť všetky?") Then Exit Sub
        End If

        For Each subor As FileInfo In pSubory
            If Not subor.Exists Then Continue For
            Systemove.Spust(subor.FullName, ProcessWindowStyle.Normal, False, False, New String() {})
        Next
    End Sub

    ''' <summary>
    ''' Sets how Ulozit writes output in file mode: RTF writes the merged text, and PDF lets the
    ''' merge write into a file stream.
    ''' </summary>
    Public Enum eUlozitAko
        RTF
        PDF
    End Enum
End Class
