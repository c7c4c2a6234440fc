' Prints delivery-note labels: it builds a PDF with one page per copy from an XML report layout,
' sends it to the workstation printer, and records the DL state and an audit entry at each step.
' SpracujJednu takes a per-workstation lock and picks the oldest waiting DL for this computer. It
' creates the PDF through VytvorPdf, which fills named layout controls through NastavText. The DL
' is committed as being sent before printing starts. After printing, a second unit of work records
' the result, but only if the attempt token and state still match. Each state change increments
' the cycle revision.
Option Compare Text

Imports System.IO
Imports DevExpress.Pdf
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
''' -----------------------------------------------------------------------------
''' <summary>
''' Vygeneruje PDF návestky DL pomocou DevExpress reportu, odošle ich na tlačiareň pracoviska
'''   a zapíše stav a audit.
''' </summary>
Public NotInheritable Class TorteVanTlac

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' Vytvorí PDF návestky pre kópie DL. Počet stránok reportu = počet kópií DL.
  ''' </summary>
  ''' <param name="dl">DL s vyplneným počtom kópií</param>
  ''' <param name="layout">XML definícia reportu</param>
  ''' <returns>PDF dokumentu</returns>
  Public Shared Function VytvorPdf(dl As tTorteVanDl, layout As String) As Byte()
    If dl.PocetKopii <= 0 Then Throw New InvalidOperationException("Neplatný počet kópií DL.")
    Dim cd As tTorteVanCyklus
    Using report As New XtraReport
      DevExpress.XtraReports.Configuration.Settings.Default.AllowCodeDomLayoutDeserialization = True
      report.LoadLayout(layout)
      cd = dl.Cyklus
      ' Layout scripts are emptied for the report and every band, so nothing in the layout runs at
      ' print time and the texts set below stay as set.
      report.ScriptsSource = String.Empty
      For Each band As Band In report.Bands
        band.Scripts.OnBeforePrint = String.Empty
      Next band
      NastavText(report, "tableCell2", cd.NazovVyrobku)
      NastavText(report, "label2", cd.PracovnyDen.ToString("d. M. yyyy"))
      NastavText(report, "tableCell6", cd.KodVyrobku)
      NastavText(report, "barCode1", cd.KodVyrobku)
      NastavText(report, "tableCell9", dl.Mnozstvo.ToString)
      NastavText(report, "label7", dl.Poradie.ToString)
      NastavText(report, "tableCell11", cd.ResinNazov)
      NastavText(report, "tableCell13", cd.ResinMaker)
      NastavText(report, "tableCell5", cd.ResinGrade)
      NastavText(report, "tableCell15", cd.LeaderText)
      NastavText(report, "tableCell17", cd.ResinColor)
      NastavText(report, "tableCell19", cd.OperatorText)
      NastavText(report, "tableCell21", cd.ResinKod)
      NastavText(report, "tableCell25", cd.FirmaText)
      NastavText(report, "label5", cd.FirmaText)
      NastavText(report, "barCode2", cd.KodVyrobku)
      ' The data source is a list with one row per copy, so the detail part repeats once per copy;
      ' PocetKopii = 3 gives [1, 2, 3] and three pages are expected.
      report.DataSource = Enumerable.Range(1, dl.PocetKopii).ToList()
      report.CreateDocument()
      ' A layout that puts two copies on one page, or spreads one copy over two pages, fails here
      ' instead of printing the wrong count.
      If report.Pages.Count <> dl.PocetKopii Then Throw New InvalidOperationException("Layout DL nevytvoril jednu stranu na kópiu. Skontrolujte rozloženie.")
      Using memory As New MemoryStream
        report.ExportToPdf(memory)
        Return memory.ToArray
      End Using
    End Using
  End Function

  ''' <summary>
  ''' Searches the whole control tree by name, so a layout missing any expected element makes the
  ''' PDF creation fail. Bindings and scripts are removed so the fixed text is what prints, and
  ''' Nothing becomes an empty string.
  ''' </summary>
  Private Shared Sub NastavText(report As XtraReport, meno As String, hodnota As String)
    Dim control As XRControl = report.FindControl(meno, True)
    If control Is Nothing Then Throw New InvalidOperationException("Layout DL neobsahuje prvok " & meno & ".")
    control.DataBindings.Clear()
    control.Scripts.OnBeforePrint = String.Empty
    control.Text = If(hodnota, String.Empty)
  End Sub

  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' Spracuje jeden DL pracoviska: predvolenie, export PDF, odoslanie tlače a audit.
  ''' </summary>
  ''' <param name="ade">Dátová aplikácia (nová session XPO)</param>
  ''' <param name="pracoviskoOid">Pracovisko (OTG) - OID</param>
  ''' <param name="userOid">Systémový užívateľ pre audit</param>
  ''' <param name="layout">XML definícia PDF návestky (DL)</param>
  Public Shared Sub SpracujJednu(ade As AplikaciaDataEcosun, pracoviskoOid As Guid, userOid As Guid, layout As String)
    ' Only one caller per workstation processes a DL at a time; if the lock is not obtained, this
    ' call does nothing.
    Using zamok As New TorteVanTlacZamok(pracoviskoOid)
      If Not zamok.Ziskany Then Return
      Dim uow As New UnitOfWorkEcoSun(ade)
      uow.OdmietnutZlucenieKonfliktov = True
      ' Optimistic locking lets a DL changed by another session since loading be detected at
      ' commit.
      uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
      Dim dlOid As Guid
      Dim pokusToken As Guid
      Dim pdf As Byte()
      Dim tlac, chybaTlace As String
      Using session = uow
        Dim pocitac As String = Environment.MachineName
        Dim pracovnyDen As Date = TorteVanVypocet.PracovnyDen(Date.Now)
        ' Waiting DLs for this workstation and computer qualify if they are flagged for manual
        ' retry or belong to an active cycle of the current working day; the oldest by creation
        ' time is taken.
        Dim dl = (From x In New XPQuery(Of tTorteVanDl)(session) Where x.Cyklus.Pracovisko.Oid = pracoviskoOid AndAlso x.Cyklus.Pocitac = pocitac AndAlso x.Stav = TorteVanStavDl.Caka AndAlso (x.RucneOpakovanie OrElse (x.Cyklus.Stav = TorteVanStavCyklu.Aktivny AndAlso x.Cyklus.PracovnyDen = pracovnyDen))).OrderBy(Function(x) x.LogDatumVytvorenia).FirstOrDefault
        If dl Is Nothing Then Return ' nothing to do
        ' The permission check uses a working day recomputed from the current time.
        If Not TorteVanVypocet.MozeTlacit(dl.Cyklus.Stav, dl.Cyklus.PracovnyDen, TorteVanVypocet.PracovnyDen(Date.Now), dl.RucneOpakovanie) Then Return
        ' The manual retry flag is one-shot: it is cleared in both the failure and the success
        ' commit.
        dl.RucneOpakovanie = False
        tlac = dl.Cyklus.Tlaciaren
        Try
          If Not (New Drawing.Printing.PrinterSettings() With {.PrinterName = tlac}).IsValid Then Throw New InvalidOperationException("Neplatná tlačiareň: " & tlac)
          ' A stored PDF is reused, so a retry prints the same document; one is generated only
          ' when none is stored.
          If dl.Pdf Is Nothing OrElse dl.Pdf.Length = 0 Then dl.Pdf = VytvorPdf(dl, layout)
        Catch ex As Exception
          ' Preparation failures (invalid printer, layout errors) mark the DL as failed with the
          ' message and are committed at once, before any printing.
          dl.Stav = TorteVanStavDl.Zlyhala
          dl.ChybaTlace = ex.Message
          dl.Cyklus.Revizia += 1
          Dim auditZlyhanie = New tTorteVanAudit(session) With {.Oid = Guid.NewGuid, .Cyklus = dl.Cyklus, .Revizia = dl.Cyklus.Revizia, .Dl = dl, .Operacia = "Príprava tlače zlyhala", .Detail = ex.Message, .Cas = Date.Now, .Pocitac = pocitac, .UzivatelOid = userOid}
          session.CommitChanges()
          Return
        End Try
        pdf = dl.Pdf
        dl.Stav = TorteVanStavDl.OdosielaSa
        dl.Prevzate = Date.Now
        dl.Pokusy += 1
        ' A fresh token identifies this attempt, so the result step can tell whether the DL was
        ' taken over or reset meanwhile.
        dl.PokusToken = Guid.NewGuid
        dl.Cyklus.Revizia += 1
        dlOid = dl.Oid
        pokusToken = dl.PokusToken
        Dim auditOdoslanie = New tTorteVanAudit(session) With {.Oid = Guid.NewGuid, .Cyklus = dl.Cyklus, .Revizia = dl.Cyklus.Revizia, .Dl = dl, .Operacia = "Odoslanie tlače", .Cas = Date.Now, .Pocitac = pocitac, .UzivatelOid = userOid}
        ' The sending state is committed before printing, so an interrupted print leaves the DL in
        ' the sending state rather than waiting, where it would be picked up and printed again.
        session.CommitChanges()
      End Using
      ' Tlač bez transakcie
      chybaTlace = Nothing
      ' Printing runs outside any transaction; an exception only records its message, because the
      ' printer may already have received the job.
      Try
        Using doc = New PdfDocumentProcessor, memory As New MemoryStream(pdf)
          doc.LoadDocument(memory)
          doc.Print(New PdfPrinterSettings(New Drawing.Printing.PrinterSettings() With {.PrinterName = tlac}))
        End Using
      Catch ex As Exception
        chybaTlace = ex.Message
      End Try
      Dim uow2 As New UnitOfWorkEcoSun(ade)
      uow2.OdmietnutZlucenieKonfliktov = True
      uow2.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
      Using session = uow2
        Dim dl = session.GetObjectByKey(Of tTorteVanDl)(dlOid)
        ' If the DL is gone, has a different token or has left the sending state, the result is
        ' discarded.
        If dl Is Nothing OrElse dl.PokusToken <> pokusToken OrElse dl.Stav <> TorteVanStavDl.OdosielaSa Then Return
        ' A print exception gives the uncertain state rather than the failed state, since the
        ' outcome at the printer is not known.
        dl.Stav = If(chybaTlace Is Nothing, TorteVanStavDl.Vytlaceny, TorteVanStavDl.Neznamy)
        dl.ChybaTlace = If(chybaTlace, String.Empty)
        dl.Cyklus.Revizia += 1
        Dim auditVysledok = New tTorteVanAudit(session) With {.Oid = Guid.NewGuid, .Cyklus = dl.Cyklus, .Revizia = dl.Cyklus.Revizia, .Dl = dl, .Operacia = If(chybaTlace Is Nothing, "Odovzdané tlačiarni", "Nejasný výsledok tlače"), .Detail = If(chybaTlace, String.Empty), .Cas = Date.Now, .Pocitac = Environment.MachineName, .UzivatelOid = userOid}
        session.CommitChanges()
      End Using
    End Using
  End Sub

End Class
End Namespace
