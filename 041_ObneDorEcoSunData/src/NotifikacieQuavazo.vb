Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo
Imports System.IO
Imports System.Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Subory
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.SpolFun

''' <summary>
''' Notifikácie Quavazo, odosielanie e-mailov k cenovým ponukám.
''' </summary>
Public Class NotifikacieQuavazo
  Implements IDisposable

  ''' <summary>
  ''' Dálo to Dispose
  ''' </summary>
  ''' <remarks></remarks>
  Private UzBoloDispose As Boolean

  ''' <summary>
  ''' Aplikačné dáta EcoSun
  ''' </summary>
  Private ReadOnly Property ADE As AplikaciaDataEcosun

  ''' <summary>
  ''' Cesta k funkčnému logu mailových notifikácií.
  ''' </summary>
  Private CestaLogu As String

  ''' <summary>
  ''' Načítané a validované riadky obsahujúce Quavazo pravidlá a ich nastavenia.
  ''' </summary>
  Private ReadOnly Property Zoznam As New List(Of clsRiadokCenovaPonuka)

  ''' <summary>
  ''' Konštruktor
  ''' </summary>
  ''' <param name="pAppData">Aplikačné dáta EcoSun</param>
  Public Sub New(pAppData As AplikaciaDataEcosun)
    ADE = pAppData
  End Sub

  ''' <summary>
  ''' Načítanie konfigurácie pre Quavazo notifikácie zo súboru.
  ''' </summary>
  Private Function NacitajNastavenia() As Boolean
    Dim subor = New FileInfo(Path.Combine(ADE.Cesty.Adresar, "Notifikacie-Pravidla.cfg"))

    ZapisLog($"Načítanie CFG zo súboru '{subor.FullName }'.")

    If Not subor.Exists Then
      ZapisLog($"CFG sa nenašlo alebo nie je dostupné.")
      Return False
    End If

    Dim obsahSuboru As String = FileToStr(subor.FullName)

    If obsahSuboru.IsEmpty Then
      ZapisLog($"CFG je prázdne.")
      Return False
    End If

    ' Splitting on vbCrLf before vbCr and vbLf keeps a Windows line break from counting as two
    ' breaks, and keeping empty entries makes index + 1 match the real line number in the file.
    Dim riadky = obsahSuboru.Split(New String() {vbCrLf, vbCr, vbLf}, StringSplitOptions.None)

    For index As Integer = 0 To riadky.Length - 1
      Dim riadok As String = riadky(index)

      If String.IsNullOrEmpty(riadok) Then
        Continue For
      End If

      If (Not clsRiadokCenovaPonuka.OK(riadok)) Then
        ZapisLog($"CFG riadok {index + 1} | Ignorovaný. Riadok pravidla musí začínať znakom # a mať tri časti oddelené bodkočiarkou.")
        Continue For
      End If

      Zoznam.Add(New clsRiadokCenovaPonuka(riadok, index + 1))
    Next

    ZapisLog($"CFG načítané. Počet načítaných pravidiel {Zoznam.Count}.")

    ' With no valid rule, Start ends the run without sending anything.
    Return Zoznam.Count > 0
  End Function

  ''' <summary>
  ''' Prejdenie prípravou mailov č-n šablón zo zdrojova CP a volania ich na odoslanie.
  ''' </summary>
  Private Sub Spust()

    MailyEcoSun.Start(ADE)

    ' One unit of work serves every rule; all templates and quotes are loaded through it, and it
    ' is disposed after the last rule.
    Using Uow As New UnitOfWorkEcoSun(ADE)
      For Each riadok In Zoznam
        SpustRiadok(Uow, riadok)
      Next
    End Using
  End Sub

  ''' <summary>
  ''' Spustí riadok aktívneho pravidla notifikácií.
  ''' </summary>
  ''' <param name="pUow">Databázový kontext.</param>
  ''' <param name="pRiadok">Pravidlo notifikácie so šablónou Mail a filtrom CP.</param>
  Private Sub SpustRiadok(pUow As UnitOfWorkEcoSun, pRiadok As clsRiadokCenovaPonuka)
    Dim ZoznamCenovychPonuk As XPCollectionSun(Of tDokladCP)
    Dim Filter As CriteriaOperator

    Dim cisloRiadku As String = $"CFG riadok {pRiadok.CisloRiadku}"
    ZapisLog($"{cisloRiadku} | Šablóna '{pRiadok.Sablona}', filter '{pRiadok.Podmienka}'.")

    ' The template is looked up by exact name, and a missing one skips the whole rule before the
    ' filter is parsed.
    Dim sablona = pUow.FindObject(Of tSablonaMail)(CriteriaOperator.Parse("Nazov = ?", pRiadok.Sablona))

    If sablona Is Nothing Then
      ZapisLog($"{cisloRiadku} | Pravidlo preskočené. Šablóna s týmto názvom sa v databáze nenašla.")
      Return
    End If

    Try
      Filter = CriteriaOperator.Parse(pRiadok.Podmienka)
    Catch ex As Exception
      ZapisLog($"{cisloRiadku} | Neplatný filter. Pravidlo nevyberie žiadne ponuky. {ex.Message}")
      ' The constant False criterion keeps the rule running but selects no quotes, so a bad filter
      ' never widens the selection.
      Filter = CriteriaOperator.Parse(False.ToString)
    End Try

    ZoznamCenovychPonuk = New XPCollectionSun(Of tDokladCP)(pUow, Filter)
    DebugPrint($"Počet CP: {ZoznamCenovychPonuk.Count}, Criteria: {Filter}")
    ' Count and the list of numbers load the whole selection before any e-mail is sent.
    ZapisLog($"{cisloRiadku} | Počet vybraných CP {ZoznamCenovychPonuk.Count}. Čísla CP [{String.Join(", ", ZoznamCenovychPonuk.Select(Function(cp) cp.Cislo))}].")

    For Each cp As tDokladCP In ZoznamCenovychPonuk
      DebugPrint($"- číslo: {cp.Cislo}")
      SpustRiadok_Core(cp, sablona, pRiadok.CisloRiadku)
    Next
  End Sub


  ''' <summary>
  ''' Základná komponenta pravidla notifikácie - pripraví a odošle e-mail použitím predvolenej šablóny Mail.
  ''' </summary>
  ''' <param name="pCenovaPonuka">Cenová ponuka vybraná pravidlom notifikácie.</param>
  ''' <param name="pSablona">Šablóna, ktorej telo a predmet sa použije na zostavenie e-mailu.</param>
  ''' <param name="pCisloRiadku">Číslo riadka v konfigurácii, kvôli prehľadnosti protokolov.</param>
  Private Sub SpustRiadok_Core(pCenovaPonuka As tDokladCP, pSablona As tSablonaMail, pCisloRiadku As Integer)
    Dim cisloRiadku As String = $"CFG riadok {pCisloRiadku}, CP {pCenovaPonuka.Cislo}"
    Dim predmet As String = String.Empty
    Dim telo As String = String.Empty
    Dim odosielatelMeno As String = String.Empty
    Dim odosielatelMail As String = String.Empty

    Dim zodpovedny As tUzivatel = pCenovaPonuka.Zodpovedny

    If zodpovedny Is Nothing Then
      ZapisLog($"{cisloRiadku} | Preskočená. Chýba zodpovedný používateľ.")
      Return
    End If

    Dim prijemcaMail As String = zodpovedny.Mail

    If Not EmailJeSpravny(prijemcaMail) Then
      Dim dovod As String = If(
        String.IsNullOrWhiteSpace(prijemcaMail),
        "Zodpovedný nemá e-mailovú adresu.",
        "E-mailová adresa zodpovedného je neplatná.")

      ZapisLog($"{cisloRiadku} | Preskočená. {dovod}")
      Return
    End If

    ZapisLog($"{cisloRiadku} | Príprava e-mailu zo šablóny '{pSablona.CestaNazovSuboru}'.")

    If Not VratPredmetTelo(pCenovaPonuka, pSablona, predmet, telo) Then
      If predmet.IsEmpty Then ZapisLog($"{cisloRiadku} | Preskočená. Zo šablóny sa nepodarilo pripraviť predmet e-mailu.")
      If telo.IsEmpty Then ZapisLog($"{cisloRiadku} | Preskočená. Zo šablóny sa nepodarilo pripraviť telo e-mailu.")
      Return
    End If

    VratOdosielatela(pSablona, odosielatelMeno, odosielatelMail)

    ' The sender is changed only when the template has both a name and an address; otherwise
    ' NastavOdosielatela is not called.
    If odosielatelMeno.IsNotEmpty AndAlso odosielatelMail.IsNotEmpty Then
      MailyEcoSun.NastavOdosielatela(odosielatelMeno, odosielatelMail)
    End If

    ZapisLog($"{cisloRiadku} | Odosielanie e-mailu.")

    Dim vysledok = MailyEcoSun.PosliSynchronneVratVysledok(prijemcaMail.Trim(),
                                                           "",
                                                           "",
                                                           predmet,
                                                           Rtf2Html(telo),
                                                           eMailyFormatTela.html,
                                                           eMailySposobOdoslania.Outlook_emailMessage
                                                           )

    ' Item1 means only that the transport accepted the message, not that it was delivered; Item2
    ' carries the failure text.
    If vysledok.Item1 Then
      ZapisLog($"{cisloRiadku} | Poštový transport prijal správu.")
    Else
      ZapisLog($"{cisloRiadku} | Odoslanie zlyhalo. {vysledok.Item2}")
    End If
  End Sub

  ''' <summary>
  ''' Prepíše meno a e-mailovú adresu odosielateľa hodnotami z pSablona, ak sú vyplnené.
  ''' </summary>
  ''' <param name="pSablona">Šablóna e-mailu.</param>
  ''' <param name="pMeno">Názov odosielateľa.</param>
  ''' <param name="pAdresa">E-mailová adresa odosielateľa.</param>
  Private Sub VratOdosielatela(pSablona As tSablonaMail, ByRef pMeno As String, ByRef pAdresa As String)
    If pSablona.OdosielatelMeno.IsNotEmpty Then pMeno = pSablona.OdosielatelMeno
    If pSablona.OdosielatelMail.IsNotEmpty Then pAdresa = pSablona.OdosielatelMail
  End Sub

  ''' <summary>
  ''' Pripraví z pSablona.CestaNazovSuboru predmet a telo e-mailu s dynamickými dátami CP pCenovaPonuka.
  ''' </summary>
  ''' <param name="pCenovaPonuka">CP dodávajúca dáta.</param>
  ''' <param name="pSablona">E-mailová šablóna s definíciou predmetu a tela.</param>
  ''' <param name="pPredmet">Predmet vytvorený zo šablóny.</param>
  ''' <param name="pTelo">Telo vytvorené zo šablóny.</param>
  ''' <returns>True vtedy, keď sa telo a predmet vygeneruje úspešne.</returns>
  Private Function VratPredmetTelo(pCenovaPonuka As tDokladCP,
                                   pSablona As tSablonaMail,
                                   ByRef pPredmet As String,
                                   ByRef pTelo As String) As Boolean

    ' Both outputs start empty, so the caller can tell from which one is still empty what failed;
    ' both messages may be logged.
    pPredmet = String.Empty
    pTelo = String.Empty

    ' The merge takes a collection, so the single quote is wrapped in a collection of its own type
    ' in the same unit of work.
    Dim vsetkyCP As New XPCollectionSun(pCenovaPonuka.Uow, pCenovaPonuka.GetType, False)
    vsetkyCP.Add(pCenovaPonuka)

    MailyMerge.DajTeloAPredmetSablony(ADE,
                           vsetkyCP,
                           pTelo, pPredmet,
                           pSablona.CestaNazovSuboru,
                           pSablona.CestaNazovSuboru, True,
                           "Mail", True)

    ' Success requires both a subject and a body.
    Return pTelo.IsNotEmpty AndAlso pPredmet.IsNotEmpty
  End Function

  ''' <summary>
  ''' Vytvorenie cesty pre nový funkčný log notifikácií.
  ''' </summary>
  ''' <returns>Cesta k funkčnému logu ako String.</returns>
  Private Function VytvorCestuLogu() As String
    Try
      ' The millisecond timestamp plus a GUID gives each run its own file, so concurrent runs
      ' never append to the same log.
      Return Path.Combine(ADE.Cesty.LogDir, $"NotifikacieQuavazo_{Date.Now:yyyyMMdd_HHmmss_fff}_{Guid.NewGuid():N}.log")
    Catch ex As Exception
      System.Diagnostics.Trace.TraceError($"NOTIFKAR | Priečinok protokolu nie je dostupný. {ex.Message}")
      ' A Nothing path turns off all ZapisLog calls while the run continues.
      Return Nothing
    End Try
  End Function

  ''' <summary>
  ''' Zápis do logu notifikácií Quavazo priamo na disk.
  ''' </summary>
  Private Sub ZapisLog(pText As String)
    If Me.CestaLogu Is Nothing Then Return

    Try
      ' Line breaks in the text, for example from exception messages, are flattened so each entry
      ' stays on one log line.
      Dim radok = $"{Date.Now:yyyy-MM-dd HH:mm:ss.fff} | {pText.Replace(vbCr, " ").Replace(vbLf, " ")}"
      File.AppendAllText(CestaLogu, radok & vbCrLf, Encoding.UTF8)
    Catch ex As Exception
      Trace.TraceError($"NOTIFKAR | Zápis do protokolu '{CestaLogu}' zlyhal. {ex.Message}")
      ' After the first failed write, logging is turned off for the rest of the run, so a broken
      ' log never stops the sending.
      Me.CestaLogu = Nothing
    End Try
  End Sub

  ''' <summary>
  ''' Spustenie a načítanie dát v predvolenom prostredí.
  ''' </summary>
  Public Sub Start()
    CestaLogu = VytvorCestuLogu()

    If Me.CestaLogu IsNot Nothing Then
      LogPrikazovehoRiadka.Info($"Funkčný log: {Path.GetFileName(CestaLogu)} v adresári aplikačných logov.")
    Else
      LogPrikazovehoRiadka.Upozornenie("Funkčný log notifikácií Quavazo sa nepodarilo vytvoriť.")
    End If

    ' The environment or user may be unset, so an empty value is logged instead of throwing.
    ZapisLog($"Začiatok -rNOTIFKAR. Prostredie '{ADE.AktualneDatoveProstredie?.Nazov}', používateľ '{ADE.AktualnyUzivatel?.LoginMeno}'.")

    Try
      If Not NacitajNastavenia() Then
        LogPrikazovehoRiadka.Preskocene("V súbore Notifikacie-Pravidla.cfg sa nenašli použiteľné pravidlá Quavazo.")
        ZapisLog("Koniec behu bez spracovania pravidiel.")
        Return
      End If

      Me.Spust()
      ZapisLog("Koniec spracovania pravidiel.")
    Catch ex As Exception
      ZapisLog($"Beh prerušený. {ex.GetType.Name} | {ex.Message}")
      ' The failure is logged and then rethrown, so the caller still sees it.
      Throw
    End Try
  End Sub

  ''' <summary>
  ''' Reprezentuje jeden riadok CFG súboru a zapuzdruje jeho metadáta.
  ''' </summary>
  Private Class clsRiadokCenovaPonuka
    Public Property Podmienka As String
    Public Property Sablona As String
    Public ReadOnly Property CisloRiadku As Integer
    Public Sub New(pRiadok As String, pCisloRiadku As Integer)
      Dim casti As String() = pRiadok.Split(";"c)
      ' Part 0 (the text from # to the first semicolon) is ignored; for example "#A; Stav = 1;
      ' Ponuka" gives the filter "Stav = 1" and the template "Ponuka".
      Podmienka = casti(1).Trim()
      Sablona = casti(2).Trim()
      _CisloRiadku = pCisloRiadku
    End Sub
    Public Shared Function OK(pRiadok As String) As Boolean
      ' Exactly two semicolons are required, so a filter that itself contains a semicolon makes
      ' the line invalid; the constructor relies on this check having passed before it reads parts
      ' 1 and 2.
      Return pRiadok.StartsWith("#") AndAlso pRiadok.Split(";"c).Count = 3
    End Function
  End Class

#Region "IDisposable Support"

  ''' <summary>
  ''' Uvoľní odkaz na aplikačné dáta.
  ''' </summary>
  Protected Overridable Sub Dispose(disposing As Boolean)
    If Not Me.UzBoloDispose Then
      If disposing Then
        Me._ADE = Nothing
      End If
    End If
    UzBoloDispose = True
  End Sub

  ''' <summary>
  ''' Explicitne uvoľní prostriedky.
  ''' </summary>
  Public Sub Dispose() Implements IDisposable.Dispose
    UzBoloDispose = False
    Dispose(True)
    System.GC.SuppressFinalize(Me)
  End Sub

#End Region

End Class
