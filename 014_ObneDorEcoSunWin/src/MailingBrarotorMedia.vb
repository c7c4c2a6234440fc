' Sends notification mails about cases and advances case states, driven by a background timer that
' calls OdosielanieMailov on each tick with one unit of work shared by every step. Some steps run
' on every tick, such as the state moves, the 'Vyrobené' mail and the 7-days-ahead graphics mail;
' the others only when the local hour is 7, 8, 19 or 22. Repeat sends are prevented by per-case
' flag fields set after each send, or, for the daily warning, by a global notification date. The
' recipient lists come from shared address fields, which may be replaced by lines read from
' brarotor.dat next to the executable. Option Compare Text makes this file's string comparisons
' case-insensitive, including the responsible-address check.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Mvvm.Native
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering.Templates
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.WizardKampanVByerer.ucPOP_WorkOfficeOrderSpotForm.LokalnaTrieda
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class MailingBrarotorMedia
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    ''' <summary>
    ''' Fixed recipient for production mails, also used by the daily non-broadcast warning; it is a
    ''' public shared field, so any code can change it for all later sends.
    ''' </summary>
    Public Shared vyrobcaMail As String = "vyroba@zakaznik.example"
    ''' <summary>
    ''' First of the five fixed invoicing recipients, used only while fakturantMailZoSuboruDat is
    ''' Nothing.
    ''' </summary>
    Public Shared fakturantMail As String = "fakturacia1@zakaznik.example"
    Public Shared fakturant2Mail As String = "fakturacia2@zakaznik.example"
    Public Shared fakturant3Mail As String = "fakturacia3@zakaznik.example"
    Public Shared fakturant4Mail As String = "fakturacia4@zakaznik.example"
    Public Shared fakturant5Mail As String = "fakturacia5@zakaznik.example"
    ''' <summary>
    ''' Filled from brarotor.dat when present. Nothing means the five fixed invoicing addresses
    ''' are used.
    ''' </summary>
    Public Shared fakturantMailZoSuboruDat() As String = Nothing
    ''' <summary>
    ''' First of the three fixed graphics recipients, used only while grafikMailZoSuboruDat is
    ''' Nothing.
    ''' </summary>
    Public Shared grafikMail As String = "grafik1@studio.example"
    Public Shared grafik2Mail As String = "grafik2@studio.example"
    ''' <summary>
    ''' Also receives every non-broadcast warning; its initial value is the literal the
    ''' responsible-person check compares against to avoid a second copy.
    ''' </summary>
    Public Shared grafik3Mail As String = "grafik3@zakaznik.example"
    ''' <summary>
    ''' Scratch field overwritten with the responsible person's address of each case just before
    ''' that person is mailed; it holds whatever case was handled last.
    ''' </summary>
    Public Shared grafik4Mail As String
    ''' <summary>
    ''' Filled from the second line of brarotor.dat. Nothing means the three fixed graphics
    ''' addresses are used.
    ''' </summary>
    Public Shared grafikMailZoSuboruDat() As String = Nothing
    ''' <summary>
    ''' Single recipient of the nightly summary of cases now broadcasting.
    ''' </summary>
    Public Shared vysielaSaMail As String = "vysielanie@zakaznik.example"
    ''' <summary>
    ''' Records when this instance was constructed.
    ''' </summary>
    Public Spustenie As DateTime

    ''' <summary>
    ''' The interval and application data go to the base timer; the base class invokes
    ''' MakeEventDoWork on its background worker.
    ''' </summary>
    Public Sub New(ByVal lIntervalTimer As Integer, ByVal AplData As AplikaciaDataEcosun)
        MyBase.New(lIntervalTimer, AplData)

        Spustenie = Now
    End Sub

    ''' <summary>
    ''' Moves every case in state '3 Pripr. na vysielanie' whose opening date is today or earlier to
    ''' state '4 Vysiela sa', committing each case separately.
    ''' </summary>
    Private Shared Sub ZmenyStavuVysielane(ByVal uow As UnitOfWorkSun)
        Dim dns As Date = Now.Date
        Dim lStav As Object = uow.FindObject(GetType(tStavPripadu), CriteriaOperator.Parse("Stav = '4 Vysiela sa'"))
        ' Without a state record named '4 Vysiela sa' nothing is changed.
        If lStav Is Nothing Then
            Exit Sub
        End If
        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(uow, CriteriaOperator.Parse("Stav.Stav = '3 Pripr. na vysielanie' AND DatumOtvorenia <= ?", dns))
        If Pripady Is Nothing Then
            Exit Sub
        End If
        For Each lPripad As tPripad In Pripady
            lPripad.Stav = lStav
            lPripad.SaveAndCommit()
        Next
    End Sub

    ''' <summary>
    ''' Moves every case in '4 Vysiela sa' whose closing date is before today to '5 Odvysielané'; a
    ''' case closing today stays broadcasting until the next day's run.
    ''' </summary>
    Private Shared Sub ZmenyStavuOdvysielane(ByVal uow As UnitOfWorkSun)
        Dim dns As Date = Now.Date
        Dim lStav As Object = uow.FindObject(GetType(tStavPripadu), CriteriaOperator.Parse("Stav = '5 Odvysielané'"))
        If lStav Is Nothing Then
            Exit Sub
        End If
        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(uow, CriteriaOperator.Parse("Stav.Stav = '4 Vysiela sa' AND DatumUzavretia < ?", dns))
        If Pripady Is Nothing Then
            Exit Sub
        End If
        For Each lPripad As tPripad In Pripady
            lPripad.Stav = lStav
            lPripad.SaveAndCommit()
        Next
    End Sub

    ''' <summary>
    ''' Mails production once per case that reached '2 Vyrobené', with the merged body and a
    ''' generated file attached, then sets OdoslanyMailZmenaStavu so the case is not mailed again.
    ''' Returns True if at least one mail went out, despite the variable's name.
    ''' </summary>
    Public Shared Function ZmenyStavuVyrobene_OdosielanieHned(ByVal uow As UnitOfWorkSun) As Boolean
        MailyEcoSun.OverOdosielanieNaPozadi()

        Dim Result As Boolean
        Dim NeodoslannyMail As Boolean = False

        Dim fresMailBody As String = String.Empty
        Dim AktPripad As String = String.Empty
        Dim pripadyColl As XPCollectionSun
        Dim resMailBody As String
        Dim sosFile As IO.FileInfo = Nothing
        Dim mailPredmet As String

        ' LIKE without wildcards matches only the exact state text; a NULL flag counts as not yet
        ' sent.
        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(uow, CriteriaOperator.Parse("Stav.Stav like '2 Vyrobené' AND (OdoslanyMailZmenaStavu IS NULL OR OdoslanyMailZmenaStavu <> 1)"))
        If Pripady Is Nothing Then
            ' Return Nothing from a Boolean function yields False.
            Return Nothing
        End If
        For Each iP As tPripad In Pripady
            ' Posielame mail pre spots Zmena stavu na Vyrobené
            pripadyColl = New XPCollectionSun(uow, iP.GetType)
            pripadyColl.Add(iP)
            ' Each case gets its own one-item collection so the template is merged for that case
            ' alone.
            resMailBody = MailyMerge.Jeden(uow.AplikaciaData, pripadyColl, "MailyMerge_PripadBrarotorZmenaVyrobene.rtf", False)
            ' urob subor vyrobneho prikazu
            sosFile = ObneDor.Fw.Data.DataSpolFun.UrobSosSubor(iP)

            AktPripad = iP.Cislo
            mailPredmet = "Notifikačná správa z CRM: Zmena stavu na 'Vyrobené' pre obch. prípad č. " + AktPripad

            ' The flag is set only after this call, so if Posli throws, the case stays unflagged
            ' and is retried on a later tick.
            Call MailyEcoSun.Posli(vyrobcaMail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})

            iP.SetMemberValue("OdoslanyMailZmenaStavu", True)
            iP.SaveAndCommit()

            NeodoslannyMail = True
            pripadyColl = Nothing
            sosFile = Nothing

        Next iP

        Result = NeodoslannyMail
        Return Result

    End Function

    ''' <summary>
    ''' Collects all broadcasting cases not yet reported into one collection and sends a single
    ''' summary mail built by MailyMerge.Multi. It is called only in the hour-22 branch of
    ''' OdosielanieMailov.
    ''' </summary>
    Public Shared Function ZmenyStavuVysielane_Odosielanie22Hod(ByVal uow As UnitOfWorkSun) As Boolean
        MailyEcoSun.OverOdosielanieNaPozadi()

        Dim Result As Boolean
        Dim NeodoslannyMail As Boolean = False

        Dim fresMailBody As String = String.Empty
        Dim AktPripad As String = String.Empty
        Dim pripadyColl As XPCollectionSun = Nothing
        Dim resMailBody As String
        Dim sosFile As IO.FileInfo = Nothing
        Dim mailPredmet As String

        ' Posielame mail pre pripady Zmena stavu na Vysiela sa co presla cez noc -> odosielame ak nie je odoslany znamenie, ze bol odoslany v dennej dobe
        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(uow, CriteriaOperator.Parse("Stav.Stav like '4 Vysiela sa' AND (OdoslanyMailVysielaSa IS NULL OR OdoslanyMailVysielaSa <> 1)"))
        If Pripady Is Nothing Then
            Return Nothing
        End If
        ' posielame mail pre vsetky vysielajuce v jeden mail stary system -> novy robi notifikacia s grafikom
        If Pripady.Count > 0 Then
            ' Each case is flagged and committed while it is gathered, before the merge and the
            ' send.
            pripadyColl = New XPCollectionSun(uow, GetType(tPripad), False)
            For Each iP As tPripad In Pripady
                pripadyColl.Add(iP)
                iP.SetMemberValue("OdoslanyMailVysielaSa", True)
                iP.SaveAndCommit()
            Next iP
            resMailBody = MailyMerge.Multi(uow.AplikaciaData, pripadyColl, "MailyMerge_PripadBrarotorZmenaVysielaSa.rtf")
            mailPredmet = "Notifikačná správa z CRM: Zmena stavu na 'Vysiela sa' - sumár"

            ' sosFile is still Nothing here, because no file is generated for the summary.
            Call MailyEcoSun.Posli(vysielaSaMail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
            NeodoslannyMail = True
            pripadyColl = Nothing
            sosFile = Nothing
        End If

        Result = NeodoslannyMail
        Return Result

    End Function

    ''' <summary>
    ''' Re-arms repeated invoicing: for open multi-invoiced cases whose invoicing mail flag is set,
    ''' clears the flag once today's day of month is past the invoicing day. Runs on every tick
    ''' before the hour-7 sends.
    ''' </summary>
    Public Shared Function PriznakOdosielaniaViacnasobFakt(ByVal uow As UnitOfWorkSun) As Boolean
        Dim resutl As Boolean

        Dim dns As Date = Now.Date
        Dim varDatumFaktura As Object

        Dim lDenFaktura As Integer

        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(
            uow, CriteriaOperator.Parse("(ViacnasobnaFakturacia = 1) AND (OdoslanyMailFakturant = 1) AND DatumOtvorenia <= ? AND DatumUzavretia >= ?", dns, dns))
        ' The criteria require today to lie between the opening and closing dates inclusive, so
        ' closed cases keep their flag.
        If Pripady Is Nothing Then
            Return Nothing
        End If
        For Each iP As tPripad In Pripady
            varDatumFaktura = iP.GetMemberValue("DatumFaktura")
            ' Ak je null, berieme druhú extrémnu podmienku, nesmie dopadnúť vyšší deň ako lDenFaktura. June/2024
            If varDatumFaktura IsNot Nothing AndAlso CDate(varDatumFaktura) <> #12:00:00 AM# Then
                ' Only the day of month is used. For example, an invoicing date on the 15th gives
                ' 15, whatever its month.
                lDenFaktura = CDate(varDatumFaktura).Day
            Else
                ' A missing or zero date falls back to day 1, so the flag is cleared from the 2nd
                ' onward.
                lDenFaktura = 1
            End If
            ' Ak uz prebehla jedna fakturacia, dalsia to tam budúcnosť nedá znova
            If dns.Day > lDenFaktura Then
                ' Example: with day 15, the mail sent on the 15th is re-armed on the 16th, and the
                ' next match is the 15th of a later month.
                iP.SetMemberValue("OdoslanyMailFakturant", False)
                iP.SaveAndCommit()
            End If
        Next iP

        Return resutl

    End Function

    ''' <summary>
    ''' Sends the partial-invoice mail for open multi-invoiced cases whose flag is clear and whose
    ''' invoicing day of month equals today, then sets the flag. Together with
    ''' PriznakOdosielaniaViacnasobFakt this gives at most one mail per case per month.
    ''' </summary>
    Public Shared Function Odosielanie7HodViacnasobFakt(ByVal uow As UnitOfWorkSun) As Boolean
        MailyEcoSun.OverOdosielanieNaPozadi()

        Dim Result As Boolean
        Dim NeodoslannyMail As Boolean = False

        Dim fresMailBody As String = String.Empty
        Dim AktPripad As String = String.Empty
        Dim pripadyColl As XPCollectionSun
        Dim resMailBody As String
        Dim sosFile As IO.FileInfo = Nothing
        Dim mailPredmet As String

        Dim dns As Date = Now.Date
        Dim varDatumFaktura As Object

        Dim lDenFaktura As Integer

        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(
            uow, CriteriaOperator.Parse("(ViacnasobnaFakturacia = 1) AND (OdoslanyMailFakturant IS NULL OR OdoslanyMailFakturant <> 1) AND DatumOtvorenia <= ? AND DatumUzavretia >= ?", dns, dns))
        ' The query runs before brarotor.dat is read; the file only decides the recipients.
        If Pripady Is Nothing Then
            Return Nothing
        End If

        If 1 = 1 Then ' Ulozene brarotor.dat, lepsie by bolo resp. Organizacia - tOrganizacia.SoSuboromPDF v CRM
            ' Z uloz brarotor.dat prevezmeme adresu ku ktorej chceme poslat !!!!  Pozor sa len na: logo mailing nastavenia 
            Dim path As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "brarotor.dat")
            Dim fi As New System.IO.FileInfo(path)
            If fi.Exists = True Then
                Dim r As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(path)
                Dim veta As String = r.ReadLine()
                If Not String.IsNullOrEmpty(veta) Then
                    ' The first line of brarotor.dat, split on ';', replaces the five fixed
                    ' invoicing addresses with one send to the listed recipients. The shared
                    ' field keeps its value across runs, so an empty first line or a removed
                    ' file leaves the last loaded list in place.
                    MailingBrarotorMedia.fakturantMailZoSuboruDat = veta.Split(";"c)
                End If
                ' The file is read only up to its first line.
                r.Close()
            End If

        End If

        For Each iP As tPripad In Pripady
            varDatumFaktura = iP.GetMemberValue("DatumFaktura")
            ' Ak je null, berieme druhú extrémnu podmienku, nesmie dopadnúť vyšší deň ako lDenFaktura. June/2024
            If varDatumFaktura IsNot Nothing AndAlso CDate(varDatumFaktura) <> #12:00:00 AM# Then
                lDenFaktura = CDate(varDatumFaktura).Day
            Else
                lDenFaktura = 1
            End If
            ' Example: with an invoicing date on the 15th and today the 15th, the case is sent; on
            ' the 14th it waits, and it is already unflagged from the previous month.
            If dns.Day = lDenFaktura Then
                pripadyColl = New XPCollectionSun(uow, iP.GetType)
                pripadyColl.Add(iP)

                resMailBody = MailyMerge.Jeden(uow.AplikaciaData, pripadyColl, "MailyMerge_PripadBrarotorCiastkovaFaktura.rtf")
                ' urob subor vyrobneho prikazu
                sosFile = ObneDor.Fw.Data.DataSpolFun.UrobSosSubor(iP)

                AktPripad = iP.Cislo
                mailPredmet = "Notifikačná správa z CRM: Čiastkové fakturovanie spotov z obch. prípadu č. " + AktPripad

                ' A loaded list is passed as one array to a single Posli call; Split keeps
                ' surrounding spaces, so an entry after "; " begins with a space.
                If fakturantMailZoSuboruDat IsNot Nothing Then
                    Call MailyEcoSun.Posli(fakturantMailZoSuboruDat, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                Else
                    Call MailyEcoSun.Posli(fakturantMail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant2Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant3Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant4Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant5Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                End If


                ' The flag is committed after sending, which PriznakOdosielaniaViacnasobFakt later
                ' clears to allow the next month's mail.
                iP.SetMemberValue("OdoslanyMailFakturant", True)
                iP.SaveAndCommit()
                NeodoslannyMail = True
                pripadyColl = Nothing
                sosFile = Nothing

            End If
        Next iP

        Result = NeodoslannyMail
        Return Result

    End Function


    ''' <summary>
    ''' Sends the invoice mail for single-invoiced cases whose invoicing date equals today and whose
    ''' invoicing flag is clear, then sets that flag. It is called only during hour 7, and the flag
    ''' stops repeats on later ticks within that hour.
    ''' </summary>
    Public Shared Function Odosielanie7HodFaktura(ByVal uow As UnitOfWorkSun) As Boolean
        MailyEcoSun.OverOdosielanieNaPozadi()

        Dim Result As Boolean
        Dim NeodoslannyMail As Boolean = False

        Dim fresMailBody As String = String.Empty
        Dim AktPripad As String = String.Empty
        Dim pripadyColl As XPCollectionSun
        Dim resMailBody As String
        Dim sosFile As IO.FileInfo = Nothing
        Dim mailPredmet As String

        Dim dns As Date = Now.Date

        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(
            uow, CriteriaOperator.Parse("(ViacnasobnaFakturacia IS NULL OR ViacnasobnaFakturacia <> 1) AND (OdoslanyMailFakturant IS NULL OR OdoslanyMailFakturant <> 1) AND (DatumFaktura = ?)", dns))
        If Pripady Is Nothing Then
            Return Nothing
        End If

        If 1 = 1 Then ' Ulozene brarotor.dat, lepsie by bolo resp. Organizacia - tOrganizacia.SoSuboromPDF v CRM
            ' Z uloz brarotor.dat prevezmeme adresu ku ktorej chceme poslat !!!!  Pozor sa len na: logo mailing nastavenia 
            Dim path As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "brarotor.dat")
            Dim fi As New System.IO.FileInfo(path)
            If fi.Exists = True Then
                Dim r As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(path)
                Dim veta As String = r.ReadLine()
                If Not String.IsNullOrEmpty(veta) Then
                    ' Same first line of brarotor.dat as in Odosielanie7HodViacnasobFakt; a
                    ' loaded list stays until a non-empty line replaces it.
                    MailingBrarotorMedia.fakturantMailZoSuboruDat = veta.Split(";"c)
                End If
                r.Close()
            End If

        End If
        For Each iP As tPripad In Pripady
            ' The condition is constant, so every matched case is sent.
            If 1 = 1 Then
                pripadyColl = New XPCollectionSun(uow, iP.GetType)
                pripadyColl.Add(iP)

                resMailBody = MailyMerge.Jeden(uow.AplikaciaData, pripadyColl, "MailyMerge_PripadBrarotorFaktura.rtf", False)
                ' urob subor vyrobneho prikazu
                sosFile = ObneDor.Fw.Data.DataSpolFun.UrobSosSubor(iP)

                AktPripad = iP.Cislo
                mailPredmet = "Notifikačná správa z CRM: Fakturovanie spotov z obch. prípadu č. " + AktPripad

                If fakturantMailZoSuboruDat IsNot Nothing Then
                    Call MailyEcoSun.Posli(fakturantMailZoSuboruDat, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                Else
                    Call MailyEcoSun.Posli(fakturantMail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant2Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant3Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant4Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant5Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                End If

                ' This shares OdoslanyMailFakturant with multi-invoicing, but the query above
                ' excludes multi-invoiced cases, so the re-arming step never clears it here.
                iP.SetMemberValue("OdoslanyMailFakturant", True)
                iP.SaveAndCommit()

                NeodoslannyMail = True
                pripadyColl = Nothing
                sosFile = Nothing

            End If
        Next iP

        Result = NeodoslannyMail
        Return Result

    End Function

    ''' <summary>
    ''' Same flow as Odosielanie7HodFaktura but keyed on the advance-invoice date and its own flag,
    ''' so the advance and final invoice mails are tracked independently.
    ''' </summary>
    Public Shared Function Odosielanie7HodZalohovaFaktura(ByVal uow As UnitOfWorkSun) As Boolean
        MailyEcoSun.OverOdosielanieNaPozadi()

        Dim Result As Boolean
        Dim NeodoslannyMail As Boolean = False

        Dim fresMailBody As String = String.Empty
        Dim AktPripad As String = String.Empty
        Dim pripadyColl As XPCollectionSun
        Dim resMailBody As String
        Dim sosFile As IO.FileInfo = Nothing
        Dim mailPredmet As String

        Dim dns As Date = Now.Date

        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(
            uow, CriteriaOperator.Parse("(ViacnasobnaFakturacia IS NULL OR ViacnasobnaFakturacia <> 1) AND (OdoslanyMailFakturantZalFakt IS NULL OR OdoslanyMailFakturantZalFakt <> 1) AND (DatumZalohovaFaktura = ?)", dns))
        ' Matches single-invoiced cases whose advance invoice date is today and whose
        ' OdoslanyMailFakturantZalFakt is not 1.
        If Pripady Is Nothing Then
            Return Nothing
        End If

        If 1 = 1 Then ' Ulozene brarotor.dat, lepsie by bolo resp. Organizacia - tOrganizacia.SoSuboromPDF v CRM
            ' Z uloz brarotor.dat prevezmeme adresu ku ktorej chceme poslat !!!!  Pozor sa len na: logo mailing nastavenia 
            Dim path As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "brarotor.dat")
            Dim fi As New System.IO.FileInfo(path)
            If fi.Exists = True Then
                Dim r As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(path)
                Dim veta As String = r.ReadLine()
                If Not String.IsNullOrEmpty(veta) Then
                    ' Same first line of brarotor.dat as in Odosielanie7HodViacnasobFakt; a
                    ' loaded list stays until a non-empty line replaces it.
                    MailingBrarotorMedia.fakturantMailZoSuboruDat = veta.Split(";"c)
                End If
                r.Close()
            End If

        End If
        For Each iP As tPripad In Pripady
            If 1 = 1 Then
                pripadyColl = New XPCollectionSun(uow, iP.GetType)
                pripadyColl.Add(iP)

                resMailBody = MailyMerge.Jeden(uow.AplikaciaData, pripadyColl, "MailyMerge_PripadBrarotorZalohovaFaktura.rtf", False)
                ' urob subor vyrobneho prikazu
                sosFile = ObneDor.Fw.Data.DataSpolFun.UrobSosSubor(iP)

                AktPripad = iP.Cislo
                mailPredmet = "Notifikačná správa z CRM: Zálohové fakturovanie spotov z obch. prípadu č. " + AktPripad

                If fakturantMailZoSuboruDat IsNot Nothing Then
                    Call MailyEcoSun.Posli(fakturantMailZoSuboruDat, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                Else
                    Call MailyEcoSun.Posli(fakturantMail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant2Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant3Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant4Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    Call MailyEcoSun.Posli(fakturant5Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                End If

                ' Only the advance-invoice flag is set; OdoslanyMailFakturant is left for the
                ' final invoice mail.
                iP.SetMemberValue("OdoslanyMailFakturantZalFakt", True)
                iP.SaveAndCommit()

                NeodoslannyMail = True
                pripadyColl = Nothing
                sosFile = Nothing

            End If
        Next iP

        Result = NeodoslannyMail
        Return Result

    End Function

    ''' <summary>
    ''' At hour 8, warns about every open case that is neither reserved nor broadcasting, mailing
    ''' production, the third graphics address and the responsible person. A global date records the
    ''' day it was done.
    ''' </summary>
    Public Shared Function Odosielanie8HodNevysielaSa(ByVal uow As UnitOfWorkSun) As Boolean
        MailyEcoSun.OverOdosielanieNaPozadi()

        Dim Result As Boolean
        Dim NeodoslannyMail As Boolean = False

        Dim fresMailBody As String = String.Empty
        Dim AktPripad As String = String.Empty
        Dim pripadyColl As XPCollectionSun
        Dim resMailBody As String
        Dim sosFile As IO.FileInfo = Nothing
        Dim mailPredmet As String

        Dim dns As Date = Now.Date
        ' Limit 2 dni ! stoci len raz denne posla, aby nezasypali mail schranku !!!
        ' Od tohto dna casovo upravene podla OKS Ecosun... cca Vysielanie 2 a 3 dni
        Dim limit As Date = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzDatumNotifikacieNevysielaSa
        ' An unset date equals Nothing (the default Date), so the first run proceeds; once the
        ' date is today, later ticks in hour 8 return False at once.
        If limit <> Nothing AndAlso limit >= Today() Then
            Return Nothing
        End If

        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(
            uow, CriteriaOperator.Parse("Stav.Stav <> '0 Rezervované' AND Stav.Stav <> '4 Vysiela sa' AND DatumOtvorenia <= ? AND DatumUzavretia >= ?", dns, dns))
        ' The criteria select cases whose opening date is on or before today and whose closing
        ' date is on or after today.
        If Pripady Is Nothing Then
            Return Nothing
        End If
        For Each iP As tPripad In Pripady
            If 1 = 1 Then
                pripadyColl = New XPCollectionSun(uow, iP.GetType)
                pripadyColl.Add(iP)
                ' 2024 - Konec Expedice, museli dat Pripr. na vysielanie
                resMailBody = MailyMerge.Jeden(uow.AplikaciaData, pripadyColl, "MailyMerge_PripadBrarotorNevysielaSa.rtf", False, False)
                ' urob subor vyrobneho prikazu
                sosFile = ObneDor.Fw.Data.DataSpolFun.UrobSosSubor(iP)

                AktPripad = iP.Cislo
                mailPredmet = "Pozor ! Nevysiela sa spot z obch. prípadu č. " + AktPripad
                ' This shared importance setting is set only here in this class, and nothing in
                ' this class resets it.
                MailyEcoSun.mailImportance = 2
                Call MailyEcoSun.Posli(vyrobcaMail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                Call MailyEcoSun.Posli(grafik3Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                If iP.Zodpovedny IsNot Nothing Then
                    grafik4Mail = iP.Zodpovedny.Mail
                    ' The comparison is case-insensitive under Option Compare Text, so a
                    ' responsible address equal to the third graphics address in any letter case
                    ' is not mailed twice.
                    If Not String.IsNullOrEmpty(grafik4Mail) AndAlso grafik4Mail <> "grafik3@zakaznik.example" Then
                        Call MailyEcoSun.Posli(grafik4Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                    End If
                End If

                ' The date is stored and committed inside the loop but read only at the top, so
                ' every case in this run still gets its warning; with no matching cases the date
                ' stays unchanged and the check repeats on the next tick.
                CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzDatumNotifikacieNevysielaSa = Today
                uow.CommitChanges()

                NeodoslannyMail = True
                pripadyColl = Nothing
                sosFile = Nothing

            End If
        Next iP

        Result = NeodoslannyMail
        Return Result

    End Function

    ''' <summary>
    ''' Called at hour 19 to mail production about produced cases that open tomorrow, flagging each
    ''' with OdoslanyMailVyrobca.
    ''' </summary>
    Public Shared Function Odosielanie19Hod(ByVal uow As UnitOfWorkSun) As Boolean
        MailyEcoSun.OverOdosielanieNaPozadi()

        Dim Result As Boolean
        Dim NeodoslannyMail As Boolean = False

        Dim fresMailBody As String = String.Empty
        Dim AktPripad As String = String.Empty
        Dim pripadyColl As XPCollectionSun
        Dim resMailBody As String
        Dim sosFile As IO.FileInfo = Nothing
        Dim mailPredmet As String

        ' Example: a run on the 9th in the evening gives the 10th, and only cases opening exactly
        ' then match.
        Dim dns As Date = Now.AddDays(1).Date

        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(
            uow, CriteriaOperator.Parse("Stav.Stav like '2 Vyrobené' AND (OdoslanyMailVyrobca IS NULL OR OdoslanyMailVyrobca <> 1) AND DatumOtvorenia = ?", dns))
        If Pripady Is Nothing Then
            Return Nothing
        End If
        For Each iP As tPripad In Pripady
            ' Posielame mail pre vsetky vyrobene spots zajtra
            pripadyColl = New XPCollectionSun(uow, iP.GetType)
            pripadyColl.Add(iP)
            resMailBody = MailyMerge.Jeden(uow.AplikaciaData, pripadyColl, "MailyMerge_PripadBrarotorVyrobene.rtf", False)
            ' urob subor vyrobneho prikazu
            sosFile = ObneDor.Fw.Data.DataSpolFun.UrobSosSubor(iP)

            AktPripad = iP.Cislo
            mailPredmet = "Notifikačná správa z CRM: Vyrobené spoty pre obch. prípad č. " + AktPripad

            Call MailyEcoSun.Posli(vyrobcaMail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})

            iP.SetMemberValue("OdoslanyMailVyrobca", True)
            iP.SaveAndCommit()

            NeodoslannyMail = True
            pripadyColl = Nothing
            sosFile = Nothing

        Next iP

        Result = NeodoslannyMail
        Return Result

    End Function

    ''' <summary>
    ''' Runs on every tick and mails graphics about new cases opening within the next seven days, or
    ''' already past their opening, flagging each with OdoslanyMailGrafik so each case is mailed
    ''' once.
    ''' </summary>
    Public Shared Function OdosielanieGrafik7DniVopred(ByVal uow As UnitOfWorkSun) As Boolean
        MailyEcoSun.OverOdosielanieNaPozadi()

        Dim Result As Boolean
        Dim NeodoslannyMail As Boolean = False

        Dim fresMailBody As String = String.Empty
        Dim AktPripad As String = String.Empty
        Dim pripadyColl As XPCollectionSun
        Dim resMailBody As String
        Dim sosFile As IO.FileInfo = Nothing
        Dim mailPredmet As String

        ' Example: on the 10th the limit is the 17th, so cases opening on the 17th or earlier
        ' qualify.
        Dim dns As Date = Now.AddDays(7).Date
        Dim Pripady As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(
           uow, CriteriaOperator.Parse("Stav.Stav like '1 Nové' AND (OdoslanyMailGrafik IS NULL OR OdoslanyMailGrafik <> 1) AND DatumOtvorenia <= ?", dns))
        If Pripady Is Nothing Then
            Return Nothing
        End If
        If 1 = 1 Then ' Ulozene brarotor.dat, lepsie by bolo resp. Organizacia - tOrganizacia.SoSuboromPDF v CRM
            ' Z uloz brarotor.dat prevezmeme adresu ku ktorej chceme poslat !!!!  Pozor sa len na: logo mailing nastavenia 
            Dim path As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "brarotor.dat")
            Dim fi As New System.IO.FileInfo(path)
            If fi.Exists = True Then
                Dim r As IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(path)
                Dim veta As String = r.ReadLine()
                ' The first line is discarded here. Graphics recipients come from the second
                ' line of brarotor.dat, and invoicing recipients from the first.
                veta = r.ReadLine()
                If Not String.IsNullOrEmpty(veta) Then
                    ' If the file has only one line, the second ReadLine gives Nothing, and the
                    ' previous list or the fixed addresses remain.
                    MailingBrarotorMedia.grafikMailZoSuboruDat = veta.Split(";"c)
                End If
                r.Close()
            End If

        End If
        For Each iP As tPripad In Pripady
            ' Posielame mail pre vsetky nove spots ... pripady 7 dni vopred
            pripadyColl = New XPCollectionSun(uow, iP.GetType)
            pripadyColl.Add(iP)
            resMailBody = MailyMerge.Jeden(uow.AplikaciaData, pripadyColl, "MailyMerge_PripadBrarotorNove.rtf")
            ' urob subor vyrobneho prikazu
            sosFile = ObneDor.Fw.Data.DataSpolFun.UrobSosSubor(iP)

            AktPripad = iP.Cislo
            mailPredmet = "Notifikačná správa z CRM: Nové spoty pre obch. prípad č. " + AktPripad

            ' With a list loaded from the file, the three fixed graphics addresses are not mailed.
            If grafikMailZoSuboruDat IsNot Nothing Then
                Call MailyEcoSun.Posli(grafikMailZoSuboruDat, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
            Else
                Call MailyEcoSun.Posli(grafikMail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                Call MailyEcoSun.Posli(grafik2Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                Call MailyEcoSun.Posli(grafik3Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
            End If
            ' The responsible person is mailed in addition to either recipient set, unless the
            ' address is empty or matches the third graphics literal.
            If iP.Zodpovedny IsNot Nothing Then
                grafik4Mail = iP.Zodpovedny.Mail
                If Not String.IsNullOrEmpty(grafik4Mail) AndAlso grafik4Mail <> "grafik3@zakaznik.example" Then
                    Call MailyEcoSun.Posli(grafik4Mail, String.Empty, String.Empty, mailPredmet, resMailBody, , , {sosFile})
                End If
            End If

            iP.SetMemberValue("OdoslanyMailGrafik", True)
            iP.SaveAndCommit()

            NeodoslannyMail = True
            pripadyColl = Nothing
            sosFile = Nothing

        Next iP

        Result = NeodoslannyMail
        Return Result

    End Function

    ' Tu sa vypocitavju obraty pre Organizacie - cham dal vzhledem k vypoctum pre ZZ, to pujde 2x za den !
    Public Shared Function VypocitanieObratov(ByVal uow As UnitOfWorkSun) As Boolean
        ' Recomputes yearly turnover for each organization not yet processed today: the current,
        ' previous and second-previous year, each a sum of Vynosy over the organization's cases
        ' not in '6 Zrušené'. It is called only in the hour-22 branch of OdosielanieMailov.
        Dim Result As Boolean

        Dim dns As Date = New Date(Today().Year, Today().Month, Today().Day, 0, 0, 0)
        Dim Organizacie As XPCollectionSun(Of tOrganizacia)

        Dim datumOd As Date
        Dim datumDo As Date

        ' Organizations stamped earlier today are skipped, so repeated ticks within hour 22 do the
        ' work once.
        Organizacie = New XPCollectionSun(Of tOrganizacia)(uow, CriteriaOperator.Parse("DatumVypoctuObratov IS NULL Or DatumVypoctuObratov < ?", dns))
        If Organizacie IsNot Nothing Then
            For Each v As tOrganizacia In Organizacie

                If v.Pripady.Count > 0 Then
                    datumOd = New Date(Today().Year, 1, 1)
                    ' Year Y's window is after 31 December of Y-1 and before 1 January of Y+1, by
                    ' closing date; the two other windows shift back one and two years.
                    datumOd = datumOd.AddDays(-1)
                    ' DatumUzavretia - 20.7.2021 bolo DatumVznikuPripadu
                    datumDo = New Date(Today().Year + 1, 1, 1)
                    ' Evaluate runs the sum in the data layer over tPripad rows matching the
                    ' criteria, and the result is assigned directly.
                    v.ObratRocny = uow.Evaluate(GetType(tPripad), CriteriaOperator.Parse("Sum(Vynosy)"), CriteriaOperator.Parse("Organizacia = ? AND Stav.Stav <> '6 Zrušené' AND DatumUzavretia > ? AND DatumUzavretia < ?", v, datumOd, datumDo))

                    datumOd = New Date(Today().Year - 1, 1, 1)
                    datumOd = datumOd.AddDays(-1)
                    ' DatumUzavretia - 20.7.2021 bolo DatumVznikuPripadu
                    datumDo = New Date(Today().Year, 1, 1)
                    v.ObratMinRocny = uow.Evaluate(GetType(tPripad), CriteriaOperator.Parse("Sum(Vynosy)"), CriteriaOperator.Parse("Organizacia = ? AND Stav.Stav <> '6 Zrušené' AND DatumUzavretia > ? AND DatumUzavretia < ?", v, datumOd, datumDo))

                    datumOd = New Date(Today().Year - 2, 1, 1)
                    datumOd = datumOd.AddDays(-1)
                    ' DatumUzavretia - 20.7.2021 bolo DatumVznikuPripadu
                    datumDo = New Date(Today().Year - 1, 1, 1)
                    v.ObratPredMinRocny = uow.Evaluate(GetType(tPripad), CriteriaOperator.Parse("Sum(Vynosy)"), CriteriaOperator.Parse("Organizacia = ? AND Stav.Stav <> '6 Zrušené' AND DatumUzavretia > ? AND DatumUzavretia < ?", v, datumOd, datumDo))

                End If
                ' datum posledneho vypoctu
                v.SetMemberValue("DatumVypoctuObratov", Now)
                ' Organizations without cases are still stamped and saved, so they are skipped
                ' until the next day.
                v.SaveAndCommit()
            Next
        End If

        Return Result

    End Function

    ''' <summary>
    ''' The tick's entry point. The order matters: state moves come first, then
    ''' PriznakOdosielaniaViacnasobFakt re-arms flags before the hour-7 multi-invoicing send checks
    ''' them. The hour gates fire on every tick within that hour, so each gated step relies on its
    ''' own flag or date to avoid repeats.
    ''' </summary>
    Public Shared Sub OdosielanieMailov(ByVal lAplData As AplikaciaData, lDataUow As UnitOfWorkSun, ByVal SplashVisible As Boolean)
        ' Mail notifikacie
        Dim lHod As Integer = Now.Hour

        ZmenyStavuVysielane(lDataUow)
        ZmenyStavuOdvysielane(lDataUow)
        ' The returned flag is ignored here, as for all the steps below.
        ZmenyStavuVyrobene_OdosielanieHned(lDataUow)

        PriznakOdosielaniaViacnasobFakt(lDataUow)

        If lHod = 7 Then
            Odosielanie7HodFaktura(lDataUow)
            Odosielanie7HodZalohovaFaktura(lDataUow)
            Odosielanie7HodViacnasobFakt(lDataUow)
        End If

        If lHod = 8 Then
            Odosielanie8HodNevysielaSa(lDataUow)
        End If

        If lHod = 19 Then
            Odosielanie19Hod(lDataUow)

        End If

        If lHod = 22 Then
            ' Turnover is computed before the summary mail within the same hour-22 tick.
            VypocitanieObratov(lDataUow)
            ZmenyStavuVysielane_Odosielanie22Hod(lDataUow)
        End If

        ' Not hour-gated; it runs last on every tick.
        OdosielanieGrafik7DniVopred(lDataUow)
    End Sub

    ''' <summary>
    ''' Runs on the base class's background worker. Without a current user nothing happens;
    ''' otherwise a fresh unit of work is created for the tick and disposed at End Using, after
    ''' every step has committed its own changes.
    ''' </summary>
    Public Overrides Sub MakeEventDoWork(ByVal p1 As Object, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs)
        If AplData.AktualnyUzivatel IsNot Nothing Then

            Using lDataUow As New UnitOfWorkEcoSun(AplData)
                OdosielanieMailov(AplData, lDataUow, False)
            End Using

        End If

    End Sub

#Region "IDisposable Support"
    ''' <summary>
    ''' Set by Dispose(disposing) so that repeated calls are recognised.
    ''' </summary>
    Private disposedValue As Boolean ' Zjistit nadbytečná volání

    ' Tento kód přidal Visual Basic pro správné implementování vzoru Disposable.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Umiestnite kód spúšťania do dispose(disposing As Boolean).
        Dispose(True)
        ' Suppresses finalization for this instance.
        GC.SuppressFinalize(Me)
    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The disposing branch contains no statements, so a call only marks the instance disposed.
        If Not Me.disposedValue Then
            If disposing Then

            End If

        End If
        Me.disposedValue = True
    End Sub

#End Region

End Class
