' Stores one approver's action within a workflow step as a DevExpress XPO object and drives its
' status from the approver's reaction. Setting Reakcia maps to a Stav. Setting Stav derives
' Ukonceny, stamps DatumSchvalenia and raises a decision flag; after the save, that flag makes the
' owning step recompute its reaction state and commit again. Periodic callers use PreverVyzvu,
' PreverUkoncenie and RozhodniAutomaticky to resend reminders, push deadlines forward for
' postponed actions, or auto-resolve overdue ones as the step definition says. Each mail routine
' builds its text from a merge template picked by VratNazovSablony's best-match score, then
' appends a line to the step's TextMailov even when a global setting suppresses sending.
Imports ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports System.Threading
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
<Aplikacia(eAplikaciaTyp.SelneRix)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.govern)> <NazovTabulky("WFS úkon", "WFS úkony")>
Public Class tWfsUkon
    Inherits XpoSelneRix

    ''' <summary>
    ''' Shared across all instances and marked NonPersistent, so XPO maps no column for these Type
    ''' slots.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

#Region "Properties"
    ''' <summary>
    ''' Many side of the WfsKroky-WfsUkony association. Most routines below dereference WfsKrok and
    ''' its DefiniciaKrok directly, so they expect the step to be assigned.
    ''' </summary>
    <Association("WfsKroky-WfsUkony")>
    Public Property WfsKrok As tWfsKrok
        Get
            Return _wfsKrok
        End Get
        Set(value As tWfsKrok)
            ' SetPropertyValue goes through XPO change tracking and calls OnChanged, so every
            ' setter in this region can start the cascade in OnChanged below.
            SetPropertyValue(Of tWfsKrok)("WfsKrok", _wfsKrok, value)
        End Set
    End Property
    Private _wfsKrok As tWfsKrok

    <DXDisplayName(GetType(tWfsUkon), "SelneRixDataRes", "Vytvorene", "Vytvorené")>
    Public Property Vytvorene As Date
        Get
            Return _vytvorene
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Vytvorene", _vytvorene, value)
        End Set
    End Property
    Private _vytvorene As Date

    Public Property Videne As Date
        Get
            Return _Videne
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Videne", _Videne, value)
        End Set
    End Property
    Private _Videne As Date

    <DXDisplayName(GetType(tWfsUkon), "SelneRixDataRes", "DatumSchvalenia", "Dátum schválenia")>
    Public Property DatumSchvalenia As Date
        Get
            Return _DatumSchvalenia
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumSchvalenia", _DatumSchvalenia, value)
        End Set
    End Property
    Private _DatumSchvalenia As Date

    ''' <summary>
    ''' Deadline of the action. Once it has passed, an unanswered action is auto-resolved, while a
    ''' postponed one has the deadline moved one day past the current time.
    ''' </summary>
    <DXDisplayName(GetType(tWfsUkon), "SelneRixDataRes", "Pro_tWfsUkon_DatumPredpoklUkoncenia_DatumPrepokladUkoncenia_Caption", "Dátum prepoklad. ukončenia")>
    Public Property DatumPredpoklUkoncenia As Date
        Get
            Return _DatumPredpoklUkoncenia
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumPredpoklUkoncenia", _DatumPredpoklUkoncenia, value)
        End Set
    End Property
    Private _DatumPredpoklUkoncenia As Date

    ''' <summary>
    ''' Due time of the next reminder. PreverVyzvu compares it with the application time and moves
    ''' it forward.
    ''' </summary>
    <DXDisplayName(GetType(tWfsUkon), "SelneRixDataRes", "Pro_tWfsUkon_DatumZopakovatVyzvu_DatumZopakovaniaVyzvy_Caption", "Dátum zopakovania výzvy")>
    Public Property DatumZopakovatVyzvu As Date
        Get
            Return _DatumZopakovatVyzvu
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumZopakovatVyzvu", _DatumZopakovatVyzvu, value)
        End Set
    End Property
    Private _DatumZopakovatVyzvu As Date

    ''' <summary>
    ''' Reminder mode. For unanswered actions, only VyzvaNaDalsiDen and VyzvaNaXDni lead to repeated
    ''' reminders, and BezVyzvy stops them.
    ''' </summary>
    Public Property TypVyzvy As eWfsTypVyzvy
        Get
            Return _typVyzvy
        End Get
        Set(value As eWfsTypVyzvy)
            SetPropertyValue(Of eWfsTypVyzvy)("TypVyzvy", _typVyzvy, value)
        End Set
    End Property
    Private _typVyzvy As eWfsTypVyzvy

    Public Property Post As tWfsPost
        Get
            Return _post
        End Get
        Set(value As tWfsPost)
            SetPropertyValue(Of tWfsPost)("Post", _post, value)
        End Set
    End Property
    Private _post As tWfsPost

    ''' <summary>
    ''' The display caption is resolved against tUloha's resource key rather than this class's key.
    ''' </summary>
    <DXDisplayName(GetType(tUloha), "SelneRixDataRes", "Schvalovatel", "Schvaľovateľ")>
    Public Property Schvalovatel As tOsoba
        Get
            Return _Schvalovatel
        End Get
        Set(value As tOsoba)
            SetPropertyValue(Of tOsoba)("Schvalovatel", _Schvalovatel, value)
        End Set
    End Property
    Private _Schvalovatel As tOsoba

    Public Property Stav As eWfsStav
        Get
            Return _stav
        End Get
        Set(value As eWfsStav)
            SetPropertyValue(Of eWfsStav)("Stav", _stav, value)
        End Set
    End Property
    Private _stav As eWfsStav

    ''' <summary>
    ''' Set once RozhodniAutomaticky has resolved the action. It stops OnChanged from raising the
    ''' decision flag, and it makes OnSaving reassign Reakcia to Nereagoval.
    ''' </summary>
    Public Property UkoncenyAutomatom As Boolean
        Get
            Return _UkoncenyAutomatom
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UkoncenyAutomatom", _UkoncenyAutomatom, value)
        End Set
    End Property
    Private _UkoncenyAutomatom As Boolean

    Public Property UkoncenyCiastocne As Boolean
        Get
            Return _UkoncenyCiastocne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UkoncenyCiastocne", _UkoncenyCiastocne, value)
        End Set
    End Property
    Private _UkoncenyCiastocne As Boolean

    ''' <summary>
    ''' Derived in OnChanged: True only for Schválené or Zamietnuté, and False for every other Stav.
    ''' </summary>
    Public Property Ukonceny As Boolean
        Get
            Return _Ukonceny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Ukonceny", _Ukonceny, value)
        End Set
    End Property
    Private _Ukonceny As Boolean

    Public Property Reakcia As eWfsReakcia
        Get
            Return _Reakcia
        End Get
        Set(value As eWfsReakcia)
            SetPropertyValue(Of eWfsReakcia)("Reakcia", _Reakcia, value)
        End Set
    End Property
    Private _Reakcia As eWfsReakcia

    ''' <summary>
    ''' The automatically chosen answer is kept apart from Reakcia, so Reakcia stays Nereagoval
    ''' after an automatic resolution.
    ''' </summary>
    Public Property ReakciaAutomat As eWfsReakcia
        Get
            Return _ReakciaAutomat
        End Get
        Set(value As eWfsReakcia)
            SetPropertyValue(Of eWfsReakcia)("ReakciaAutomat", _ReakciaAutomat, value)
        End Set
    End Property
    Private _ReakciaAutomat As eWfsReakcia

    ''' <summary>
    ''' Size(-1) maps the comment to an unlimited-length text column.
    ''' </summary>
    <Size(-1)>
    Public Property Komentar As String
        Get
            Return _komentar
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Komentar", _komentar, value)
        End Set
    End Property
    Private _komentar As String

    ''' <summary>
    ''' Limited to 100 characters. getMail returns it as the recipient unless a global override
    ''' address is configured.
    ''' </summary>
    <Size(100)>
    Public Property Mail As String
        Get
            Return _mail
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mail", _mail, value)
        End Set
    End Property
    Private _mail As String

#End Region

    <DXDisplayName(GetType(tSprava), "SelneRixDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Returns an empty string for every instance.
            Return String.Empty
        End Get
    End Property

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        ' CType throws InvalidCastException if the session is not a UnitOfWorkSelneRix, so callers
        ' must pass that unit-of-work type.
        MyBase.New(CType(session, UnitOfWorkSelneRix))
        ' The validator is registered globally and then bound to this instance.
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tWfsUkonValidator)
        InitValidator(lValidator)
    End Sub

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' With application logic switched off, only the base notification runs and none of the
        ' Reakcia/Stav cascade happens.
        If MyBase.AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If
        ' Each branch assigns Stav, which re-enters OnChanged with "Stav". A Reakcia change
        ' therefore also updates Ukonceny, DatumSchvalenia and the decision flag. A Reakcia value
        ' outside these four leaves Stav as it is.
        If propertyName = "Reakcia" Then
            EndEdit()
            If Reakcia = eWfsReakcia.Nereagoval Then
                Me.Stav = eWfsStav.Prebieha
            ElseIf Reakcia = eWfsReakcia.Schválil Then
                Me.Stav = eWfsStav.Schválené
            ElseIf Reakcia = eWfsReakcia.Zamietol Then
                Me.Stav = eWfsStav.Zamietnuté
            ElseIf Reakcia = eWfsReakcia.Pozdržal Then
                Me.Stav = eWfsStav.Pozdržané
            End If
        End If
        If propertyName = "Stav" Then
            EndEdit()
            ' Example: Pozdržané gives Ukonceny False, and Zamietnuté gives True.
            If Me.Stav = eWfsStav.Schválené Or Me.Stav = eWfsStav.Zamietnuté Then
                Me.Ukonceny = True
            Else
                Me.Ukonceny = False
            End If
            ' Stamped with the application time on every Stav change, including a change back to
            ' Prebieha.
            Me.DatumSchvalenia = Me.oAplikaciaData.Teraz
            ' Marks a decision that was not made automatically. OnSaved consumes the flag after
            ' the next save.
            If Me.UkoncenyAutomatom = False Then RozhodolSa = True
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' The base save logic runs first. For auto-resolved actions, Reakcia is then reassigned
    ''' Nereagoval; that value is already present when RozhodniAutomaticky did the resolving,
    ''' because it only acts while Reakcia is Nereagoval.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If MyBase.AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        MyBase.OnSaving()
        If Me.UkoncenyAutomatom Then
            Me.Reakcia = eWfsReakcia.Nereagoval
        End If
    End Sub

    ''' <summary>
    ''' After the row is stored, a pending decision makes the step recompute its aggregate state,
    ''' and the unit of work is committed again. The flag is cleared before that commit, so a
    ''' repeated OnSaved on this object during the nested commit does not recalculate a second time.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If MyBase.AplikacnaLogikaVypnuta Then Exit Sub
        If RozhodolSa Then
            RozhodolSa = False
            WfsKrok.PrepocitajStavReakcii(False, True)
            Uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' A private field, so it is not a mapped column and lives only in this object instance between
    ''' OnChanged and OnSaved.
    ''' </summary>
    Private RozhodolSa As Boolean = False
    ''' <summary>
    ''' Auto-resolves an overdue, unanswered action using the step definition's
    ''' AutomatickyUkoncitAko. Example: the deadline has passed, Reakcia and ReakciaAutomat are both
    ''' Nereagoval, and the definition says Schválené. ReakciaAutomat becomes Schválil, Stav becomes
    ''' Schválené (Ukonceny True), and a mail is sent if requested. Stav is assigned before
    ''' UkoncenyAutomatom becomes True, so OnChanged still sees False and raises the decision flag.
    ''' </summary>
    Public Sub RozhodniAutomaticky(ByVal lPost As String, ByVal poslatMail As Boolean)
        If Me.WfsKrok IsNot Nothing Then
            ' Any non-Nothing result from the step's check ends the method without touching this
            ' action.
            If Me.WfsKrok.OverAutomatickeSchvalenieRalrarex(Me.oAplikaciaData.Teraz, Nothing) <> Nothing Then Exit Sub
        End If
        If Me.Reakcia = eWfsReakcia.Nereagoval Then
            If Me.oAplikaciaData.Teraz > Me.DatumPredpoklUkoncenia Then
                ' ReakciaAutomat still being Nereagoval means no earlier automatic decision, so
                ' each action is resolved automatically at most once.
                If Me.ReakciaAutomat = eWfsReakcia.Nereagoval Then
                    If WfsKrok.DefiniciaKrok.AutomatickyUkoncitAko = eWfsAutomatStav.Schválené Then
                        Me.ReakciaAutomat = eWfsReakcia.Schválil
                    ElseIf WfsKrok.DefiniciaKrok.AutomatickyUkoncitAko = eWfsAutomatStav.Zamietnuté Then
                        Me.ReakciaAutomat = eWfsReakcia.Zamietol
                    End If
                    ' If the definition names neither outcome, ReakciaAutomat stays Nereagoval.
                    ' Stav is set to Prebieha and no mail is sent, yet UkoncenyAutomatom still
                    ' becomes True below.
                    If Me.ReakciaAutomat = eWfsReakcia.Nereagoval Then
                        Me.Stav = eWfsStav.Prebieha
                    ElseIf Me.ReakciaAutomat = eWfsReakcia.Schválil Then
                        Me.Stav = eWfsStav.Schválené
                        If poslatMail Then
                            Me.PosliEmailAutomatickyVyriesene(Me.Stav, lPost)
                        End If
                    ElseIf Me.ReakciaAutomat = eWfsReakcia.Zamietol Then
                        Me.Stav = eWfsStav.Zamietnuté
                        If poslatMail Then
                            Me.PosliEmailAutomatickyVyriesene(Me.Stav, lPost)
                        End If
                    End If
                    Me.UkoncenyAutomatom = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles a due reminder for an action that is unanswered or postponed. A postponed action
    ''' always gets a new reminder one day ahead, counted with the definition's PracovneDni setting
    ''' through dajDniNavyse, and the approver is mailed again if requested.
    ''' </summary>
    Public Sub PreverVyzvu(ByVal lPost As String, ByVal poslatMail As Boolean)
        If Me.Reakcia = eWfsReakcia.Nereagoval Or Me.Reakcia = eWfsReakcia.Pozdržal Then
            If Me.DatumZopakovatVyzvu <= oAplikaciaData.Teraz Then
                If Me.Reakcia = eWfsReakcia.Pozdržal Then
                    Me.DatumZopakovatVyzvu = tWfsKrok.dajDniNavyse(oAplikaciaData.Teraz, 1, Me.WfsKrok.DefiniciaKrok.PracovneDni)
                    Me.TypVyzvy = eWfsTypVyzvy.VyzvaNaDalsiDen
                    If poslatMail Then Me.PosliEmailSchvalovatelovi(True, lPost)
                Else
                    ' For unanswered actions, only the two repeating reminder modes are handled.
                    ' Any other TypVyzvy leaves everything unchanged.
                    If Me.TypVyzvy = eWfsTypVyzvy.VyzvaNaDalsiDen Or Me.TypVyzvy = eWfsTypVyzvy.VyzvaNaXDni Then
                        ' The setting is only tested for being positive; the next reminder is
                        ' always computed one day ahead.
                        If Me.WfsKrok.DefiniciaKrok.DniOpakovatVyzvuNaSchvalenie > 0 Then
                            Me.DatumZopakovatVyzvu = tWfsKrok.dajDniNavyse(oAplikaciaData.Teraz, 1, Me.WfsKrok.DefiniciaKrok.PracovneDni)
                            ' Example: the deadline is Wednesday and now is Tuesday, so the next
                            ' reminder falls on Wednesday, which is not earlier than the deadline.
                            ' Reminders stop, and PreverUkoncenie finds the deadline not yet
                            ' reached, so nothing is resolved.
                            If Me.DatumZopakovatVyzvu < Me.DatumPredpoklUkoncenia Then
                                Me.TypVyzvy = eWfsTypVyzvy.VyzvaNaDalsiDen
                                If poslatMail Then Me.PosliEmailSchvalovatelovi(True, lPost)
                            Else
                                Me.TypVyzvy = eWfsTypVyzvy.BezVyzvy
                                Me.PreverUkoncenie(lPost, poslatMail)
                            End If
                        Else
                            ' Nothing assigned to a Date gives Date.MinValue, which is never after
                            ' now. Later runs still pass the due check, but BezVyzvy makes them do
                            ' nothing.
                            Me.DatumZopakovatVyzvu = Nothing
                            Me.TypVyzvy = eWfsTypVyzvy.BezVyzvy
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' An unanswered action whose deadline is reached goes to RozhodniAutomaticky. That method
    ''' requires the time to be strictly later than the deadline, so a run at exactly the deadline
    ''' resolves nothing.
    ''' </summary>
    Public Sub PreverUkoncenie(ByVal lPost As String, ByVal poslatMail As Boolean)
        If Me.Reakcia = eWfsReakcia.Nereagoval Then
            If Me.DatumPredpoklUkoncenia <= oAplikaciaData.Teraz Then
                Me.RozhodniAutomaticky(lPost, poslatMail)
            End If
        ElseIf Me.Reakcia = eWfsReakcia.Pozdržal Then
            If Me.DatumPredpoklUkoncenia <= oAplikaciaData.Teraz Then
                ' A postponed action is never auto-resolved here. Its deadline is moved to one day
                ' past now, counted with the definition's PracovneDni setting.
                Me.DatumPredpoklUkoncenia = tWfsKrok.dajDniNavyse(oAplikaciaData.Teraz, 1, Me.WfsKrok.DefiniciaKrok.PracovneDni)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Notifies about an automatic resolution. The global setting can suppress the send, but the
    ''' step's mail log is appended either way.
    ''' </summary>
    Public Sub PosliEmailAutomatickyVyriesene(ByVal lstav As eWfsStav, ByVal lPost As String)

        Dim teloSpravy As String = String.Empty
        Dim teloPredmet As String = String.Empty
        Me.getTeloAPredmetSablonyAutomat(teloSpravy, teloPredmet, lstav, False, lPost)

        If Not DirectCast(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SchvalovanieNeposielatNotifSpravy Then
            Dim lOdoslane As Boolean = MailySelneRix.Posli(getMail, String.Empty, String.Empty, teloPredmet, teloSpravy, eMailyFormatTela.RTF, eMailySposobOdoslania.jednotlive, dajPrilohy)
        End If

        ' For an English UI culture the status goes through the enum converter; otherwise the raw
        ' enum name is written. The timestamp uses the local clock Now, not the application time.
        Me.WfsKrok.TextMailov = String.Format(My.Resources.Resources.Pro_tWfsUkon_01AutomatickyVybavenaZiadostNaSchvalenieKrok2Na, Me.WfsKrok.TextMailov, Now, If(Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", New EnumConverterFwData().Format(String.Empty, lstav, Nothing), lstav.ToString()), Me.Mail, vbCrLf)
    End Sub

    ''' <summary>
    ''' This action is wrapped in a one-item collection as the merge data source. The template name
    ''' comes from VratNazovSablony, which is an empty string when no template qualifies.
    ''' </summary>
    Public Sub getTeloAPredmetSablonyAutomat(ByRef teloSpravy As String, ByRef teloPredmet As String, ByVal lstav As eWfsStav, ByVal DajRtf As Boolean, ByVal lPost As String)
        Dim lTypSablony As String = Me.VratNazovSablony(eWfsTypSablony.SablonaAutomatickeSchvalenie, lPost)
        Dim zoznam As New ObneDor.Fw.Data.XPCollectionSun(Me.Uow, GetType(tWfsUkon), False)
        zoznam.Add(Me)
        MailyMerge.DajTeloAPredmetSablony(Me.oAplikaciaData, zoznam, teloSpravy, teloPredmet, "MailyMerge_AutomatickeSchvalenie.rtf", lTypSablony, True, "Schvaľovanie", DajRtf)
        ' The fallback subject is "Automaticky <stav>: " followed by the step's own subject.
        If teloPredmet.IsEmpty Then
            teloPredmet = String.Format("Automaticky {0}: ", lstav) + Me.WfsKrok.GetPredmet(False)
        End If
    End Sub

    ''' <summary>
    ''' Sends the approval request or reminder to getMail, attaching the workflow's files. Supplier
    ''' approval is chosen when the workflow definition's agenda is Organizácie. The optional
    ''' logWriter records success or failure, and write errors are swallowed so that a logging
    ''' failure does not stop the TextMailov update below.
    ''' </summary>
    Public Sub PosliEmailSchvalovatelovi(ByVal opakovanaVyzva As Boolean, ByVal lPost As String, Optional ByRef logWriter As System.IO.StreamWriter = Nothing)

        Dim teloSpravy As String = String.Empty
        Dim teloPredmet As String = String.Empty
        Dim schvalenieDodavatela As Boolean = False
        If Me.WfsKrok.DefiniciaKrok.WfsDefinicia.Typ.Agenda = eWfsAgenda.Organizácie Then schvalenieDodavatela = True
        Me.getTeloAPredmetSablonyVyzva(opakovanaVyzva, schvalenieDodavatela, teloSpravy, teloPredmet, False, lPost)

        If Not DirectCast(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SchvalovanieNeposielatNotifSpravy Then
            Dim lOdoslane As Boolean = MailySelneRix.Posli(getMail, String.Empty, String.Empty, teloPredmet, teloSpravy, eMailyFormatTela.RTF, eMailySposobOdoslania.jednotlive, dajPrilohy)
            If logWriter IsNot Nothing Then
                Try
                    If lOdoslane Then
                        logWriter.WriteLine(String.Format(My.Resources.Resources.Pro_tWfsUkon_OdoslanyEMail01, getMail, teloPredmet))
                    Else
                        logWriter.WriteLine(String.Format("Chyba odoslania e-mail-u: {0} - {1}", getMail, teloPredmet))
                    End If
                Catch ex As Exception
                End Try
            End If
        End If

        ' The log line records the request kind in priority order: repeated reminder, then
        ' supplier approval, then first request.
        If opakovanaVyzva Then
            Me.WfsKrok.TextMailov = String.Format(My.Resources.Resources.Pro_tWfsUkon_01OpakovanaZiadostNaSchvalenieKrokuNaEmail2, Me.WfsKrok.TextMailov, Now, Me.Mail, vbCrLf)
        Else
            If schvalenieDodavatela Then
                Me.WfsKrok.TextMailov = String.Format(My.Resources.Resources.Pro_tWfsUkon_01ZiadostNaSchvalenieDodavatelaNaEmail23, Me.WfsKrok.TextMailov, Now, Me.Mail, vbCrLf)
            Else
                Me.WfsKrok.TextMailov = String.Format(My.Resources.Resources.Pro_tWfsUkon_01ZiadostNaSchvalenieKrokuNaEmail23, Me.WfsKrok.TextMailov, Now, Me.Mail, vbCrLf)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks the best template file. The query keeps templates whose every criterion is either a
    ''' wildcard (0 or Nothing) or a match. Each exact match adds one point, up to five. Example: A
    ''' matches agenda and type (2 points) and B matches agenda, type and status (3 points), so B's
    ''' CestaNazovSuboru is returned. With no candidates, the result is an empty string.
    ''' </summary>
    Private Function VratNazovSablony(ByVal lTypSablony As eWfsTypSablony, ByVal lPost As String) As String
        Dim lTypSablonyFile As String = String.Empty

        Dim typeOfTemplates As XPQuery(Of tWfsSablonyMailov) = New XPQuery(Of tWfsSablonyMailov)(Me.Uow)
        Dim templatesByCount As New SortedDictionary(Of Integer, tWfsSablonyMailov)
        Dim templatesCount As Integer = 0
        For Each templateItem As tWfsSablonyMailov In From sm In typeOfTemplates
                                                   Where (sm.Agenda = 0 Or sm.Agenda = CInt(Me.WfsKrok.Wfs.Definicia.Typ.Agenda)) AndAlso (sm.TypSablony = 0 Or sm.TypSablony = lTypSablony) AndAlso (sm.TypSchvalovania Is Nothing Or sm.TypSchvalovania.Nazov = Me.WfsKrok.Wfs.Typ.Nazov) AndAlso (sm.Stav = 0 Or sm.Stav = CInt(Me.Stav)) AndAlso (sm.AdresatiPosty Is Nothing Or sm.AdresatiPostyText.Contains(lPost))
            templatesCount = 0
            If CInt(templateItem.Agenda) = CInt(Me.WfsKrok.Wfs.Definicia.Typ.Agenda) Then templatesCount += 1
            If CInt(templateItem.TypSablony) = CInt(lTypSablony) Then templatesCount += 1
            ' The approval-type point counts only when the workflow has a named type.
            If Me.WfsKrok.Wfs.Typ IsNot Nothing AndAlso Not String.IsNullOrEmpty(Me.WfsKrok.Wfs.Typ.Nazov) Then
                If templateItem.TypSchvalovania IsNot Nothing AndAlso templateItem.TypSchvalovania.Nazov = Me.WfsKrok.Wfs.Typ.Nazov Then templatesCount += 1
            End If
            If CInt(templateItem.Stav) = CInt(Me.Stav) Then templatesCount += 1
            If templateItem.AdresatiPostyText IsNot Nothing AndAlso templateItem.AdresatiPostyText.Contains(lPost) Then templatesCount += 1
            ' On equal scores, the first template the query returns is kept; the query has no
            ' ordering.
            If Not templatesByCount.ContainsKey(templatesCount) Then
                templatesByCount.Add(templatesCount, templateItem)
            End If
        Next
        ' Reverse walks the ascending keys from the top, so the first item taken has the highest
        ' score.
        For Each item As KeyValuePair(Of Integer, tWfsSablonyMailov) In templatesByCount.Reverse()
            lTypSablonyFile = item.Value.CestaNazovSuboru
            Exit For
        Next

        Return lTypSablonyFile
    End Function

    ''' <summary>
    ''' The template type follows the same priority as the log text: repeated reminder, then
    ''' supplier approval, then first request.
    ''' </summary>
    Public Sub getTeloAPredmetSablonyVyzva(ByVal opakovanaVyzva As Boolean, ByVal schvalenieDodavatela As Boolean, ByRef teloSpravy As String, ByRef teloPredmet As String, ByVal DajRtf As Boolean, ByVal lPost As String)
        Dim lTypSablony As String = String.Empty
        If opakovanaVyzva Then
            lTypSablony = Me.VratNazovSablony(eWfsTypSablony.SablonaOpakovanaVyzva, lPost)
        ElseIf schvalenieDodavatela Then
            lTypSablony = Me.VratNazovSablony(eWfsTypSablony.SablonaSchvalenieDodavatela, lPost)
        Else : lTypSablony = Me.VratNazovSablony(eWfsTypSablony.SablonaVyzva, lPost)
        End If
        Dim zoznam As New ObneDor.Fw.Data.XPCollectionSun(Me.Uow, GetType(tWfsUkon), False)
        zoznam.Add(Me)
        ' The RALRAREX setting switches only the default first-request file to its MailyMerge_
        ' variant.
        Dim sablona As String = If(opakovanaVyzva, "MailyMerge_OpakovanaVyzvaNaSchvalenie.rtf", If(schvalenieDodavatela, "MailyMerge_VyzvaNaSchvalenieDodavatela.rtf", "VyzvaNaSchvalenie.rtf"))
        If Me.oAplikaciaData.SpolocneAppData.RALRAREX Then
            sablona = If(opakovanaVyzva, "MailyMerge_OpakovanaVyzvaNaSchvalenie.rtf", If(schvalenieDodavatela, "MailyMerge_VyzvaNaSchvalenieDodavatela.rtf", "MailyMerge_VyzvaNaSchvalenie.rtf"))
        End If
        MailyMerge.DajTeloAPredmetSablony(Me.oAplikaciaData, zoznam, teloSpravy, teloPredmet, sablona, lTypSablony, True, "Schvaľovanie", DajRtf)
        ' The null-conditional yields Nothing when there is no approver, so the test is not True
        ' and the body is left as it is.
        If Me.oAplikaciaData.SpolocneAppData.RALRAREX Then
            If Me.Schvalovatel?.Funkcia.IsNotEmpty = True Then
                ' For these two approver functions, the internal-network link caption is removed
                ' in both its HTML-entity form and its plain form, because the merged body may
                ' contain either.
                If {"Zástupca vlastníkov", "Zástupca vlastníkov s podpísaným poučením"}.Contains(Me.Schvalovatel.Funkcia) Then
                    teloSpravy = teloSpravy.Replace("Odkaz na schv&aacute;lenie dokladu cez intern&uacute; sieť", "")
                    teloSpravy = teloSpravy.Replace("Odkaz na schválenie dokladu cez internú sieť", "")
                End If
            End If
        End If
        ' An empty merged subject falls back to the step's subject for the request kind.
        If teloPredmet.IsEmpty Then
            teloPredmet = Me.WfsKrok.GetPredmet(opakovanaVyzva)
        End If
    End Sub

    Public ReadOnly Property dajLinkNaHtml As Object
        Get
            ' Builds the approval page address from the configured base plus this action's Oid.
            ' Example: base B and Oid 42 give "B/Schvalit.aspx?Oid=42". The property is typed
            ' Object but returns a String.
            Dim linkNaHtml As String = CType(Me.Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SchvalovanieLinkHtml + "/Schvalit.aspx?Oid=" + Me.Oid.ToString
            Return linkNaHtml
        End Get
    End Property

    Public ReadOnly Property dajLinkNaInternuSiet As Object
        Get
            ' Same construction as dajLinkNaHtml, using the internal-network base setting.
            Dim linkNaInternuSiet As String = CType(Me.Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SchvalovanieLinkInternaSiet + "/Schvalit.aspx?Oid=" + Me.Oid.ToString
            Return linkNaInternuSiet
        End Get
    End Property

    Private Function dajPrilohy() As IO.FileInfo()
        Dim prilohy As IO.FileInfo() = Nothing
        ' The workflow's attachment files are passed to both send routines.
        prilohy = Me.WfsKrok.Wfs.GetPrilohyArr
        Return prilohy
    End Function

    Private Function getMail() As String
        ' A configured global address sends every notification there. When it is empty, the
        ' action's own Mail is used; the log lines report the same address.
        Dim lMail As String = DirectCast(Me.oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.SchvalovanieMailPreVsetkyNotifSpravy
        If lMail.IsEmpty Then
            Return Me.Mail
        Else
            Return lMail
        End If
    End Function
End Class
End Namespace
