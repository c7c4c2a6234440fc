' Reads notification rules from Notifikacie-Pravidla.cfg in the application directory and, for
' business cases of type Obchod, sends template-based mails that way. The public starters always
' call NacitajNastavenia first to fill Zoznam, then run only the rules of their own kind. Timed
' rules query all matching cases in one UnitOfWork. For each case they send a mail and then either
' move the case to a new state or restamp SkartovaneDatum, committing only if every case
' succeeded. State-change rules check the single case passed in, and send a mail when its new
' state and the rule's condition match.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' Načíta pravidlá zo súboru Notifikacie-Pravidla.cfg a podľa nich posiela notifikačné maily k obchodným prípadom
''' (po uplynutí počtu dní alebo po zmene stavu prípadu).
''' </summary>
Public Class NotifikacieMelreZo
    Implements IDisposable

    ''' <summary>
    ''' Guards Dispose(disposing) so the release block runs once per call sequence.
    ''' </summary>
    Private UzBoloDispose As Boolean

    Private _ADE As AplikaciaDataEcosun
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return _ADE
        End Get
    End Property

    ''' <summary>
    ''' Rules parsed from the config file, of both kinds, kept together. The runners pick their own
    ''' kind by Typ.
    ''' </summary>
    Private _Zoznam As New List(Of clsRiadok)
    Private ReadOnly Property Zoznam As List(Of clsRiadok)
        Get
            Return _Zoznam
        End Get
    End Property

    Public Sub New(pAppData As AplikaciaDataEcosun)
        _ADE = pAppData
    End Sub

#Region "Načítanie a uloženie nastavení"
    ''' <summary>
    ''' Returns True only when at least one valid rule ended up in Zoznam. A missing file, an empty
    ''' file or no usable lines all return False, so the starters stop before touching the database
    ''' or the mailer.
    ''' </summary>
    Private Function NacitajNastavenia() As Boolean
        Dim uLog As FileInfo
        Dim uText As String

        uLog = New FileInfo(Path.Combine(ADE.Cesty.Adresar, "Notifikacie-Pravidla.cfg"))
        If uLog.Exists = False Then
            LogPrikazovehoRiadka.Chyba("Súbor Notifikacie-Pravidla.cfg sa nenašiel alebo sa nedá čítať.")
            Return False
        End If

        ' FileToStr reads the whole file at once.
        uText = FileToStr(uLog.FullName)
        If uText.IsEmpty Then
            LogPrikazovehoRiadka.Preskocene("Súbor Notifikacie-Pravidla.cfg je prázdny.")
            Return False
        End If

        ' Splitting on the CR and LF characters separately leaves empty pieces between them, which
        ' RemoveEmptyEntries drops, so each non-blank line arrives once.
        For Each uRiadok As String In uText.Split(vbNewLine.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            ' A rule line must start with "#" and contain ";". Anything else, such as a free-text
            ' note, is skipped silently.
            If uRiadok.StartsWith("#") = False Or uRiadok.Contains(";") = False Then Continue For
            Dim uNovyRiadok As clsRiadok = Nothing
            Dim uTyp As String = uRiadok.Split(";")(0)

            ' The first field picks the parser, as in "#1;cond;7;state;template;recipient" or
            ' "#2;cond;state;template". Any other code yields Nothing and the line is ignored.
            Select Case uTyp
                Case "#1"
                    uNovyRiadok = NacitajNastaveniaObchodnePripady_CasovyInterval(uRiadok)
                Case "#2"
                    uNovyRiadok = NacitajNastaveniaObchodnePripady_ZmenaStavuNa(uRiadok)
            End Select

            If uNovyRiadok Is Nothing Then Continue For
            Zoznam.Add(uNovyRiadok)
        Next

        ' This only logs a skip message. The False result below is what actually stops the caller.
        If Zoznam.Count = 0 Then
            LogPrikazovehoRiadka.Preskocene("V konfigurácii notifikácií MôjDom sa nenašli platné pravidlá.")
        End If

        Return Zoznam.Count > 0
    End Function

#Region "Načítanie nastavení"
    ''' <summary>
    ''' Parses a timed rule. Fields 1 to 5 are condition, day count, optional target state, template
    ''' name and recipient kind.
    ''' </summary>
    Private Function NacitajNastaveniaObchodnePripady_CasovyInterval(pRiadok As String) As clsRiadokObchodnyPripad_CasovyInterval
        ' Exactly six fields are required. Extra semicolons inside the condition text would also
        ' change the count and drop the rule.
        If pRiadok.Split(";").Count <> 6 Then Return Nothing

        Dim uRiadok As New clsRiadokObchodnyPripad_CasovyInterval
        uRiadok.Typ = eTyp.ObchodnePripady_CasovyInterval
        uRiadok.Podmienka = pRiadok.Split(";")(1).Trim
        uRiadok.PocetDni = pRiadok.Split(";")(2).ToInteger
        uRiadok.ZmenitNaStav = pRiadok.Split(";")(3).Trim
        uRiadok.Sablona = pRiadok.Split(";")(4).Trim
        uRiadok.TypAdresata = pRiadok.Split(";")(5).Trim
        Return uRiadok
    End Function

    ''' <summary>
    ''' Parses a state-change rule with exactly four fields: condition, the state name that triggers
    ''' the rule, and the template name.
    ''' </summary>
    Private Function NacitajNastaveniaObchodnePripady_ZmenaStavuNa(pRiadok As String) As clsRiadokObchodnyPripad_ZmenaStavuNa
        If pRiadok.Split(";").Count <> 4 Then Return Nothing

        Dim uRiadok As New clsRiadokObchodnyPripad_ZmenaStavuNa
        uRiadok.Typ = eTyp.ObchodnePripady_ZmenaStavu
        uRiadok.Podmienka = pRiadok.Split(";")(1).Trim
        uRiadok.ZmenilSaStavNa = pRiadok.Split(";")(2).Trim
        uRiadok.Sablona = pRiadok.Split(";")(3).Trim
        Return uRiadok
    End Function
#End Region

#End Region


#Region "Spustenie pravidiel MelreZo"
    ''' <summary>
    ''' Starts the mailer once, then evaluates all timed rules in one shared UnitOfWork. That
    ''' UnitOfWork is disposed after the last rule, so changes from a rule that did not commit are
    ''' not saved by this method.
    ''' </summary>
    Private Sub Spust_CasovyInterval()
        MailyEcoSun.Start(ADE)
        Using uUow As New UnitOfWorkEcoSun(ADE)
            For Each uRiadok As clsRiadok In Zoznam.Where(Function(x) x.Typ = eTyp.ObchodnePripady_CasovyInterval)
                SpustRiadok_ObchodnyPripad_CasovyInterval(uUow, uRiadok)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Runs against the session of the given case itself instead of opening a new UnitOfWork, and
    ''' commits nothing here.
    ''' </summary>
    Private Sub Spust_ZmenaStavuNa(pPripad As tPripad)
        MailyEcoSun.Start(ADE)
        For Each uRiadok As clsRiadok In Zoznam.Where(Function(x) x.Typ = eTyp.ObchodnePripady_ZmenaStavu)
            SpustRiadok_ObchodnyPripad_ZmenaStavuNa(pPripad, uRiadok)
        Next
    End Sub

    ''' <summary>
    ''' Returns False when the template or the target state cannot be found, or when any case fails.
    ''' In those cases it skips CommitChanges, although mails already sent for earlier cases stay
    ''' sent.
    ''' </summary>
    Private Function SpustRiadok_ObchodnyPripad_CasovyInterval(pUow As UnitOfWorkEcoSun, pObchodnyPripad As clsRiadokObchodnyPripad_CasovyInterval) As Boolean
        Dim uVsetkyOK As Boolean = True
        Dim uZoznamPripadov As XPCollectionSun(Of tPripad)
        Dim uPodmienka As CriteriaOperator
        Dim uPocetDni As CriteriaOperator
        Dim uPodmienkaNaplnena As CriteriaOperator
        Dim uSablona As tSablonaMail
        Dim uNovyStav As tStavPripadu = Nothing

        uSablona = pUow.FindObject(Of tSablonaMail)(CriteriaOperator.Parse($"{NameOf(tSablonaMail.Nazov)} = ?", pObchodnyPripad.Sablona))
        If uSablona Is Nothing Then Return False

        ' A blank ZmenitNaStav is allowed and means "keep the state, restamp the date". A name
        ' that is given but not found aborts the whole rule.
        If pObchodnyPripad.ZmenitNaStav.IsNotEmpty Then
            uNovyStav = pUow.FindObject(Of tStavPripadu)(CriteriaOperator.Parse($"{NameOf(tStavPripadu.Stav)} = ?", pObchodnyPripad.ZmenitNaStav))
            If uNovyStav Is Nothing Then Return False
        End If

        uPodmienka = CriteriaOperator.Parse($"({NameOf(tPripad.Typ)} = ?) And ({NameOf(tPripad.Archivovane)} = False)", eTypPripadu.Obchod)
        ' Selects cases whose SkartovaneDatum is at least PocetDni whole days before today. For
        ' example, a stamp on the 10th with PocetDni = 7 matches from the 17th on.
        uPocetDni = CriteriaOperator.Parse($"DateDiffDay(GetDate({NameOf(tPripad.SkartovaneDatum)}), ?) >= ?", Now.Date, pObchodnyPripad.PocetDni)
        Try
            ' The rule's own condition is parsed as DevExpress criteria text. If it fails to
            ' parse, it becomes the constant False, so the rule matches no cases instead of
            ' throwing.
            uPodmienkaNaplnena = CriteriaOperator.Parse(pObchodnyPripad.Podmienka)
        Catch ex As Exception
            uPodmienkaNaplnena = CriteriaOperator.Parse(False.ToString)
        End Try

        ' All three conditions must hold: an unarchived Obchod case, the rule condition, and the
        ' elapsed days.
        uZoznamPripadov = New XPCollectionSun(Of tPripad)(pUow, uPodmienka And uPodmienkaNaplnena And uPocetDni)
        For Each uPripad As tPripad In uZoznamPripadov
            If SpustObchodnyPripad_CasovyIntervalCore(pObchodnyPripad, uPripad, uSablona, uNovyStav) = False Then uVsetkyOK = False
        Next

        ' One failed case blocks the commit for every case of this rule, including the state or
        ' date changes made for the cases that did succeed.
        If uVsetkyOK = False Then Return False
        pUow.CommitChanges()

        Return uVsetkyOK
    End Function

    ''' <summary>
    ''' Runs only for the rule whose trigger state equals the case's current state name. The
    ''' comparison uses the name text, not the object.
    ''' </summary>
    Private Sub SpustRiadok_ObchodnyPripad_ZmenaStavuNa(pPripad As tPripad, pObchodnyPripad As clsRiadokObchodnyPripad_ZmenaStavuNa)
        If pPripad.Stav Is Nothing OrElse pPripad.Stav.Stav <> pObchodnyPripad.ZmenilSaStavNa Then Return

        ' Re-queries the same case by Oid, combined with the rule's condition, so the condition is
        ' evaluated by the criteria engine rather than in code.
        Dim uPodmienka As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tPripad.Oid)} = ?", pPripad.Oid)
        Dim uPodmienkaNaplnena As CriteriaOperator
        Dim uPripad As tPripad
        Dim uSablona As tSablonaMail

        Try
            uPodmienkaNaplnena = CriteriaOperator.Parse(pObchodnyPripad.Podmienka)
        Catch ex As Exception
            uPodmienkaNaplnena = CriteriaOperator.Parse(False.ToString)
        End Try

        ' Nothing here means the case does not satisfy the rule's condition, or that the condition
        ' failed to parse and became False.
        uPripad = pPripad.Uow.FindObject(Of tPripad)(uPodmienka And uPodmienkaNaplnena)
        If uPripad Is Nothing Then Return

        uSablona = pPripad.Uow.FindObject(Of tSablonaMail)(CriteriaOperator.Parse($"{NameOf(tSablonaMail.Nazov)} = ?", pObchodnyPripad.Sablona))
        If uSablona Is Nothing Then Return

        SpustObchodnyPripad_ZmenaStavuNaCore(pPripad, uSablona)
    End Sub

    ''' <summary>
    ''' Sends the mail for one case, then updates the case. The case is changed only after Posli
    ''' reports success, so a failed send leaves it eligible again on the next run.
    ''' </summary>
    Private Function SpustObchodnyPripad_CasovyIntervalCore(pObchodnyPripad As clsRiadokObchodnyPripad_CasovyInterval, pPripad As tPripad, pSablona As tSablonaMail, pStav As tStavPripadu) As Boolean
        Dim uZoznamAdries As List(Of String)
        Dim uPredmet As String = String.Empty
        Dim uTelo As String = String.Empty
        Dim uOdosielatelMeno As String = String.Empty
        Dim uOdosielatelMail As String = String.Empty

        uZoznamAdries = VratAdresatAdresy_CasovyInterval(pObchodnyPripad, pPripad, pSablona)
        If uZoznamAdries.Count = 0 Then Return False
        ' Both a subject and a body are required. An empty merge result counts as a failure for
        ' this case.
        If VratPredmetTelo(pPripad, pSablona, uPredmet, uTelo) = False Then Return False

        VratOdosielatela(pPripad, pSablona, uOdosielatelMeno, uOdosielatelMail)
        ' The sender is set only when both the name and the address are resolved. Otherwise
        ' NastavOdosielatela is not called at all.
        If uOdosielatelMeno.IsNotEmpty AndAlso uOdosielatelMail.IsNotEmpty Then
            MailyEcoSun.NastavOdosielatela(uOdosielatelMeno, uOdosielatelMail)
        End If

        ' The merged body is RTF and is converted to HTML before sending inline.
        If MailyEcoSun.Posli(uZoznamAdries.ToArray, String.Empty, String.Empty, uPredmet, uTelo.Rtf2Html, eMailyFormatTela.HTML, eMailySposobOdoslania.Inline) = False Then
            Return False

        Else
            ' Moving to the target state usually takes the case out of the rule's condition.
            ' Without a target state, stamping SkartovaneDatum with Now restarts the day count, so
            ' the case is not mailed again until PocetDni more days pass.
            If pStav IsNot Nothing Then
                pPripad.Stav = pStav
            Else
                'Samotný Stav má metódu v onChanged a tá danú operáciu logovala.
                pPripad.SkartovaneDatum = Now
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Same send sequence as the timed variant, but it never changes the case afterwards.
    ''' </summary>
    Private Function SpustObchodnyPripad_ZmenaStavuNaCore(pPripad As tPripad, pSablona As tSablonaMail) As Boolean
        Dim uZoznamAdries As List(Of String)
        Dim uPredmet As String = String.Empty
        Dim uTelo As String = String.Empty
        Dim uOdosielatelMeno As String = String.Empty
        Dim uOdosielatelMail As String = String.Empty

        uZoznamAdries = VratAdresatAdresy_ZmenaStavuNa(pPripad, pSablona)
        If uZoznamAdries.Count = 0 Then Return False
        If VratPredmetTelo(pPripad, pSablona, uPredmet, uTelo) = False Then Return False

        VratOdosielatela(pPripad, pSablona, uOdosielatelMeno, uOdosielatelMail)
        If uOdosielatelMeno.IsNotEmpty AndAlso uOdosielatelMail.IsNotEmpty Then
            MailyEcoSun.NastavOdosielatela(uOdosielatelMeno, uOdosielatelMail)
        End If

        If MailyEcoSun.Posli(uZoznamAdries.ToArray, String.Empty, String.Empty, uPredmet, uTelo.Rtf2Html, eMailyFormatTela.HTML, eMailySposobOdoslania.Inline) = False Then
            Return False

        Else
            'Samotný Stav má metódu v onChanged a tá danú operáciu logovala.
        End If

        Return True
    End Function

    ''' <summary>
    ''' Collects the recipients for a timed rule according to its TypAdresata: the organization's
    ''' mail numbers, or the responsible salesperson.
    ''' </summary>
    Private Function VratAdresatAdresy_CasovyInterval(pObchodnyPripad As clsRiadokObchodnyPripad_CasovyInterval, pPripad As tPripad, pSablona As tSablonaMail) As List(Of String)
        Dim uAdresy As New List(Of String)

        ' When RunFromVS is set, every recipient is replaced by one fixed address.
        If RunFromVS Then
            Return New List(Of String)({"test@vyvoj.example"})
        End If

        ' Only the two listed recipient kinds produce addresses. Any other value returns an empty
        ' list, and the caller treats that as a failure.
        Select Case pObchodnyPripad.TypAdresata
            Case clsRiadokObchodnyPripad_CasovyInterval.eTypAdresata.Zakaznik
                For Each uKomunikacneCislo As tKomunikacneCislo In pPripad.Organizacia.KomunikacnyZoznamAll
                    If uKomunikacneCislo.TypCisla Is Nothing Then Continue For
                    If uKomunikacneCislo.TypCisla.TypID <> 4 Then Continue For 'Mail
                    If JeKategoriaFilter(uKomunikacneCislo.KategorieOid, pSablona.KategorieOid) = False Then Continue For

                    If uKomunikacneCislo.Cislo.IsNotEmpty AndAlso uKomunikacneCislo.Cislo.Trim.EmailJeSpravny Then uAdresy.Add(uKomunikacneCislo.Cislo.Trim)
                Next
                ' The organization's main Mail number is a fallback, used only when no categorized
                ' mail number qualified.
                If uAdresy.Count = 0 AndAlso pPripad.Organizacia.Mail IsNot Nothing Then
                    If pPripad.Organizacia.Mail.Cislo.IsNotEmpty AndAlso pPripad.Organizacia.Mail.Cislo.Trim.EmailJeSpravny Then uAdresy.Add(pPripad.Organizacia.Mail.Cislo.Trim)
                End If

            Case clsRiadokObchodnyPripad_CasovyInterval.eTypAdresata.Predajca
                ' The null-conditional check covers a case with no responsible person as well as
                ' an empty address.
                If Not String.IsNullOrEmpty(pPripad.Zodpovedny?.Mail) AndAlso pPripad.Zodpovedny.Mail.EmailJeSpravny Then uAdresy.Add(pPripad.Zodpovedny.Mail.Trim)
        End Select

        Return uAdresy
    End Function

    ''' <summary>
    ''' Same customer lookup as the Zakaznik branch above: category-filtered mail numbers first,
    ''' then the organization's main Mail as a fallback.
    ''' </summary>
    Private Function VratAdresatAdresy_ZmenaStavuNa(pPripad As tPripad, pSablona As tSablonaMail) As List(Of String)
        Dim uAdresy As New List(Of String)

        If RunFromVS Then
            Return New List(Of String)({"test@vyvoj.example"})
        End If

        For Each uKomunikacneCislo As tKomunikacneCislo In pPripad.Organizacia.KomunikacnyZoznamAll
            If uKomunikacneCislo.TypCisla Is Nothing Then Continue For
            If uKomunikacneCislo.TypCisla.TypID <> 4 Then Continue For 'Mail
            If JeKategoriaFilter(uKomunikacneCislo.KategorieOid, pSablona.KategorieOid) = False Then Continue For

            If uKomunikacneCislo.Cislo.IsNotEmpty AndAlso uKomunikacneCislo.Cislo.Trim.EmailJeSpravny Then uAdresy.Add(uKomunikacneCislo.Cislo.Trim)
        Next
        If uAdresy.Count = 0 AndAlso pPripad.Organizacia.Mail IsNot Nothing Then
            If pPripad.Organizacia.Mail.Cislo.IsNotEmpty AndAlso pPripad.Organizacia.Mail.Cislo.Trim.EmailJeSpravny Then uAdresy.Add(pPripad.Organizacia.Mail.Cislo.Trim)
        End If

        Return uAdresy
    End Function

    ''' <summary>
    ''' Resolves the sender name and address from the template. A value wrapped in braces, such as
    ''' "{X}", is treated as a member name on the case, and that member's value is used. Any other
    ''' value is used literally.
    ''' </summary>
    Private Sub VratOdosielatela(pPripad As tPripad, pSablona As tSablonaMail, ByRef pMeno As String, ByRef pAdresa As String)
        If pSablona.OdosielatelMeno.IsNotEmpty AndAlso pSablona.OdosielatelMeno.StartsWith("{") AndAlso pSablona.OdosielatelMeno.EndsWith("}") Then
            Dim uMember As String = SubstringOddelovace(pSablona.OdosielatelMeno, "{"c, "}"c, 0)
            ' A member whose value is Nothing resolves to an empty string, which then prevents the
            ' sender from being set.
            pMeno = If(pPripad.GetMemberValueSun(uMember)?.ToString, String.Empty)
        Else
            pMeno = pSablona.OdosielatelMeno
        End If

        If pSablona.OdosielatelMail.IsNotEmpty AndAlso pSablona.OdosielatelMail.StartsWith("{") AndAlso pSablona.OdosielatelMail.EndsWith("}") Then
            Dim uMember As String = SubstringOddelovace(pSablona.OdosielatelMail, "{"c, "}"c, 0)
            pAdresa = If(pPripad.GetMemberValueSun(uMember)?.ToString, String.Empty)
        Else
            pAdresa = pSablona.OdosielatelMail
        End If
    End Sub

    ''' <summary>
    ''' Merges the template file against the single case and returns True only when both the subject
    ''' and the body came out non-empty.
    ''' </summary>
    Private Function VratPredmetTelo(pPripad As tPripad, pSablona As tSablonaMail, ByRef pPredmet As String, ByRef pTelo As String) As Boolean
        pPredmet = String.Empty : pTelo = String.Empty

        ' The merge API takes a collection, so the one case is wrapped in a collection on its own
        ' session.
        Dim uCollection As New XPCollectionSun(pPripad.Uow, pPripad.GetType, False)
        uCollection.Add(pPripad)

        Call MailyMerge.DajTeloAPredmetSablony(ADE, uCollection, pTelo, pPredmet, pSablona.CestaNazovSuboru, pSablona.CestaNazovSuboru, True, "Mail", True)

        Return pTelo.IsNotEmpty AndAlso pPredmet.IsNotEmpty
    End Function

    ''' <summary>
    ''' Decides whether a contact number's categories fit the template's categories. Both are
    ''' comma-separated text.
    ''' </summary>
    Private Function JeKategoriaFilter(pKategoriaKomunikacneCislo As String, pKategoriaSablona As String) As Boolean
        ' A template with no categories accepts every number. A number with no categories is
        ' rejected by a template that has some.
        If pKategoriaSablona.IsEmpty Then Return True
        If pKategoriaKomunikacneCislo.IsEmpty Then Return False

        ' The match is by substring against the whole template text. For example, number "5, 8"
        ' and template "8,9": "5" is not found, "8" is found, so the result is True.
        For Each uKategoria In pKategoriaKomunikacneCislo.Split(","c)
            If pKategoriaSablona.Contains(uKategoria.Trim) Then
                Return True
            End If
        Next

        Return False
    End Function

#End Region

#Region "Spúšťače"
    ''' <summary>
    ''' Entry point for the periodic run. It loads the rules, logs how many timed rules exist, then
    ''' processes them.
    ''' </summary>
    Public Sub StartCasoveIntervaly()
        If NacitajNastavenia() = False Then Return

        ' Even with zero timed rules, Spust_CasovyInterval still runs. It starts the mailer and
        ' opens a UnitOfWork, but finds no rules to process.
        Dim uCount As Integer = Zoznam.Where(Function(riadok) riadok.Typ = eTyp.ObchodnePripady_CasovyInterval).Count
        If uCount = 0 Then
            LogPrikazovehoRiadka.Preskocene("Konfigurácia neobsahuje pravidlá MôjDom pre časové intervaly.")
        End If
        LogPrikazovehoRiadka.Info($"Počet pravidiel MôjDom pre časové intervaly: {uCount}.")

        Call Spust_CasovyInterval()
    End Sub

    ''' <summary>
    ''' Entry point called with a case whose state has just changed. The config is loaded on every
    ''' call.
    ''' </summary>
    Public Sub StartZmenaStavuNa(pPripad As tPripad)
        If NacitajNastavenia() = False Then Return
        Call Spust_ZmenaStavuNa(pPripad)
    End Sub
#End Region


#Region "Jednotlivé začiatky"
    ''' <summary>
    ''' Rule kinds stored in clsRiadok.Typ. Nedefinovany is the default value of a new rule and is
    ''' never run.
    ''' </summary>
    Public Enum eTyp
        Nedefinovany
        ObchodnePripady_CasovyInterval
        ObchodnePripady_ZmenaStavu
    End Enum

    ''' <summary>
    ''' Common base for parsed rules. It carries only the kind used to filter Zoznam.
    ''' </summary>
    Private Class clsRiadok
        Public Property Typ As eTyp
    End Class

    ''' <summary>
    ''' One "#1" line: the condition, days since SkartovaneDatum, an optional target state, the
    ''' template name and the recipient kind.
    ''' </summary>
    Private Class clsRiadokObchodnyPripad_CasovyInterval
        Inherits clsRiadok

        Public Enum eTypAdresata
            Zakaznik
            Predajca
        End Enum

        Public Property Podmienka As String
        Public Property PocetDni As Integer
        Public Property ZmenitNaStav As String
        Public Property Sablona As String
        Public Property TypAdresata As eTypAdresata
    End Class

    ''' <summary>
    ''' One "#2" line: the condition, the state name that triggers the rule, and the template name.
    ''' </summary>
    Private Class clsRiadokObchodnyPripad_ZmenaStavuNa
        Inherits clsRiadok

        Public Property Podmienka As String
        Public Property ZmenilSaStavNa As String
        Public Property Sablona As String
    End Class
#End Region


#Region "IDisposable Support"

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The release block clears the references to the application data and the rule list, so
        ' the instance cannot run rules after disposal.
        If UzBoloDispose = False Then
            If disposing Then
                ' uvoľniť iné stavy (spravované objekty).
                _ADE = Nothing
                _Zoznam = Nothing

            End If
            ' uvoľniť vlastné stavy (nespravované objekty).
            ' nastaviť veľké polia na hodnotu Nothing.
        End If
        ' Set after the block, so a later call to Dispose(disposing) skips the release block.
        UzBoloDispose = True
    End Sub


    ' Tento kód pridá správny prvok na implementáciu objektu IDisposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Neměňte tento kód.  Umiestnite kód vyčisťujúci do funkcie Dispose(disposing As Boolean).
        UzBoloDispose = False
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

End Class
