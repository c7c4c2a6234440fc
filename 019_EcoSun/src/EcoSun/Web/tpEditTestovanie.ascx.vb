' Edits one tTestovanie record inside the shared edit control: it binds the XPO data sources to
' the control's unit of work, locks the input fields for external users, shows contact details and
' the dates of mails already sent, and filters the person lookup by the supplier chosen. A hidden
' field value "RiadiaciButoon" picks, after each commit, which of three notification mails is
' built from an RTF mail-merge template and sent. Each send opens the SMTP server from the global
' settings, sends and closes it. Only a successful send stamps its date on the record and saves
' it. The selected supplier Oid is kept in the ASP.NET session under a key prefixed with the
' session ID, and both InitData and the lookup callbacks read and write it.
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports DevExpress.Web
Imports DevExpress.Xpo
Imports DevExpress.Web.ASPxEditors
Imports DevExpress.Data.Filtering
Imports ObneDor
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports System.IO

Namespace EcoSun.Web
Partial Public Class tpEditTestovanie
    Inherits tpEdit

#Region "Nastavenie enabled,reandonly,visible....podla typu tpState"


    ''' <summary>
    ''' Passing True disables every listed input and the send-request button, and passing False
    ''' enables them, so one flag switches the whole form between read-only and editable.
    ''' </summary>
    Private Sub Prvky(ByVal Zapnute As Boolean)
        bASPxGridLookupZadavatel.Enabled = Not (Zapnute)
        BASPxDateEditDatumVytvorenia.Enabled = Not (Zapnute)
        bASPxGridLookupSkuskuZabezpecuje.Enabled = Not (Zapnute)

        bASPxGridLookupZavod.Enabled = Not (Zapnute)
        bASPxGridLookupMaterial.Enabled = Not (Zapnute)
        bASPxTextBoxBlizsiaSpecifikacia.Enabled = Not (Zapnute)
        bASPxTextBoxVelkostVzorky.Enabled = Not (Zapnute)
        bASPxGridLookupProjekt.Enabled = Not (Zapnute)

        bASPxGridLookupDodavatel.Enabled = Not (Zapnute)
        bASPxGridLookupDodavatel.Enabled = Not (Zapnute)
        bASPxComboBoxSpecifikaciaDodavatela.Enabled = Not (Zapnute)
        bASPxTextBoxTerminDorucenia.Enabled = Not (Zapnute)
        bASPxTextBoxPoznamka.Enabled = Not (Zapnute)

        bASPxOdoslatZadanie.Enabled = Not (Zapnute)
    End Sub

#End Region

    Private Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs on every load, so external users always get the locked form, whatever InitData set
        ' before.
        Prvky(SessionEcoSun.Aktualna.UzivatelWeb.CyrezaTypUzivatela = UzivatelWeb.eCyrezaUzivatel.Externy)
    End Sub


    ''' <summary>
    ''' Assumes EditObject is a tTestovanie, because the cast is implicit.
    ''' </summary>
    Public Overrides Sub InitData()
        Dim HladanyObjekt As tTestovanie = Me.EditControl.EditObject

        'DataSource
        XpoDataSourceUzivatel.Session = EditControl.uow
        ' Every lookup must share the edit control's unit of work so that the objects picked
        ' belong to the same session as the edited record when it is committed.
        XpoDataSourcePrevadzka.Session = EditControl.uow
        XpoDataSourcePripad.Session = EditControl.uow
        XpoDataSourceOrganizacia.Session = EditControl.uow
        XpoDataSourceKategoriaKontaktu2.Session = EditControl.uow
        XpoDataSourceOsoba.Session = EditControl.uow

        Select Case SessionEcoSun.Aktualna.UzivatelWeb.CyrezaTypUzivatela
            Case UzivatelWeb.eCyrezaUzivatel.Externy
                ' External users see only the cases whose Zodpovedny is their own user Oid. Other
                ' user types keep the data source criteria unchanged.
                Me.SetCriteriaXpoDatasource(XpoDataSourcePripad, "", DevExpress.Data.Filtering.CriteriaOperator.Parse("[Zodpovedny] = ?", SessionEcoSun.Aktualna.UzivatelWeb.Uzivatel.Oid).ToString)
        End Select

        'Enumy
        bASPxComboBoxSpecifikaciaDodavatela.TypEnum = GetType(EnumTestovanieSpecifikaciaDodavatela)
        bASPxComboBoxTestovanieZaver.TypEnum = GetType(EnumTestovanieZaver)
        bASPxComboBoxVysledokTestu.TypEnum = GetType(EnumTestovanieVysledokTestu)

        ' Labels are filled only when an existing record is being edited, since a new record has
        ' no saved contact or mail dates yet.
        If Me.EditControl.JeNovyZaznam = ucEdit.WebEditMod.Oprava Then
            If Not HladanyObjekt.KontaktnaOsoba2 Is Nothing Then bASPxLabelKontaktnaOsoba.Text = VratOsobaKontaktyText(HladanyObjekt.KontaktnaOsoba2.Oid.ToString)
            ' #12:00:00 AM# is the default Date value, so a date still at that value counts as
            ' never mailed and its label stays as it is.
            If Not HladanyObjekt.DatumMailZadanie = #12:00:00 AM# Then lblDatumMailZadanie.Text = HladanyObjekt.DatumMailZadanie.ToString
            If Not HladanyObjekt.DatumMailVysledok = #12:00:00 AM# Then lblDatumMailVysledok.Text = HladanyObjekt.DatumMailVysledok.ToString
            If Not HladanyObjekt.DatumMailDorucenie = #12:00:00 AM# Then lblDatumMailDorucene.Text = HladanyObjekt.DatumMailDorucenie.ToString
        End If

        ' The delivered and result buttons work only on an existing record, not on a new one.
        bASPxButtonDoruceneDoZavodu.Enabled = Me.EditControl.JeNovyZaznam = ucEdit.WebEditMod.Oprava
        bASPxOdoslatZaver.Enabled = Me.EditControl.JeNovyZaznam = ucEdit.WebEditMod.Oprava

        If Not IsPostBack Then
            ' On first load the hidden field is cleared so that PoCommitEditObject starts with no
            ' pending mail.
            EditControl.hfEditujem.Set("RiadiaciButoon", "")
        End If

        ' Skipped on callbacks, so a supplier chosen through GridView_CustomCallback is not
        ' overwritten by the stored record's supplier.
        If Not Page.IsCallback Then
            If IsNothing(HladanyObjekt) OrElse IsNothing(HladanyObjekt.Dodavatel) Then
                ' An empty string, not Nothing, marks "no supplier", so the session key still
                ' exists and the Init check below still passes.
                Session(Session.SessionID & "TestovanieDodavatelOsoba") = ""

            Else
                Session(Session.SessionID & "TestovanieDodavatelOsoba") = HladanyObjekt.Dodavatel.Oid
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a one-line contact summary for the person with the given Oid and returns "" when no
    ''' person matches.
    ''' </summary>
    Private Function VratOsobaKontaktyText(ByVal Oid As String) As String
        Dim Jeden As tOsoba = EditControl.uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Oid = ?", Oid))
        Dim text As String = ""

        If Jeden Is Nothing Then Return text
        If Not Jeden.Telefon Is Nothing Then
            ' Each part adds a trailing space that the final Trim removes. With a phone of 123, no
            ' mobile and a mail of m, the result is "Telefón: 123 Mail: m".
            If Not String.IsNullOrEmpty(Jeden.Telefon.Cislo) Then text = text + String.Format("Telefón: {0} ", Jeden.Telefon.Cislo)
        End If
        If Not Jeden.Mobil Is Nothing Then
            If Not String.IsNullOrEmpty(Jeden.Mobil.Cislo) Then text = text + String.Format("Mobil: {0} ", Jeden.Mobil.Cislo)
        End If
        If Not Jeden.Mail Is Nothing Then
            If Not String.IsNullOrEmpty(Jeden.Mail.Cislo) Then text = text + String.Format("Mail: {0} ", Jeden.Mail.Cislo)
        End If

        Return text.Trim
    End Function

    Protected Sub VybratOsoba_Callback(ByVal source As Object, ByVal e As DevExpress.Web.ASPxCallback.CallbackEventArgs) Handles vybratOsoba_Clb.Callback
        ' Lets the page fetch a person's contacts through a lightweight callback, passing the Oid
        ' as the parameter.
        e.Result = VratOsobaKontaktyText(e.Parameter.ToString)
    End Sub

    ''' <summary>
    ''' Runs after the edit control commits, so each mail sees the saved values of the record.
    ''' </summary>
    Private Sub Page_PoCommitEditObject(ByVal CoRobim As ucEdit.WebEditMod) Handles EditControl.PoCommitEditObject
        Dim Riadiaci_Button As String = CType(EditControl.hfEditujem.Get("RiadiaciButoon"), String)

        Select Case Riadiaci_Button
            Case "Uloz1"
                Zadanie_Click()
            Case "Uloz2"
                Vysledok_Click()
            Case "Uloz3"
                Dorucenie_Click()
        End Select

        ' Cleared after dispatch so that a later plain save does not send the same mail again.
        EditControl.hfEditujem.Set("RiadiaciButoon", "")
    End Sub


    ''' <summary>
    ''' Sends the "sent for testing" mail to the Zabezpecuje2 person, with copies to the addresses
    ''' in NaVedomie2Str.
    ''' </summary>
    Protected Sub Zadanie_Click()
        Dim hladane As tTestovanie = CType(Me.EditControl.uow.GetObjectByKey(GetType(tTestovanie), Me.EditControl.EditObject.Oid), tTestovanie)
        ' The collection holds just this one record and is the data source for the mail merge.
        Dim col As New XPCollectionSun(hladane.Session, GetType(tTestovanie), False)
        Dim file As FileInfo = New FileInfo(System.Web.HttpContext.Current.Server.MapPath("~/Sablony/MailyMerge_NoveTestovanie.rtf"))
        Dim urlFormData As String
        Dim HlavnyPrijemcaMail As String = ""
        Dim PoleKopie() As String = New String() {""}
        Dim PoleKopieCiselnik As Integer = 0

        If hladane Is Nothing Then Exit Sub
        ' With no template on disk the method returns quietly, and no mail or date is written.
        If Not file.Exists Then Exit Sub
        col.Add(hladane)

        Dim MailPouzivatelProgramu = SessionEcoSun.Aktualna.AplikaciaData

        'HlavnyPrijemcaMail
        If Not hladane.Zabezpecuje2 Is Nothing Then
            If Not hladane.Zabezpecuje2.Mail Is Nothing Then
                If Retazce.EmailJeSpravny(hladane.Zabezpecuje2.Mail.Trim) Then HlavnyPrijemcaMail = hladane.Zabezpecuje2.Mail.Trim
            End If
        End If

        'Na Vedomie
        If Not String.IsNullOrEmpty(hladane.NaVedomie2Str) Then
            ' The array gets one slot per ";" part. Only valid addresses fill slots from index 0,
            ' so "x; ;y" gives three slots with at most two filled. PoleKopieCiselnik counts the
            ' filled slots.
            ReDim PoleKopie(0 To hladane.NaVedomie2Str.Split(CChar(";")).Count - 1)
            For Each TextMail As String In hladane.NaVedomie2Str.Split(CChar(";"))
                If Not String.IsNullOrWhiteSpace(TextMail) Then
                    If Retazce.EmailJeSpravny(TextMail.Trim) Then
                        PoleKopie(PoleKopieCiselnik) = TextMail.Trim
                        PoleKopieCiselnik += 1
                    End If
                End If
            Next
        End If

        'Adresa Stranky pre Mail
        Dim WebUrl As String

        ' The link in the mail is the current page address with its own query removed and ?Oid= of
        ' this record added. An address ending in Edit.aspx?Oid=5&a=1 becomes Edit.aspx?Oid=<this
        ' Oid>.
        If String.IsNullOrEmpty(Page.Request.Url.Query) Then
            WebUrl = Page.Request.Url.AbsoluteUri
        Else
            WebUrl = Page.Request.Url.AbsoluteUri.Replace(Page.Request.Url.Query, "")
        End If
        urlFormData = String.Format("{0}?Oid={1}", WebUrl, hladane.Oid)

        Dim urlFormDataMail As String
        ' When a public IP is configured, a second copy of the link gets that IP in place of the
        ' request host. Both links go to the merge.
        If Not String.IsNullOrEmpty(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpVerejnaIP) Then
            urlFormDataMail = urlFormData.Replace(Page.Request.Url.Host, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpVerejnaIP)
        Else
            urlFormDataMail = urlFormData
        End If

        ' A mail goes out when there is a valid main recipient or at least one valid copy address.
        If Not String.IsNullOrEmpty(HlavnyPrijemcaMail) Or PoleKopieCiselnik > 0 Then

            Dim tela As String
            Dim MailFormBuilder As New MailyMergeWeb
            Dim NazovSpravy As String
            tela = MailFormBuilder.Testovanie(SessionEcoSun.Aktualna.AplikaciaData, col, file.FullName, urlFormData, urlFormDataMail)
            NazovSpravy = "Odoslané na skúšku"
            ' The SMTP connection is opened per mail from the global settings and is closed by
            ' Koniec whether or not the send succeeded.
            Fw.Base.MailyServer.Start(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpServer, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpPort, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpUzivatel, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpHeslo, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpZapnutSSL)

            ' Pri vyuziti na stavky treba pouzit CC=HlavnyMail BCC=Kopie       
            If Fw.Base.MailyServer.Posli(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpOdosielatelAdresa, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpOdosielatelMeno, HlavnyPrijemcaMail, PoleKopie, "", NazovSpravy, tela, Fw.Base.eMailyFormatTela.Html) Then
                ' The label, the DatumMailZadanie stamp and the save happen only when Posli
                ' reports success, so a failed send leaves the record unmarked.
                lblMailZadanie.Text = "E-mail o zadaní bol odoslaný"
                hladane.DatumMailZadanie = Now
                hladane.SaveAndCommit()
            End If
            Fw.Base.MailyServer.Koniec()

        End If

    End Sub
    ''' <summary>
    ''' Sends the test result mail to the Zadavatel2 person alone, using the result template.
    ''' </summary>
    Protected Sub Vysledok_Click()
        Dim hladane As tTestovanie = CType(Me.EditControl.uow.GetObjectByKey(GetType(tTestovanie), Me.EditControl.EditObject.Oid), tTestovanie)
        Dim col As New XPCollectionSun(hladane.Session, GetType(tTestovanie), False)
        Dim file As FileInfo = New FileInfo(System.Web.HttpContext.Current.Server.MapPath("~/Sablony/MailyMerge_VysledokTestovanie.rtf"))
        Dim urlFormData As String
        Dim HlavnyPrijemcaMail As String = ""


        If hladane Is Nothing Then Exit Sub
        If Not file.Exists Then Exit Sub
        col.Add(hladane)

        Dim MailPouzivatelProgramu = SessionEcoSun.Aktualna.AplikaciaData

        'HlavnyPrijemcaMail - Zadavatel
        If Not hladane.Zadavatel2 Is Nothing Then
            If Not hladane.Zadavatel2.Mail Is Nothing Then
                If Retazce.EmailJeSpravny(hladane.Zadavatel2.Mail.Trim) Then HlavnyPrijemcaMail = hladane.Zadavatel2.Mail.Trim
            End If
        End If

        'Adresa Stranky pre Mail 
        Dim WebUrl As String

        If String.IsNullOrEmpty(Page.Request.Url.Query) Then
            WebUrl = Page.Request.Url.AbsoluteUri
        Else
            WebUrl = Page.Request.Url.AbsoluteUri.Replace(Page.Request.Url.Query, "")
        End If
        urlFormData = String.Format("{0}?Oid={1}", WebUrl, hladane.Oid)

        Dim urlFormDataMail As String
        If Not String.IsNullOrEmpty(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpVerejnaIP) Then
            urlFormDataMail = urlFormData.Replace(Page.Request.Url.Host, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpVerejnaIP)
        Else
            urlFormDataMail = urlFormData
        End If

        ' Without a valid address for Zadavatel2 nothing is sent, because this mail has no copy
        ' list to fall back on.
        If Not String.IsNullOrEmpty(HlavnyPrijemcaMail) Then

            Dim tela As String
            Dim MailFormBuilder As New MailyMergeWeb
            Dim NazovSpravy As String
            tela = MailFormBuilder.Testovanie(SessionEcoSun.Aktualna.AplikaciaData, col, file.FullName, urlFormData, urlFormDataMail)
            NazovSpravy = "Výsledok testovania"
            Fw.Base.MailyServer.Start(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpServer, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpPort, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpUzivatel, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpHeslo, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpZapnutSSL)

            ' Pri vyuziti na stavky treba pouzit CC=HlavnyMail BCC=Kopie       
            If Fw.Base.MailyServer.Posli(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpOdosielatelAdresa, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpOdosielatelMeno, HlavnyPrijemcaMail, "", "", NazovSpravy, tela, Fw.Base.eMailyFormatTela.Html) Then
                lblMailHotovo.Text = "E-mail o výsledku bol odoslaný"
                ' SaveAndCommit stores the send time apart from the edit control's own commit.
                hladane.DatumMailVysledok = Now
                hladane.SaveAndCommit()
            End If
            Fw.Base.MailyServer.Koniec()

        End If

    End Sub
    ''' <summary>
    ''' Sends the "sample delivered to the plant" mail to the Zadavatel2 person, and on success
    ''' stamps DatumMailDorucenie.
    ''' </summary>
    Protected Sub Dorucenie_Click()
        Dim hladane As tTestovanie = CType(Me.EditControl.uow.GetObjectByKey(GetType(tTestovanie), Me.EditControl.EditObject.Oid), tTestovanie)
        Dim col As New XPCollectionSun(hladane.Session, GetType(tTestovanie), False)
        Dim file As FileInfo = New FileInfo(System.Web.HttpContext.Current.Server.MapPath("~/Sablony/MailyMerge_VzorkaDorucenaTestovanie.rtf"))
        Dim urlFormData As String
        Dim HlavnyPrijemcaMail As String = ""


        If hladane Is Nothing Then Exit Sub
        If Not file.Exists Then Exit Sub
        col.Add(hladane)

        Dim MailPouzivatelProgramu = SessionEcoSun.Aktualna.AplikaciaData

        'HlavnyPrijemcaMail - Zadavatel
        If Not hladane.Zadavatel2 Is Nothing Then
            If Not hladane.Zadavatel2.Mail Is Nothing Then
                If Retazce.EmailJeSpravny(hladane.Zadavatel2.Mail.Trim) Then HlavnyPrijemcaMail = hladane.Zadavatel2.Mail.Trim
            End If
        End If

        'Adresa Stranky pre Mail
        Dim WebUrl As String

        If String.IsNullOrEmpty(Page.Request.Url.Query) Then
            WebUrl = Page.Request.Url.AbsoluteUri
        Else
            WebUrl = Page.Request.Url.AbsoluteUri.Replace(Page.Request.Url.Query, "")
        End If
        urlFormData = String.Format("{0}?Oid={1}", WebUrl, hladane.Oid)

        Dim urlFormDataMail As String
        If Not String.IsNullOrEmpty(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpVerejnaIP) Then
            urlFormDataMail = urlFormData.Replace(Page.Request.Url.Host, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpVerejnaIP)
        Else
            urlFormDataMail = urlFormData
        End If

        If Not String.IsNullOrEmpty(HlavnyPrijemcaMail) Then

            Dim tela As String
            Dim MailFormBuilder As New MailyMergeWeb
            Dim NazovSpravy As String
            tela = MailFormBuilder.Testovanie(SessionEcoSun.Aktualna.AplikaciaData, col, file.FullName, urlFormData, urlFormDataMail)
            NazovSpravy = "Vzorka bola doručená do závodu"
            Fw.Base.MailyServer.Start(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpServer, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpPort, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpUzivatel, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpHeslo, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpZapnutSSL)

            ' Pri vyuziti na stavky treba pouzit CC=HlavnyMail BCC=Kopie       
            If Fw.Base.MailyServer.Posli(MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpOdosielatelAdresa, MailPouzivatelProgramu.Nastavenia.Global.WebMailySmtpOdosielatelMeno, HlavnyPrijemcaMail, "", "", NazovSpravy, tela, Fw.Base.eMailyFormatTela.Html) Then
                lblMailDorucene.Text = "E-mail o doručení bol odoslaný"
                hladane.DatumMailDorucenie = Now
                hladane.SaveAndCommit()
            End If
            Fw.Base.MailyServer.Koniec()

        End If
    End Sub

    Protected Sub bASPxGridLookupKontaktnaOsoba_Init(sender As Object, e As EventArgs) Handles bASPxGridLookupDodavatel.Init
        ' Hooks the lookup's inner grid so that a client custom callback reaches
        ' GridView_CustomCallback. This must happen at Init, before callback events are raised.
        AddHandler CType(sender, bASPxGridLookup).GridView.CustomCallback, AddressOf GridView_CustomCallback

        If Not IsNothing(Session(Session.SessionID & "TestovanieDodavatelOsoba")) Then
            ' The person filter is applied only when the initializing control's ID equals
            ' "bASPxGridLookupKontaktnaOsoba".
            If String.Equals(CType(sender, WebControl).ID, "bASPxGridLookupKontaktnaOsoba") Then
                XpoDataSourceOsoba.Criteria = "Organizacia=?"
                XpoDataSourceOsoba.CriteriaParameters.Clear()
                ' The stored supplier Oid becomes the Organizacia parameter, so the person list
                ' shows only that supplier's people.
                XpoDataSourceOsoba.CriteriaParameters.Add("Organizacia", System.TypeCode.String, Session(Session.SessionID & "TestovanieDodavatelOsoba").ToString)
            End If

        End If
    End Sub


    Sub GridView_CustomCallback(ByVal sender As Object, ByVal e As DevExpress.Web.ASPxGridView.ASPxGridViewCustomCallbackEventArgs)
        ' Expects parameters as "controlID|value", so at least two parts are needed. The second
        ' part is the chosen supplier Oid.
        Dim parameters() As String = Split(e.Parameters, "|")

        If String.Equals(parameters(0), "bASPxGridLookupDodavatel") Then
            ' The new supplier is saved to the session first so that later requests and Init use
            ' the same filter.
            Session(Session.SessionID & "TestovanieDodavatelOsoba") = parameters(1)
            XpoDataSourceOsoba.Criteria = "Organizacia=?"
            XpoDataSourceOsoba.CriteriaParameters.Clear()
            XpoDataSourceOsoba.CriteriaParameters.Add("Organizacia", System.TypeCode.String, Session(Session.SessionID & "TestovanieDodavatelOsoba").ToString)
            ' Rebinds the supplier grid so that the callback response reflects the updated person
            ' criteria.
            Me.bASPxGridLookupDodavatel.GridView.DataBind()
        End If

    End Sub

End Class
End Namespace
