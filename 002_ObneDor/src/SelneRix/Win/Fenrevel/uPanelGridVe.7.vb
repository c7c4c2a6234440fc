' Sends e-mail notifications with a PDF attached for tDokladVE documents from this grid panel, in
' two bulk runs started by toolbar buttons. One run handles invoices whose EmailExp1 state is
' FaVytvorena and the other handles documents in state Vyexpedovany. Each handler queries the
' matching documents and passes each one to OdosliEmailBaz, together with a shared file logger and
' the user's report folder. OdosliEmailBaz prints the PDF and picks the template through
' NaplnNazovSablony, collects recipients with VratPlatneMailAdresy, extends the merged body with
' VratTelo and sends over SMTP. ZapisUdalost then records the event and advances the document's
' state; ZTypu True selects the invoice path and False the dispatch path.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Logger
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports Elcomm
Imports System.IO
Imports ObneDor.SelneRix.Data.Odberatel
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win.FWComponents

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits uPanelGrid

    ''' <summary>
    ''' Handles one document and reports any exception to the logger instead of throwing. The PDF
    ''' must be printed before File.Exists is checked, and both the template and the recipient list
    ''' must be non-empty before merging. ZapisUdalost runs at the end of the Try whether or not a
    ''' mail went out, even when the folder is empty, so the document's state advances whenever no
    ''' exception occurs earlier; an exception skips it and leaves the state unchanged.
    ''' </summary>
    Private Sub OdosliEmailBaz(ByVal myLogger As ILogger, cestaPreGenerovaniePDF As String, ByVal lDoklad As tDokladVE, ByVal ZTypu As Boolean)
        Dim nazovSuboru As String = Nothing
        Dim Subor As FileInfo
        Dim PoslanyMail As Boolean
        Dim MailyPrijimatela As List(Of String)
        Dim lMailSablona As String = String.Empty
        Dim WhomTo As String = Nothing
        Dim xpSource As XPCollectionSun
        Dim BodyRtf As String = String.Empty
        Dim Subject As String = String.Empty
        Try
            If cestaPreGenerovaniePDF.IsNotEmpty() Then
                NaplnNazovSablony(myLogger, cestaPreGenerovaniePDF, lDoklad, ZTypu, nazovSuboru, lMailSablona)
                MailyPrijimatela = VratPlatneMailAdresy(lDoklad)
                If lMailSablona.IsNotEmpty AndAlso MailyPrijimatela.Count > 0 Then
                    ' The merge reads its data from a collection, so the single document is
                    ' wrapped in one bound to the document's own unit of work.
                    xpSource = New XPCollectionSun(lDoklad.Uow, lDoklad.GetType(), False)
                    xpSource.Add(lDoklad)
                    ' Fills BodyRtf and Subject by reference from the template merged against the
                    ' document.
                    MailyMerge.DajTeloAPredmetSablony(ADE, xpSource, BodyRtf, Subject, lMailSablona, lMailSablona, True, "Oasis", True)
                    BodyRtf = VratTelo(lDoklad, BodyRtf)
                    If Not String.IsNullOrEmpty(BodyRtf) Then
                        ' When the printed PDF is absent, no mail is sent and nothing is logged
                        ' for this document.
                        If File.Exists(nazovSuboru) Then
                            Subor = New FileInfo(nazovSuboru)
                            If Subor IsNot Nothing Then
                                WhomTo = String.Join("; ", MailyPrijimatela)
                                ' Recipients go into one To field separated by "; ", the RTF body
                                ' is converted to HTML, the other two address arguments stay
                                ' empty, and the PDF is the only attachment.
                                PoslanyMail = MailySelneRix.Posli(WhomTo, String.Empty, String.Empty, Subject, Retazce.Rtf2Html(BodyRtf), eMailyFormatTela.Html, eMailySposobOdoslania.Smtp, New FileInfo() {Subor})
                                Dim Message As String
                                If PoslanyMail Then
                                    Message = $"Odoslaný na: {WhomTo}."
                                Else
                                    Message = $"Nebol odoslaný na: {WhomTo}."
                                End If
                                myLogger.ReportInfo(lDoklad.LogMessage(Message))
                            Else
                                myLogger.ReportInfo(lDoklad.LogMessage("Problém pri vytvorení pdf súboru."))
                            End If
                        End If
                    Else
                        myLogger.ReportInfo(lDoklad.LogMessage("Problém pri vytvorení emailu."))
                    End If
                Else
                    Dim Message As String
                    ' The combined message is tested first, so it is the one reported when both
                    ' the template and the recipients are missing.
                    If lMailSablona.IsEmpty And MailyPrijimatela.Count = 0 Then
                        Message = "Neexistuje email a ani šablóna."
                    ElseIf lMailSablona.IsEmpty Then
                        Message = "Neexistuje šablóna."
                    Else
                        Message = "Neexistuje email."
                    End If
                    myLogger.ReportInfo(lDoklad.LogMessage(Message))
                End If
            Else
                myLogger.ReportInfo("Cesta pre generovanie PDF nie je zadaná.")
            End If
            ZapisUdalost(lDoklad, WhomTo, ZTypu, PoslanyMail)
        Catch ex As Exception
            myLogger.ReportError(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the body unchanged unless the document has a type and its transport has a template
    ''' whose TeloZTypu member is true; in that case the type's Text1 RTF is appended after the
    ''' merged body.
    ''' </summary>
    Private Shared Function VratTelo(lDoklad As tDokladVE, telo As String) As String
        If lDoklad?.Typ Is Nothing OrElse lDoklad.Doprava?.Sablona Is Nothing Then
            Return telo
        End If

        If CBool(lDoklad.Doprava.Sablona.GetMemberValue("TeloZTypu")) Then
            Using RTFMys As New RichTextBox
                RTFMys.Rtf = telo
                ' An empty selection at the end of the text makes the SelectedRtf assignment
                ' insert content rather than replace any.
                RTFMys.Select(RTFMys.TextLength, 0)
                RTFMys.SelectedRtf = lDoklad.Typ.Text1
                telo = RTFMys.Rtf
            End Using
        End If

        Return telo
    End Function

    ''' <summary>
    ''' Prints the document into the folder and returns, by reference, the expected PDF path and the
    ''' template. Dispatch (ZTypu False) uses print variant 2, the transport template and the file
    ''' name "DL &lt;Cislo&gt;.pdf", so Cislo 123 in C:\Out gives C:\Out\DL 123.pdf. Invoices use
    ''' variant 1 and "Faktura &lt;CisloFa&gt;.pdf". When no template is found, nazovSablony keeps
    ''' its incoming value, which the caller treats as missing.
    ''' </summary>
    Private Sub NaplnNazovSablony(myLogger As ILogger, cestaPreGenerovaniePDF As String, lDoklad As tDokladVE, ZTypu As Boolean, ByRef nazovSuboru As String, ByRef nazovSablony As String)
        If Not ZTypu Then
            nazovSablony = lDoklad.Doprava?.Sablona?.CestaNazovSuboru
            SpolFunES.VytlacDokladVE(2, eTlacCezKlaves.TlacSubor, Me, lDoklad, cestaPreGenerovaniePDF, False, False, 132)
            nazovSuboru = Path.Combine(cestaPreGenerovaniePDF, $"DL {lDoklad.Cislo}.pdf")
        Else
            SpolFunES.VytlacDokladVE(1, eTlacCezKlaves.TlacSubor, Me, lDoklad, cestaPreGenerovaniePDF, False, False, 132)
            ' The template is taken from MailSablona2 only when MailSablona is non-empty;
            ' otherwise a note is logged and no template is set.
            If lDoklad.Typ?.MailSablona.IsNotEmpty Then
                nazovSablony = lDoklad.Typ.MailSablona2
            Else
                myLogger.ReportInfo(lDoklad.LogMessage("Na type dokladu nie je zadaná šablóna."))
            End If
            nazovSuboru = Path.Combine(cestaPreGenerovaniePDF, $"Faktura {lDoklad.CisloFa}.pdf")
        End If
    End Sub

    ''' <summary>
    ''' Records the mail event in the panel's unit of work and commits it together with the document
    ''' changes. EmailExp1 moves away from the state that either bulk query selects, so the same
    ''' document is not picked again. PoslanyEmailPoDoruceni is set only when sending succeeded.
    ''' </summary>
    Private Sub ZapisUdalost(ByRef lDoklad As tDokladVE, mailAdresa As String, ZTypu As Boolean, Poslany As Boolean)
        Dim ZaznamUdalost As New tUdalostZaznam(Uow) With {
            .Datum = Now,
            .Uzivatel = ADE.AktualnyUzivatelFromUnit(Uow),
            .Typ = If(ZTypu, eUdalostZaznamuTyp.MailyDL, eUdalostZaznamuTyp.MailyFA),
            .Udalost = eUdalostZaznamu.OdoslanyEmail,
            .DokladOid = lDoklad.Oid,
            .Tabulka = lDoklad.GetType().ToString(),
            .RokZdroja = ADE.ROT.AppRok.Rok,
            .Emaily = mailAdresa
        }
        If Poslany Then lDoklad.PoslanyEmailPoDoruceni = True
        lDoklad.EmailExp1 = If(ZTypu, eEmailExp1.PDFFaOdoslany, eEmailExp1.ExpediaciaOdoslany)
        ' For each linked order that has an Objednavka, its source order is marked paid with
        ' application logic switched off and is then cloned into its source year.
        For Each dFS2OP As tDokladOPF In lDoklad.Objednavky.Cast(Of tDokladOPF2FS).Where(Function(x) x.Objednavka IsNot Nothing).Select(Function(x) x.Objednavka)
            dFS2OP.ZdrojDokladOpf.AplikacnaLogikaVypnuta = True
            dFS2OP.ZdrojDokladOpf.StavOBJ = tDokladOPF.eStavObjednavky.Uhradene
            dFS2OP.ZdrojDokladOpf.KlonujDoRoku(False, dFS2OP.ZdrojRok)
        Next
        Uow.CommitChanges()
    End Sub
    ''' <summary>
    ''' Collects trimmed numbers from the organisation's communication list whose type ID is 4 and
    ''' which pass EmailJeSpravny, keeping their order and any duplicates. Only when none qualify
    ''' does it fall back to the organisation's main Mail entry, trimmed and checked the same way.
    ''' An empty result means there are no recipients.
    ''' </summary>
    Private Shared Function VratPlatneMailAdresy(lDoklad As tDokladVE) As List(Of String)
        Dim lZoznamMailAdries As New List(Of String)
        Dim lMailAdresa As String
        For Each lMailAdresa In lDoklad.Organizacia.KomunikacnyZoznamAll.Where(Function(m) m.TypCisla IsNot Nothing AndAlso m.TypCisla.TypID = 4 AndAlso Not String.IsNullOrEmpty(m.Cislo)).Select(Function(m) Trim(m.Cislo)).ToList()
            If lMailAdresa.EmailJeSpravny Then
                lZoznamMailAdries.Add(lMailAdresa)
            End If
        Next
        If lZoznamMailAdries.Count = 0 Then
            If lDoklad.Organizacia.Mail IsNot Nothing Then
                Dim lMailOrganizacie As String = lDoklad.Organizacia.Mail.Cislo.Trim()
                If lMailOrganizacie.IsNotEmpty AndAlso lMailOrganizacie.EmailJeSpravny Then
                    lZoznamMailAdries.Add(lMailOrganizacie)
                End If
            End If
        End If
        Return lZoznamMailAdries
    End Function

    ''' <summary>
    ''' Invoice run, active only in Baz mode. It selects documents flagged FA in state FaVytvorena,
    ''' sends each through the invoice path using one shared log file, then refreshes the grid so
    ''' processed rows show their new state.
    ''' </summary>
    Private Sub BarButtonItemHromadneOdoslanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadneOdoslanie.ItemClick
        If oAplikaciaData.SpolocneAppData.Baz Then
            Dim lNotifikaciaZOD As List(Of tDokladVE) = (From d As tDokladVE In New XPQuery(Of tDokladVE)(Uow) Where d.FA AndAlso d.EmailExp1 = eEmailExp1.FaVytvorena).ToList()
            If lNotifikaciaZOD.Count > 0 Then
                SpolFun.WaitForStartApp(True, "Informácia o notifikácii - odosielanie FA.", "ČP", Nothing, Nothing, False)
                Dim lADE As AplikaciaDataSelnerix = oAplikaciaWin.AplikaciaData
                Dim cestaPreGenerovaniePDF As String = lADE.NastaveniaFw.Uzivatel.DajCestuPreZostavy()
                If cestaPreGenerovaniePDF.IsNotEmpty() Then
                    ' Disposing the logger after the loop closes the log file for the whole run.
                    Using myLogger As IFileLogger = GetLogger(lADE, "OdoslanieFABazLogSubor", True, True, True, "txt", "")
                        For Each lD As tDokladVE In lNotifikaciaZOD
                            OdosliEmailBaz(myLogger, cestaPreGenerovaniePDF, lD, True)
                        Next
                    End Using
                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                    Me.RefreshGrid()
                Else
                    Info.Oznam("Cesta pre generovanie PDF nie je zadaná.")
                End If
            Else
                Info.Oznam("Žiaden z označených DL nespĺňa podmienky odosielania FA!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatch run, following the same flow as the invoice run. It selects documents in state
    ''' Vyexpedovany and sends them through the dispatch path with its own log file.
    ''' </summary>
    Private Sub BarButtonItemExpediciaMail_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExpediciaMail.ItemClick
        If oAplikaciaData.SpolocneAppData.Baz Then
            Me.Refresh()
            Dim lNotifikaciaExpedicia = (From d As tDokladVE In New XPQuery(Of tDokladVE)(Uow) Where d.EmailExp1 = eEmailExp1.Vyexpedovany).ToList()
            If lNotifikaciaExpedicia.Count > 0 Then
                SpolFun.WaitForStartApp(True, "Informácia o notifikácii - doklady vyexpedované.", "ČP", Nothing, Nothing, False)
                Dim lADE As AplikaciaDataSelnerix = oAplikaciaWin.AplikaciaData
                Dim cestaPreGenerovaniePDF As String = lADE.NastaveniaFw.Uzivatel.DajCestuPreZostavy()
                If cestaPreGenerovaniePDF.IsNotEmpty() Then
                    Using myLogger As IFileLogger = GetLogger(lADE, "ExpediciaOdoslanieBazLogSubor", True, True, True, "txt", "")
                        For Each lD As tDokladVE In lNotifikaciaExpedicia
                            OdosliEmailBaz(myLogger, cestaPreGenerovaniePDF, lD, False)
                        Next
                    End Using
                    SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
                    Me.RefreshGrid()
                Else
                    Info.Oznam("Cesta pre generovanie PDF nie je zadaná.")
                End If
            Else
                Info.Oznam("Žiaden z označených DL nespĺňa podmienky odosielania notifikácie o expedícii!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delegates directly to PriraditNotifikaciaID.
    ''' </summary>
    Private Sub BarButtonItemPriraditNotifikaciaID_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPriraditNotifikaciaID.ItemClick
        PriraditNotifikaciaID()
    End Sub
End Class
End Namespace
