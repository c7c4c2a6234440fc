' Models one step of an approval workflow (tWfs) as a persistent XPO object. The step creates one
' approval task (tWfsUkon) per approver resolved from its definition, counts their reactions, and
' decides the outcome under the definition's rule. It then either starts a follow-up step or
' closes the parent workflow, appending to the workflow's history and sending e-mails built from
' mail-merge templates. The normal flow is GenerujUkony, then PrepocitajStavReakcii each time
' reactions change, then RiesUlohu, which notifies through GenerujNotifikacie and the
' per-recipient senders. The RALRAREX path runs OverAutomatickeSchvalenieRalrarex, then
' SchvalAutomatickyRalrarex (which recalculates without mail), then PosliNotifikacieRalrarex.
' While Wfs.OdlozeneAkcieRalrarex is set, commits and approver e-mails are left to that deferred
' list instead of happening inline.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


<Aplikacia(eAplikaciaTyp.GUI_DXpo)>
<NazovTabulky("WFS krok", "WFS kroky")>
Public Class tWfsKrok
    Inherits XpoEcoSun

    'forms
    <NonPersistent> Public Shared EditForm As Type
    ''' <summary>
    ''' Both fields are Shared and NonPersistent, so each is one in-memory value per class and is
    ''' never mapped to a column.
    ''' </summary>
    <NonPersistent> Public Shared GridForm As Type

    Sub New(session As Session)
        ' The session is cast to UnitOfWorkEcoSun, so passing a session of any other type makes
        ' the cast throw InvalidCastException before the base constructor runs.
        MyBase.New(CType(session, UnitOfWorkEcoSun))
        ' This constructor is used when an object is loaded from a persistent storage. 
        ' Do not place any code here.
    End Sub

    ''' <summary>
    ''' XPO evaluates this alias as the definition's step number, a period and a space, then the
    ''' definition name. For example, step number 2 named Kontrola gives "2. Kontrola".
    ''' </summary>
    <PersistentAlias("DefiniciaKrok.Krok+'. '+DefiniciaKrok.Nazov")>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Hlavicka", "Hlavička")>
    Public ReadOnly Property Hlavicka As String
        Get
            Return CStr(EvaluateAlias("Hlavicka"))
        End Get
    End Property

    ''' <summary>
    ''' When PotrebnyPocetNaSchvalenie is 0, the alias shows the addressee count on both sides: 3
    ''' addressees give "3/3". Otherwise it shows the required value over the addressees: a required
    ''' value of 2 with 3 addressees gives "2/3". RiesUlohu reads the same field as an
    ''' eWfsTrebaNaSchvalenie value, so named rule members appear here as their underlying number.
    ''' </summary>
    <PersistentAlias("iif(DefiniciaKrok.PotrebnyPocetNaSchvalenie=0,PocetAdresatov+'/'+PocetAdresatov, DefiniciaKrok.PotrebnyPocetNaSchvalenie+'/'+PocetAdresatov)")>
    <ShowInGrid(InGrid.Zobrazit)>
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Pro_tWfs_TrebaNaSchvalenie_TrebaNaSchvalenie_Caption", "Treba na schválenie")>
    Public ReadOnly Property TrebaNaSchvalenie As String
        Get
            Return CStr(EvaluateAlias("TrebaNaSchvalenie"))
        End Get
    End Property

    Private _definiciaKrok As tWfsDefiniciaKrok
    ''' <summary>
    ''' Holds the rules this step is judged by: the required count, follow-up step numbers, deadline
    ''' and reminder days, and owner notification flags. VyrobUkon, RiesUlohu, GenerujUkony,
    ''' GenerujNotifikacie and the text builders dereference it without checking for Nothing.
    ''' </summary>
    Public Property DefiniciaKrok() As tWfsDefiniciaKrok
        Get
            Return _definiciaKrok
        End Get
        Set(ByVal Value As tWfsDefiniciaKrok)
            SetPropertyValue(Of tWfsDefiniciaKrok)("DefiniciaKrok", _definiciaKrok, Value)
        End Set
    End Property

    Private _zKroku As tWfsKrok
    Public Property ZKroku() As tWfsKrok
        Get
            Return _zKroku
        End Get
        Set(ByVal Value As tWfsKrok)
            SetPropertyValue(Of tWfsKrok)("ZKroku", _zKroku, Value)
        End Set
    End Property

    Private _poradieKroku As Integer
    ''' <summary>
    ''' Printed as the leading number in TextJedenRiadokKrok and inside the end-of-step history line
    ''' built by TextJedenRiadokKrokHistoria.
    ''' </summary>
    Public Property PoradieKroku As Integer
        Get
            Return _poradieKroku
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PoradieKroku", _poradieKroku, value)
        End Set
    End Property
    Private _vytvorene As DateTime
    Public Property Vytvorene As DateTime
        Get
            Return _vytvorene
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Vytvorene", _vytvorene, value)
        End Set
    End Property
    Private _datum As DateTime
    ''' <summary>
    ''' RiesUlohu stamps this with oAplikaciaData.Teraz when the step finishes. TextJedenRiadokKrok
    ''' shows it only once Stav is no longer Prebieha.
    ''' </summary>
    Public Property Datum As DateTime
        Get
            Return _datum
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Datum", _datum, value)
        End Set
    End Property
    Private _DatumPredpokladUkoncenia As DateTime
    Public Property DatumPredpokladUkoncenia As DateTime
        Get
            Return _DatumPredpokladUkoncenia
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumPredpokladUkoncenia", _DatumPredpokladUkoncenia, value)
        End Set
    End Property

    '-- stats
    Private _pocetAdresatov As Integer
    ''' <summary>
    ''' GenerujUkony sets this to Ukony.Count after creating tasks. Because VyrobUkon skips
    ''' approvers who already have a task, the value counts distinct approvers, including tasks that
    ''' existed before the call.
    ''' </summary>
    Public Property PocetAdresatov As Integer
        Get
            Return _pocetAdresatov
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetAdresatov", _pocetAdresatov, value)
        End Set
    End Property
    Private _pocetRozhodnuti As Integer
    ''' <summary>
    ''' Counts every finished task whatever its state. A finished task whose state is none of the
    ''' three tallied ones still raises this value, so it can exceed the sum of the approval,
    ''' rejection and hold counts.
    ''' </summary>
    Public Property PocetRozhodnuti As Integer
        Get
            Return _pocetRozhodnuti
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetRozhodnuti", _pocetRozhodnuti, value)
        End Set
    End Property

    Private _pocetPozdrzani As Integer
    ''' <summary>
    ''' Any nonzero value keeps the step open in RiesUlohu, even when the approval rule has already
    ''' reached a decision.
    ''' </summary>
    Public Property PocetPozdrzani As Integer
        Get
            Return _pocetPozdrzani
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetPozdrzani", _pocetPozdrzani, value)
        End Set
    End Property
    Private _pocetSchvaleni As Integer
    ''' <summary>
    ''' PrepocitajStavReakcii overwrites this and the other counters from the finished tasks on
    ''' every call, so a value set by hand lasts only until the next recalculation.
    ''' </summary>
    Public Property PocetSchvaleni As Integer
        Get
            Return _pocetSchvaleni
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetSchvaleni", _pocetSchvaleni, value)
        End Set
    End Property

    Private _pocetZamietnuti As Integer
    Public Property PocetZamietnuti As Integer
        Get
            Return _pocetZamietnuti
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetZamietnuti", _pocetZamietnuti, value)
        End Set
    End Property

    Private _UkoncenyCiastocne As Boolean
    ''' <summary>
    ''' Set to True when the step finished while some tasks had neither approved nor rejected. For
    ''' example, 5 tasks with 3 approvals and 0 rejections under a 3-of-5 rule gives True.
    ''' </summary>
    Public Property UkoncenyCiastocne As Boolean
        Get
            Return _UkoncenyCiastocne
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UkoncenyCiastocne", _UkoncenyCiastocne, value)
        End Set
    End Property
    Private _Ukonceny As Boolean
    ''' <summary>
    ''' Once True, PrepocitajStavReakcii and RiesUlohu do nothing unless they are called with nasilu
    ''' True, so a finished step is not re-decided by an ordinary recalculation.
    ''' </summary>
    Public Property Ukonceny As Boolean
        Get
            Return _Ukonceny
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Ukonceny", _Ukonceny, value)
        End Set
    End Property
    Private _stav As eWfsStav
    Public Property Stav As eWfsStav
        Get
            Return _stav
        End Get
        Set(value As eWfsStav)
            SetPropertyValue(Of eWfsStav)("Stav", _stav, value)
        End Set
    End Property
    Private _automat As Boolean
    Public Property Automat As Boolean
        Get
            Return _automat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Automat", _automat, value)
        End Set
    End Property
    ' Dodatočné polia - texty

    <Size(SizeAttribute.Unlimited)>
    Public Property TextReakciiKroku As String
        Get
            Return _textReakciiKroku
        End Get
        Set(ByVal value As String)
            ' RiesUlohu replaces the whole value on each run with one line per finished task
            ' joined by new lines, so text written here by other code does not survive a
            ' recalculation.
            SetPropertyValue(Of String)("TextReakciiKroku", _textReakciiKroku, value)
        End Set
    End Property

    Private _textReakciiKroku As String

    <Size(SizeAttribute.Unlimited)>
    Public Property TextKroku As String
        Get
            Return _textKroku
        End Get
        Set(ByVal value As String)
            ' RiesUlohu first sets this from TextJedenRiadokKrok(0). If the step hands over to a
            ' follow-up step, it replaces it with the line built for that step number.
            SetPropertyValue(Of String)("TextKroku", _textKroku, value)
        End Set
    End Property

    Private _textKroku As String

    <Size(SizeAttribute.Unlimited)>
    Public Property TextMailov As String
        Get
            Return _textMailov
        End Get
        Set(ByVal value As String)
            ' Each notification sender formats the previous value, the time, the state, the
            ' subject and the recipients into a new value. The text therefore grows into a log of
            ' sent notices.
            SetPropertyValue(Of String)("TextMailov", _textMailov, value)
        End Set
    End Property

    Private _textMailov As String

    <Size(SizeAttribute.Unlimited)>
    Public Property TextPredoslychKrokov As String
        Get
            Return _textPredoslychKrokov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("TextPredoslychKrokov", _textPredoslychKrokov, value)
        End Set
    End Property

    Private _textPredoslychKrokov As String


    Private ReadOnly Property dajLinkNaHtml
        Get
            ' Builds the link from the global SchvalovanieLinkHtml setting, a slash and this
            ' object's Oid. For example, Oid 42 gives "<setting>/42".
            Dim url = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieLinkHtml & "/" & Oid.ToString
            Return url
        End Get
    End Property

    Default ReadOnly Property getMail(ByVal mail As String) As String
        Get
            ' Default indexer that hands back its argument without reading any state of the
            ' object.
            Return mail
        End Get
    End Property

    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Returns Nothing instead of throwing when no definition is assigned, because of the
            ' null-conditional operator.
            Return DefiniciaKrok?.Nazov
        End Get
    End Property

    ''' <summary>
    ''' The parent workflow holds the state that all its steps share: the history text, the current
    ''' and last step, the preliminary state, the read-rights list and the deferred RALRAREX action
    ''' list.
    ''' </summary>
    <Association("Wfs-WfsKrok")>
    Public Property Wfs As tWfs
        Get
            Return _wfs
        End Get
        Set(ByVal value As tWfs)
            SetPropertyValue(Of tWfs)("Wfs", _wfs, value)
        End Set
    End Property
    Private _wfs As tWfs

    ''' <summary>
    ''' Aggregated, so XPO deletes the tasks together with their step. Every count and every outcome
    ''' decision in this class is read from this collection.
    ''' </summary>
    <Aggregated> <Association("WfsKroky-WfsUkony", GetType(tWfsUkon))>
    Public ReadOnly Property Ukony As XPCollectionSun(Of tWfsUkon)
        Get
            Return GetCollection(Of tWfsUkon)("Ukony")
        End Get
    End Property

    ''' <summary>
    ''' Runs for tWfs and tWfsKrok targets only. It clears the member value and then switches off
    ''' KontrolovatReferencie on the target through late binding, before the base implementation
    ''' runs on the same object.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        'v metode vymazeme atribut "KontrolovatReferencie" ak sme dostali volaný atribút na vynulovanie, lebo v ňom 
        'sa nachádza typ kontroly que tejto agendu
        If TypeOf theObject Is tWfs OrElse TypeOf theObject Is tWfsKrok Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    ''' <summary>
    ''' Creates at most one task per approver. Tasks are matched on the approver's Oid, so a second
    ''' call for the same person returns without changing anything.
    ''' </summary>
    Private Sub VyrobUkon(osoba As tOsoba, lWfsPost As tWfsPost, Optional ByRef logWriter As StreamWriter = Nothing)
        ' Reads Schvalovatel.Oid of every existing task, so every task already in Ukony must have
        ' an approver set.
        Dim nUkon = Ukony.FirstOrDefault(Function(x) x.Schvalovatel.Oid = osoba.Oid)
        If nUkon IsNot Nothing Then
            Exit Sub
        End If
        ' The new task starts in Prebieha at the application's current time. Its Mail is the
        ' person's mail number, or Nothing when the person has no mail record.
        Dim cUkon As tWfsUkon = New tWfsUkon(Uow) With {.WfsKrok = Me, .Vytvorene = oAplikaciaData.Teraz, .Post = lWfsPost, .Schvalovatel = osoba, .Mail = osoba.Mail?.Cislo, .Stav = eWfsStav.Prebieha}
        ' The deadline is set only for a positive day count. Otherwise DatumPredpoklUkoncenia
        ' keeps DateTime.MinValue, which makes OverAutomatickeSchvalenieRalrarex return Preskocene
        ' for this step.
        If DefiniciaKrok.DniAutomatickyUkoncit > 0 Then
            cUkon.DatumPredpoklUkoncenia = dajDniNavyse(cUkon.Vytvorene, DefiniciaKrok.DniAutomatickyUkoncit, DefiniciaKrok.PracovneDni)
        End If
        ' A positive reminder day count sets both the reminder date and the VyzvaNaXDni type. Zero
        ' or a negative count marks the task as BezVyzvy.
        If DefiniciaKrok.DniOpakovatVyzvuNaSchvalenie > 0 Then
            cUkon.DatumZopakovatVyzvu = dajDniNavyse(cUkon.Vytvorene, DefiniciaKrok.DniOpakovatVyzvuNaSchvalenie, DefiniciaKrok.PracovneDni)
            cUkon.TypVyzvy = eWfsTypVyzvy.VyzvaNaXDni
        Else
            cUkon.TypVyzvy = eWfsTypVyzvy.BezVyzvy
        End If
        Ukony.Add(cUkon)
        ' When Wfs.OdlozeneAkcieRalrarex is set, nothing is committed here and the approver e-mail is
        ' queued instead of sent. The deferred actions own both.
        If Wfs.OdlozeneAkcieRalrarex Is Nothing Then cUkon.SaveAndCommit()
        ' Write failures are swallowed, so a broken log writer cannot stop the task from being
        ' created or the approver from being notified.
        If logWriter IsNot Nothing Then
            ' The resource text stands in for the post name in the log line when the approver was
            ' resolved without a post.
            Dim postText = My.Resources.Pro_tWfsKrok_Ziadatel
            If lWfsPost IsNot Nothing Then postText = lWfsPost.Nazov
            Try
                logWriter.WriteLine(String.Format(My.Resources.Pro_tWfsKrok_UlozenyZaznamDoTabulkyTWfsUkon01, osoba.CeleMenoBezFunkcie, postText))
            Catch ex As Exception
            End Try
        End If
        If Wfs.OdlozeneAkcieRalrarex Is Nothing Then
            cUkon.PosliEmailSchvalovatelovi(False, lWfsPost?.Nazov, logWriter)
        Else
            ' The post name is captured before the lambda is queued, so the deferred e-mail uses
            ' the name as it was when the task was made. Nothing is passed as the writer, so
            ' deferred sends write no log line.
            Dim postNazov = lWfsPost?.Nazov
            Wfs.OdlozeneAkcieRalrarex.Add(Sub() cUkon.PosliEmailSchvalovatelovi(False, postNazov, Nothing))
        End If
    End Sub

    ''' <summary>
    ''' Adds days to a date, either as business days through PomocneFunkcie.AddBusinessDays or as
    ''' calendar days. A count of 0 is raised to 1, so with calendar days a start on the 10th gives
    ''' the 11th rather than the 10th. Negative counts are passed through unchanged.
    ''' </summary>
    Public Shared Function dajDniNavyse(ByVal ldatum As DateTime, ByVal pocetdni As Integer, ByVal lenPracovneDni As Boolean) As DateTime
        Dim dajdatum As New DateTime
        If pocetdni = 0 Then
            pocetdni = 1
        End If
        If lenPracovneDni Then
            dajdatum = PomocneFunkcie.AddBusinessDays(ldatum, pocetdni)
        Else
            dajdatum = ldatum.AddDays(pocetdni)
        End If
        Return dajdatum
    End Function

    ''' <summary>
    ''' Classifies whether this step can be approved automatically. The checks run in order and the
    ''' first one that fails decides the result. NeuplatnujeSa means the path does not apply,
    ''' Preskocene means the data is not in a usable shape, and CakaNaLehotu means deadlines are
    ''' still running. Only a step that passes every check returns Pripravene.
    ''' </summary>
    Public Function OverAutomatickeSchvalenieRalrarex(ByVal teraz As DateTime, Optional ByVal datumHranice As DateTime = Nothing) As eWfsAutomatRalrarexVysledok

        ' The step and its workflow must both be live and in Prebieha, and the step must be the
        ' workflow's current step. The AktualnyKrok test runs only after the first group has
        ' passed, so Wfs is known to be set when it is read.
        If Not (AplikaciaDataEcoSun.SpolocneAppData.RALRAREX AndAlso Not Me.IsDeleted AndAlso Not Me.Ukonceny AndAlso Me.Stav = eWfsStav.Prebieha AndAlso Wfs IsNot Nothing AndAlso Not Wfs.IsDeleted AndAlso Wfs.Stav = eWfsStav.Prebieha) OrElse Wfs.AktualnyKrok IsNot Me Then Return eWfsAutomatRalrarexVysledok.NeuplatnujeSa
        Dim tCenovaPonuka = Wfs.CenovaPonuka
        ' The price offer must be a separate workflow, not deleted, and already in the Schválené
        ' state.
        If tCenovaPonuka Is Nothing OrElse tCenovaPonuka.IsDeleted OrElse tCenovaPonuka Is Wfs OrElse tCenovaPonuka.Stav <> eWfsStav.Schválené Then Return eWfsAutomatRalrarexVysledok.NeuplatnujeSa
        'Kontrola správnosti stavu tCenovaPonuka
        If Wfs.SchvalujeOrganizacia Is Nothing OrElse tCenovaPonuka.SchvalujeOrganizacia Is Nothing OrElse DirectCast(Wfs.SchvalujeOrganizacia, XPObjectBase).Oid <> DirectCast(tCenovaPonuka.SchvalujeOrganizacia, XPObjectBase).Oid Then Return eWfsAutomatRalrarexVysledok.Preskocene
        Dim ukonyPole = Ukony.ToArray
        ' Any reaction already recorded on any task, human or automatic, or any task already
        ' closed, takes the step out of the automatic path entirely.
        If ukonyPole.Any(Function(u) u.Reakcia <> eWfsReakcia.Nereagoval OrElse u.Ukonceny OrElse u.UkoncenyAutomatom OrElse u.ReakciaAutomat <> eWfsReakcia.Nereagoval) Then Return eWfsAutomatRalrarexVysledok.NeuplatnujeSa
        If DefiniciaKrok Is Nothing OrElse ukonyPole.Length = 0 Then Return eWfsAutomatRalrarexVysledok.Preskocene
        ' Every task needs an approver, a post and a real deadline, and must still be in Prebieha.
        ' A deadline of MinValue comes from a definition with no automatic-end days.
        If ukonyPole.Any(Function(u) u.Schvalovatel Is Nothing OrElse u.Post Is Nothing OrElse u.DatumPredpoklUkoncenia = DateTime.MinValue OrElse u.Stav <> eWfsStav.Prebieha) Then Return eWfsAutomatRalrarexVysledok.Preskocene
        ' Skips the step when any deadline falls within the three months starting at datumHranice.
        ' For example, with a limit on the 1st and a deadline two months later, the result is
        ' Preskocene. Leaving datumHranice at its default of MinValue turns this check off.
        If datumHranice <> DateTime.MinValue AndAlso ukonyPole.Any(Function(u) u.DatumPredpoklUkoncenia >= datumHranice AndAlso u.DatumPredpoklUkoncenia <= datumHranice.AddMonths(3)) Then Return eWfsAutomatRalrarexVysledok.Preskocene
        Dim potrebnyPocet As Integer = DefiniciaKrok.PotrebnyPocetNaSchvalenie
        ' AndAlso binds tighter than OrElse, so two things are rejected here: a value outside -1
        ' to 6, and a required count greater than the number of tasks unless that count is 6. With
        ' 3 tasks, a required value of 4 is skipped while 6 passes.
        If Not (potrebnyPocet >= -1 AndAlso potrebnyPocet <= 6) OrElse potrebnyPocet > ukonyPole.Length AndAlso potrebnyPocet <> 6 Then Return eWfsAutomatRalrarexVysledok.Preskocene
        ' A configured follow-up step must exist among the workflow definition's steps, so that
        ' RiesUlohu has a step to generate after approval.
        If DefiniciaKrok.KrokPoSchvaleni > 0 AndAlso (Wfs.Definicia Is Nothing OrElse Not Wfs.Definicia.Kroky.Any(Function(k) k.Krok = DefiniciaKrok.KrokPoSchvaleni)) Then Return eWfsAutomatRalrarexVysledok.Preskocene
        ' Pripravene is returned only when every task deadline is at or before teraz. A single
        ' future deadline gives CakaNaLehotu.
        If ukonyPole.Any(Function(u) u.DatumPredpoklUkoncenia > teraz) Then Return eWfsAutomatRalrarexVysledok.CakaNaLehotu
        Return eWfsAutomatRalrarexVysledok.Pripravene
    End Function

    ''' <summary>
    ''' Meant to follow OverAutomatickeSchvalenieRalrarex returning Pripravene. Wfs.CenovaPonuka is used
    ''' below without a check.
    ''' </summary>
    Friend Sub SchvalAutomatickyRalrarex(ByVal teraz As DateTime)
        ' Every task is closed as an automatic approval stamped with teraz. This leaves Reakcia
        ' untouched, so history lines and counts show the automatic reaction.
        For Each ukon In Ukony
            ukon.UkoncenyAutomatom = True
            ukon.ReakciaAutomat = eWfsReakcia.Schválil
            ukon.Stav = eWfsStav.Schválené
            ukon.Ukonceny = True
            ukon.DatumSchvalenia = teraz
        Next
        Wfs.HistoriaSchvalovania &= $"{teraz} - Automaticky schválené RALRAREX: schválená cenová ponuka {Wfs.CenovaPonuka.Oid}; bez reakcie v lehote.{vbNewLine}"
        ' mail is False, so no notifications are sent here; PosliNotifikacieRalrarex sends them
        ' separately. With nasilu False, nothing is recalculated if the step is already Ukonceny.
        Me.PrepocitajStavReakcii(False, False)
        ' After the recalculation the step must be finished and approved. If the rule did not
        ' reach that result, the exception propagates to the caller.
        If Not (Me.Ukonceny AndAlso Me.Stav = eWfsStav.Schválené) Then Throw New InvalidOperationException("RALRAREX: krok sa nepodarilo súdržne schváliť.")
    End Sub

    Friend Sub PosliNotifikacieRalrarex()
        ' The global setting that stops notification messages also stops this call, so no
        ' GenerujNotifikacie work is done while it is on.
        If Not AplikaciaDataEcoSun.Nastavenia.Global.SchvalovanieNeposielatNotifSpravy Then Me.GenerujNotifikacie(eWfsStav.Schválené)
    End Sub

    ''' <summary>
    ''' Recounts the task outcomes and then lets RiesUlohu decide. For example, finished tasks in
    ''' Schválené, Schválené, Zamietnuté and one other state give 4 decisions, 2 approvals, 1
    ''' rejection and 0 holds. Unfinished tasks are not counted at all. The mail flag is passed on
    ''' to decide whether notices go out.
    ''' </summary>
    Public Sub PrepocitajStavReakcii(ByVal nasilu As Boolean, Optional ByVal mail As Boolean = True)
        If Ukonceny = False Or nasilu = True Then
            Dim schvalene As Integer, zamietnute As Integer, rozhodnute As Integer, pozdrzane As Integer
            For Each ufit In Ukony
                If ufit.Ukonceny = True Then
                    If ufit.Stav = eWfsStav.Schválené Then
                        schvalene += 1
                    ElseIf ufit.Stav = eWfsStav.Zamietnuté Then
                        zamietnute += 1
                    ElseIf ufit.Stav = eWfsStav.Pozdržané Then
                        pozdrzane += 1
                    End If
                    rozhodnute += 1
                End If
            Next
            PocetRozhodnuti = rozhodnute
            PocetSchvaleni = schvalene
            PocetZamietnuti = zamietnute
            PocetPozdrzani = pozdrzane
            RiesUlohu(nasilu, mail)
        End If
    End Sub

    ''' <summary>
    ''' Approval is tested before rejection. With 4 approvers, approval needs 3 votes and rejection
    ''' needs 2, so a 2-to-2 split ends as Zamietnuté. Anything short of both thresholds stays
    ''' Prebieha.
    ''' </summary>
    Public Function TakAkoToJeNadpolovicnuVecsinu(ByVal PocetSchvalovatelov As Int32) As eWfsStav
        If SchvaleneJe(PocetSchvalovatelov) Then
            Return eWfsStav.Schválené
        End If
        If OdmietnuteJe(PocetSchvalovatelov) Then
            Return eWfsStav.Zamietnuté
        End If
        Return eWfsStav.Prebieha
    End Function

    Private Function SchvaleneJe(ByVal PocetSchvalovatelov As Int32) As Boolean
        Dim Nadpolovicna As Double = PocetSchvalovatelov / 2
        ' Both conditions hold only when approvals exceed half. 5 approvers need 3 approvals, and
        ' 4 approvers also need 3.
        If PocetSchvaleni >= Math.Ceiling(PocetSchvalovatelov / 2) And PocetSchvaleni > Nadpolovicna Then
            Return True
        End If
        Return False
    End Function

    Public Function OdmietnuteJe(ByVal PocetSchvalovatelov As Int32) As Boolean
        Dim Nadpolovicna As Double = PocetSchvalovatelov / 2
        ' Rejection needs only half, rounded up by comparison. With 5 approvers, 3 rejections are
        ' needed; with 4, 2 are enough. With 0 approvers, 0 >= 0 returns True.
        If PocetZamietnuti >= Nadpolovicna Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Decides whether the step is finished and with what state. It finalizes the tasks, rebuilds
    ''' the step texts and, on completion, either generates the follow-up step on the workflow or
    ''' closes the workflow. Callers must update the counters first, which PrepocitajStavReakcii
    ''' does.
    ''' </summary>
    Private Sub RiesUlohu(ByVal nasilu As Boolean, Optional ByVal mail As Boolean = True)

        If Ukonceny = False Or nasilu = True Then
            Dim ukoncenie As Boolean = False
            Dim dalsiStav As eWfsStav = eWfsStav.Prebieha
            Dim pocetUkonov As Integer = Ukony.Count

            ' The required count is read as eWfsTrebaNaSchvalenie. The named members select the
            ' all, first-decision and majority rules. Any other nonzero value is a plain number of
            ' approvals. A 0 that matches no named member leaves the outcome at Prebieha.
            Dim ctrSchvalovania As eWfsTrebaNaSchvalenie = DefiniciaKrok.PotrebnyPocetNaSchvalenie
            ' The history is built in a local copy and written back to Wfs only when the step
            ' finishes. Lines appended in the loop below are discarded when the step stays open.
            Dim historiaschvalovania As String = Wfs.HistoriaSchvalovania

            If ctrSchvalovania = eWfsTrebaNaSchvalenie.Všetci Then

                'musia sa zhodnut všetci
                If PocetZamietnuti > 0 Then
                    dalsiStav = eWfsStav.Zamietnuté
                Else
                    If pocetUkonov = PocetSchvaleni Then
                        dalsiStav = eWfsStav.Schválené
                    End If
                End If

            ElseIf ctrSchvalovania = eWfsTrebaNaSchvalenie.Jeden_schvali_zamietne Then

                'staci jeden aby schvalil, zamietne
                If PocetZamietnuti > 0 Then
                    dalsiStav = eWfsStav.Zamietnuté
                Else
                    If PocetSchvaleni > 0 AndAlso PocetZamietnuti = 0 Then
                        dalsiStav = eWfsStav.Schválené
                    End If
                End If

            ElseIf ctrSchvalovania = eWfsTrebaNaSchvalenie.Nadpolovičná_väčšina Then

                'treba nadpolovičnú väčšinu pre schválenie, alebo zamietnutie
                dalsiStav = TakAkoToJeNadpolovicnuVecsinu(pocetUkonov)

            ElseIf ctrSchvalovania <> 0 Then

                'treba PocetPotrebnyNaSchvalenie na schválenie, alebo zamietnutie
                If PocetSchvaleni >= ctrSchvalovania Then
                    dalsiStav = eWfsStav.Schválené
                ElseIf (pocetUkonov - PocetZamietnuti) < ctrSchvalovania Then
                    dalsiStav = eWfsStav.Zamietnuté
                End If
            End If

            If dalsiStav = eWfsStav.Schválené Or dalsiStav = eWfsStav.Zamietnuté Then
                ' The step is marked partial when some tasks have neither approved nor rejected.
                ' For example, 4 tasks with 2 approvals and 0 rejections gives True.
                If pocetUkonov > (PocetSchvaleni + PocetZamietnuti) Then
                    UkoncenyCiastocne = True
                Else
                    UkoncenyCiastocne = False
                End If
                Me.Ukonceny = True
                ukoncenie = True
            End If
            ' A single hold reopens the step after any decision above, but UkoncenyCiastocne keeps
            ' the value just set. Because ukoncenie is False, the tasks are not finalized and the
            ' workflow is not advanced.
            If PocetPozdrzani > 0 Then
                Me.Ukonceny = False
                ukoncenie = False
            End If
            Dim reakcie As String = String.Empty
            Dim mailyAdr As String()
            Dim mailyEmenaSchvalovatelov As String()
            Dim pocitadloHisMail = 0
            Dim pocetEnumerator As Integer = 0
            ' Tasks are processed in order of decision time, so the reaction lines and the history
            ' read chronologically.
            For Each itu In Ukony.OrderBy(Function(x) x.DatumSchvalenia)
                pocetEnumerator += 1
                ' When the step ends, each task gets the step's partial flag and every still-open
                ' task is closed. Such a task is also marked as ended automatically, with a
                ' history line, only when the step ended fully.
                If ukoncenie = True Then

                    If pocetUkonov > (PocetSchvaleni + PocetZamietnuti) Then
                        itu.UkoncenyCiastocne = True
                    Else
                        itu.UkoncenyCiastocne = False
                    End If

                    If itu.Ukonceny = False Then
                        If itu.UkoncenyCiastocne = False Then
                            itu.UkoncenyAutomatom = True
                            historiaschvalovania &= TextJedenRiadokUkonHistoria(If(System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", CType(New EnumConverterFwData, EnumConverterBase).Format(String.Empty, itu.ReakciaAutomat), itu.ReakciaAutomat.ToString), My.Resources.Pro_tWfsKrok_UkoncenyAutomatom, itu.Komentar)
                        End If
                        itu.Ukonceny = True
                    End If

                    If itu.Mail IsNot Nothing Then
                        ReDim mailyAdr(pocitadloHisMail)
                        mailyAdr(pocitadloHisMail) = itu.Mail
                        ReDim mailyEmenaSchvalovatelov(pocitadloHisMail)
                        mailyEmenaSchvalovatelov(pocitadloHisMail) = itu.Schvalovatel.CeleMeno
                        pocitadloHisMail += 1
                    End If

                End If

                ' Every finished task, including one just closed above, adds a reaction line.
                ' pocetEnumerator counts all tasks in order, finished or not.
                If itu.Ukonceny = True Then
                    If reakcie.IsEmpty Then
                        reakcie = TextJedenRiadokReakcia(pocetEnumerator, itu)
                    Else
                        reakcie = reakcie & vbNewLine & TextJedenRiadokReakcia(pocetEnumerator, itu)
                    End If
                    ' In deferred RALRAREX mode, automatic tasks log the raw ReakciaAutomat name.
                    ' Otherwise the human reaction is written, formatted by EnumConverterFwData
                    ' under an English UI and as the enum name otherwise.
                    If itu.UkoncenyAutomatom AndAlso Wfs.OdlozeneAkcieRalrarex IsNot Nothing Then
                        historiaschvalovania &= TextJedenRiadokUkonHistoria(itu.ReakciaAutomat.ToString, My.Resources.Pro_tWfsKrok_UkoncenyAutomatom, itu.Komentar)
                    Else
                        historiaschvalovania &= TextJedenRiadokUkonHistoria(If(System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", CType(New EnumConverterFwData, EnumConverterBase).Format(String.Empty, itu.Reakcia), itu.Reakcia.ToString), itu.Schvalovatel.CeleMeno, itu.Komentar)
                    End If
                End If
            Next
            ' The texts are refreshed on every run, so they also reflect an open step's current
            ' reactions.
            TextReakciiKroku = reakcie
            TextKroku = TextJedenRiadokKrok(0)
            If ukoncenie = True Then
                Datum = oAplikaciaData.Teraz

                If dalsiStav = eWfsStav.Schválené Then
                    ' Stav is set before TextJedenRiadokKrokHistoria runs below, so the
                    ' end-of-step history line shows the new state.
                    Me.Stav = eWfsStav.Schválené
                    ' With a follow-up step, the workflow stays in Prebieha, records the
                    ' preliminary outcome and this step as last, and stores the history before
                    ' GenerujKrok runs. Without a follow-up step, the workflow takes the final
                    ' state, gets an end time and has no current step left.
                    If DefiniciaKrok.KrokPoSchvaleni > 0 Then
                        TextKroku = TextJedenRiadokKrok(DefiniciaKrok.KrokPoSchvaleni)
                        Wfs.PredbeznyStav = eWfsStav.Schválené
                        Wfs.PoslednyKrok = Me
                        Wfs.Stav = eWfsStav.Prebieha
                        Wfs.HistoriaSchvalovania = historiaschvalovania & TextJedenRiadokKrokHistoria()
                        Wfs.GenerujKrok(DefiniciaKrok.KrokPoSchvaleni, Me)
                    Else
                        Wfs.PoslednyKrok = Me
                        Wfs.PredbeznyStav = eWfsStav.Ukončené
                        Wfs.Stav = eWfsStav.Schválené
                        Wfs.HistoriaSchvalovania = historiaschvalovania & TextJedenRiadokKrokHistoria()
                        Wfs.Ukoncene = oAplikaciaData.Teraz
                        Wfs.AktualnyKrok = Nothing
                    End If
                    ' With mail False, as used by SchvalAutomatickyRalrarex, the step is finished
                    ' without sending notifications, and the caller can send them later.
                    If mail Then
                        Me.GenerujNotifikacie(eWfsStav.Schválené)
                    End If

                ElseIf dalsiStav = eWfsStav.Zamietnuté Then
                    Me.Stav = eWfsStav.Zamietnuté
                    ' This mirrors the approval branch, using KrokPoZamietnuti for the follow-up
                    ' step and Zamietnuté as the final workflow state.
                    If DefiniciaKrok.KrokPoZamietnuti > 0 Then
                        TextKroku = TextJedenRiadokKrok(DefiniciaKrok.KrokPoZamietnuti)
                        Wfs.PredbeznyStav = eWfsStav.Zamietnuté
                        Wfs.PoslednyKrok = Me
                        Wfs.Stav = eWfsStav.Prebieha
                        Wfs.HistoriaSchvalovania = historiaschvalovania & TextJedenRiadokKrokHistoria()
                        Wfs.GenerujKrok(DefiniciaKrok.KrokPoZamietnuti, Me)
                    Else
                        Wfs.PoslednyKrok = Me
                        Wfs.PredbeznyStav = eWfsStav.Ukončené
                        Wfs.Stav = eWfsStav.Zamietnuté
                        Wfs.HistoriaSchvalovania = historiaschvalovania & TextJedenRiadokKrokHistoria()
                        Wfs.Ukoncene = oAplikaciaData.Teraz
                        Wfs.AktualnyKrok = Nothing
                    End If
                    If mail Then
                        Me.GenerujNotifikacie(eWfsStav.Zamietnuté)
                    End If
                End If
            End If
        End If
    End Sub

    Public Function TextJedenRiadokUkonHistoria(lReakcia As String, lSchvalovatel As String, lKomentar As String) As String
        ' Uses the local clock Now rather than oAplikaciaData.Teraz. The format is time, reaction
        ' and approver, plus " - comment" only when a comment exists, ending with a new line.
        Dim riadok As String = String.Format("{0} - {1} - {2}", Now, lReakcia, lSchvalovatel)
        If Not String.IsNullOrEmpty(lKomentar) Then
            riadok &= " - " & lKomentar
        End If
        riadok &= vbNewLine
        Return riadok
    End Function

    Public Function TextJedenRiadokKrokHistoria() As String
        Dim text As String = String.Empty
        ' Reads the step's current Stav, so callers set the final state before building this line.
        ' The text is translated through EnumConverterFwData only when the UI language is English.
        text = String.Format("{0} - {1} - {2}", Now, If(System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", CType(New EnumConverterFwData, EnumConverterBase).Format(String.Empty, Stav), Stav.ToString), String.Format(My.Resources.Pro_tWfsKrok_KONIECKROKUC0, PoradieKroku.ToString))
        text &= vbNewLine
        Return text
    End Function

    Public Function TextJedenRiadokKrok(ByVal dalsiKrok As Integer) As String
        Dim text As String = String.Empty
        ' The line holds the step number, the definition name, the state and, once the state is no
        ' longer Prebieha, the short date from Datum. For example: "3. Kontrola Schválené <date>".
        ' The line ends with a new line.
        text = String.Format("{0}. {1} {2} {3}{4}", PoradieKroku, DefiniciaKrok.Nazov, If(System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", CType(New EnumConverterFwData, EnumConverterBase).Format(String.Empty, Stav), Stav.ToString), If(Stav <> eWfsStav.Prebieha, Datum.ToShortDateString, String.Empty), vbNewLine)
        Return text
    End Function

    Private Function TextJedenRiadokReakcia(pocr As Integer, lWfsUkon As tWfsUkon) As String
        Dim text As String = String.Empty
        ' A task still in Prebieha is listed as not responded, with the approver's name. A task
        ' with an automatic reaction uses the resource format with its date and state but no name.
        ' A human decision shows date, state and approver, plus the comment when one exists.
        If lWfsUkon.Stav = eWfsStav.Prebieha Then
            text = String.Format("{0} - {1}", My.Resources.Pro_tWfsKrok_Nereagoval, lWfsUkon.Schvalovatel.CeleMeno)
        Else
            If lWfsUkon.ReakciaAutomat <> eWfsReakcia.Nereagoval Then
                text = String.Format(My.Resources.Pro_tWfsKrok_01Automat, lWfsUkon.DatumSchvalenia.ToString("dd.MM.yyyy HH:mm"), If(System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", CType(New EnumConverterFwData, EnumConverterBase).Format(String.Empty, lWfsUkon.Stav), lWfsUkon.Stav.ToString))
            Else
                text = String.Format("{0} - {1} - {2}", lWfsUkon.DatumSchvalenia.ToString("dd.MM.yyyy HH:mm"), If(System.Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en", CType(New EnumConverterFwData, EnumConverterBase).Format(String.Empty, lWfsUkon.Stav), lWfsUkon.Stav.ToString), lWfsUkon.Schvalovatel.CeleMeno)
            End If
            If Not String.IsNullOrEmpty(lWfsUkon.Komentar) Then
                text &= " - " & lWfsUkon.Komentar
            End If
        End If
        Return text
    End Function

    Private Sub VytvorPristupovePrava(lOsoba As tOsoba)
        ' Finds the user by matching first and last name, taking the first match. When no user
        ' matches, the rights list is left unchanged.
        Dim nUzivatel As tUzivatel = Uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", lOsoba.Meno, lOsoba.Priezvisko))
        Dim textPrav = Wfs.iPravaRead
        ' An empty rights list is seeded with the fixed default entries before the user's Id is
        ' appended. For example, user 17 gives "900;950;17". Repeated calls for the same person
        ' append the Id again.
        If String.IsNullOrEmpty(textPrav) Then textPrav = "900;950"
        If nUzivatel IsNot Nothing Then
            Wfs.iPravaRead = textPrav & ";" & nUzivatel.Id
            ' The commit happens only outside deferred RALRAREX mode. In that mode the changed
            ' rights stay in the unit of work for the deferred actions.
            If Wfs.OdlozeneAkcieRalrarex Is Nothing Then Wfs.SaveAndCommit()
        End If
    End Sub

    ''' <summary>
    ''' Creates the step's tasks for the persons that the definition resolves for the Prebieha
    ''' state. Each person also gets read rights on the workflow. The step then records how many
    ''' tasks it now holds. Nothing is created when the workflow has no definition.
    ''' </summary>
    Public Sub GenerujUkony(Optional ByRef logWriter As StreamWriter = Nothing)
        If Wfs.Definicia Is Nothing Then Exit Sub
        Dim zoznamOsob = DefiniciaKrok.DajZoznamOsob(Wfs, DefiniciaKrok, eWfsStav.Prebieha)
        Try
            ' Only the log summary is guarded, so a failure while writing it does not stop task
            ' creation.
            If logWriter IsNot Nothing Then
                Dim textP As String = String.Empty
                For Each item In zoznamOsob
                    textP &= item.Value.osoba.CeleMenoBezFunkcie & ", "
                Next
                logWriter.WriteLine(String.Format(My.Resources.Pro_tWfsKrok_PocetOsobNaSchvalenie01, zoznamOsob.Count, textP))
            End If
        Catch ex As Exception
        End Try
        For Each item In zoznamOsob
            VyrobUkon(item.Value.osoba, item.Value.post, logWriter)
            VytvorPristupovePrava(item.Value.osoba)
        Next
        PocetAdresatov = Ukony.Count
    End Sub

    ''' <summary>
    ''' Sends end-of-step notices for the given state. Recipients come from either the extended
    ''' approval list or the plain person list, and the owner notices are added on top for both
    ''' lists.
    ''' </summary>
    Private Sub GenerujNotifikacie(ByVal lstav As eWfsStav)
        If Wfs.Definicia Is Nothing Then Exit Sub

        If AplikaciaDataEcoSun.Nastavenia.Global.RozsireneSchvalovanie Then
            ' With extended approval under RALRAREX, approvers are not notified; only the owner notices
            ' below can go out.
            If AplikaciaDataEcoSun.SpolocneAppData.RALRAREX = False Then
                Dim zoznamOsobSchvalovanie = DefiniciaKrok.DajZoznamOsobSchvalovanie(Wfs, DefiniciaKrok, lstav)
                For Each item In zoznamOsobSchvalovanie
                    Dim osoba = item.Value?.osoba
                    If osoba IsNot Nothing AndAlso osoba.Mail IsNot Nothing Then
                        If item.Value.post IsNot Nothing Then
                            Me.NotifikaciaPodlaTypuSchvaleniaPreJednuOsobu(lstav, osoba, item.Value.post.Nazov)
                        Else
                            Me.NotifikaciaPodlaTypuSchvaleniaPreJednuOsobu(lstav, osoba, String.Empty)
                        End If
                    End If
                Next
            End If
        Else
            ' Entries with a person are e-mailed only when the person has mail, and the post name
            ' is read without a null check, so these entries need a post. Entries without a person
            ' are treated as suppliers reachable by e-mail address alone.
            Dim zoznamOsob = DefiniciaKrok.DajZoznamOsob(Wfs, DefiniciaKrok, lstav)
            For Each item In zoznamOsob
                Dim osoba = item.Value.osoba
                If osoba IsNot Nothing Then
                    If osoba.Mail IsNot Nothing Then
                        NotifikaciaPodlaTypuSchvaleniaPreJednuOsobu(lstav, osoba, item.Value.post.Nazov)
                    End If
                Else
                    If Not String.IsNullOrEmpty(item.Value.email) Then
                        NotifikaciaPodlaTypuSchvaleniaPreDodavatela(lstav, item.Value.email)
                    End If
                End If
            Next
        End If
        ' Owner notices depend on the definition's flags. They are sent without attachments and
        ' with an empty post name, so templates restricted to posts still match through the string
        ' overload.
        If DefiniciaKrok.NotifikaciaSchvaleneVlastnik AndAlso lstav = eWfsStav.Schválené Then
            If Wfs?.Vlastnik?.Mail IsNot Nothing Then
                PosliNotifikaciuPodlaStavu(Wfs.Vlastnik.Mail, eWfsStav.Schválené, False, String.Empty)
            End If
        End If
        If DefiniciaKrok.NotifikaciaZamietnuteVlastnik AndAlso lstav = eWfsStav.Zamietnuté Then
            If Wfs?.Vlastnik?.Mail IsNot Nothing Then
                PosliNotifikaciuPodlaStavu(Wfs.Vlastnik.Mail, eWfsStav.Zamietnuté, False, String.Empty)
            End If
        End If
    End Sub

    Private Sub NotifikaciaPodlaTypuSchvalenia(ByVal lstav As eWfsStav, ByVal komuPoslatMaily() As String, ByVal postyPreMaily As Dictionary(Of String, String))
        If lstav = eWfsStav.Schválené Then
            PosliNotifikaciu(komuPoslatMaily, eWfsStav.Schválené, True, postyPreMaily)
        ElseIf lstav = eWfsStav.Zamietnuté Then
            PosliNotifikaciu(komuPoslatMaily, eWfsStav.Zamietnuté, True, postyPreMaily)
        End If
    End Sub

    Private Sub NotifikaciaPodlaTypuSchvaleniaPreJednuOsobu(ByVal lstav As eWfsStav, ByVal osoba As tOsoba, ByVal lPost As String)
        ' Only Schválené and Zamietnuté produce a notice. Any other state sends nothing.
        If Not osoba Is Nothing Then
            If lstav = eWfsStav.Schválené Then
                PosliNotifikaciuPodlaStavu(osoba, eWfsStav.Schválené, True, lPost)
            ElseIf lstav = eWfsStav.Zamietnuté Then
                PosliNotifikaciuPodlaStavu(osoba, eWfsStav.Zamietnuté, True, lPost)
            End If
        End If
    End Sub

    Private Sub NotifikaciaPodlaTypuSchvaleniaPreDodavatela(ByVal lstav As eWfsStav, ByVal lMail As String)
        ' The literal "Dodávateľ" post is what PosliNotifikaciuPodlaStavu compares against to
        ' choose the public attachment set, so the two strings must stay identical.
        If Not String.IsNullOrEmpty(lMail) Then
            If lstav = eWfsStav.Schválené Then
                PosliNotifikaciuPodlaStavu(lMail, eWfsStav.Schválené, True, "Dodávateľ")
            ElseIf lstav = eWfsStav.Zamietnuté Then
                PosliNotifikaciuPodlaStavu(lMail, eWfsStav.Zamietnuté, True, "Dodávateľ")
            End If
        End If
    End Sub

    Private Sub PosliNotifikaciu(ByVal komuPoslatMaily() As String, lstav As eWfsStav, ByVal jePriloha As Boolean, ByVal postyPreMaily As Dictionary(Of String, String))
        ' A non-empty global override address replaces the entire recipient list. The template
        ' post is then looked up in postyPreMaily under the first recipient, so the dictionary
        ' must contain that address as a key or the lookup throws.
        Dim nasilu = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieMailPreVsetkyNotifSpravy
        Dim pom As String()
        If Not nasilu.IsEmpty Then
            pom = {nasilu}
        Else
            pom = komuPoslatMaily
        End If

        Dim prilohy As FileInfo() = Nothing
        If jePriloha = True Then
            prilohy = DirectCast(Wfs, tWfs).GetPrilohyArr()
        End If
        Dim teloSpravy As String = String.Empty
        Dim teloPredmet As String = String.Empty

        Me.getTeloAPredmetSablonyUkoncenieKroku(lstav, teloSpravy, teloPredmet, False, postyPreMaily(pom(0)))

        If Not CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieNeposielatNotifSpravy Then
            Dim i = MailyEcoSun.Posli(pom, String.Empty, String.Empty, teloPredmet, teloSpravy, eMailyFormatTela.HTML, eMailySposobOdoslania.SMTP, prilohy)
            Me.TextMailov = String.Format(My.Resources.Pro_tWfsKrok_01NotifikaciaOKonecnomStaveKroku23Na, Me.TextMailov, Now, lstav, Me.getNotifPredmet(lstav), komuPoslatMaily, vbNewLine)
        End If
    End Sub

    ''' <summary>
    ''' Sends one notice to a person. Nothing happens, and TextMailov is left unchanged, while
    ''' notification messages are switched off globally. A global override address replaces the
    ''' person's own address, which is read without a null check, so the caller must ensure the
    ''' person has mail.
    ''' </summary>
    Private Sub PosliNotifikaciuPodlaStavu(ByVal lOsoba As tOsoba, lstav As eWfsStav, ByVal jePriloha As Boolean, lPost As String)
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieNeposielatNotifSpravy Then Exit Sub
        Dim nasilu = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieMailPreVsetkyNotifSpravy
        If String.IsNullOrEmpty(nasilu) Then
            nasilu = lOsoba.Mail.Cislo
        End If
        Dim teloSpravy As String = String.Empty
        Dim teloPredmet As String = String.Empty

        Me.getTeloAPredmetSablonyUkoncenieKroku(lstav, lOsoba, teloSpravy, teloPredmet, False, lPost)

        ' Suppliers receive only the attachments returned by GetPrilohyArrPublic. All other
        ' recipients get the full GetPrilohyArr set, and both sets are loaded only when jePriloha
        ' is True.
        If lPost = "Dodávateľ" Then
            Dim prilohyPublic As FileInfo() = Nothing
            If jePriloha = True Then
                prilohyPublic = DirectCast(Wfs, tWfs).GetPrilohyArrPublic()
            End If
            MailyEcoSun.Posli(nasilu, String.Empty, String.Empty, teloPredmet, teloSpravy, eMailyFormatTela.HTML, eMailySposobOdoslania.SMTP, prilohyPublic)
        Else
            Dim prilohy As FileInfo() = Nothing
            If jePriloha = True Then
                prilohy = DirectCast(Wfs, tWfs).GetPrilohyArr()
            End If

            MailyEcoSun.Posli(nasilu, String.Empty, String.Empty, teloPredmet, teloSpravy, eMailyFormatTela.HTML, eMailySposobOdoslania.SMTP, prilohy)
        End If
        Me.TextMailov = String.Format(My.Resources.Pro_tWfsKrok_01NotifikaciaOKonecnomStaveKroku23Na, Me.TextMailov, Now, lstav, Me.getNotifPredmet(lstav), nasilu, vbNewLine)
    End Sub

    ''' <summary>
    ''' Same as the person overload, but for a bare address. Passing Nothing as the person makes
    ''' template selection skip the post filter and the post score.
    ''' </summary>
    Private Sub PosliNotifikaciuPodlaStavu(ByVal lMail As String, lstav As eWfsStav, ByVal jePriloha As Boolean, lPost As String)
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieNeposielatNotifSpravy Then Exit Sub
        Dim nasilu = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieMailPreVsetkyNotifSpravy
        If String.IsNullOrEmpty(nasilu) Then
            nasilu = lMail
        End If

        Dim teloSpravy As String = String.Empty
        Dim teloPredmet As String = String.Empty

        Me.getTeloAPredmetSablonyUkoncenieKroku(lstav, Nothing, teloSpravy, teloPredmet, False, lPost)

        If lPost = "Dodávateľ" Then
            Dim prilohyPublic As FileInfo() = Nothing
            If jePriloha = True Then
                prilohyPublic = DirectCast(Wfs, tWfs).GetPrilohyArrPublic()
            End If
            MailyEcoSun.Posli(nasilu, String.Empty, String.Empty, teloPredmet, teloSpravy, eMailyFormatTela.HTML, eMailySposobOdoslania.SMTP, prilohyPublic)
        Else
            Dim prilohy As FileInfo() = Nothing
            If jePriloha = True Then
                prilohy = DirectCast(Wfs, tWfs).GetPrilohyArr()
            End If
            MailyEcoSun.Posli(nasilu, String.Empty, String.Empty, teloPredmet, teloSpravy, eMailyFormatTela.HTML, eMailySposobOdoslania.SMTP, prilohy)
        End If

        Me.TextMailov = String.Format(My.Resources.Pro_tWfsKrok_01NotifikaciaOKonecnomStaveKroku23Na, Me.TextMailov, Now, lstav, Me.getNotifPredmet(lstav), nasilu, vbNewLine)
    End Sub

    ''' <summary>
    ''' Picks the mail template that fits this step best. Candidates must match, or be wildcards
    ''' for, agenda, template type, approval type and state, and, when a person is given, the
    ''' addressed posts. Each exact match adds 1 point, comparing the state against the step's
    ''' current Stav, and the first template found for each score is kept. For example, a template
    ''' matching agenda and state scores 2 and loses to one that also matches the type with 3. No
    ''' candidate gives an empty name.
    ''' </summary>
    Private Function VratNazovSablony(ByVal lTypSablony As eWfsTypSablony, ByVal lStav As eWfsStav, ByVal lPost As String, Optional ByVal lOsoba As tOsoba = Nothing) As String
        Dim nazov As String = String.Empty
        Dim qu As XPQuery(Of tWfsSablonyMailov) = New XPQuery(Of tWfsSablonyMailov)(Uow)
        Dim ziskaneSablony As SortedDictionary(Of Integer, tWfsSablonyMailov) = New SortedDictionary(Of Integer, tWfsSablonyMailov)
        Dim viact = 0
        If Not lOsoba Is Nothing Then
            For Each sablona In From sm In qu Where (sm.Agenda = 0 Or sm.Agenda = Me.Wfs.Definicia.Typ.Agenda) AndAlso (sm.TypSablony = 0 Or sm.TypSablony = lTypSablony) AndAlso (sm.TypSchvalovania Is Nothing Or sm.TypSchvalovania.Nazov = Me.Wfs.Typ.Nazov) AndAlso (sm.Stav = 0 Or sm.Stav = lStav) AndAlso (sm.AdresatiPosty Is Nothing Or sm.AdresatiPostyText.Contains(lPost)) Select sm
                viact = 0
                If sablona.Agenda = Me.Wfs.Definicia.Typ.Agenda Then
                    viact = viact + 1
                End If
                If sablona.TypSablony = lTypSablony Then
                    viact = viact + 1
                End If
                If Not Me.Wfs.Typ Is Nothing AndAlso Not String.IsNullOrEmpty(Me.Wfs.Typ.Nazov) Then
                    If Not sablona.TypSchvalovania Is Nothing AndAlso sablona.TypSchvalovania.Nazov = Me.Wfs.Typ.Nazov Then
                        viact = viact + 1
                    End If
                End If
                If sablona.Stav = Me.Stav Then
                    viact = viact + 1
                End If
                If Not sablona.AdresatiPostyText Is Nothing AndAlso sablona.AdresatiPostyText.Contains(lPost) Then
                    viact = viact + 1
                End If
                If Not ziskaneSablony.ContainsKey(viact) Then
                    ziskaneSablony.Add(viact, sablona)
                End If
            Next
            ' Reversing the sorted dictionary yields the keys in descending order, so the first
            ' item is the highest score.
            For Each item In ziskaneSablony.Reverse
                nazov = item.Value.CestaNazovSuboru
                Exit For
            Next
        Else
            For Each sablona In From sm In qu Where (sm.Agenda = 0 Or sm.Agenda = Me.Wfs.Definicia.Typ.Agenda) AndAlso (sm.TypSablony = 0 Or sm.TypSablony = lTypSablony) AndAlso (sm.TypSchvalovania Is Nothing Or sm.TypSchvalovania.Nazov = Me.Wfs.Typ.Nazov) AndAlso (sm.Stav = 0 Or sm.Stav = lStav) Select sm
                viact = 0
                If sablona.Agenda = Me.Wfs.Definicia.Typ.Agenda Then
                    viact = viact + 1
                End If
                If sablona.TypSablony = lTypSablony Then
                    viact = viact + 1
                End If
                If Not Me.Wfs.Typ Is Nothing AndAlso Not String.IsNullOrEmpty(Me.Wfs.Typ.Nazov) Then
                    If Not sablona.TypSchvalovania Is Nothing AndAlso sablona.TypSchvalovania.Nazov = Me.Wfs.Typ.Nazov Then
                        viact = viact + 1
                    End If
                End If
                If sablona.Stav = Me.Stav Then
                    viact = viact + 1
                End If
                If Not ziskaneSablony.ContainsKey(viact) Then
                    ziskaneSablony.Add(viact, sablona)
                End If
            Next
            For Each item In ziskaneSablony.Reverse
                nazov = item.Value.CestaNazovSuboru
                Exit For
            Next
        End If
        Return nazov
    End Function

    Private Sub getTeloAPredmetSablonyUkoncenieKroku(ByVal lstav As eWfsStav, ByRef teloSpravy As String, ByRef teloPredmet As String, DajRtf As Boolean, lPost As String)

        Dim nazovsablony = VratNazovSablony(eWfsTypSablony.SablonaUkoncenieKroku, lstav, lPost)

        ' The merge reads its data from a single-item collection holding only this step. The named
        ' template is used when one was selected, with the fixed RTF file name given as well.
        Dim zoznam = New XPCollectionSun(Uow, GetType(tWfsKrok), False)
        zoznam.Add(Me)
        MailyMerge.DajTeloAPredmetSablony(oAplikaciaData, zoznam, teloSpravy, teloPredmet, "MailyMerge_UkoncenieKrokuSchvalovania.rtf", nazovsablony, True, "Schvaľovanie", DajRtf)

        ' A template that yields no subject falls back to getNotifPredmet, for example "Schválené:
        ' " followed by the workflow's subject header.
        If teloPredmet.IsEmpty Then
            teloPredmet = Me.getNotifPredmet(lstav)
        End If
    End Sub

    Private Sub getTeloAPredmetSablonyUkoncenieKroku(ByVal lstav As eWfsStav, ByVal lOsoba As tOsoba, ByRef teloSpravy As String, ByRef teloPredmet As String, DajRtf As Boolean, lPost As String)

        ' Same as the overload above, except the person is passed to template selection, so the
        ' candidates are also filtered and scored by post.
        Dim nazovsablony = VratNazovSablony(eWfsTypSablony.SablonaUkoncenieKroku, lstav, lPost, lOsoba)

        Dim zoznam = New XPCollectionSun(Uow, GetType(tWfsKrok), False)
        zoznam.Add(Me)
        MailyMerge.DajTeloAPredmetSablony(oAplikaciaData, zoznam, teloSpravy, teloPredmet, "MailyMerge_UkoncenieKrokuSchvalovania.rtf", nazovsablony, True, "Schvaľovanie", DajRtf)

        If teloPredmet.IsEmpty Then
            teloPredmet = Me.getNotifPredmet(lstav)
        End If
    End Sub

    Public Function GetPredmet(opakovanaVyzva As Boolean) As String
        Dim hl As String = String.Empty

        ' Selects the repeated-request resource when opakovanaVyzva is True. Both resources are
        ' formatted with the workflow's subject header.
        If opakovanaVyzva Then
            hl = String.Format(My.Resources.Pro_tWfsKrok_OpakovanaVyzvaNaSchvalenie0, Wfs.HlavickaPrePredmet)
        Else
            hl = String.Format(My.Resources.Pro_tWfsKrok_VyzvaNaSchvalenie0, Wfs.HlavickaPrePredmet)
        End If
        Return hl
    End Function

    Public Function getNotifPredmet(ByVal lstav As eWfsStav) As String
        Dim vystup As String = String.Empty
        Dim pom As String = String.Empty
        If String.IsNullOrEmpty(pom) Then
            ' Produces the state name, a colon and a space, followed by the workflow's
            ' HlavickaPrePredmet. For example, Zamietnuté gives "Zamietnuté: <header>".
            vystup = String.Format("{0}: ", lstav) & Wfs.HlavickaPrePredmet
        Else
            vystup = pom
        End If
        Return vystup
    End Function

    Private Function dajPrilohy() As FileInfo()
        Dim prilohy As FileInfo() = Nothing
        prilohy = Wfs.GetPrilohyArr()
        Return prilohy
    End Function

End Class
