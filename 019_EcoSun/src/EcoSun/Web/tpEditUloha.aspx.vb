' Code-behind for an edit page of tUloha records that extends tpEdit and handles its EditControl
' events. When a record is created, SetNewObject pre-fills links from a parent object picked by a
' command string. After a commit, PoCommitEditObject may mail the people involved, using RTF
' templates. Client callbacks feed the form: a chosen organization is kept in session and filters
' the Prevadzka and Zariadenie lookups, label colors come back as hex codes, and a chosen tPripad
' comes back as a pipe-separated field list. Page_Load binds the label collection that the color
' callback later reads by index.
Imports System
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Web.ASPxScheduler
Imports DevExpress.XtraScheduler

Imports DevExpress.Web.ASPxCallback
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.ASPxClasses
Imports DevExpress.Data.Filtering
Imports System.IO
Imports System.Web.UI.Control
Imports System.Web.UI.HtmlControls


Imports DevExpress.Utils
Imports ObneDor.EcoSun.Win.Base


Namespace EcoSun.Web
Public Class tpEditUloha
    Inherits tpEdit


    ''' <summary>
    ''' Runs when EditControl creates a new tUloha. rodicOid is the key of a parent object and
    ''' lCommand says how to link to it. If the parent is not found, or the command is not listed,
    ''' the new object keeps its defaults.
    ''' </summary>
    Private Sub SetNewObject(ByVal obj As XPObjectObneDor, _
                   ByVal rodicOid As String, _
                   ByVal lCommand As String) Handles EditControl.SetNewObject

        Dim Uloha As tUloha = DirectCast(obj, tUloha)


        If Not (rodicOid Is Nothing) Then
            ' Each case looks up the parent by Oid in the editor's unit of work. It then copies
            ' the parent's own context (Pripad, Organizacia, Prevadzka, Zariadenie) so the new
            ' task starts in the same place.
            Select Case lCommand
                ' "Dalsi" links the new task as a sibling through SpolocnaUloha, while "Poduloha"
                ' below links it as a child through NadUloha. Both copy the same four references.
                Case "Dalsi"
                    Dim Vazba As tUloha = EditControl.uow.FindObject(Of tUloha)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not (Vazba Is Nothing) Then
                        Uloha.SpolocnaUloha = Vazba
                        Uloha.Pripad = Vazba.Pripad
                        Uloha.Organizacia = Vazba.Organizacia
                        Uloha.Prevadzka = Vazba.Prevadzka
                        Uloha.Zariadenie = Vazba.Zariadenie
                    End If
                Case "Poduloha"
                    Dim Vazba As tUloha = EditControl.uow.FindObject(Of tUloha)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not (Vazba Is Nothing) Then
                        Uloha.NadUloha = Vazba
                        Uloha.Pripad = Vazba.Pripad
                        Uloha.Organizacia = Vazba.Organizacia
                        Uloha.Prevadzka = Vazba.Prevadzka
                        Uloha.Zariadenie = Vazba.Zariadenie
                    End If
                Case "VazbaPripad"
                    Dim Vazba As tPripad = EditControl.uow.FindObject(Of tPripad)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not (Vazba Is Nothing) Then
                        Uloha.Pripad = Vazba
                        Uloha.Organizacia = Vazba.Organizacia
                        Uloha.Prevadzka = Vazba.Prevadzka
                        Uloha.Zariadenie = Vazba.Zariadenie
                    End If
                Case "VazbaOrg"
                    Dim Vazba As tOrganizacia = EditControl.uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not (Vazba Is Nothing) Then
                        Uloha.Organizacia = Vazba
                    End If
                Case "VazbaPrev"
                    Dim Vazba As tPrevadzka = EditControl.uow.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not (Vazba Is Nothing) Then
                        Uloha.Organizacia = Vazba.Organizacia
                        Uloha.Prevadzka = Vazba
                    End If
                Case "VazbaZar"
                    Dim Vazba As tZariadenie = EditControl.uow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("Oid =?", rodicOid))
                    If Not (Vazba Is Nothing) Then
                        Uloha.Organizacia = Vazba.Organizacia
                        Uloha.Prevadzka = Vazba.Prevadzka
                        Uloha.Zariadenie = Vazba
                    End If
            End Select
        Else
            ' With no parent key, the command only presets flags: "Dok" marks the task finished
            ' and "ZKal" sets Kalendar.
            Select Case lCommand
                Case "Dok"
                    Uloha.Dokoncene = True
                Case "ZKal"
                    Uloha.Kalendar = True
            End Select
        End If

    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' A scheduler storage is built on every load, so the combo boxes are always bound to its
        ' current label and status collections. ASPxCallback5_Callback reads
        ' BASPxComboBoxOznacenie.DataSource back, so it depends on this binding.
        Dim opTaskSource As New bSchedulerStorageUloha(EditControl.oAplikaciaData)
        Dim appTaskPicker As AppointmentLabelCollection = opTaskSource.Appointments.Labels
        Dim appTaskStatus As AppointmentStatusCollection = opTaskSource.Appointments.Statuses
        BASPxComboBoxOznacenie.DataSource = appTaskPicker
        BASPxComboBoxZobrazitAko.DataSource = appTaskStatus

    End Sub

    ''' <summary>
    ''' Shared Init handler for both grid lookups, told apart by control ID. It registers the custom
    ''' callback that refilters after an organization change. It also reapplies the stored
    ''' organization filter on each request, because the data source criteria are not kept between
    ''' requests.
    ''' </summary>
    Protected Sub bASPxGridLookupPrevadzka_Init(sender As Object, e As EventArgs)

        Dim viewGridLookupPrev As ASPxGridView = DirectCast(DirectCast(sender, bASPxGridLookup).GridView, ASPxGridView)

        AddHandler viewGridLookupPrev.CustomCallback, AddressOf GridView_CustomCallback

        ' The session key is prefixed with the SessionID. If no organization has been chosen yet,
        ' the lookup stays unfiltered.
        If IsNothing(Session(Session.SessionID & "UlohyOrganizacia")) Then
        Else
            If String.Equals(DirectCast(sender, bASPxGridLookup).ID, "bASPxGridLookupPrevadzka") Then
                Me.XpoDataSourcePrevadzka.Criteria = "Organizacia=?"
                Me.XpoDataSourcePrevadzka.CriteriaParameters.Clear()
                Me.XpoDataSourcePrevadzka.CriteriaParameters.Add("Organizacia", TypeCode.String, Session(Session.SessionID & "UlohyOrganizacia").ToString)
            Else
                Me.XpoDataSourceZariadenie.Criteria = "Organizacia=?"
                Me.XpoDataSourceZariadenie.CriteriaParameters.Clear()
                Me.XpoDataSourceZariadenie.CriteriaParameters.Add("Organizacia", TypeCode.String, Session(Session.SessionID & "UlohyOrganizacia").ToString)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Parameters arrive as "sourceId|value". For example, "bASPxGridLookupOrganizacia|42" stores
    ''' "42" in session, filters both data sources by Organizacia=42 and rebinds both lookups. Any
    ''' other source ID is ignored.
    ''' </summary>
    Public Sub GridView_CustomCallback(sender As Object, e As DevExpress.Web.ASPxGridView.ASPxGridViewCustomCallbackEventArgs)
        Dim values() As String = Split(e.Parameters, "|")

        If String.Equals(values(0), "bASPxGridLookupOrganizacia") Then
            Session(Session.SessionID & "UlohyOrganizacia") = values(1)
            Me.XpoDataSourcePrevadzka.Criteria = "Organizacia=?"
            Me.XpoDataSourcePrevadzka.CriteriaParameters.Clear()
            Me.XpoDataSourcePrevadzka.CriteriaParameters.Add("Organizacia", TypeCode.String, Session(Session.SessionID & "UlohyOrganizacia").ToString)
            Me.XpoDataSourceZariadenie.Criteria = "Organizacia=?"
            Me.XpoDataSourceZariadenie.CriteriaParameters.Clear()
            Me.XpoDataSourceZariadenie.CriteriaParameters.Add("Organizacia", TypeCode.String, Session(Session.SessionID & "UlohyOrganizacia").ToString)
            DirectCast(Me.bASPxGridLookupPrevadzka.GridView, ASPxGridView).DataBind()
            DirectCast(Me.bASPxGridLookupZariadenie.GridView, ASPxGridView).DataBind()
        Else

        End If

    End Sub


    ''' <summary>
    ''' Returns one hex color per combo item, each followed by "|". The content of e.Parameter is
    ''' not used; it only has to be non-null. Item indexes must line up with the label collection
    ''' bound in Page_Load.
    ''' </summary>
    Protected Sub ASPxCallback5_Callback(ByVal source As Object, ByVal e As DevExpress.Web.ASPxCallback.CallbackEventArgs)

        If Not IsNothing(e.Parameter) Then
            e.Result = ""

            For Each item As DevExpress.Web.ASPxEditors.ListEditItem In BASPxComboBoxOznacenie.Items

                Dim colorasstring As String = DirectCast(BASPxComboBoxOznacenie.DataSource, AppointmentLabelCollection).Item(item.Index).Color.Name.ToString()

                Dim colorhex As String

                ' For an unnamed color, Color.Name is eight hex digits of ARGB. Taking six
                ' characters from position 3 drops the alpha byte, so "ff3366cc" becomes
                ' "#3366cc".
                colorhex = "#" + Mid(colorasstring, 3, 6)

                e.Result = e.Result & colorhex & "|"

            Next

        End If
    End Sub

    ''' <summary>
    ''' Runs after the editor commits a record. The task is reloaded by key so that its saved state
    ''' is what gets merged into the mail.
    ''' </summary>
    Private Sub Page_PoCommitEditObject(ByVal CoRobim As ucEdit.WebEditMod) Handles EditControl.PoCommitEditObject

        Dim Uloha As tUloha = DirectCast(EditControl.uow.GetObjectByKey(GetType(tUloha), EditControl.EditObject.Oid), tUloha)
        Dim uloziaca As XPCollectionSun = Nothing
        If Not (Uloha Is Nothing) Then
            uloziaca = New XPCollectionSun(Uloha.Session, GetType(tUloha), False)
        End If
        Dim lSablonaNova As New FileInfo(HttpContext.Current.Server.MapPath("~/Sablony/MailyMerge_NovaUloha.rtf"))
        Dim lSablonaDokoncena As New FileInfo(HttpContext.Current.Server.MapPath("~/Sablony/MailyMerge_DokoncenaUloha.rtf"))

        If (Uloha Is Nothing) Then
            Exit Sub
        End If

        ' UzBol_PoCommitEditObject is set before any mail is sent, so a repeated call for the same
        ' edit sends nothing.
        If Not (EditControl.UzBol_PoCommitEditObject) Then

            ' Both templates must exist, even though a given commit uses at most one of them.
            If Not lSablonaNova.Exists Or Not lSablonaDokoncena.Exists Then
                Exit Sub
            End If

            ' The edit mode decides which mail can apply: Novy allows the new-task mail and Oprava
            ' allows the completion mail.
            Dim lFiNovy As Boolean = EditControl.JeNovyZaznam = ucEdit.WebEditMod.Novy
            Dim lFiEdit As Boolean = EditControl.JeNovyZaznam = ucEdit.WebEditMod.Oprava

            EditControl.UzBol_PoCommitEditObject = True

            uloziaca.Add(Uloha)

            Dim lNastavenia As AplikaciaDataEcosun = SessionEcoSun.Aktualna.AplikaciaData

            ' The new-task mail goes to Zodpovedny only when the setting is on, the record is new,
            ' Zadal and Zodpovedny are not the same person, and Zodpovedny has an address.
            If (lNastavenia.Nastavenia.Uzivatel.CrmUlohyInfoEmailNova) Then

                If (lFiNovy = True) Then
                    If Not (ZhodaZadavatelZodpovedny(Uloha)) Then

                        If Not (Uloha.Zodpovedny Is Nothing) AndAlso Not (String.IsNullOrEmpty(Uloha.Zodpovedny.Mail)) Then

                            Dim lMailyMerge As New MailyMergeWeb
                            ' The link in the mail is the current page URL with ?Oid= added, so it
                            ' opens this task directly.
                            Dim lText As String = lMailyMerge.Uloha(SessionEcoSun.Aktualna.AplikaciaData, uloziaca, lSablonaNova.FullName, String.Format("{0}?Oid={1}", Me.Page.Request.Url.AbsoluteUri, Uloha.Oid))
                            Dim lMailyPredmet As String = String.Format("Nová úloha z CRM: {0}", Uloha.Zadanie)

                            ' Start, Posli and Koniec are called in that order for each message,
                            ' with SMTP settings taken from the current user's settings.
                            MailyServer.Start(lNastavenia.Nastavenia.Uzivatel.MailySmtpServer, lNastavenia.Nastavenia.Uzivatel.MailySmtpPort, lNastavenia.Nastavenia.Uzivatel.MailySmtpUzivatel, lNastavenia.Nastavenia.Uzivatel.MailySmtpHeslo, lNastavenia.Nastavenia.Uzivatel.MailySmtpZapnutSSL)
                            MailyServer.Posli(lNastavenia.Nastavenia.Uzivatel.MailySmtpOdosielatelAdresa, lNastavenia.Nastavenia.Uzivatel.MailySmtpOdosielatelMeno, Uloha.Zodpovedny.Mail, "", "", lMailyPredmet, lText, eMailyFormatTela.hTML)
                            MailyServer.Koniec()

                        End If
                    End If
                End If
            End If

            If (lNastavenia.Nastavenia.Uzivatel.CrmUlohyInfoMailDokoncena = True) Then

                If (lFiEdit = True) Then

                    If (Uloha.Dokoncene = True) Then

                        If Not (ZhodaZadavatelZodpovedny(Uloha)) Then

                            If Not (Uloha.Zadal Is Nothing) AndAlso Not (String.IsNullOrEmpty(Uloha.Zadal.Mail)) Then

                                Dim lMailyMerge As New MailyMergeWeb
                                ' Unlike the new-task mail, this link is the bare page URL with no
                                ' Oid added.
                                Dim lText As String = lMailyMerge.Uloha(SessionEcoSun.Aktualna.AplikaciaData, uloziaca, lSablonaDokoncena.FullName, Me.Page.Request.Url.AbsoluteUri)
                                Dim lMailyPredmet As String = String.Format("Dokončená úloha z CRM: {0}", Uloha.Zadanie)

                                MailyServer.Start(lNastavenia.Nastavenia.Uzivatel.MailySmtpServer, lNastavenia.Nastavenia.Uzivatel.MailySmtpPort, lNastavenia.Nastavenia.Uzivatel.MailySmtpUzivatel, lNastavenia.Nastavenia.Uzivatel.MailySmtpHeslo, lNastavenia.Nastavenia.Uzivatel.MailySmtpZapnutSSL)
                                MailyServer.Posli(lNastavenia.Nastavenia.Uzivatel.MailySmtpOdosielatelAdresa, lNastavenia.Nastavenia.Uzivatel.MailySmtpOdosielatelMeno, Uloha.Zadal.Mail, "", "", lMailyPredmet, lText, eMailyFormatTela.hTML)
                                MailyServer.Koniec()

                            End If
                        End If
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns True only when both Zadal and Zodpovedny are set and are equal, so no one is mailed
    ''' about their own task. If either is missing, it returns False.
    ''' </summary>
    Private Function ZhodaZadavatelZodpovedny(Uloha As tUloha) As Boolean

        ZhodaZadavatelZodpovedny = False

        If Not (Uloha.Zadal Is Nothing) And Not (Uloha.Zodpovedny Is Nothing) Then

            If (Uloha.Zadal).Equals(Uloha.Zodpovedny) Then

                ZhodaZadavatelZodpovedny = True

            End If

        End If

    End Function
    ''' <summary>
    ''' Looks up the tPripad whose Oid is given in e.Parameter. If none is found, e.Result is left
    ''' as it was.
    ''' </summary>
    Protected Sub VybratPripad_Callback(ByVal source As Object, ByVal e As DevExpress.Web.ASPxCallback.CallbackEventArgs)

        Dim lPripad As tPripad = EditControl.uow.FindObject(Of tPripad)(CriteriaOperator.Parse("Oid =?", e.Parameter.ToString))

        If IsNothing(lPripad) Then
            Exit Sub
        End If

        ' The result is ten fields in a fixed order, each followed by "|", and a missing value
        ' leaves its field empty. For example, a case with only an organization "A" yields "A"
        ' followed by ten "|" characters. Client code must split by position.
        If Not IsNothing(lPripad.Organizacia) Then
            e.Result = e.Result & lPripad.Organizacia.Nazov
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.Prevadzka) Then
            e.Result = e.Result & lPripad.Prevadzka.Nazov
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.Zariadenie) Then
            e.Result = e.Result & lPripad.Zariadenie.Nazov
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.Cislo) Then
            e.Result = e.Result & lPripad.Cislo
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.Typ) Then
            ' The type is shown by indexing the array of eTypPripadu values with lPripad.Typ.
            Dim lTypy As Array = GetType(eTypPripadu).GetEnumValues()
            e.Result = e.Result & lTypy(lPripad.Typ)
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.Kategoria) Then
            e.Result = e.Result & lPripad.Kategoria.Nazov
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.PodKategoria) Then
            e.Result = e.Result & lPripad.PodKategoria.Nazov
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.Popis) Then
            e.Result = e.Result & lPripad.Popis
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.Termin) Then
            e.Result = e.Result & lPripad.Termin
        End If
        e.Result = e.Result & "|"

        If Not IsNothing(lPripad.Zodpovedny) Then
            e.Result = e.Result & lPripad.Zodpovedny.Priezvisko
        End If
        e.Result = e.Result & "|"

    End Sub
    ''' <summary>
    ''' Clears the task's Pripad link and commits it at once through SaveAndCommit, separately from
    ''' the editor's own save.
    ''' </summary>
    Protected Sub OdpojitPripad_Callback(ByVal source As Object, ByVal e As DevExpress.Web.ASPxCallback.CallbackEventArgs)

        Dim lUloha As tUloha = EditControl.EditObject()

        If IsNothing(lUloha) Then
            Exit Sub
        End If

        lUloha.Pripad = Nothing

        lUloha.SaveAndCommit()

    End Sub

End Class
End Namespace
