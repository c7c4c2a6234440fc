' Imports incoming MAPI mail into ticket records and answers each one with a templated mail, using
' Redemption for the mailbox and a unit of work for persistence. ImportTicket logs on and stores
' the session in Session, then walks the Inbox. For each message, a "ticket#" token from the
' subject or body picks an existing tPripad; if none matches, a new one is created, otherwise a
' new tUloha activity is added to it. The message is kept as a .msg attachment tagged "1", the
' reply is built from an .oft template and stored tagged "2", and the message is moved to the
' Inbox's "Ticket" subfolder. NastavTicketUzivatelov must run first, because VytvorTicketPripad
' relies on the settings it fills.
Option Compare Text

Imports System.IO
Imports Redemption
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports DevExpress.Data.Filtering

Module TicketModule

    ''' <summary>
    ''' Per-message scratch values: SpracujSpravyZlozky sets odosielatel before each SpracujSpravu
    ''' call, and UrobMailPrilohu sets cSubject and cCestaMSG.
    ''' </summary>
    Dim cSubject, cCestaMSG, odosielatel As String
    ''' <summary>
    ''' Set by ImportTicket; when it is Nothing, OdpovedMail logs on a session of its own.
    ''' </summary>
    Private Session As RDOSession

    ''' <summary>
    ''' Values for ZoZlozky, choosing whether a message is processed once for its sender or once for
    ''' each recipient.
    ''' </summary>
    Private Const Prijate As Integer = 1
    Private Const Odoslane As Integer = 2

    ''' <summary>
    ''' When this is Nothing, progress goes to the splash text instead of ReportProgress and
    ''' cancellation is never checked.
    ''' </summary>
    Private Worker As BackgroundWorker
    ''' <summary>
    ''' Chooses the .oft template in OdpovedMail and which description is used as its text.
    ''' </summary>
    Private Enum eTicketOdpoved
        Nový
        Odpoveď
        Zodpovedný
        Ukončenie
    End Enum


    Public Sub ImportTicket(lworker As BackgroundWorker, oAplikaciaData As AplikaciaData)

        Worker = lworker

        ' Logon without arguments uses the default profile, and the module keeps this session for
        ' the replies sent during the import.
        Session = RedemptionLoader.new_RDOSession
        Session.Logon()
        Dim myInbox As Redemption.RDOFolder = Session.GetDefaultFolder(Redemption.rdoDefaultFolders.olFolderInbox)

        SpracujSpravyZlozky(myInbox, Prijate, oAplikaciaData)

        oAplikaciaData.odkazAplikaciaWin.SplashClose()

    End Sub

    ''' <summary>
    ''' Processes messages until the folder is empty, always taking item 1. The loop ends only
    ''' because SpracujSpravu moves every processed message out of the folder.
    ''' </summary>
    Private Sub SpracujSpravyZlozky(oFldr As Redemption.RDOFolder, ZoZlozky As Integer, oAplikaciaData As AplikaciaData)
        Dim oMessage As RDOMail
        Dim oRecipient As RDORecipients
        Dim poradie As Integer
        ' The total is fixed before the loop so the progress denominator stays constant as the
        ' folder shrinks; an empty folder skips the loop entirely.
        Dim pocet = oFldr.Items.Count
        poradie = 0
        While oFldr.Items.Count > 0
            poradie += 1
            oMessage = oFldr.Items.Item(1)
            If Worker Is Nothing Then
                oAplikaciaData.odkazAplikaciaWin.SplashUpdate(oFldr.Name & ": " & poradie.ToString & "/" & pocet.ToString & ": " & oMessage.Subject)
            Else
                ' Percent is poradie/pocet*100 rounded, e.g. message 3 of 12 reports 25.
                Worker.ReportProgress(CInt(poradie / pocet * 100), New Object() {poradie, pocet, oFldr.Name})
            End If

            ' ImportTicket passes Prijate, so the sender is used; any other value processes the
            ' same message once per recipient address.
            If ZoZlozky = Prijate Then
                odosielatel = oMessage.SenderEmailAddress
                SpracujSpravu(ZoZlozky, odosielatel, oMessage, oAplikaciaData)
            Else
                oRecipient = oMessage.Recipients
                For Each var In oRecipient
                    odosielatel = var.Address.ToString
                    SpracujSpravu(ZoZlozky, odosielatel, oMessage, oAplikaciaData)
                Next
                Marshal.ReleaseComObject(oRecipient)
            End If
            If Not Worker Is Nothing Then
                ' Cancellation is checked only after the current message has been fully processed
                ' and moved.
                If Worker.CancellationPending = True Then Exit Sub
            End If

            Marshal.ReleaseComObject(oMessage)
        End While
    End Sub

    Private Sub SpracujSpravu(ZoZlozky As Integer, Adresa As String, oMessage As RDOMail, oAplikaciaData As AplikaciaData)

        Dim Uow As New UnitOfWorkEcoSun(oAplikaciaData)
        Dim ticket As String = NajdiTicket(oMessage)
        Dim najdenyTicket As tPripad = NajdiTicketPripad(ticket, Uow)
        ' Matches the sender case-insensitively against communication numbers, using the module
        ' field odosielatel rather than the Adresa parameter.
        Dim komCislo As tKomunikacneCislo = Uow.FindObject(Of tKomunikacneCislo)(CriteriaOperator.Parse("lower(Cislo)=?", LCase(odosielatel)))
        ' Organization priority: the found ticket's organization, then the organization owning the
        ' sender's address, then the own organization from global settings.
        Dim organizacia As tOrganizacia = DajTicketOrganizaciu(komCislo, najdenyTicket, Uow)
        ' With no matching case a new tPripad is created and answered with the Nový template;
        ' otherwise a new activity is attached and answered with Odpoveď. Changes are committed
        ' before the reply, because OdpovedMail commits through the same session again.
        If najdenyTicket Is Nothing Then
            najdenyTicket = VytvorTicketPripad(oMessage, organizacia, ticket, Uow)
            ticket = najdenyTicket.Cislo.Trim
            Try
                Uow.CommitChanges()
                OdpovedMail(eTicketOdpoved.Nový, najdenyTicket)
            Catch ex As Exception
                Throw
            End Try
        Else
            Dim ticketUloha = VytvorTicketAktivitu(oMessage, Uow)
            najdenyTicket.Ulohy.Add(ticketUloha)
            Try
                Uow.CommitChanges()
                OdpovedMail(eTicketOdpoved.Odpoveď, ticketUloha)
            Catch ex As Exception
                Throw
            End Try
        End If
        ' Leaving the message in the Inbox would make the loop in SpracujSpravyZlozky pick it up
        ' again.
        oMessage.Move(Session.GetDefaultFolder(Redemption.rdoDefaultFolders.olFolderInbox).Folders("Ticket"))

    End Sub

    ''' <summary>
    ''' Returns the first attachment tagged "1", which marks the stored incoming mail; replies are
    ''' tagged "2" so they are skipped. The untyped parameter accepts either a tPripad or a tUloha.
    ''' </summary>
    Private Function DajOriginalMail(ticketUloha) As tPriloha
        For Each var As tPriloha In ticketUloha.Prilohy
            If var.Tag1 = "1" Then
                Return var
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Sends the Zodpovedný mail for the case that owns the activity, with its original mail
    ''' attached when the activity has one tagged "1".
    ''' </summary>
    Public Sub PosliSpravuTicketZodpovedny(lAktivita As tUloha)
        Dim ticket As String = lAktivita.Pripad.Cislo.Trim
        OdpovedMail(eTicketOdpoved.Zodpovedný, lAktivita)
    End Sub

    ''' <summary>
    ''' Sends the Ukončenie mail for the case that owns the activity.
    ''' </summary>
    Public Sub PosliSpravuTicketKoniec(lAktivita As tUloha)
        Dim ticket As String = lAktivita.Pripad.Cislo.Trim
        OdpovedMail(eTicketOdpoved.Ukončenie, lAktivita)
    End Sub

    ''' <summary>
    ''' TicketObject is a tPripad or a tUloha. Late binding reads its Session to reach the unit of
    ''' work and attach the sent mail to it.
    ''' </summary>
    Private Sub OdpovedMail(TicketOdpoved As eTicketOdpoved, TicketObject As Object)
        Dim uow As UnitOfWorkSun = CType(CType(TicketObject, Object).Session, UnitOfWorkEcoSun)
        Dim aplikacia As AplikaciaData = uow.AplikaciaData
        Dim mailPriloha As tPriloha = DajOriginalMail(TicketObject)
        Dim ticket As String = String.Empty
        Dim Adresa As String = String.Empty
        Dim cTicketPripad As tPripad = Nothing
        Dim cTicketUloha As tUloha = Nothing
        Dim text As String = String.Empty
        If TypeOf TicketObject Is tPripad Then
            cTicketPripad = CType(TicketObject, tPripad)
            ticket = cTicketPripad.Cislo
            Adresa = cTicketPripad.Tag1
        Else
            cTicketUloha = CType(TicketObject, tUloha)
            cTicketPripad = cTicketUloha.Pripad
            ticket = cTicketPripad.Cislo
            Adresa = cTicketUloha.Tag
            If String.IsNullOrEmpty(Adresa) Then Adresa = cTicketPripad.Tag1
        End If

        Dim message As String = Nothing
        Dim mapiSession As RDOSession
        ' Reuses the import session when one exists; otherwise it logs on the default profile.
        If Session Is Nothing Then
            mapiSession = RedemptionLoader.new_RDOSession()
            mapiSession.Logon(String.Empty)
        Else
            mapiSession = Session
        End If
        Select Case TicketOdpoved
            Case eTicketOdpoved.Nový
                message = "TicketNovy.oft"
                text = cTicketPripad.Popis
            Case eTicketOdpoved.Odpoveď
                message = "TicketOdpoved.oft"
                text = cTicketUloha.PopisAktivity
            Case eTicketOdpoved.Zodpovedný
                message = "TicketZodpovedny.oft"
                text = cTicketPripad.Popis
                ' Zodpovedný always sends from a separate session logged on with TicketProfile,
                ' which is released at the end because it is not Session.
                mapiSession = RedemptionLoader.new_RDOSession()
                mapiSession.Logon(aplikacia.SpolocneAppData.TicketProfile)
            Case eTicketOdpoved.Ukončenie
                message = "TicketUkoncenie.oft"
                text = cTicketPripad.Popis
        End Select
        ' Creates a draft and then loads the template from the application folder into it. If the
        ' file is missing, Import fails.
        Dim oMessage As RDOMail = mapiSession.GetDefaultFolder(Redemption.rdoDefaultFolders.olFolderDrafts).Items.Add("IPM.Note")

        Dim meno As String = String.Empty
        Dim mail As String = String.Empty
        Dim telefon As String = String.Empty
        Dim popis As String = String.Empty

        If cTicketPripad.Zodpovedny IsNot Nothing Then
            meno = cTicketPripad.Zodpovedny.Priezvisko & " " & cTicketPripad.Zodpovedny.Meno
            mail = cTicketPripad.Zodpovedny.Mail
            telefon = cTicketPripad.Zodpovedny.Telefon
        End If
        popis = cTicketPripad.Popis

        oMessage.Import(Application.StartupPath & "\" & message, Redemption.rdoSaveAsType.olMSG)
        If Not String.IsNullOrEmpty(Adresa) Then
            oMessage.Recipients.Add(Adresa)
            ' The responsible person gets a BCC copy only for Zodpovedný and only when a recipient
            ' address exists.
            If TicketOdpoved = eTicketOdpoved.Zodpovedný And Not String.IsNullOrEmpty(mail) Then oMessage.BCC = mail
            oMessage.Recipients.ResolveAll()
        End If
        'Pôvodný Mail
        If Not mailPriloha Is Nothing Then
            Dim infoSuboru As New FileInfo(mailPriloha.NazovSuboru)
            Dim Cesta As String = aplikacia.Cesty.Temp
            ' The temp path is concatenated without adding a separator, so Cesty.Temp must already
            ' end with one.
            Dim CestaTickeMsg As String = String.Format("{0}{1}", Cesta, infoSuboru.Name)
            Subory.StrToFile(mailPriloha.Data, CestaTickeMsg)
            oMessage.Attachments.Add(CestaTickeMsg)
        End If

        Dim mailHTML As String = oMessage.HTMLBody
        ' Subject placeholders are {TICKET}, {PREDMET} and {MENO}; the body ones are {TICKET},
        ' {MENO}, {MAIL} and {TELEFON}. Each placeholder becomes an empty string when no
        ' responsible user is set.
        oMessage.Subject = oMessage.Subject.Replace("{TICKET}", ticket)
        oMessage.Subject = oMessage.Subject.Replace("{PREDMET}", popis)

        oMessage.Subject = oMessage.Subject.Replace("{MENO}", meno)

        oMessage.HTMLBody = oMessage.HTMLBody.Replace("{TICKET}", ticket)
        oMessage.HTMLBody = oMessage.HTMLBody.Replace("{MENO}", meno)
        oMessage.HTMLBody = oMessage.HTMLBody.Replace("{MAIL}", mail)
        oMessage.HTMLBody = oMessage.HTMLBody.Replace("{TELEFON}", telefon)

        oMessage.Save()

        oMessage.HTMLBody = oMessage.HTMLBody.Replace("{TICKET}", ticket)
        oMessage.HTMLBody = oMessage.HTMLBody.Replace("{MENO}", meno)
        oMessage.HTMLBody = oMessage.HTMLBody.Replace("{MAIL}", mail)
        oMessage.HTMLBody = oMessage.HTMLBody.Replace("{TELEFON}", telefon)

        ' The outgoing mail is stored on the ticket object tagged "2", so DajOriginalMail never
        ' returns a reply, and it is committed before sending.
        Dim priloha As tPriloha = UrobMailPrilohu(oMessage, CType(CType(TicketObject, Object).Session, UnitOfWorkEcoSun))
        priloha.Tag1 = "2"
        TicketObject.Prilohy.Add(priloha)
        CType(TicketObject, Object).Session.CommitChanges()

        ' In debug mode the mail is always only displayed. Otherwise it is sent, or displayed for
        ' manual addressing when no address is known.
        If Not Systemove.IsDebugMode Then
            If String.IsNullOrEmpty(Adresa) Then
                oMessage.Display()
            Else
                oMessage.Send()
            End If
        Else
            oMessage.Display()
        End If

        Marshal.ReleaseComObject(oMessage)
        If Not mapiSession Is Session Then Marshal.ReleaseComObject(mapiSession)
    End Sub

    ''' <summary>
    ''' Records a reply as an already finished activity by the current user. Tag keeps the sender,
    ''' truncated to the column size, for later replies.
    ''' </summary>
    Private Function VytvorTicketAktivitu(oMessage As Redemption.RDOMail, uow As UnitOfWorkEcoSun) As tUloha
        Dim aUloha As New tUloha(uow)
        aUloha.Uloha = False
        aUloha.Dokoncene = True
        aUloha.Vykonal = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
        aUloha.Datum = Now()
        aUloha.Aktivita = DatoveFunkcieEcosun.GetTypAktivityByNazov("Ticket", uow, True)
        aUloha.PopisAktivity = oMessage.Subject
        aUloha.Tag = Left(oMessage.SenderEmailAddress, uow.AplikaciaData.GetMaxPropertySize(GetType(tUloha), "Tag"))
        Dim priloha As tPriloha = UrobMailPrilohu(oMessage, uow)
        priloha.Tag1 = "1"
        aUloha.Prilohy.Add(priloha)
        aUloha.Save()
        Return aUloha
    End Function

    ''' <summary>
    ''' Creates a case that starts with state StavID 99 and a due date one day ahead. The owner is
    ''' the user whose login is TicketZodpovedny.
    ''' </summary>
    Private Function VytvorTicketPripad(oMessage As Redemption.RDOMail, TicketOrganizacia As tOrganizacia, lTicket As String, uow As UnitOfWorkEcoSun) As tPripad
        Dim aPripad As New tPripad(uow)
        aPripad.Typ = eTypPripadu.Ticket
        aPripad.Organizacia = TicketOrganizacia

        If String.IsNullOrEmpty(lTicket) Then '1. prichod mailu s novym ticketom
            ' A new number comes from the yearly maximum for the "Ticket#" prefix with "#"
            ' appended. Only this branch fills Popis, from the subject truncated to the column
            ' size.
            aPripad.Cislo = DataSpolFun.GetMaxFieldValueYearByPrefix(GetType(tPripad), "Cislo", "Ticket#", uow.AplikaciaData) & "#"
            aPripad.Popis = Left(oMessage.Subject, uow.AplikaciaData.GetMaxPropertySize(GetType(tPripad), "Popis"))
        Else 'uz existujuci ticket - prisla dalsia sprava
            ' A token that names no existing case is kept as the number of the new case, in the
            ' lowercase form NajdiTicket returns.
            aPripad.Cislo = lTicket
        End If

        aPripad.Tag1 = oMessage.SenderEmailAddress
        aPripad.Stav = uow.FindObject(Of tStavPripadu)(CriteriaOperator.Parse("[StavID]=?", 99))
        aPripad.Vytvoril = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
        aPripad.Zodpovedny = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno=?", uow.AplikaciaData.SpolocneAppData.TicketZodpovedny))
        aPripad.Datum = Now()
        aPripad.Termin = Now.AddDays(1)

        ' Passing the number prefixes the message subject with it before the .msg is saved.
        Dim priloha As tPriloha = UrobMailPrilohu(oMessage, uow, aPripad.Cislo)
        priloha.Tag1 = "1"
        aPripad.Prilohy.Add(priloha)
        aPripad.Save()
        Return aPripad
    End Function

    Private Function NajdiTicketPripad(lTicket As String, uow As UnitOfWorkEcoSun) As tPripad
        Dim najdenyTicket As tPripad = Nothing
        ' An empty token skips the query, so the caller creates a new case.
        If Not String.IsNullOrEmpty(lTicket) Then najdenyTicket = uow.FindObject(Of tPripad)(CriteriaOperator.Parse("Cislo=?", lTicket))
        Return najdenyTicket
    End Function

    Private Function DajTicketOrganizaciu(najdeneKomCislo As tKomunikacneCislo, lTicketUloha As tPripad, uow As UnitOfWorkEcoSun) As tOrganizacia
        DajTicketOrganizaciu = Nothing
        If Not lTicketUloha Is Nothing Then
            DajTicketOrganizaciu = lTicketUloha.Organizacia
        Else
            If Not najdeneKomCislo Is Nothing Then
                DajTicketOrganizaciu = najdeneKomCislo.Organizacia
            Else
                DajTicketOrganizaciu = uow.GetObjectByOid(CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia)
            End If
        End If
    End Function

    ''' <summary>
    ''' Finds the first "ticket#" in the lowercased subject followed by the body and returns up to
    ''' 16 characters from there. For example, if it starts at index 4 of a 10-character text,
    ''' Min(16, 6) returns 6 characters. Returns empty when the token is absent.
    ''' </summary>
    Private Function NajdiTicket(oMessage As Redemption.RDOMail) As String
        NajdiTicket = String.Empty
        Dim telo As String = String.Concat(oMessage.Subject + oMessage.Body).ToLower
        Dim st As Integer = telo.IndexOf("ticket#")
        If st <> -1 Then NajdiTicket = telo.Substring(st, Math.Min(16, telo.Length - st))
    End Function

    ''' <summary>
    ''' This overload leaves the subject unchanged.
    ''' </summary>
    Private Function UrobMailPrilohu(oMessage As Redemption.RDOMail, uow As UnitOfWorkSun) As tPriloha
        Return UrobMailPrilohu(oMessage, uow, Nothing)
    End Function

    Private Function UrobMailPrilohu(oMessage As Redemption.RDOMail, uow As UnitOfWorkSun, lTicket As String) As tPriloha
        ' The file name is taken from the subject before any ticket prefix is added, so the saved
        ' file name never carries the number.
        cSubject = Retazce.KorektnyNazovSuboru(oMessage.Subject)
        cCestaMSG = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.Temp) & cSubject & ".msg"
        If Not String.IsNullOrEmpty(lTicket) Then oMessage.Subject = lTicket & ": " & oMessage.Subject
        ' The message is saved to the system temp folder, then read back for size, hash, bytes and
        ' timestamps. A second message with the same subject overwrites that file.
        oMessage.SaveAs(cCestaMSG, Microsoft.Office.Interop.Outlook.OlSaveAsType.olMSG)
        Dim infoSuboru = New FileInfo(cCestaMSG)
        Dim Priloha As New tPriloha(uow)
        Priloha.NazovSuboru = Left(infoSuboru.Name, uow.AplikaciaData.GetMaxPropertySize(GetType(tPriloha), "NazovSuboru"))
        Priloha.Pripona = infoSuboru.Extension
        Priloha.DatumPridania = infoSuboru.LastWriteTime
        Priloha.DatumUlozenia = infoSuboru.LastWriteTime
        Priloha.PovodnaCesta = String.Empty
        Priloha.Velkost = infoSuboru.Length
        Priloha.HashCode = Subory.Hash(cCestaMSG)
        Priloha.Data = Subory.FileToByte(cCestaMSG)
        Priloha.Popis = Left(String.Format("Od: {0}, Komu: {1}", oMessage.SenderName, oMessage.To), uow.AplikaciaData.GetMaxPropertySize(GetType(tPriloha), "Popis"))
        Priloha.DatumOriginalu = oMessage.ReceivedTime
        Return Priloha
    End Function


    Public Sub NastavTicketUzivatelov(oAplikaciaData As AplikaciaData)
        If oAplikaciaData.SpolocneAppData.Ticket Then
            Dim riadky As String() = My.Computer.FileSystem.ReadAllText(String.Format("{0}{1}", Retazce.AddBs(Application.StartupPath), "ticket.dat")).Split(ControlChars.Lf)
            oAplikaciaData.SpolocneAppData.TicketUser = riadky(0).Trim
            oAplikaciaData.SpolocneAppData.TicketZodpovedny = riadky(1).Trim
            oAplikaciaData.SpolocneAppData.TicketDokoncene = riadky(2).Trim
            Dim uow As New UnitOfWorkSun(oAplikaciaData)
            Dim u As tUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("LoginMeno=?", oAplikaciaData.SpolocneAppData.TicketUser))
            ' Import is refused unless a user with the TicketUser login exists.
            If u Is Nothing Then
                uow = Nothing
                Throw New Exception(String.Format("Neexistuje užívateľ {0} pre import ticket mailov.", oAplikaciaData.SpolocneAppData.TicketUser))
            End If
        End If
    End Sub

End Module
