' Builds template-based e-mails for one record (a document, an organization, a case, a request or
' an offset) and sends them or hands them to a window. Each public GenerujPosli overload forwards
' to a matching GenerujPosliCore, which collects recipient addresses and returns an error text
' through pChyba when none qualify. GenerujPosliMail merges the template for that single object
' into a subject and body, sets the sender, then either calls the overridable ZobrazMailOkno or
' sends through MailyEcoSun. Only the tDoklad path, after success, writes an event record and may
' change the document state.
Imports System
Imports System.Linq
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

''' <summary>
''' Triedna pre generovanie mailov z dàta modulu
''' </summary>
''' <remarks></remarks>
Public Class GenerovanieMailSablona

    ''' <summary>
    ''' Application data kept for the object's lifetime; it supplies the current user and year for
    ''' event records, a fresh unit of work for the organization path, and is passed to the template
    ''' merge.
    ''' </summary>
    Private ReadOnly ADE As AplikaciaDataEcosun

    ''' <summary>
    ''' Vytvorenie
    ''' </summary>
    ''' <param name="pAppData"></param>
    ''' <remarks></remarks>
    Public Sub New(pAppData As AplikaciaDataEcosun)
        ADE = pAppData
    End Sub

    ''' <summary>
    ''' Kontrola èi je kategória medzi zvolenımi kategóriami
    ''' </summary>
    ''' <param name="pKategoria1">Kategoria</param>
    ''' <param name="pKategoria2">Kategórie zoznam</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function JeKategoria(pKategoria1 As String, pKategoria2 As String) As Boolean
        ' pKategoria1 is split on commas and each trimmed item is looked for as a substring of
        ' pKategoria2, so the match is textual, e.g. "12, 5" against "3,15" gives True because "5"
        ' occurs in "15". If either string counts as empty, the result is False.
        If pKategoria1.IsEmpty Or pKategoria2.IsEmpty Then
            Return False
        Else
            For Each Sem As String In pKategoria1.Split(","c)
                If pKategoria2.Contains(Sem.Trim) Then
                    Return True
                End If
            Next
        End If
        Return False
    End Function

    ''' <summary>
    ''' Zapis udalosti dokladu
    ''' </summary>
    ''' <param name="pDoklad"></param>
    ''' <param name="pSuborEml"></param>
    ''' <remarks></remarks>
    Private Sub UdalostDokladuZapis(pDoklad As tDoklad, pSuborEml As String)
        ' A separate unit of work on the same application data, so the event record is committed
        ' on its own, apart from the document's unit of work.
        Using Uow As New UnitOfWorkEcoSun(pDoklad.Uow.AplikaciaData)
            Dim Uda As New tUdalostZaznam(Uow)
            Uda.Datum = Now
            ' The user is resolved through the new unit of work so that the reference lives in the
            ' same session as the event record.
            Uda.Uzivatel = ADE.AktualnyUzivatelFromUnit(Uow)
            Uda.Typ = tSablonaMail.VratDokladUdalostZaznamTyp(pDoklad)
            Uda.Udalost = eUdalostZaznamu.Uprava 'DokladZapis sa volá pri zmene stavu ale aj odoslani mailu
            Uda.DokladOid = pDoklad.Oid
            ' Stores the runtime type name, so a subclass of tDoklad is recorded under its own
            ' full name.
            Uda.Tabulka = pDoklad.GetType.ToString
            Uda.RokZdroja = ADE.ROT.AppRok.Rok
            ' The .eml path as MailyEcoSun.SuborEml reported it right after sending.
            Uda.SuborEml = pSuborEml
            Uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Zapis vlastnosti dokladu
    ''' </summary>
    ''' <param name="pDoklad"></param>
    ''' <param name="pSablona"></param>
    ''' <remarks></remarks>
    Private Sub DokladZapis(pDoklad As tDoklad, pSablona As tSablonaMail, pSuborEml As String)
        ' Only a tDokladODPFV whose template defines StavOD gets a new state. A commit is
        ' requested only when its unit of work is not already saving; otherwise the change is left
        ' to that save in progress.
        Dim CommitSet As Boolean = False
        If TypeOf pDoklad Is tDokladODPFV Then
            If pSablona.StavOD IsNot Nothing Then
                CType(pDoklad, tDokladODPFV).StavOD = pSablona.StavOD
                If Not pDoklad.Uow.IsObjectsSaving Then CommitSet = True
            End If
        End If
        ' The event is written and committed in its own session before the document's own commit
        ' runs.
        UdalostDokladuZapis(pDoklad, pSuborEml)
        If CommitSet Then
            pDoklad.Uow.CommitChanges()
        End If
    End Sub

    Private Function GenerujPosliMail(pObjekt As XPObjectObneDor, pMaily As List(Of String), pSablona As tSablonaMail, pPriloha As FileInfo, pZobrazitOkno As Boolean) As Boolean

        Dim Predmet As String = String.Empty
        Dim Telo As String = String.Empty

        ' The merge works over a collection, so the single object is wrapped in a one-item
        ' collection bound to the object's own session.
        Dim XpcZoznamObj As New XPCollectionSun(pObjekt.Uow, pObjekt.GetType, False)
        XpcZoznamObj.Add(pObjekt)
        ' Telo and Predmet start empty and are filled by this merge from the template file. Its
        ' path is passed in both file positions.
        MailyMerge.DajTeloAPredmetSablony(ADE, XpcZoznamObj, Telo, Predmet, pSablona.CestaNazovSuboru, pSablona.CestaNazovSuboru, True, "Mail", True)

        ' The sender is set before the branch, so both the window and the direct send use the
        ' template's sender.
        MailyEcoSun.NastavOdosielatela(pSablona.OdosielatelMeno, pSablona.OdosielatelMail)

        If pZobrazitOkno Then
            ' In this class ZobrazMailOkno returns False, so this branch counts as unsuccessful
            ' unless a derived class overrides it.
            Return ZobrazMailOkno(Predmet, Telo, pMaily, pPriloha)
        Else
            ' The RTF body is converted to HTML, and the two empty strings leave the extra address
            ' fields blank. The attachment array always has one element, which is Nothing when no
            ' attachment was given (the organization path).
            Return MailyEcoSun.Posli(pMaily.ToArray, String.Empty, String.Empty, Predmet, Retazce.Rtf2Html(Telo), eMailyFormatTela.HTML, eMailySposobOdoslania.OutlookOdoslat, {pPriloha})
        End If

    End Function

    ''' <summary>
    ''' Hook for a derived class to show the prepared mail; its return value becomes the success
    ''' result, and on the tDoklad path a True triggers DokladZapis.
    ''' </summary>
    Protected Overridable Function ZobrazMailOkno(pPredmet As String, pTelo As String, pMaily As List(Of String), pPriloha As FileInfo) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Generovanie a posielanie mailu pre objednávku výdajku
    ''' </summary>
    ''' <param name="pDoklad"></param>
    ''' <param name="pSablona"></param>
    ''' <param name="pChyba"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GenerujPosli(pDoklad As tDoklad, pSablona As tSablonaMail, pPriloha As FileInfo, ByRef pChyba As String) As Boolean
        Return GenerujPosliCore(pDoklad, pSablona, pPriloha, False, pChyba)
    End Function

    Public Function GenerujPosli(pOrganizacia As tOrganizacia, pSablona As tSablonaMail, ByRef pChyba As String) As Boolean
        Return GenerujPosliCore(pOrganizacia, pSablona, False, pChyba)
    End Function

    Public Function GenerujPosli(pPripad As tPripad, pSablona As tSablonaMail, pPriloha As FileInfo, ByRef pChyba As String) As Boolean
        Return GenerujPosliCore(pPripad, pSablona, pPriloha, False, pChyba)
    End Function

    Public Function GenerujPosli(pZiadanka As tZiadanka, pSablona As tSablonaMail, pMaily As List(Of String), pZobrazitMail As Boolean, ByRef pChyba As String) As Boolean
        ' Unlike the other overloads, the caller supplies both the recipients and the window flag.
        ' No attachment is passed.
        Return GenerujPosliCore(pZiadanka, pSablona, pMaily, Nothing, pZobrazitMail, pChyba)
    End Function

    Public Function GenerujPosli(pZapocet As tZapocet, pSablona As tSablonaMail, pPriloha As FileInfo, ByRef pChyba As String) As Boolean
        Return GenerujPosliCore(pZapocet, pSablona, pPriloha, False, pChyba)
    End Function

    ''' <summary>
    ''' Recipients are taken from the document's organization, which must not be Nothing. On the
    ''' first path, only mail-type entries whose categories match the template are used, and
    ''' addresses must pass EmailJeSpravny after trimming.
    ''' </summary>
    Protected Function GenerujPosliCore(pDoklad As tDoklad, pSablona As tSablonaMail, pPriloha As FileInfo, pZobrazitOkno As Boolean, ByRef pChyba As String) As Boolean

        pChyba = String.Empty

        Dim Mai As New List(Of String)
        For Each MaiZoznam As tKomunikacneCislo In pDoklad.Organizacia.KomunikacnyZoznamAll
            If MaiZoznam.TypCisla IsNot Nothing AndAlso MaiZoznam.TypCisla.TypID = eKomunikacneCislaTyp.Mail Then
                If JeKategoria(MaiZoznam.KategorieOid, pSablona.KategorieOid) Then
                    If ExtensionsString.IsNotEmpty(MaiZoznam.Cislo) AndAlso Retazce.EmailJeSpravny(MaiZoznam.Cislo.Trim) Then
                        ' Addresses are added as found, with no removal of duplicates on this
                        ' path.
                        Mai.Add(MaiZoznam.Cislo.Trim)
                    End If
                End If
            End If
        Next

        ' The organization's main mail is used only when no category-matched address was found, so
        ' a single valid match suppresses it.
        If Mai.Count = 0 Then
            If pDoklad.Organizacia.Mail IsNot Nothing Then
                If ExtensionsString.IsNotEmpty(pDoklad.Organizacia.Mail.Cislo) AndAlso Retazce.EmailJeSpravny(pDoklad.Organizacia.Mail.Cislo.Trim) Then
                    Mai.Add(pDoklad.Organizacia.Mail.Cislo.Trim)
                End If
            End If
        End If

        If Mai.Count = 0 Then
            pChyba = "Organizácia nemá zvolený mailový kontakt pre tento typ šablóny, alebo má nekorektnú mailovú adresu!"
            Return False
        End If

        Dim Rozhodnut As Boolean = GenerujPosliMail(pDoklad, Mai, pSablona, pPriloha, pZobrazitOkno)

        If Rozhodnut Then
            ' Recording happens only after a successful send or window result; a failed send
            ' leaves the document and event log untouched.
            DokladZapis(pDoklad, pSablona, MailyEcoSun.SuborEml)
        End If

        Return Rozhodnut

    End Function

    Protected Function GenerujPosliCore(pOrganizacia As tOrganizacia, pSablona As tSablonaMail, pZobrazitOkno As Boolean, ByRef pChyba As String) As Boolean

        pChyba = String.Empty
        Dim Mai As New List(Of String)

        Dim Org As tOrganizacia
        ' The organization is reloaded by Oid into a new unit of work on ADE, so the merge reads
        ' the stored data of this session rather than the caller's instance.
        Dim Uow As New UnitOfWorkEcoSun(ADE)
        Org = CType(Uow.GetObjectByKey(pOrganizacia.GetType, pOrganizacia.Oid), tOrganizacia)
        If Org Is Nothing Then
            pChyba = "Doklad nebol nájdený!"
            Return False
        End If

        For Each MaiZoznam As tKomunikacneCislo In Org.KomunikacnyZoznamAll
            If MaiZoznam.TypCisla IsNot Nothing AndAlso MaiZoznam.TypCisla.TypID = eKomunikacneCislaTyp.Mail Then
                If JeKategoria(MaiZoznam.KategorieOid, pSablona.KategorieOid) Then
                    If ExtensionsString.IsNotEmpty(MaiZoznam.Cislo) AndAlso Retazce.EmailJeSpravny(MaiZoznam.Cislo.Trim) Then
                        Mai.Add(MaiZoznam.Cislo.Trim)
                    End If
                End If
            End If
        Next

        If Mai.Count = 0 Then
            If Org.Mail IsNot Nothing Then
                If ExtensionsString.IsNotEmpty(Org.Mail.Cislo) AndAlso Retazce.EmailJeSpravny(Org.Mail.Cislo.Trim) Then
                    Mai.Add(Org.Mail.Cislo.Trim)
                End If
            End If
        End If

        If Mai.Count = 0 Then
            pChyba = "Organizácia nemá zvolený mailový kontakt pre tento typ šablóny, alebo má nekorektnú mailovú adresu!"
            Return False
        End If

        ' This path passes no attachment and writes no event record, whatever the result.
        Dim Rozhodnut As Boolean = GenerujPosliMail(Org, Mai, pSablona, Nothing, pZobrazitOkno)
        Return Rozhodnut

    End Function

    Protected Function GenerujPosliCore(pPripad As tPripad, pSablona As tSablonaMail, pPriloha As FileInfo, pZobrazitOkno As Boolean, ByRef pChyba As String) As Boolean

        pChyba = String.Empty

        Dim Mai As New List(Of String)
        ' The case and its organization are checked explicitly, and each failure returns its own
        ' message before any address lookup.
        If pPripad Is Nothing Then
            pChyba = "Prípad nebol nájdený!"
            Return False
        End If

        If pPripad.Organizacia Is Nothing Then
            pChyba = "Organizácia prípadu nebola nájdená!"
            Return False
        End If

        For Each MaiZoznam As tKomunikacneCislo In pPripad.Organizacia.KomunikacnyZoznamAll
            If MaiZoznam.TypCisla IsNot Nothing AndAlso MaiZoznam.TypCisla.TypID = eKomunikacneCislaTyp.Mail Then
                If JeKategoria(MaiZoznam.KategorieOid, pSablona.KategorieOid) Then
                    If ExtensionsString.IsNotEmpty(MaiZoznam.Cislo) AndAlso Retazce.EmailJeSpravny(MaiZoznam.Cislo.Trim) Then
                        Mai.Add(MaiZoznam.Cislo.Trim)
                    End If
                End If
            End If
        Next

        If Mai.Count = 0 Then
            If pPripad.Organizacia.Mail IsNot Nothing Then
                If ExtensionsString.IsNotEmpty(pPripad.Organizacia.Mail.Cislo) AndAlso Retazce.EmailJeSpravny(pPripad.Organizacia.Mail.Cislo.Trim) Then
                    Mai.Add(pPripad.Organizacia.Mail.Cislo.Trim)
                End If
            End If
        End If

        If Mai.Count = 0 Then
            pChyba = "Organizácia nemá zvolený mailový kontakt pre tento typ šablóny, alebo má nekorektnú mailovú adresu!"
            Return False
        End If

        Dim Rozhodnut As Boolean = GenerujPosliMail(pPripad, Mai, pSablona, pPriloha, pZobrazitOkno)
        Return Rozhodnut

    End Function

    ''' <summary>
    ''' Recipients come from the caller unfiltered and unvalidated. Only an empty list is rejected,
    ''' so pMaily must not be Nothing.
    ''' </summary>
    Protected Function GenerujPosliCore(pZiadanka As tZiadanka, pSablona As tSablonaMail, pMaily As List(Of String), pPriloha As FileInfo, pZobrazitOkno As Boolean, ByRef pChyba As String) As Boolean

        pChyba = String.Empty

        If pZiadanka Is Nothing Then
            pChyba = "Žiadania nebola nájdená!"
            Return False
        End If

        If pMaily.Count = 0 Then
            pChyba = "Žiadne email adresy pre tento typ šablóny, alebo má nekorektnú mailovú adresu!"
            Return False
        End If

        Dim Rozhodnut As Boolean = GenerujPosliMail(pZiadanka, pMaily, pSablona, pPriloha, pZobrazitOkno)
        Return Rozhodnut

    End Function

    ''' <summary>
    ''' Three tiers of recipients: category-matched addresses, then addresses marked MailFaktury,
    ''' then the organization's main mail. Each later tier runs only if the earlier ones found
    ''' nothing.
    ''' </summary>
    Protected Function GenerujPosliCore(pZapocet As tZapocet, pSablona As tSablonaMail, pPriloha As FileInfo, pZobrazitOkno As Boolean, ByRef pChyba As String) As Boolean

        pChyba = String.Empty

        Dim Mai As New List(Of String)
        For Each MaiZoznam As tKomunikacneCislo In pZapocet.Organizacia.KomunikacnyZoznamAll
            If MaiZoznam.TypCisla IsNot Nothing AndAlso MaiZoznam.TypCisla.TypID = eKomunikacneCislaTyp.Mail Then
                If JeKategoria(MaiZoznam.KategorieOid, pSablona.KategorieOid) Then
                    If ExtensionsString.IsNotEmpty(MaiZoznam.Cislo) AndAlso Retazce.EmailJeSpravny(MaiZoznam.Cislo.Trim) Then
                        Mai.Add(MaiZoznam.Cislo.Trim)
                    End If
                End If
            End If
        Next

        If Mai.Count = 0 Then
            For Each MaiZoznam As tKomunikacneCislo In pZapocet.Organizacia.KomunikacnyZoznamAll
                If MaiZoznam.TypCisla IsNot Nothing AndAlso MaiZoznam.TypCisla.TypID = eKomunikacneCislaTyp.Mail Then
                    If MaiZoznam.MailFaktury AndAlso ExtensionsString.IsNotEmpty(MaiZoznam.Cislo) Then
                        ' Bez kontroly kategorie sablony - ak jedna sablona alebo viacero sablon nema filter kategorie tak sa generuje vsetko 
                        Dim adresa As String = MaiZoznam.Cislo.Trim
                        ' The comparer makes Enumerable.Contains compare ordinally without regard
                        ' to case; the first tier does no such check.
                        If Retazce.EmailJeSpravny(adresa) AndAlso Not Mai.Contains(adresa, StringComparer.OrdinalIgnoreCase) Then
                            Mai.Add(adresa)
                        End If
                    End If
                End If
            Next
        End If

        If Mai.Count = 0 Then                                               ' Nikde nenasiel vhodnu faktura mail tak zober obecny 
            If pZapocet.Organizacia.Mail IsNot Nothing Then
                If ExtensionsString.IsNotEmpty(pZapocet.Organizacia.Mail.Cislo) AndAlso Retazce.EmailJeSpravny(pZapocet.Organizacia.Mail.Cislo.Trim) Then
                    Mai.Add(pZapocet.Organizacia.Mail.Cislo.Trim)
                End If
            End If
        End If

        If Mai.Count = 0 Then
            pChyba = "Organizácia nemá zvolený mailový kontakt pre tento typ šablóny, alebo má nekorektnú mailovú adresu!"
            Return False
        End If

        ' Like the case path, the offset path records no event after sending.
        Dim Rozhodnut As Boolean = GenerujPosliMail(pZapocet, Mai, pSablona, pPriloha, pZobrazitOkno)
        Return Rozhodnut

    End Function

End Class
