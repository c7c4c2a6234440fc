' Finds cases whose closing date falls before a point `pocetDni` days from now and that have no
' generated task yet, and creates one licence-renewal task with a reminder for each. The
' background timer work opens its own unit of work and runs the shared scan without a splash.
' Callers can also run the scan directly with a splash progress window. Each task is committed as
' soon as it is built, and its case is flagged, so the next scan's filter no longer selects that
' case.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Public Class KontrolaLicenciiElraRel
  Inherits SunTimerWithBackGroundWorker
  Implements IDisposable

  ''' <summary>
  ''' Shared horizon in days, so changing it affects every instance and every direct call of
  ''' `KontrolaLicencii`.
  ''' </summary>
  Public Shared pocetDni As Integer = 30
  Public Spustenie As Date = Now

  Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)

    MyBase.New(lIntervalTimer, AplData)

    PocetPozadovany = 1

  End Sub

  ''' <summary>
  ''' Builds a task that copies owner, responsible person and description from the case. It returns
  ''' True once the commit has run; an exception from the commit propagates instead.
  ''' </summary>
  Public Shared Function GenerovanieUlohy(uow As UnitOfWorkSun,
                                          lPripad As tPripad) As Boolean
    Dim lUloha As tUloha = Nothing
    Dim lKontrolaUloh As Boolean = False

    lUloha = New tUloha(uow)
    lUloha.Pripad = lPripad
    lUloha.Termin = lPripad.DatumUzavretia
    lUloha.VlastnikZaznamu = lPripad.VlastnikZaznamu
    lUloha.Zadal = lPripad.Zodpovedny
    lUloha.Zodpovedny = lPripad.Zodpovedny
    lUloha.Zadanie = "Obnoviť licenciu pre " & lPripad.Organizacia.Nazov
    lUloha.PopisUlohy = lPripad.Popis
    lUloha.JePripomienka = True
    lUloha.Pripomienka = "Obnoviť licenciu pre " & lPripad.Organizacia.Nazov
    ' The reminder is set one day before the due date, for example closing on the 10th gives a
    ' reminder on the 9th.
    lUloha.PripomienkaTermin = lPripad.DatumUzavretia.AddDays(-1)
    ' The flag is set before the commit, so the new task and the flag are saved together.
    lPripad.VygenerovanaUloha = True
    uow.CommitChanges()
    lKontrolaUloh = True

    Return lKontrolaUloh

  End Function

  Public Shared Sub KontrolaLicencii(ByVal lAplData As AplikaciaData,
                                     lDataUow As UnitOfWorkSun,
                                     SplashVisible As Boolean)

    ' For example, a run on the 1st with 30 days gives the 31st, so any case closing before then
    ' is selected, including ones already past.
    Dim DatumTest As Date = Now.AddDays(pocetDni)

    ' The two `?` placeholders take `False` and `DatumTest` in that order.
    Dim lZoznamPripadov As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(lDataUow,
                                  CriteriaOperator.Parse("VygenerovanaUloha = ? AND DatumUzavretia IS NOT NULL AND DatumUzavretia < ?",
                                                         False, DatumTest))

    Dim lCount As Integer

    Dim lPocitadlo As Integer = 0

    If lZoznamPripadov Is Nothing Then Exit Sub
    lCount = lZoznamPripadov.Count

    If SplashVisible Then lAplData.odkazAplikaciaWin.SplashInit(lCount, "Kontrola licencií vo všetkých prípadoch", "Úlohy", String.Empty)

    For Each lPripad As tPripad In lZoznamPripadov

      If SplashVisible Then
        lPocitadlo += 1
        lAplData.odkazAplikaciaWin.SplashUpdate(String.Format("Názov organizácie: {0}", lPripad.Organizacia.Nazov), String.Empty, lPocitadlo)
      End If

      ' Each case commits separately, so if one case fails, the cases before it stay saved.
      GenerovanieUlohy(lDataUow, lPripad)

    Next lPripad

    If SplashVisible Then

      lAplData.odkazAplikaciaWin.SplashClose()

    End If

  End Sub

  Public Overrides Sub MakeEventDoWork(ByVal p1 As Object, worker As BackgroundWorker, e As DoWorkEventArgs)

    ' Without a logged-in user the check is skipped entirely.
    If AplData.AktualnyUzivatel Is Nothing Then Return

    ' The unit of work lives only for this one run and is disposed after the scan.
    Using lUowKL As New UnitOfWorkEcoSun(AplData)

      KontrolaLicencii(AplData, lUowKL, False)

    End Using

  End Sub

#Region "IDisposable Support"
  Private disposedValue As Boolean ' To detect redundant calls

  ' IDisposable
  Protected Overridable Sub Dispose(disposing As Boolean)
    If Not Me.disposedValue Then
      If disposing Then
      End If
    End If
    Me.disposedValue = True
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub
#End Region


End Class
