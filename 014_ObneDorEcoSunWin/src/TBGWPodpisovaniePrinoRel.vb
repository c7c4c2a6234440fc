' Collects signed PDFs from the PrinoRel service and attaches them to their documents. It reads
' the connection settings from the user configuration and lists the document IDs not yet
' downloaded, then downloads each signed file. Each file is attached as a tPrilohaRocna within one
' unit of work, and delivery notes (tDokladFS) are also emailed. After a single commit, the active
' MDI child window is refreshed on the UI thread.
Imports System.IO
Imports DevExpress.Pdf
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.AplikaciaWinEcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class TBGWPodpisovaniePrinoRel
    Inherits SunTimerWithBackGroundWorker

    ''' <summary>
    ''' Used with Control.Invoke so the refresh runs on the UI thread rather than on the worker
    ''' thread.
    ''' </summary>
    Private Delegate Sub DelObnovitMdiChild()

    Public Sub New(lIntervalTimer As Integer, aplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, aplData)
    End Sub

    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)
        Dim pPrinoRelUrl As String = AplData.Nastavenia.Uzivatel.PrinoRelUrl
        Dim pPrinoRelUzivatelMeno As String = AplData.Nastavenia.Uzivatel.PrinoRelMeno
        Dim pPrinoRelHeslo As String = AplData.Nastavenia.Uzivatel.PrinoRelHeslo
        Dim pPrinoRelObalkaId As String = AplData.Nastavenia.Uzivatel.PrinoRelSablonaId
        ' lError is passed into each service call and checked afterwards to decide whether that
        ' call succeeded.
        Dim lError As String = String.Empty

        Dim lPrinoRelService As New PrinoRelPodpisovaniePDF(AplData, pPrinoRelUrl, pPrinoRelUzivatelMeno, pPrinoRelHeslo, pPrinoRelObalkaId)
        Dim zoznamNestiahnutych As List(Of String) = lPrinoRelService.ZoznamNestiahnutych(lError)

        ' Stops when listing reported an error or there is nothing to download.
        If lError.IsNotEmpty Or zoznamNestiahnutych.Count = 0 Then
            Exit Sub
        End If

        Dim zoznamStiahnutychPodpisanych As New List(Of (idDokladu As String, cestaStiahnut As String))

        For Each podpisanyDokladId In zoznamNestiahnutych
            ' Reset for each document so that an earlier failed download does not cause later ones
            ' to be dropped.
            lError = String.Empty
            Dim pathStiahnuty As String = lPrinoRelService.Download(podpisanyDokladId, lError)
            ' A download is kept only if it reported no error and the file actually exists on
            ' disk.
            If lError.IsEmpty AndAlso File.Exists(pathStiahnuty) Then
                zoznamStiahnutychPodpisanych.Add((podpisanyDokladId, pathStiahnuty))
            End If
        Next

        ' One unit of work holds all the attachments, so they are saved together by the single
        ' commit below.
        Dim uow As New UnitOfWorkEcoSun(AplData)
        Dim pridatPrilohu As Boolean = False
        For Each podpisanyDoklad In zoznamStiahnutychPodpisanych
            Dim vDoklad As tDoklad = lPrinoRelService.VratDoklad(podpisanyDoklad.idDokladu, uow)
            ' IDs that do not resolve to a document are skipped.
            If vDoklad Is Nothing Then Continue For
            Dim lFileInfo As New FileInfo(podpisanyDoklad.cestaStiahnut)
            Dim priloha As New tPrilohaRocna(uow)
            Call PridajPrilohu.NaplnPrilohuZoSuboru(lFileInfo.FullName, "Podpísaný dokument", Now, False, priloha, lFileInfo, AplData, False, False)
            ' Only tDokladFS, tDokladOPF and tDokladInventura receive the attachment, and only
            ' tDokladFS also triggers an email.
            If TypeOf vDoklad Is tDokladFS Then
                DirectCast(vDoklad, tDokladFS).Prilohy.Add(priloha)
                ' The mail is sent before the commit, with the downloaded file as its attachment.
                Call MailOdoslatDL(DirectCast(vDoklad, tDokladFS), lFileInfo)
                pridatPrilohu = True
            ElseIf TypeOf vDoklad Is tDokladOPF Then
                DirectCast(vDoklad, tDokladOPF).Prilohy.Add(priloha)
                pridatPrilohu = True
            ElseIf TypeOf vDoklad Is tDokladInventura Then
                DirectCast(vDoklad, tDokladInventura).Prilohy.Add(priloha)
                pridatPrilohu = True
            End If
        Next
        ' For example, if three files were downloaded but none matched a handled type, nothing is
        ' committed and the UI is not refreshed.
        If pridatPrilohu Then
            Call uow.CommitChanges()
            If AplikaciaWin.MainForm IsNot Nothing Then
                CType(AplikaciaWin.MainForm, Control).Invoke(New DelObnovitMdiChild(AddressOf ObnovitMdiChild))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Email addresses come from the document's organization, and no mail is sent when that list is
    ''' empty. The subject combines the document number with today's date in short format.
    ''' </summary>
    Private Sub MailOdoslatDL(pDoklad As tDokladFS, pPriloha As FileInfo)
        Dim zoznamEmailov As String() = PrinoRelPodpisovaniePDF.VratMailyPreDL(pDoklad.Organizacia)

        If zoznamEmailov.Length = 0 Then Exit Sub

        Call MailyEcoSun.Posli(zoznamEmailov, String.Empty, String.Empty,
              $"Podpísaný DL {pDoklad.Cislo} z {Now:d}",
              MailOdoslatDL_Telo(pDoklad),
              eMailyFormatTela.Standard,
              eMailySposobOdoslania.Standard,
              New FileInfo() {pPriloha})


    End Sub

    ''' <summary>
    ''' Fills the body template from user settings. For example, "DL
    ''' &lt;cislo_dl&gt;&lt;zlom_riadku&gt;OK" with Cislo 15 becomes "DL 15", a newline, then "OK".
    ''' </summary>
    Private Function MailOdoslatDL_Telo(pDoklad As tDokladFS) As String
        Dim vyrazNeplneCislo As String = "<cislo_dl>"
        Dim vyrazDatum As String = "<dnesny_datum>"
        Dim vyrazZlomRiadku As String = "<zlom_riadku>"

        Dim telo As String = pDoklad.AplikaciaDataEcoSun.Nastavenia.Uzivatel.PrinoRelTextGenerovanehoMailuKuDL

        telo = telo.Replace(vyrazNeplneCislo, pDoklad.Cislo.ToString)
        telo = telo.Replace(vyrazDatum, Now.ToString("d"))
        telo = telo.Replace(vyrazZlomRiadku, vbNewLine)

        Return telo
    End Function

    Private Function MailOdoslatDL_TeloStandard(pDoklad As tDokladFS) As String

        Dim telo As String = String.Empty

        Return telo
    End Function

    Private Function MailOdoslatDL_TeloEvvevio(pDoklad As tDokladFS) As String

        Dim telo As String = String.Empty

        Return telo
    End Function

    ''' <summary>
    ''' MainForm is checked again because it may be gone by the time the invoked call runs.
    ''' </summary>
    Private Sub ObnovitMdiChild()
        If AplikaciaWin.MainForm Is Nothing Then Exit Sub
        AplikaciaWin.MainForm.RefreshActiveMdiChild()
    End Sub

End Class
