' Sends e-mail reminders about approaching equipment inspections from a timer-driven background
' worker. Each tick checks the VTZ licence, the global notification switch and the logged-in user,
' then runs one scan inside its own unit of work. The scan loads unfinished inspections and merges
' the global notification settings with any per-definition overrides. It then decides whether an
' item gets its first reminder or a repeated one. The sending method builds the merged body, the
' attachment and a configurable subject, mails the responsible person and any extra addresses, and
' then stamps and commits the inspection.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports System.IO

Public Class NotifikaciePrehliadky : Inherits SunTimerWithBackGroundWorker : Implements IDisposable


  Sub New(lIntervalTimer As Integer, AplData As AplikaciaDataEcosun)
    MyBase.New(lIntervalTimer, AplData)
    ' Spustenie is set only here, so it holds the moment this notifier was created.
    Spustenie = Now
  End Sub


  Public Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub

  'IDisposable
  Protected Overridable Sub Dispose(disposing As Boolean)
    If Not Me.disposedValue Then
      If disposing Then
      End If
    End If
    Me.disposedValue = True
  End Sub
  Private disposedValue As Boolean

  Public Spustenie As Date


  ''' <summary>
  ''' Kontroluje, ci sa blizi datum prehliadky
  ''' </summary>
  Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)
    ' These checks run in order, and the first one that fails ends the tick without opening a
    ' database session.
    If Not AplData.Licencie.AppVtz Then
      Return
    End If

    If Not AplData.Nastavenia.Global.VtzPrehliadkyNotifikacia Then
      Return
    End If

    If (AplData.AktualnyUzivatel Is Nothing) Then
      Return
    End If

    ' The unit of work covers exactly one scan and is disposed when the scan ends, even if sending
    ' fails.
    Using uow As New UnitOfWorkEcosun(AplData)
      NotifikaciePrehliadky.OdosielanieNotifikacii(AplData, uow, False)
    End Using
  End Sub


  Public Shared Sub OdosielanieNotifikacii(lAplData As AplikaciaData, lDataUow As UnitOfWorkSun, SplashVisible As Boolean)
    ' The single parameter True binds to Vtz. Dokoncene equal to NULL counts as unfinished, and
    ' equipment whose state name starts with 'Vyrad' is excluded, while equipment with no state is
    ' kept.
    Dim lPrehliadky As New XPCollectionSun(Of tPrehliadka)(lDataUow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Vtz = ? AND (Dokoncene IS NULL OR Dokoncene <> 1) AND (Zariadenie.Stav IS NULL OR NOT Zariadenie.Stav.Nazov like 'Vyrad%')", True))
    Dim nastavenia = CType(lAplData, AplikaciaDataEcosun).Nastavenia.Global
    Dim lNotifikaciaPovoleneGlobalne As Boolean
    Dim lNotifPocDniPred As Integer
    Dim lNotifOpakovanie As Integer
    Dim lNotifikaciaDalsieAdresy As String
    Dim lDnesnyDat As Date

    ' Today's date is taken once, so every inspection in this pass is compared against the same
    ' day even if the pass runs past midnight.
    Dim Teraz = Date.Now
    lDnesnyDat = Teraz.Date

    For Each itmPrehliadka In lPrehliadky

      ' The global values are reloaded for every item so that one definition's overrides never
      ' carry over to the next inspection.
      lNotifikaciaPovoleneGlobalne = nastavenia.VtzPrehliadkyNotifikacia
      lNotifPocDniPred = nastavenia.VtzPrehliadkyNotifPocDniPred
      lNotifOpakovanie = nastavenia.VtzPrehliadkyNotifOpakovanie
      lNotifikaciaDalsieAdresy = nastavenia.VtzPrehliadkyNotifikaciaDalsieAdresy

      'definicia konkretnej vseobecnej prehliadky nastavenie prepise globalne nastavenia
      If Not itmPrehliadka.DefiniciaPrehliadky Is Nothing AndAlso Not itmPrehliadka.DefiniciaPrehliadky.Definicia Is Nothing Then
        ' Overrides apply only when the definition itself enables notification. Within that, a day
        ' count or repetition of zero or less, or an empty address list, keeps the global value. A
        ' definition with notification off cannot switch off a globally enabled reminder.
        With itmPrehliadka.DefiniciaPrehliadky.Definicia
          'ak je defin konkr priehliadky nastavena notifikacia
          If .VtzPrehliadkyNotifikacia Then
            lNotifikaciaPovoleneGlobalne = .VtzPrehliadkyNotifikacia
            If .VtzPrehliadkyNotifPocDniPred > 0 Then lNotifPocDniPred = .VtzPrehliadkyNotifPocDniPred
            If .VtzPrehliadkyNotifOpakovanie > 0 Then lNotifOpakovanie = .VtzPrehliadkyNotifOpakovanie
            If .VtzPrehliadkyNotifikaciaDalsieAdresy.IsNotEmpty Then lNotifikaciaDalsieAdresy = .VtzPrehliadkyNotifikaciaDalsieAdresy
          End If
        End With
      End If

      'pošlem len jeden mail
      If lNotifOpakovanie = 0 Then

        ' In single mode an item qualifies once its term is within lNotifPocDniPred days, which
        ' includes overdue terms. It is sent only if no notification date is stored and the sent
        ' flag is clear. For example, with 0 days it is sent only when the term is today or
        ' already past.
        If lNotifikaciaPovoleneGlobalne Then
          'ak napr vyprsi 20.12. tak notifikujem 10.12. cize 20/12 - 10 dni
          If itmPrehliadka.Termin.Date <= lDnesnyDat.AddDays(lNotifPocDniPred) AndAlso itmPrehliadka.DatumPoslednejNotifikacie.Date.IsEmpty Then
            'ak este nebol odoslany alebo tak posli
            If Not itmPrehliadka.OdoslanyMailBliziSaPrehliadka Then
              NotifikaciePrehliadky.OdoslanieNotifikacieKuPrehliadke(lDataUow, itmPrehliadka, lNotifikaciaDalsieAdresy)
            End If
          End If
        End If

      Else
        'ak nastavena opakovana notofikacia

        If lNotifikaciaPovoleneGlobalne Then
          'ak napr vyprsi 20.12. tak notifikujem 10.12. cize 20/12 - 10 dni
          If itmPrehliadka.Termin.Date <= lDnesnyDat.AddDays(lNotifPocDniPred) Then
            'a este neprebehla notifikacia,
            'alebo opakovanie notifikacie je mensie ako posledny datum notifikacie
            'napr opakovanie 10 dni a posledna notifikacia bola pred 15 dnami
            If Not itmPrehliadka.OdoslanyMailBliziSaPrehliadka OrElse
              itmPrehliadka.DatumPoslednejNotifikacie.Date.AddDays(lNotifOpakovanie) <= lDnesnyDat Then
              ' With a repetition of 7, a reminder last sent exactly 7 days ago qualifies, because
              ' the comparison is <=. Items never sent qualify regardless of the stored date.
              NotifikaciePrehliadky.OdoslanieNotifikacieKuPrehliadke(lDataUow, itmPrehliadka, lNotifikaciaDalsieAdresy)
            End If
          End If

        End If

      End If

    Next

  End Sub


  Public Shared Sub OdoslanieNotifikacieKuPrehliadke(uow As UnitOfWorkSun, itmPrehliadka As tPrehliadka, dalsieAdresy As String)
    Dim Kolekcia As XPCollectionSun
    Dim Zariadeni1Text As String
    Dim lTextMailu As String
    Dim SosSubor As IO.FileInfo = Nothing
    Dim prehliadenyVtz As tZariadenie = itmPrehliadka.Zariadenie

    MailyEcoSun.OverOdosielanieNaPozadi(eMailySposobOdoslania.Automaticky)

    ' The merge routine takes a collection, so the single inspection is wrapped in a one-item
    ' collection.
    Kolekcia = New XPCollectionSun(uow, itmPrehliadka.GetType, False)
    Kolekcia.Add(itmPrehliadka)

    'uloha do mailu
    lTextMailu = MailyMerge.Jeden(uow.AplikaciaData, Kolekcia, "MailyMerge_BliziSaPrehliadka.rtf", False, False)

    'sos subor
    SosSubor = DataSpolFun.UrobSosSubor(itmPrehliadka)

    ' The subject line is built only when the inspection has equipment attached.
    Select Case True
      Case Not prehliadenyVtz Is Nothing
        Dim StrZariadenia As String
        Dim STlak As Object
        Dim udop As enumUdajePrehliadky
        Dim lDefinPreh = itmPrehliadka.DefiniciaPrehliadky?.Definicia?.DruhPrehliadky
        Dim lVykonavatel = itmPrehliadka.DefiniciaPrehliadky?.Definicia?.VykonavatelPrehliadky

        StrZariadenia = String.Empty
        ' Six settings named VtzNazovPrehliadky1 to VtzNazovPrehliadky6 are read by name, and each
        ' one that has a value contributes one part. The separator follows every part except in
        ' slot 6 and except for Nič. For example, slot 1 set to Prehliadka and slot 2 set to
        ' Názov_zariadenia give "Prehliadka", the separator, the name and the separator again.
        For i As Integer = 1 To 6
          STlak = CType(prehliadenyVtz.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.GetMemberValue("VtzNazovPrehliadky" & i.ToString)
          If DataSpolFun.MaHodnotu(STlak) Then
            udop = CType(STlak, enumUdajePrehliadky)
            Select Case udop
              Case enumUdajePrehliadky.Prehliadka : StrZariadenia += "Prehliadka"
              Case enumUdajePrehliadky.Druh_VTZ : If prehliadenyVtz IsNot Nothing Then StrZariadenia += prehliadenyVtz.DruhVtz.ToString()
              Case enumUdajePrehliadky.Druh_prehliadky : If lDefinPreh IsNot Nothing AndAlso lDefinPreh.Nazov IsNot Nothing Then StrZariadenia += lDefinPreh.Nazov.Trim
              Case enumUdajePrehliadky.Vykonávateľ_prehliadky : If lVykonavatel IsNot Nothing AndAlso lVykonavatel.Vykonavatel IsNot Nothing Then StrZariadenia += lVykonavatel.Vykonavatel.Trim
              Case enumUdajePrehliadky.Evidenčné_číslo_zariadenia : If prehliadenyVtz IsNot Nothing Then StrZariadenia += prehliadenyVtz.EvidencneCislo
              Case enumUdajePrehliadky.Názov_zariadenia : If prehliadenyVtz IsNot Nothing Then StrZariadenia += prehliadenyVtz.Nazov
              Case enumUdajePrehliadky.Organizácia : If prehliadenyVtz IsNot Nothing AndAlso prehliadenyVtz.Organizacia IsNot Nothing Then StrZariadenia += prehliadenyVtz.Organizacia.Nazov
            End Select
            If udop <> enumUdajePrehliadky.Nič AndAlso i <> 6 Then
              StrZariadenia += CType(prehliadenyVtz.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzOddelovacUdajov
            End If
          End If
        Next i
        Zariadeni1Text = "Notifikačná správa z aplikácie VTZ: Blíži sa termín k " & StrZariadenia
    End Select

    ' The responsible person is mailed only when a non-empty address exists.
    If itmPrehliadka.Zodpovedny IsNot Nothing AndAlso Not String.IsNullOrEmpty(itmPrehliadka.Zodpovedny.Mail) Then
      MailyEcoSun.Posli(itmPrehliadka.Zodpovedny.Mail, String.Empty, String.Empty, Zariadeni1Text, lTextMailu, eMailyFormatTela.Html, eMailySposobOdoslania.Automaticky, {SosSubor})
    End If

    If dalsieAdresy.IsNotEmpty Then

      ' Extra addresses are split on ';' without trimming. Each address gets a separate mail with
      ' the same subject, body and attachment.
      For Each adresa In dalsieAdresy.Split(";"c)
        MailyEcoSun.Posli(adresa, String.Empty, String.Empty, Zariadeni1Text, lTextMailu, eMailyFormatTela.Html, eMailySposobOdoslania.Automaticky, {SosSubor})
      Next

    End If

    ' These two stamps are what the scan's single and repeat conditions read, and committing here
    ' makes the next timer pass see them.
    itmPrehliadka.OdoslanyMailBliziSaPrehliadka = True
    itmPrehliadka.DatumPoslednejNotifikacie = Date.Now.Date
    itmPrehliadka.SaveAndCommit()

  End Sub

End Class
