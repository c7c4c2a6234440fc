' Sends certificate-expiry notifications by mail from a timer-driven background worker.
' MakeEventDoWork opens a unit of work and hands it to OdosliMailyDrzitelom, which picks the PRO
' or the VTZ path from the global setting. Each path queries records near or past expiry and
' merges an RTF template with one record at a time to build the body. It attaches a file built
' from the record and mails the holder and the configured copy addresses. Each record is then
' marked as notified and committed, so later runs skip it or wait out a repeat interval. Option
' Compare Text makes the = and <> string comparisons in this file case-insensitive.
Option Compare Text
Option Strict On
Option Explicit On
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports System.IO

Public Class NotifikacieOsvedcenia
  Inherits SunTimerWithBackGroundWorker
  Implements IDisposable

  Public Spustenie As Date = Now

  Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
    MyBase.New(lIntervalTimer, AplData)
  End Sub

  Public Overrides Sub MakeEventDoWork(p1 As Object, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs)
    ' Without a logged-in user the run does nothing, and no unit of work is opened.
    If AplData.AktualnyUzivatel Is Nothing Then
      Exit Sub
    End If

    ' The unit of work lives only for this run; both paths commit each record themselves through
    ' SaveAndCommit.
    Using uow As New UnitOfWorkEcoSun(AplData)
      OdosliMailyDrzitelom(CType(AplData, AplikaciaDataEcosun), uow, AplData.Nastavenia.Global.DajTypUpozornovaniaOsvedceni())
    End Using
  End Sub

  Public Shared Function OdosielanieDrzitelVTZ(ByVal lAplData As AplikaciaData, uow As UnitOfWorkSun) As Boolean
    MailyEcoSun.OverOdosielanieNaPozadi(eMailySposobOdoslania.Automat)
    Dim IsSuccess As Boolean = False
    Dim lEvCislo As String = String.Empty
    Dim f As XPCollectionSun = Nothing
    Dim msg As String = Nothing
    Dim fi As System.IO.FileInfo = Nothing
    Dim subject As String
    Dim To_P As String = String.Empty
    Dim aCc As String() = Nothing
    Dim dt As Date = Now.Date
    Dim nast As tNastaveniaEcoSunGlobal = CType(lAplData, AplikaciaDataEcosun).Nastavenia.Global
    Dim dniKUpozorneniuPred As Integer = nast.VtzOsvedceniaNotifPocDniPred
    ' Selects certificates whose next training date falls from today to today plus N days
    ' inclusive and whose sent flag is not true. Example: N = 30, today 1 March, so dates from 1
    ' March to 31 March qualify. Dates already before today are not picked up.
    Dim collDruhSkolenia As New XPCollectionSun(Of tDruhSkoleniaOsoba)(uow, CriteriaOperator.Parse("OsvedcenieOsoba IS NOT NULL AND (OdoslanyMailKoniecPlatnosti IS NULL OR OdoslanyMailKoniecPlatnosti <> 1) AND (DatumNasledujucehoSkolenia <= ?) AND (DatumNasledujucehoSkolenia >= ?)", dt.AddDays(dniKUpozorneniuPred), dt))
    If collDruhSkolenia Is Nothing Then
      Return False
    End If

    For Each druhSkolenia As tDruhSkoleniaOsoba In collDruhSkolenia
      If druhSkolenia.OsvedcenieOsoba Is Nothing Then
        Continue For
      End If

      ' MailyMerge.Jeden takes a collection, so each record is wrapped in a one-item collection
      ' without loading.
      f = New XPCollectionSun(uow, druhSkolenia.GetType, False)
      f.Add(druhSkolenia)
      msg = Data.MailyMerge.Jeden(uow.AplikaciaData, f, "MailyMerge_PlatnostOsvedcenia.rtf", False, False)
      fi = Fw.Data.DataSpolFun.UrobSosSubor(CType(druhSkolenia, XPObjectObneDor))
      lEvCislo = druhSkolenia?.OsvedcenieOsoba?.Cislo
      subject = "Notifikačná správa z aplikácie VTZ: Oznámenie o ukončení platnosti osvedčenia č. " & lEvCislo
      If nast.VtzOsvedceniaNotifikaciaDrzitel Then
        If druhSkolenia.OsvedcenieOsoba IsNot Nothing AndAlso druhSkolenia.OsvedcenieOsoba.Osoba IsNot Nothing AndAlso druhSkolenia.OsvedcenieOsoba.Osoba.Mail IsNot Nothing Then
          To_P = druhSkolenia.OsvedcenieOsoba.Osoba.Mail.Cislo
          If Not String.IsNullOrEmpty(To_P) Then
            ' The holder address is normalised here so the participant filter below can compare
            ' against it.
            To_P = To_P.ToLower.Trim()
            MailyEcoSun.Posli(To_P, String.Empty, String.Empty, subject, msg, eMailyFormatTela.HTMLformat, eMailySposobOdoslania.Automat, New System.IO.FileInfo() {fi})
          End If
        End If
      End If

      If nast.VtzOsvedceniaNotifikaciaKopia IsNot Nothing Then
        ' Copy addresses are used exactly as split, without trimming or lowercasing.
        aCc = nast.VtzOsvedceniaNotifikaciaKopia.Split(";"c)

        For Each cc As String In aCc
          MailyEcoSun.Posli(cc, String.Empty, String.Empty, subject, msg, eMailyFormatTela.HTMLformat, eMailySposobOdoslania.Automat, New System.IO.FileInfo() {fi})
        Next
      End If

      If druhSkolenia.OsvedcenieOsoba IsNot Nothing AndAlso druhSkolenia.DruhSkolenia IsNot Nothing Then
        ' Participants of the repeated training that matches this certificate and training kind
        ' also receive the message.
        Dim skol As tSkolenieOpakovane = uow.FindObject(Of tSkolenieOpakovane)(CriteriaOperator.Parse("OsvedcenieOsoba=? AND DefDruhuSkolenia.DruhSkolenia=?", druhSkolenia.OsvedcenieOsoba, druhSkolenia.DruhSkolenia))
        If skol IsNot Nothing AndAlso skol.Ucastnici IsNot Nothing AndAlso skol.Ucastnici.Count > 0 Then
          Dim kamPoslatToo As String() = Nothing
          Dim poslat As Boolean = False
          Dim pocetMailov As Integer = 0
          Dim imailPrijemcu As String = String.Empty
          For Each ucastnik As tUcastnik In skol.Ucastnici
            If ucastnik.Uzivatel Is Nothing Then
              Continue For
            Else
              imailPrijemcu = ucastnik.Uzivatel.Mail
              If Not String.IsNullOrEmpty(imailPrijemcu) Then
                imailPrijemcu = imailPrijemcu.ToLower.Trim
                ' This skips the holder and copy addresses so nobody gets the mail twice. The <>
                ' test is case-insensitive under Option Compare Text, but Contains on the array
                ' uses default, case-sensitive equality.
                If imailPrijemcu <> To_P AndAlso (aCc Is Nothing OrElse Not aCc.Contains(imailPrijemcu)) Then
                  ' ReDim Preserve grows the recipient array by one slot and keeps the addresses
                  ' already collected.
                  ReDim Preserve kamPoslatToo(pocetMailov)
                  kamPoslatToo(pocetMailov) = CType(imailPrijemcu.Trim, String)
                  pocetMailov += 1
                  poslat = True
                End If
              End If

              If poslat Then
                MailyEcoSun.Posli(kamPoslatToo, String.Empty, String.Empty, subject, msg, eMailyFormatTela.HTMLformat, eMailySposobOdoslania.Automat, New System.IO.FileInfo() {fi})
              End If
            End If
          Next
        End If
      End If

      ' The flag is set whether or not any mail went out, so the query at the top never selects
      ' this record again.
      druhSkolenia.SetMemberValue("OdoslanyMailKoniecPlatnosti", True)
      druhSkolenia.SaveAndCommit()
      ' The result is True as soon as one record has been processed, and False when nothing
      ' qualified.
      IsSuccess = True
      f = Nothing
      fi = Nothing
    Next

    Return IsSuccess
  End Function

  Public Sub OdosliMailyPRO(lAplData As AplikaciaData, uow As UnitOfWorkSun)
    MailyEcoSun.OverOdosielanieNaPozadi(eMailySposobOdoslania.Automat)
    Dim nast As tNastaveniaEcoSunGlobal = CType(lAplData, AplikaciaDataEcosun).Nastavenia.Global
    Dim sw As New StringWriter
    Dim subject As String
    Dim msg As String = Nothing
    Dim fi As System.IO.FileInfo = Nothing
    Dim c As XPCollectionSun(Of tOsvedcenie) = New XPCollectionSun(Of tOsvedcenie)(uow)
    ' With loading disabled, c holds only the certificates added in the loop below, not the whole
    ' table. It feeds the summary mail.
    c.LoadingEnabled = False
    ' The cut-off is now plus DniPredSplatnostouOsvedceniPro days. OpakovanieOsvedceniaPRO sets
    ' how often a certificate that was already notified is picked up again (see
    ' DajOsvedceniaMimoPlatnost).
    Dim l_ZoznamOsvedceni As XPCollectionSun(Of tOsvedcenie) = DajOsvedceniaMimoPlatnost(Date.Now.AddDays(nast.DniPredSplatnostouOsvedceniPro), uow, Date.Now, nast.OpakovanieOsvedceniaPRO)
    For Each Osvedcenie As tOsvedcenie In l_ZoznamOsvedceni
      c.Add(Osvedcenie)
      ' This counts successful sends for this certificate only. The last-notification date is
      ' updated only when it is above zero, so a certificate whose sends all failed is selected
      ' again on the next run.
      Dim pocetUspechov As Integer = 0
      Dim coll As XPCollectionSun = New XPCollectionSun(uow, Osvedcenie.GetType, False)
      coll.Add(Osvedcenie)
      subject = "Notifikačná správa z aplikácie PRO: Oznámenie o ukončení platnosti osvedčenia č. " & Osvedcenie.CisloOsvedcenia & " s názvom " & Osvedcenie.Nazov
      msg = MailyMerge.Jeden(uow.AplikaciaData, coll, "MailyMerge_ProPlatnostOsvedcenia.rtf", False, False)
      fi = Fw.Data.DataSpolFun.UrobSosSubor(CType(Osvedcenie, XPObjectObneDor))
      If nast.UpozornujDrzitelovOsvedceniPRO Then
        If Osvedcenie.Osoba IsNot Nothing AndAlso Osvedcenie.Osoba.Mail IsNot Nothing Then
          If Not String.IsNullOrEmpty(Osvedcenie.Osoba.Mail.Cislo) Then
            If MailyEcoSun.Posli(Osvedcenie.Osoba.Mail.Cislo.ToLower.Trim, String.Empty, String.Empty, subject, msg, eMailyFormatTela.HTMLformat, eMailySposobOdoslania.Automat, New System.IO.FileInfo() {fi}) Then
              pocetUspechov += 1
              sw.WriteLine(String.Format("{0} Mail úspešne odoslaný. Príjemca: {1}, predmet správy: {2}", Now.ToString, Osvedcenie.Osoba.Mail.Cislo.ToLower.Trim, subject))
            Else
              sw.WriteLine(String.Format("{0} Odoslanie mailu zlyhalo. Príjemca: {1} predmet správy: {2}", Now.ToString, Osvedcenie.Osoba.Mail.Cislo.ToLower.Trim, subject))
            End If
          End If
        Else
          ' A missing holder or mail record is logged, but an empty address is silently skipped.
          sw.WriteLine(String.Format("{0} Odoslanie mailu zlyhalo. Mail držiteľa oprávnenia nenájdený. Predmet správy: {1}", Now.ToString, subject))
        End If
      End If

      If nast.AdresyUpozorneniOsvedceniPRO IsNot Nothing Then
        Dim As_aCc As String() = nast.AdresyUpozorneniOsvedceniPRO.Split(";"c)
        For Each CaC As String In As_aCc
          If MailyEcoSun.Posli(CaC, String.Empty, String.Empty, subject, msg, eMailyFormatTela.HTMLformat, eMailySposobOdoslania.Automat, New System.IO.FileInfo() {fi}) Then
            pocetUspechov += 1
            sw.WriteLine(String.Format("{0} Mail úspešne odoslaný. Príjemca: {1}, predmet správy: {2}", Now.ToString, CaC, subject))
          Else
            sw.WriteLine(String.Format("{0} Odoslanie mailu zlyhalo. Príjemca: {1} predmet správy: {2}", Now.ToString, CaC, subject))
          End If
        Next
      End If

      If pocetUspechov > 0 Then
        Osvedcenie.DatumPoslednejNotifikacie = Date.Now.Date
      End If

      ' The commit runs for every certificate, even when no field changed.
      Osvedcenie.SaveAndCommit()
      coll = Nothing
      fi = Nothing
    Next

    If c.Count > 0 Then
      subject = "Notifikačná správa z aplikácie PRO: Oznámenie o ukončení platnosti osvedčení."
      ' The summary lists certificates by expiry date, earliest first; msg is rebuilt as plain
      ' text, one line per certificate.
      Dim lZoradeneOsvedcenia As List(Of tOsvedcenie) = c.OrderBy(Function(x) x.PlatnostDo).ToList
      msg = ""
      Dim strMsg As String = ""

      For Each Osvedcenie As tOsvedcenie In lZoradeneOsvedcenia
        ' Each certificate in c needs Osoba, TypSkolenia and DruhSkolenia set for this line to be
        ' built.
        strMsg = (Osvedcenie.Osoba.CeleMeno & " po termíne " & Osvedcenie.PlatnostDo & ". Typ: " & Osvedcenie.TypSkolenia.Nazov & ", druh: " & Osvedcenie.DruhSkolenia.Nazov).Trim
        msg += strMsg & vbCrLf
      Next

      ' This tracks the addresses that already got the summary, so an address listed on several
      ' persons receives it once. The match is exact and case-sensitive.
      Dim mailovePoslane As New List(Of String)
      For Each Osvedcenie As tOsvedcenie In c

        If Osvedcenie.Osoba IsNot Nothing AndAlso Osvedcenie.Osoba.MailyPreOsvedcenia IsNot Nothing Then
          Dim listMailov() As String = Osvedcenie.Osoba.MailyPreOsvedcenia.Split(";"c)
          Dim emailAddress As String
          For Each emailAddress In listMailov
            ' This is only a minimal format check; entries are not trimmed, so an address with
            ' spaces around it counts as a different one.
            If emailAddress.Contains("@") AndAlso emailAddress.Contains(".") AndAlso Not mailovePoslane.Contains(emailAddress) Then
              If MailyEcoSun.Posli(emailAddress, "", "", subject, msg, eMailyFormatTela.plainTEXTformat, eMailySposobOdoslania.Automat) Then
                ' A successful summary send also stamps and commits the certificate whose address
                ' list produced it.
                Osvedcenie.DatumPoslednejNotifikacie = Date.Now.Date
                Osvedcenie.SaveAndCommit()
                sw.WriteLine(String.Format("{0} Mail úspešne odoslaný. Príjemca: {1}, predmet správy: {2}", Now.ToString, emailAddress, subject))
              Else
                sw.WriteLine(String.Format("{0} Odoslanie mailu zlyhalo. Príjemca: {1} predmet správy: {2}", Now.ToString, emailAddress, subject))
              End If
              mailovePoslane.Add(emailAddress)
            End If
          Next
        End If

      Next
      mailovePoslane.Clear()

    End If
    ' The accumulated log text is written once, after all sending, to LogNotifikacieOsvedcenia.txt
    ' in the log directory.
    Subory.StrToFile(sw.ToString, IO.Path.Combine(Me.AplData.Cesty.LogDir, "LogNotifikacieOsvedcenia.txt"), True, "")
  End Sub

  Private Sub OdosliMailyDrzitelom(ByVal pAplData As AplikaciaData, pUnitOfWork As UnitOfWorkSun, modulOsvedceni As eOsvedcenia)
    ' Enum values other than Pro and Vtz send nothing.
    Select Case modulOsvedceni
      Case eOsvedcenia.Pro
        OdosliMailyPRO(pAplData, pUnitOfWork)
      Case eOsvedcenia.Vtz
        Call OdosielanieDrzitelVTZ(pAplData, pUnitOfWork)
    End Select
  End Sub

  Private Function DajOsvedceniaMimoPlatnost(ByVal datumPlatnosti As Date, ByVal pUnitOfWork As UnitOfWorkSun, dnes As Date, kazdychNdni As Integer) As XPCollectionSun(Of tOsvedcenie)
    ' With a zero interval, only certificates never notified are selected: those whose
    ' last-notification date is null or equal to Date.MinValue. GetDate drops the time part, so
    ' the comparisons work on whole days.
    If kazdychNdni = 0 Then
      Return New XPCollectionSun(Of tOsvedcenie)(pUnitOfWork, CriteriaOperator.Parse("(GetDate(PlatnostDo) Is Not Null And GetDate(PlatnostDo) <= ?) And (GetDate(DatumPoslednejNotifikacie) is null or GetDate(DatumPoslednejNotifikacie) = ?)", datumPlatnosti.Date, Date.MinValue))
    Else
      ' A certificate is also selected again once its last notification plus N days is on or
      ' before today. Example: N = 7, last notified 1 March, today 8 March; 8 March <= 8 March, so
      ' it is included.
      Return New XPCollectionSun(Of tOsvedcenie)(pUnitOfWork, CriteriaOperator.Parse("(GetDate(PlatnostDo) Is Not Null And GetDate(PlatnostDo) <= ?) And ((GetDate(DatumPoslednejNotifikacie) is null or GetDate(DatumPoslednejNotifikacie) = ?) or (GetDate(AddDays(GetDate(DatumPoslednejNotifikacie),?)) <= ?))", datumPlatnosti.Date, Date.MinValue, kazdychNdni, dnes.Date))
    End If
  End Function

#Region "IDisposable Support"
  Private disposedValue As Boolean

  ''' <summary>
  ''' No resources are held, so this only records that disposal has happened.
  ''' </summary>
  Protected Overridable Sub Dispose(disposing As Boolean)
    If Not Me.disposedValue Then
      If disposing Then
      End If
    End If
    disposedValue = True
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    ' Netreba zmeniť tento kód. Kód vyčistenia vložte do vyššie uvedenej metódy Dispose(disposing As Boolean).
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub
#End Region

End Class
