' Provides two toolbar actions for the organization grid panel. The first checks stored
' bank-account IBANs against the list that the FinancnaSpravaApiClient returns for each VAT payer,
' writes any differences to a timestamped UTF-8 log and offers to open it. The second assigns GPS
' coordinates to the addresses of the selected organizations and their establishments inside a
' separate unit of work, then refreshes the grid. Both drive the shared progress display in the
' same order: -1 to start, the item index for each item, and -3 to finish. Both poll
' PomocneFunkcie.ProgressCancelled after each item.
Option Compare Text

Imports ObneDor.Fw.Base
Imports DevExpress.Docs.Extensions
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo

Partial Public Class uPanelGridOrganizacia
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Its signature matches the six arguments passed to AplikaciaWin.AktualizujProgress: three
    ''' texts, a value, then two flags.
    ''' </summary>
    Public Delegate Sub PriebehEventHandler(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

    Private Async Sub BarButtonItemKontrolaBU_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontrolaBU.ItemClick
        ' Loads every organization into a list up front, so the progress total and the loop both
        ' use a fixed count.
        Dim organizacie = (From org In New XPQuery(Of tOrganizacia)(Uow) Select org).ToList
        Dim finsp = New FinancnaSpravaApi.FinancnaSpravaApiClient()
        Dim pocetOrganizaciiSRozdielmi = 0
        ' The timestamp gives each run, to the second, its own file; the False argument to
        ' StreamWriter truncates any existing file with the same name.
        Dim logFileName As String = IO.Path.Combine(ADE.Cesty.LogDir, $"KontrolaBU_{DateTime.Now:yyyy_MM_dd_HH_mm_ss}.log")

        AplikaciaWin.AktualizujProgress(My.Resources.Pro_uPanelGridOrganizacia_KontrolaBankovychUctov, String.Empty, organizacie.Count.ToString, -1, True, False)

        Using swLog = New IO.StreamWriter(logFileName, False, System.Text.Encoding.UTF8)
            swLog.WriteLine(String.Format(My.Resources.Pro_uPanelGridOrganizacia_KontrolaBankovychUctov0DdMMYyyyHHMmSs, DateTime.Now))
            swLog.WriteLine(New String("-"c, 80))
            Dim orgProcessed = 0

            For Each org As tOrganizacia In organizacie
                ' The flag is cleared before leaving the loop so the next run does not stop at
                ' once; the summary footer is still written after the loop.
                If PomocneFunkcie.ProgressCancelled Then
                    PomocneFunkcie.ProgressCancelled = False
                    Exit For
                End If
                orgProcessed += 1
                AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Organizacia012, orgProcessed, organizacie.Count, org.Nazov), String.Empty, String.Empty, orgProcessed, True, False)

                ' Organizations without a VAT ID are skipped and are never counted as having
                ' differences.
                If Not org.ICDPH.IsEmpty Then
                    ' 1. Získame zoznam bankových účtov pre platiteľa DPH z portálu FS
                    Dim rozhraniePlatitel = Await finsp.DajZoznamBankovychUctovPrePlatitelaDph(org.ICDPH, org.AplikaciaDataEcoSun)

                    ' A Nothing result skips the organization without writing anything to the log.
                    If rozhraniePlatitel IsNot Nothing Then
                        Dim ibanyRozhranie = rozhraniePlatitel.Select(Function(u) u.Iban).ToList()
                        Dim ibanyOrg = (From bu As tBankovyUcet In org.BankoveUcty Select bu.IBAN).ToList()
                        ' Except is set-based and ignores case, so duplicates collapse. Example:
                        ' portal {SK01, SK02} and stored {sk01, SK03} give SK02 here and SK03 on
                        ' the next line.
                        Dim rozdielConUpdate = ibanyRozhranie.Except(ibanyOrg, StringComparer.OrdinalIgnoreCase).ToList() ' Čo je v zozname, ale nie je v OZo
                        Dim rozdielOzoUpdate = ibanyOrg.Except(ibanyRozhranie, StringComparer.OrdinalIgnoreCase).ToList() ' Čo je v OZo, ale nie je v zozname

                        ' An organization adds one to the count however many IBANs differ.
                        If rozdielConUpdate.Count > 0 OrElse rozdielOzoUpdate.Count > 0 Then
                            pocetOrganizaciiSRozdielmi += 1
                            swLog.WriteLine(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Organizacia0ICDPH1, org.Nazov, org.ICDPH))

                            If rozdielConUpdate.Count > 0 Then
                                swLog.WriteLine(String.Format(My.Resources.Pro_uPanelGridOrganizacia_NaFSChybaVOrganizacii0, String.Join(", ", rozdielConUpdate)))
                            End If

                            If rozdielOzoUpdate.Count > 0 Then
                                swLog.WriteLine(String.Format(My.Resources.Pro_uPanelGridOrganizacia_VOrganizaciiChybaNaFS0, String.Join(", ", rozdielOzoUpdate)))
                            End If

                            swLog.WriteLine()
                        End If
                    End If
                End If
            Next

            swLog.WriteLine(New String("-"c, 80))
            swLog.WriteLine(String.Format(My.Resources.Pro_uPanelGridOrganizacia_CelkovyPocetOrganizaciiSRozdielmi0, pocetOrganizaciiSRozdielmi))
        End Using

        ' Runs after the Using block, so the log is flushed and closed before the user can open
        ' it.
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        If Info.Yn(String.Format(My.Resources.Pro_uPanelGridOrganizacia_KontrolaDokoncenaOrganizaciiSRozdielmi0, pocetOrganizaciiSRozdielmi), $"Log: {logFileName}", My.Resources.Pro_uPanelGridOrganizacia_OtvoritLogSubor) Then
            Process.Start(logFileName)
        End If
    End Sub

    Private Async Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPiraditGPS.ItemClick
        ' The selection and the geocoded objects live in this unit of work, not the panel's Uow,
        ' so it must be disposed on every exit path.
        Dim uow = New UnitOfWorkEcoSun(oAplikaciaData)
        ' uow je v tejto metode Disposed, pretože s target objektami potrebujeme pracovať v kontexte novej uow, takže zariadime refresh gridu na konci tejto metódy

        Dim vybrate = DajOznacene(My.Resources.Pro_uPanelGridOrganizacia_PriradenieGPSSuradnicNaAdresy, My.Resources.Pro_uPanelGridOrganizacia_Spustit, uow, False, False, False, False, eTypVyberu.Standardny)
        ' Nothing means the selection was not confirmed; the unit of work is released before
        ' returning.
        If vybrate Is Nothing Then
            uow.Dispose()
            Return
        End If
        AplikaciaWin.AktualizujProgress(My.Resources.Pro_uPanelGridOrganizacia_PriradenieGPSSuradnicNaAdresy, String.Empty, vybrate.Count.ToString, -1, True, False)
        Dim poradie As Integer = 0
        For Each organizacia As tOrganizacia In vybrate
            If PomocneFunkcie.ProgressCancelled Then
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If
            poradie += 1
            AplikaciaWin.AktualizujProgress(String.Format(My.Resources.Pro_uPanelGridOrganizacia_Organizacia012, poradie, vybrate.Count, organizacia.Nazov), String.Empty, String.Empty, poradie, True, False)
            ' Organizations are processed one after another; cancelling stops before the next one,
            ' and earlier ones stay committed.
            Await AutomatickyPriradGPS(organizacia)
        Next
        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' The grid is refreshed only after disposal so it reloads the data this separate context
        ' changed.
        uow.Dispose()
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Geocodes the organization's own addresses first, then each establishment's addresses,
    ''' awaiting each call in turn.
    ''' </summary>
    Private Async Function AutomatickyPriradGPS(org As tOrganizacia) As Task
        For Each adresa As tAdresa In org.Adresy
            Await adresa.PriradGpsSuradniceAsync()
        Next
        For Each prev As tPrevadzka In org.Prevadzky
            For Each adresa As tAdresa In prev.Adresy
                Await adresa.PriradGpsSuradniceAsync()
            Next
        Next
        ' Commits once per organization through that object's own session, so a failure part way
        ' through leaves earlier organizations saved.
        org.Uow.CommitChanges()
    End Function

End Class
