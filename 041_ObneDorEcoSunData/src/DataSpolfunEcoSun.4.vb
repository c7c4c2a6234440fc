' Sends e-mail notifications when a task is created or changed. NotifikaciaMailNovaUloha is the
' public entry point. It checks the user setting and uses CiNedoslokZmene to decide whether the
' task changed. It then gathers recipients and uses ZhodaZadavatelZodpovedny to choose who goes in
' To and who in CC. PosliMailPriNovejUlohe builds the subject, merges an RTF template with the
' task and attaches files according to the Nortevik or Alderio mode in SpolocneAppData. Every
' sender returns a (sent, message) pair, which comes from MailyEcoSun.PosliVratVysledok.
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Partial Public Class DataSpolfunEcoSun


    ''' <summary>
    ''' Returns (False, "") only for a missing task. Every path that sends nothing, such as the
    ''' setting being off, no trigger, no responsible person or no collected address, keeps the
    ''' starting value (True, ""). A False result therefore means a missing task, a send result or a
    ''' responsible person without a mail address.
    ''' </summary>
    Public Shared Function NotifikaciaMailNovaUloha(ByVal EditUloha As tUloha, ByVal predTermin As Date, ByVal predZodpovedny As tUzivatel,
                                                    ByVal SposobOdoslania As eMailySposobOdoslania, ByVal predNovyZaznam As Boolean, predDokoncene As Boolean) As (Boolean, String)
        If EditUloha Is Nothing Then Return (False, "")
        Dim Odoslane As (Boolean, String) = (True, "")

        Dim Ach = ""
        Dim lAplikaciaData As AplikaciaData = EditUloha.Uow.AplikaciaData
        ' Assigning the base AplikaciaData to the Ecosun type is an implicit narrowing conversion,
        ' so the application data must really be an AplikaciaDataEcosun or this line throws.
        Dim LAppDataEcosun As AplikaciaDataEcosun = lAplikaciaData
        If LAppDataEcosun.Nastavenia.Uzivatel.CrmUlohyInfoEmailNova Then
            ' In Alderio mode, a task with an empty PopisUlohy blocks every notification below,
            ' whatever else changed.
            Dim SynchAlderio As Boolean = lAplikaciaData.SpolocneAppData.Alderio AndAlso EditUloha.PopisUlohy.IsEmpty
            ' Mail goes out for a new record, for a changed term or responsible, or for a task
            ' that was completed before and is open again. With SynchAlderio set, nothing is sent
            ' in any of these cases.
            If ((predNovyZaznam OrElse CiNedoslokZmene(EditUloha, predTermin, predZodpovedny)) OrElse (predDokoncene AndAlso Not EditUloha.Dokoncene)) And Not SynchAlderio Then
                ' Participant addresses are collected into an array that grows by one slot per
                ' address, with pocet as the count of filled slots. For example, three
                ' participants where only the second has a mail give adresy of length 1 and pocet
                ' 1. With no address at all, adresy stays Nothing and JeMail stays False.
                Dim adresy() As String = Nothing
                Dim JeMail As Boolean = False
                Dim pocet = 0
                If EditUloha.Ucastnici.Count > 0 Then
                    For Each ucastnik As tUcastnik In EditUloha.Ucastnici
                        If ucastnik.Uzivatel IsNot Nothing Then
                            If Not String.IsNullOrEmpty(ucastnik.Uzivatel.Mail) Then
                                ReDim Preserve adresy(pocet)
                                adresy(pocet) = ucastnik.Uzivatel.Mail.Trim()
                                pocet += 1
                                JeMail = True
                            End If
                        End If
                    Next
                End If
                ' The array, the flag and the count are passed on together so that further
                ' responsibles and followers join the same recipient set as the participants.
                ' JeMail is tested after these calls to decide whether the copy-only mail is sent.
                DataSpolFun.PridajAdresatov(EditUloha.DalsiZodpovedni, adresy, JeMail, pocet, EditUloha.Uow)
                DataSpolFun.PridajAdresatov(EditUloha.SledujuOid, adresy, JeMail, pocet, EditUloha.Uow)
                ' When the assigner is the responsible, or the current user is the responsible
                ' with no further responsibles, there is no separate main recipient. The collected
                ' list becomes the To list, with no CC.
                If ZhodaZadavatelZodpovedny(LAppDataEcosun, EditUloha) Then
                    'posli iba ostatnym v zozname kopiu
                    If JeMail Then Odoslane = PosliMailPriNovejUlohe(adresy, Nothing, EditUloha, SposobOdoslania)
                Else
                    ' With no responsible person, nothing is sent and the result stays (True, "").
                    If EditUloha.Zodpovedny Is Nothing Then
                        'bud Zodpovedny to Zadavatel
                        'vtedy by sa to asi ani nemalo poslat
                    Else
                        If Not String.IsNullOrEmpty(EditUloha.Zodpovedny.Mail) Then
                            ' The responsible person is the only To address and the collected list
                            ' goes as CC. The CC may be Nothing if no other address was found.
                            Odoslane = PosliMailPriNovejUlohe({EditUloha.Zodpovedny.Mail}, adresy, EditUloha, SposobOdoslania)
                        Else
                            ' The error text names the responsible person's login, so the caller
                            ' can show which user lacks an address.
                            Ach = String.Format(My.Resources.Pro_DataSpolfunEcoSun_NieJeDefinovanyEMailPrePouzivatela0, EditUloha.Zodpovedny.LoginMeno)
                            Odoslane = (False, Ach)
                        End If
                        ' Runs after the mail attempt whenever a responsible person is set, even
                        ' if that person has no mail address.
                        PosliMobilnuNotifikaciuPriUlohe(True, EditUloha)
                    End If
                End If
            End If
        End If
        Return Odoslane
    End Function

    ''' <summary>
    ''' True only when both assigner and performer are set and equal by Equals; otherwise False.
    ''' </summary>
    Private Shared Function ZhodaZadavatelVykonal(ByVal lAplikaciaData As AplikaciaData, ByVal EditUloha As tUloha) As Boolean
        Dim Odpoved As Boolean = False
        If EditUloha.Zadal IsNot Nothing And EditUloha.Vykonal IsNot Nothing Then
            If EditUloha.Zadal.Equals(EditUloha.Vykonal) Then Odpoved = True
        End If
        Return Odpoved
    End Function

    ''' <summary>
    ''' Two independent rules can each set the result to True: the assigner equals the responsible
    ''' person, or the logged-in user's Oid matches the responsible person's Oid while
    ''' DalsiZodpovedni is empty. The second rule applies even when the assigner is someone else.
    ''' </summary>
    Private Shared Function ZhodaZadavatelZodpovedny(ByVal lAplikaciaData As AplikaciaData, ByVal EditUloha As tUloha) As Boolean
        Dim Odpoved As Boolean = False
        If EditUloha.Zadal IsNot Nothing And EditUloha.Zodpovedny IsNot Nothing Then
            If EditUloha.Zadal.Equals(EditUloha.Zodpovedny) Then Odpoved = True
        End If
        If EditUloha.Zodpovedny IsNot Nothing Then
            If lAplikaciaData.AktualnyUzivatel.Oid = EditUloha.Zodpovedny.Oid And EditUloha.DalsiZodpovedni.IsEmpty Then Odpoved = True
        End If
        Return Odpoved
    End Function

    ''' <summary>
    ''' Applies only to records that are not new, so a new record never counts as changed here. A
    ''' different term triggers, and Date.Equals compares the time of day too. A responsible person
    ''' that changed, or was set where there was none before, also triggers. Clearing the
    ''' responsible person to Nothing does not trigger.
    ''' </summary>
    Private Shared Function CiNedoslokZmene(ByVal EditUloha As tUloha, ByVal predTermin As Date, ByVal predZodpovedny As tUzivatel) As Boolean
        Dim Odpoved As Boolean = False
        If EditUloha.NovyZaznam = False Then
            If Not predTermin.Equals(EditUloha.Termin) Then Odpoved = True
            If EditUloha.Zodpovedny IsNot Nothing Then
                If predZodpovedny IsNot Nothing Then
                    If Not predZodpovedny.Equals(EditUloha.Zodpovedny) Then Odpoved = True
                Else
                    Odpoved = True
                End If
            End If
        End If
        Return Odpoved
    End Function

    ''' <summary>
    ''' Attachments depend on the mode: case attachments for Nortevik, summary plus task attachments
    ''' for Alderio, the image for a complaint, otherwise the summary alone. Returns what
    ''' PosliVratVysledok gives.
    ''' </summary>
    Private Shared Function PosliMailPriNovejUlohe(ByVal komu() As String, ByVal komuKopia() As String, ByVal EditUloha As tUloha, ByVal SposobOdoslania As eMailySposobOdoslania) As (Boolean, String)
        If EditUloha Is Nothing Then Return (False, "")
        Dim Odoslane As (Boolean, String) = (True, "")

        ' A one-item collection holding the task serves as the data source for the template merge.
        Dim xpColUloha As New XPCollectionSun(EditUloha.Uow, GetType(tUloha), False)
        xpColUloha.Add(EditUloha)

        Dim lAplikaciaData As AplikaciaData = EditUloha.Uow.AplikaciaData
        Dim webStranka As String = ""
        ' The organization name, prefixed with " - ", is appended to the subject only when the
        ' task has a case with an organization.
        If EditUloha.Pripad IsNot Nothing AndAlso EditUloha.Pripad.Organizacia IsNot Nothing Then
            webStranka = " - " & EditUloha.Pripad.Organizacia.Nazov
        Else
            webStranka = String.Empty
        End If

        Dim Hdrubr$ = ""
        ' Nortevik mode always uses the new-task subject, even for a changed task. Other modes
        ' choose between the new and changed subjects by NovyZaznam.
        If CType(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik Then
            Hdrubr = String.Format(My.Resources.Pro_DataSpolfunEcoSun_NovaUloha01, EditUloha.Zadanie, webStranka)
        Else
            If EditUloha.NovyZaznam Then
                Hdrubr = String.Format(My.Resources.Pro_DataSpolfunEcoSun_NovaUloha01, EditUloha.Zadanie, webStranka)
            Else
                Hdrubr = String.Format(My.Resources.Pro_DataSpolfunEcoSun_ZmenaUlohy01, EditUloha.Zadanie, webStranka)
            End If
        End If

        Dim TextMail As String = ""
        If CType(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik Then
            ' The merged template differs only by mode. It is a complaint template for Nortevik
            ' and the general task template otherwise.
            TextMail = MailyMerge.Jeden(lAplikaciaData, xpColUloha, "MailyMerge_NovaReklamaciaNORTEVIK.rtf", False, False)
        Else
            TextMail = MailyMerge.Jeden(lAplikaciaData, xpColUloha, "MailyMerge_NovaUloha.rtf", False, False)
        End If

        If CType(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik Then
            Dim ZoznamSuborov As List(Of FileInfo) = New List(Of FileInfo)
            ' Nortevik mode reads the attachments of the task's case, so the task must have a case
            ' here. An attachment whose temporary file comes back as Nothing is skipped.
            For Each prilohaNORTEVIK As tPriloha In EditUloha.Pripad.Prilohy
                Dim prilohaNORTEVIKSubor As System.IO.FileInfo = OtvorPrilohu.PrilohaTempSubor(lAplikaciaData, prilohaNORTEVIK, "")
                If prilohaNORTEVIKSubor IsNot Nothing Then ZoznamSuborov.Add(prilohaNORTEVIKSubor)
            Next
            ' Sizing the array with Count - 1 gives an empty array when no file was collected,
            ' because Subory(-1) declares zero elements. Both branches below then send an
            ' attachment array, possibly empty.
            Dim Subory(ZoznamSuborov.Count - 1) As System.IO.FileInfo
            ZoznamSuborov.CopyTo(Subory)
            If Subory.Count > 0 Then
                ' A missing CC list is passed as String.Empty, which selects the PosliVratVysledok
                ' overload that takes a string for CC.
                If komuKopia Is Nothing Then
                    Odoslane = MailyEcoSun.PosliVratVysledok(komu, String.Empty, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, Subory)
                Else
                    Odoslane = MailyEcoSun.PosliVratVysledok(komu, komuKopia, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, Subory)
                End If
            Else
                If komuKopia Is Nothing Then
                    Odoslane = MailyEcoSun.PosliVratVysledok(komu, String.Empty, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, New System.IO.FileInfo() {})
                Else
                    Odoslane = MailyEcoSun.PosliVratVysledok(komu, komuKopia, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, New System.IO.FileInfo() {})
                End If
            End If
        Else
            If CType(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Alderio Then
                Dim ZoznamSuborov As List(Of FileInfo) = New List(Of FileInfo)
                ' In Alderio mode the summary file made by UrobSosSubor is always the first
                ' attachment. The task's own attachments follow it, not the case's.
                Dim prilohaNORTEVIKSubor As System.IO.FileInfo = DataSpolFun.UrobSosSubor(EditUloha)
                ZoznamSuborov.Add(prilohaNORTEVIKSubor)
                For Each prilohaNORTEVIK As tPriloha In EditUloha.Prilohy
                    Dim prilohaNORTEVIKSuborx As System.IO.FileInfo = OtvorPrilohu.PrilohaTempSubor(lAplikaciaData, prilohaNORTEVIK, "")
                    If prilohaNORTEVIKSuborx IsNot Nothing Then ZoznamSuborov.Add(prilohaNORTEVIKSuborx)
                Next

                Dim Subory(ZoznamSuborov.Count - 1) As System.IO.FileInfo
                ZoznamSuborov.CopyTo(Subory)
                If komuKopia Is Nothing Then
                    Odoslane = MailyEcoSun.PosliVratVysledok(komu, String.Empty, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, Subory)
                Else
                    Odoslane = MailyEcoSun.PosliVratVysledok(komu, komuKopia, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, Subory)
                End If
            Else
                ' The null-conditional chain makes this test False when there is no case or no
                ' template image. A complaint with an image path sends only that image, without
                ' the summary file.
                If EditUloha?.Pripad?.Typ = eTypPripadu.Reklamácia AndAlso Not String.IsNullOrEmpty(EditUloha?.PredpisUloha?.PrilohaObrazok) Then
                    Dim ZoznamSuborov As System.IO.FileInfo() = New System.IO.FileInfo(0) {}
                    ZoznamSuborov(0) = New System.IO.FileInfo(EditUloha.PredpisUloha.PrilohaObrazok)
                    If komuKopia Is Nothing Then
                        Odoslane = MailyEcoSun.PosliVratVysledok(komu, String.Empty, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, ZoznamSuborov)
                    Else
                        Odoslane = MailyEcoSun.PosliVratVysledok(komu, komuKopia, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, ZoznamSuborov)
                    End If
                Else
                    ' All remaining cases attach only the summary file built from the task.
                    Dim SuborSos As System.IO.FileInfo = DataSpolFun.UrobSosSubor(EditUloha)
                    If komuKopia Is Nothing Then
                        Odoslane = MailyEcoSun.PosliVratVysledok(komu, String.Empty, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, {SuborSos})
                    Else
                        Odoslane = MailyEcoSun.PosliVratVysledok(komu, komuKopia, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, {SuborSos})
                    End If
                End If
            End If
        End If

        Return Odoslane
    End Function

    ''' <summary>
    ''' Sends one mail to a single address string. The subject is built from the task's Zadanie, and
    ''' the attachment is the summary file from UrobSosSubor. No CC is passed to PosliVratVysledok.
    ''' </summary>
    Private Shared Function PosliMailPriDokoncenejUlohe(ByVal komu As String, ByVal komuKopia() As String, ByVal EditUloha As tUloha, ByVal SposobOdoslania As eMailySposobOdoslania) As (Boolean, String)
        If EditUloha Is Nothing Then Return (False, "")
        Dim Odoslane As (Boolean, String)

        Dim xpColUloha As New XPCollectionSun(EditUloha.Uow, GetType(tUloha), False)
        xpColUloha.Add(EditUloha)

        Dim lAplikaciaData As AplikaciaData = EditUloha.Uow.AplikaciaData
        Dim webStranka As String = ""
        If EditUloha.Pripad IsNot Nothing AndAlso EditUloha.Pripad.Organizacia IsNot Nothing Then
            webStranka = " - " & EditUloha.Pripad.Organizacia.Nazov
        Else
            webStranka = String.Empty
        End If

        Dim Hdrubr$ = String.Format(My.Resources.Pro_DataSpolfunEcoSun_DokoncenaUloha0, EditUloha.Zadanie)
        ' The completed-task template is merged with the same one-item task collection used for
        ' new tasks.
        Dim TextMail$ = MailyMerge.Jeden(lAplikaciaData, xpColUloha, "MailyMerge_DokoncenaUloha.rtf", False, False)

        Dim SuborSos As System.IO.FileInfo = DataSpolFun.UrobSosSubor(EditUloha)
        Odoslane = MailyEcoSun.PosliVratVysledok(komu, String.Empty, String.Empty, Hdrubr, TextMail, eMailyFormatTela.HTML, SposobOdoslania, {SuborSos})

        Return Odoslane
    End Function

    Private Shared Sub PosliMobilnuNotifikaciuPriUlohe(ByVal Nova As Boolean, ByVal EditUloha As tUloha)
    End Sub

    Public Shared Sub PosliMobilnuNotifikaciu(ByVal lKomuPoslat As String, ByVal lPredmet As String, ByVal lUlohaOid As String, ByVal zadanie As String, ByVal lDokoncena As Boolean, ByVal lAplikaciaData As AplikaciaData)
    End Sub

End Class
