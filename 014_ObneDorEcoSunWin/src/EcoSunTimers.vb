' Decides, when the application starts, which background workers run for the current user, and
' lets callers pause, resume and release them. StartAll reads module flags, global settings and
' the signed-in user, then calls one Start method per enabled job. Each Start method builds its
' worker with an interval in milliseconds, stores it in a WithEvents field and starts its timer.
' SuspendAll and ResumeAll use those fields, so they only act on workers that have been created.
' Option Compare Text makes string "=" comparisons here case-insensitive, including the
' "Administrátor" login checks.
Option Compare Text
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports System.ComponentModel
Public Class EcoSunTimers : Inherits SunTimers
  ''' <summary>
  ''' Optional services passed in by the caller; when Nothing, the DPD, Packeta and signing workers
  ''' are never created.
  ''' </summary>
  Private _ecoSunServices As IEcoSunServices
  Public Sub New(pAppData As ObneDor.EcoSun.Data.AplikaciaDataEcosun, pAppWin As AplikaciaWinEcoSun, ecoSunServices As IEcoSunServices)
    MyBase.New(pAppData, pAppWin)
    _ecoSunServices = ecoSunServices
  End Sub
  Public ReadOnly Property EcoSunServices As IEcoSunServices
    Get
      Return _ecoSunServices
    End Get
  End Property
  ''' <summary>
  ''' The NoTimers flag overrides every other setting, so nothing below runs when it is set. The
  ''' user is read once, and every per-user check below compares against that user.
  ''' </summary>
  Public Overrides Sub StartAll()
    With AppData
      If .SpolocneAppData.NoTimers Then Exit Sub

      Dim user As tUzivatel
      user = .AktualnyUzivatel
      Me.StartMainWorker()
      If .SpolocneAppData.Moduly.Crm Or .SpolocneAppData.Moduly.Pro Then
        Me.StartUlohy()
        If user.LoginMeno = "Administrátor" Then
          Me.StartTBGOpakovatNotif()
        End If
      End If
      If .SpolocneAppData.AldeRix Then
        Me.StartTBGAldeRix()
      End If
      If .SpolocneAppData.Ticket Then
        Me.StartTicketImportWorker()
      End If
      ' Several mailing and notification jobs run only in the "Administrátor" session, so only one
      ' client sends them.
      If (.SpolocneAppData.Brarotor) AndAlso user.LoginMeno = "Administrátor" Then
        Me.StartMailingBrarotorMedia()
      End If
      ' Brackets are needed because Global is a Visual Basic keyword.
      Dim [global] = AppData.Nastavenia.Global
      ' The null check comes first because the nested condition reads .Oid on this setting.
      If [global].OsvedceniaUzivatelNotifikacie IsNot Nothing Then
        If [global].SpusteneUpozornovanieOsvedceni AndAlso user.Oid = [global].OsvedceniaUzivatelNotifikacie.Oid Then
          Me.StartNotifikacieOsvedcenia()
        End If
      End If
      If ([global].VtzPrehliadkyNotifikacia) AndAlso [global].VtzUzivatelPreNotifikacie IsNot Nothing AndAlso user.Oid = [global].VtzUzivatelPreNotifikacie.Oid Then
        Me.StartNotifikaciePrehliadky()
      End If
      If ([global].CmmsNotifikacia) AndAlso user.LoginMeno = "Administrátor" Then
        Me.StartNotifikacieCmms()
      End If
      If [global].OdosielatUpozorneniaOOPP AndAlso user.LoginMeno = "Administrátor" Then
        StartUpozornovanieOOPP()
      End If
      If [global].OdosielatUpozorneniaSkolenie AndAlso user.LoginMeno = "Administrátor" Then
        StartUpozornovanieSkolenie()
      End If
      If ([global].SchvalovanieScanAutomatika) Then
        Me.StartTBGScanWatcher1()
      End If
      If ([global].DocuxAutomatika) Then
        Me.StartTBGDocuxWatcher()
      End If
      ' Or evaluates both settings; a positive value in either reminder setting is enough to start
      ' the shared reminder worker.
      If AppData.Nastavenia.Uzivatel.CrmPlatnostIKPripomienky > 0 Or AppData.Nastavenia.Uzivatel.CrmNarodeninyPripomienky > 0 Then
        Me.StartPripomienkyNarodeninyPlatnostIK()
      End If
      If .SpolocneAppData.RALRAREX AndAlso user.LoginMeno = "Administrátor" Then
        Me.StartMailingVyjazdyRALRAREX()
      End If
      If .SpolocneAppData.Zaldenia AndAlso user.LoginMeno = "Administrátor" Then
        Me.StartMailingZaldenia()
      End If
      If AppData.Licencie.AppFENREVEL Then
        Dim gFenrevel = AppData.Nastavenia.GlobalOasis
        Dim logp = gFenrevel.SpustiSynchronizaciuPreLoginMeno
        ' An empty SpustiSynchronizaciuPreLoginMeno means any user runs the export; otherwise only
        ' the matching login does. For example, with "" every session exports, and with "jdoe"
        ' only the "jdoe" session does.
        If .SpolocneAppData.Obvofen And (String.IsNullOrEmpty(logp) OrElse logp = AppData.AktualnyUzivatel.LoginMeno) Then
          Me.StartExportLanviFen()
        End If
        Dim synchUzivatel = gFenrevel.SpustiSynchronizaciuPreUzivatela
        If ([global].FenrevelModulyDPD AndAlso (synchUzivatel?.Oid = user?.Oid)) Then
          Me.StartKontroluDoruceniaBalikaDPD()
        End If
        If ([global].FenrevelModulyPacketa AndAlso gFenrevel.PacketaHeslo?.IsNotEmpty AndAlso (synchUzivatel?.Oid = user?.Oid)) Then
          Me.StartKontroluDoruceniaBalikaPacketa()
        End If
      End If

      If PrinoRelPodpisovaniePDF.JeTimer(AppData) Then
        Me.StartPodpisovaniePrinoRel()
      End If

      ' The user list is split on ";" and matched with Enumerable.Contains, which uses the default
      ' string comparer, so this match is case-sensitive unlike the "=" checks. GetValueOrDefault
      ' turns an unset list into False. The setting is in seconds, so 20 becomes a 20000 ms
      ' interval.
      If [global].VseobecneNotifikacieIntervalSekundy <> 0 AndAlso ([global].PouzivateliaPreVseobecneNotifikacie?.Split(";"c).Contains(user.LoginMeno)).GetValueOrDefault Then
        Me.StartVseobecneNotifikacie([global].VseobecneNotifikacieIntervalSekundy * 1000)
      End If

      If .SpolocneAppDataEcoSun.eFakturaDemoRegistraciaBot Then
        Me.StartEFakturaDemoRegistracia()
      End If
    End With
  End Sub

  ''' <summary>
  ''' Stops the timers without disposing the workers, so ResumeAll can restart the same instances.
  ''' Fields that were never set are skipped by ?.
  ''' </summary>
  Public Sub SuspendAll()
    MainWorker?.StopTimer()
    TBGWUlohy1?.StopTimer()
    TBGScanWatcher1?.StopTimer()
    TBGDocuxWatcher1?.StopTimer()
    TBGPredpisUloha?.StopTimer()
    UnpAldeRix?.StopTimer()
    MailingMM?.StopTimer()
    NotifOsv?.StopTimer()
    NotifPrehliadky?.StopTimer()
    NotifCmms?.StopTimer()
    UpozornovanieOOPP?.StopTimer()
    UpozornovanieSkolenie?.StopTimer()
    TicketImport?.StopTimer()
    PripomienkyNarodeninyPlatnostIK?.StopTimer()
    MailingRALRAREX?.StopTimer()
    MailingZaldenia?.StopTimer()
    ExportLanviFen?.StopTimer()
    VseobecnaNotifikacia?.StopTimer()
    eFakturaDemoRegistracia?.StopTimer()
  End Sub
  ''' <summary>
  ''' Checks NoTimers again, so a session that has timers disabled cannot start them through
  ''' ResumeAll.
  ''' </summary>
  Public Sub ResumeAll()
    If AppData.SpolocneAppData.NoTimers Then Exit Sub

    MainWorker?.StartTimer()
    TBGWUlohy1?.StartTimer()
    TBGScanWatcher1?.StartTimer()
    TBGDocuxWatcher1?.StartTimer()
    TBGPredpisUloha?.StartTimer()
    UnpAldeRix?.StartTimer()
    MailingMM?.StartTimer()
    NotifOsv?.StartTimer()
    NotifPrehliadky?.StartTimer()
    NotifCmms?.StartTimer()
    UpozornovanieOOPP?.StartTimer()
    UpozornovanieSkolenie?.StartTimer()
    TicketImport?.StartTimer()
    PripomienkyNarodeninyPlatnostIK?.StartTimer()
    MailingRALRAREX?.StartTimer()
    MailingZaldenia?.StartTimer()
    ExportLanviFen?.StartTimer()
    VseobecnaNotifikacia?.StartTimer()
    eFakturaDemoRegistracia?.StartTimer()
  End Sub
  Public Sub StartMainWorker()
    ' 60 * 1000 ms gives a one-minute tick.
    MainWorker = New TBGWMain(60 * 1000, AppData)
    MainWorker.StartTimer()
  End Sub
  Public Sub StartUlohy()
    TBGWUlohy1 = New TBGWNoveUlohySpravy(30000, AppData)
    TBGWUlohy1.StartTimer()
  End Sub
  ''' <summary>
  ''' Repeats the SchvalovanieScanAutomatika check so it also applies when the method is called
  ''' directly. The watcher runs only for the configured scan user, and only when the scan folder
  ''' exists; otherwise the user gets a warning and no watcher is created.
  ''' </summary>
  Public Sub StartTBGScanWatcher1()
    If AppData.Nastavenia.Global.SchvalovanieScanAutomatika Then
      If Not (AppData.Nastavenia.Global.SchvalovanieScanUzivatel Is Nothing) AndAlso AppData.Nastavenia.Global.SchvalovanieScanUzivatel.Oid = AppData.AktualnyUzivatel.Oid Then
        If My.Computer.FileSystem.DirectoryExists(AppData.Nastavenia.Global.SchvalovanieScanAdresar) Then
          ' A setting of 120 seconds becomes 120000 ms.
          TBGScanWatcher1 = New TBGScanWatcher(AppData.Nastavenia.Global.SchvalovanieIntervalAutomat * 1000, AppData) 'Pozor v nastaveni je interval v sekundach. Kvoli kompatibilite s ostatnym kodom tu prevadzam na milisekundy
          TBGScanWatcher1.StartTimer()
        Else
          Info.Vystraha(String.Format("Neexistuje priečinok pre načítanie scanov {0}", AppData.Nastavenia.Global.SchvalovanieScanAdresar))
        End If
      End If
    End If
  End Sub
  ''' <summary>
  ''' Like the scan watcher, this runs only for the configured import user, but no folder is checked
  ''' first.
  ''' </summary>
  Public Sub StartTBGDocuxWatcher()
    If AppData.Nastavenia.Global.DocuxAutomatika Then
      If Not (AppData.Nastavenia.Global.DocuxImportUzivatel Is Nothing) AndAlso AppData.Nastavenia.Global.DocuxImportUzivatel.Oid = AppData.AktualnyUzivatel.Oid Then
        TBGDocuxWatcher1 = New TBGDocuxWatcher(AppData.Nastavenia.Global.DocuxIntervalAutomat * 1000, AppData) 'Pozor v nastaveni je interval v sekundach. Kvoli kompatibilite s ostatnym kodom tu prevadzam na milisekundy
        TBGDocuxWatcher1.StartTimer()
      End If
    End If
  End Sub
  Public Sub StartTBGOpakovatNotif()
    ' 3600000 ms is one hour; the mailing and parcel-delivery workers below use the same interval.
    TBGPredpisUloha = New TBGOpakovatNotif(3600000, AppData)
    TBGPredpisUloha.StartTimer()
  End Sub
  Public Sub StartTBGAldeRix()
    ' 300000 ms gives a five-minute interval.
    UnpAldeRix = New UlohyNaPozadiAldeRix(300000, AppData)
    UnpAldeRix.StartTimer()
  End Sub
  Public Sub StartTicketImportWorker()
    TicketImport = New ImportTicketWorker(30000, AppData)
    TicketImport.StartTimer()
  End Sub

  Public Sub StartMailingBrarotorMedia()
    MailingMM = New MailingBrarotorMedia(30000, AppData)
    MailingMM.StartTimer()
  End Sub
  Public Sub StartNotifikacieOsvedcenia()
    NotifOsv = New NotifikacieOsvedcenia(30000, AppData)
    NotifOsv.StartTimer()
  End Sub
  Public Sub StartNotifikaciePrehliadky()
    NotifPrehliadky = New NotifikaciePrehliadky(30000, AppData)
    NotifPrehliadky.StartTimer()
  End Sub

  Public Sub StartNotifikacieCmms()
    NotifCmms = New NotifikacieCmms(30000, AppData)
    NotifCmms.StartTimer()
  End Sub
  Public Sub StartUpozornovanieOOPP()
    UpozornovanieOOPP = New UpozornovanieOOPP(30000, AppData)
    UpozornovanieOOPP.StartTimer()
  End Sub
  Public Sub StartUpozornovanieSkolenie()
    UpozornovanieSkolenie = New UpozornovanieSkolenie(30000, AppData)
    UpozornovanieSkolenie.StartTimer()
  End Sub
  Public Sub StartPripomienkyNarodeninyPlatnostIK()
    ' 30 * 60000 ms is thirty minutes. Both reminder settings are passed on, so the worker gets
    ' the same values that StartAll checked.
    PripomienkyNarodeninyPlatnostIK = New PripomienkyNarodeninyPlatnostIK(30 * 60000, AppData, AppWin, AppData.Nastavenia.Uzivatel.CrmPlatnostIKPripomienky, AppData.Nastavenia.Uzivatel.CrmNarodeninyPripomienky)
    PripomienkyNarodeninyPlatnostIK.StartTimer()
  End Sub

  Public Sub StartMailingVyjazdyRALRAREX()
    MailingRALRAREX = New MailingSchvalovanieRALRAREX(3600000, AppData)
    MailingRALRAREX.StartTimer()
  End Sub

  Public Sub StartMailingZaldenia()
    MailingZaldenia = New MailingZaldenia(3600000, AppData)
    MailingZaldenia.StartTimer()
  End Sub

  Public Sub StartExportLanviFen()
    ExportLanviFen = New TBGWLanviFen(1 * 60000, AppData)
    ExportLanviFen.StartTimer()
  End Sub
  Public Sub StartKontroluDoruceniaBalikaDPD()
    ' The parcel-delivery workers need the injected services, so they are only created when
    ' services were supplied.
    If EcoSunServices IsNot Nothing Then
      KontrolaDoruceniaBalikaDPD = New TBGWKontrolaDoruceniaBalikaDPD(3600000, AppData, EcoSunServices)
      KontrolaDoruceniaBalikaDPD.StartTimer()
    End If
  End Sub
  Public Sub StartKontroluDoruceniaBalikaPacketa()
    If EcoSunServices IsNot Nothing Then
      KontrolaDoruceniaBalikaPacketa = New TBGWKontrolaDoruceniaBalikaPacketa(3600000, AppData, EcoSunServices)
      KontrolaDoruceniaBalikaPacketa.StartTimer()
    End If
  End Sub
  Public Sub StartPodpisovaniePrinoRel()
    ' This worker does not receive the services, but it is still only started when they are
    ' present.
    If EcoSunServices IsNot Nothing Then
      PrinoRelPodpisovanie = New TBGWPodpisovaniePrinoRel(15 * 1000, AppData)
      PrinoRelPodpisovanie.StartTimer()
    End If
  End Sub
  Public Sub StartVseobecneNotifikacie(interval As Integer)
    VseobecnaNotifikacia = New TBGWNotifikacia(interval, AppData)
    VseobecnaNotifikacia.StartTimer()
  End Sub

  Public Sub StartEFakturaDemoRegistracia()
    ' No interval is passed here, unlike every other worker in this class.
    eFakturaDemoRegistracia = New TBGWEfakturaDemoRegistracia(AppData)
    eFakturaDemoRegistracia.StartTimer()
  End Sub

  ''' <summary>
  ''' disposedValue makes a second call do nothing. Each created worker is disposed, and unset
  ''' fields are skipped. The base class is disposed last, after the workers it owns fields for.
  ''' </summary>
  Protected Overrides Sub Dispose(disposing As Boolean)
    If Not disposedValue Then
      If disposing Then
      End If
      If (TBGScanWatcher1 IsNot Nothing) Then
        TBGScanWatcher1.Dispose()
      End If
      If (TBGDocuxWatcher1 IsNot Nothing) Then
        TBGDocuxWatcher1.Dispose()
      End If
      If Not (TBGWUlohy1 Is Nothing) Then
        TBGWUlohy1.Dispose()
      End If
      If Not (TBGPredpisUloha Is Nothing) Then
        TBGPredpisUloha.Dispose()
      End If
      If Not (UnpAldeRix Is Nothing) Then
        UnpAldeRix.Dispose()
      End If
      If Not (MailingMM Is Nothing) Then
        MailingMM.Dispose()
      End If
      If Not (NotifOsv Is Nothing) Then
        NotifOsv.Dispose()
      End If
      If Not (NotifPrehliadky Is Nothing) Then
        NotifPrehliadky.Dispose()
      End If
      If Not (TicketImport Is Nothing) Then
        TicketImport.Dispose()
      End If
      If (PripomienkyNarodeninyPlatnostIK IsNot Nothing) Then
        PripomienkyNarodeninyPlatnostIK.Dispose()
      End If
      If (MailingZaldenia IsNot Nothing) Then
        MailingZaldenia.Dispose()
      End If
      If (MainWorker IsNot Nothing) Then
        MainWorker.Dispose()
      End If
      If (UpozornovanieOOPP IsNot Nothing) Then
        UpozornovanieOOPP.Dispose()
      End If
      If (UpozornovanieSkolenie IsNot Nothing) Then
        UpozornovanieSkolenie.Dispose()
      End If
      ' These two references are only cleared, not disposed.
      If VseobecnaNotifikacia IsNot Nothing Then
        VseobecnaNotifikacia = Nothing
      End If
      If eFakturaDemoRegistracia IsNot Nothing Then
        eFakturaDemoRegistracia = Nothing
      End If
      MyBase.Dispose()
    End If
    disposedValue = True
  End Sub

  Public Overloads Sub Dispose()
    ' Nemeňte tento kód. Kód upratovania vložte do metódy Dispose(disposing As Boolean).
    Me.Dispose(True)
    ' Cleared after disposal, so AppData is not used again after this call.
    AppData = Nothing
    GC.SuppressFinalize(Me)
  End Sub
#Region "Timery v lokalite EcoSun"
  ''' <summary>
  ''' Each field stays Nothing until its Start method runs; WithEvents lets other code handle the
  ''' workers' events with Handles clauses.
  ''' </summary>
  Public WithEvents TBGWUlohy1 As TBGWNoveUlohySpravy
  Public WithEvents TBGScanWatcher1 As TBGScanWatcher
  Public WithEvents TBGDocuxWatcher1 As TBGDocuxWatcher
  Public WithEvents TBGPredpisUloha As TBGOpakovatNotif
  Public WithEvents UnpAldeRix As UlohyNaPozadiAldeRix
  Public WithEvents MailingMM As MailingBrarotorMedia
  Public WithEvents NotifOsv As NotifikacieOsvedcenia
  Public WithEvents NotifPrehliadky As NotifikaciePrehliadky
  Public WithEvents UpozornovanieOOPP As UpozornovanieOOPP
  Public WithEvents UpozornovanieSkolenie As UpozornovanieSkolenie
  Public WithEvents NotifCmms As NotifikacieCmms
  Public WithEvents TicketImport As ImportTicketWorker
  Public WithEvents PripomienkyNarodeninyPlatnostIK As PripomienkyNarodeninyPlatnostIK
  Public WithEvents MailingRALRAREX As MailingSchvalovanieRALRAREX
  Public WithEvents MailingZaldenia As MailingZaldenia
  Public WithEvents MainWorker As TBGWMain
  Public WithEvents ExportLanviFen As TBGWLanviFen
  Public WithEvents KontrolaDoruceniaBalikaDPD As TBGWKontrolaDoruceniaBalikaDPD
  Public WithEvents KontrolaDoruceniaBalikaPacketa As TBGWKontrolaDoruceniaBalikaPacketa
  Public WithEvents PrinoRelPodpisovanie As TBGWPodpisovaniePrinoRel
  Public WithEvents VseobecnaNotifikacia As TBGWNotifikacia
  Public WithEvents eFakturaDemoRegistracia As TBGWEfakturaDemoRegistracia
#End Region

  ''' <summary>
  ''' Set only at the end of Dispose(disposing), so the cleanup runs once.
  ''' </summary>
  Private disposedValue As Boolean ' Zaznamenať nadbytočné volania
End Class
