' Defines the persisted XPO object for a task or activity record: schedule and reminders,
' responsibility and completion, CMMS maintenance, approval and billing data, and links to a case,
' Organizacia, Prevadzka, device and a source document found by type name and Oid. OnChanged keeps
' dependent fields in step while a user edits, for instance shifting TerminDo with Termin or
' filling performer and date when Dokoncene is ticked. OnSaving re-derives the denormalized texts
' and stores the old Termin, Zodpovedny and Dokoncene in the pred fields. OnSaved passes these to
' the notification mails after the base save. Many branches depend on installation flags in
' SpolocneAppData.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

''' <summary>
''' The class inherits XpoEcoSun and implements two interfaces. For iOpravnenia it supplies the
''' three iPrava rights strings below. For iSpravy it supplies the Spravy, Objekt and Popis members,
''' implemented next to the associations.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
<NazovTabulky("Úloha", "Úlohy")>
<AspEditPage("DetailUlohy")>
<ObrazokTabulky("BO_Task")>
<VXOznacAttribute(VXOznacAttribute.TypOznacovaniaVX.PoliaVxX)>
Public Class tUloha
    Inherits XpoEcoSun
    Implements iOpravnenia, iSpravy

    ''' <summary>
    ''' Captions passed to the GroupField and Band attributes of the properties below, so that
    ''' related fields share one group or band.
    ''' </summary>
    Private Const STR_UdajeUlohy As String = "Údaje úlohy"
    Private Const STR_UdajeAktivity As String = "Údaje aktivity"
    Private _charakter As eCharakterUlohy
    Private _MamNacitane As Boolean
    Public Const STR_BandUlohy As String = "Úlohy"
    Public Const STR_BandAktivity As String = "Aktivity"
    Public Const STR_Fakturacia As String = "Fakturácia"
    <NonPersistent()> Public PrvaNedokocenaUloha As tUloha = Nothing
    <NonPersistent()> Public JeProblem As Boolean = False
    <NonPersistent()> Public lText As String = String.Empty
    ''' <summary>
    ''' Read only in OnSaved. While it is True, the Tag2 check there is skipped and no further task
    ''' is added for the organization.
    ''' </summary>
    <NonPersistent()> Public _RobimOpakUl As Boolean
    ''' <summary>
    ''' A caller sets this before a save from the edit form. OnSaving reads it only for CMMS tasks,
    ''' to choose whether TerminDo follows PlanovanyCasUdrzby or the other way round. It then resets
    ''' it to False, so the flag holds for one save.
    ''' </summary>
    <NonPersistent()> Public UpravaZEditFormu As Boolean
    ''' <summary>
    ''' When set, OnSaving does not call Zariadenie.AktualizujUlohy for this task, so a save made
    ''' with the flag on does not trigger another device-driven update.
    ''' </summary>
    <NonPersistent()> Public PrebiehaAktualizaciaUloh As Boolean
    ''' <summary>
    ''' OnSaved clears this before each notification attempt and fills it with the text of any mail
    ''' failure. Errors there are caught, not thrown, so this field is where they end up.
    ''' </summary>
    <NonPersistent()> Public NotifikaciaMailSprava As String
    'Workaround na problem s nenacitanim hodnoty dokoncene pri vnutornej funkcii vo funkcii OnSaving()
    <NonPersistent> Private predDokoncene As Boolean
    ''' <summary>
    ''' predTermin, predZodpovedny and predNovyZaznam work with predDokoncene. OnSaving fills them
    ''' before the base save, and OnSaved passes them to the notification methods. For a new record
    ''' they keep their defaults.
    ''' </summary>
    <NonPersistent> Private predTermin As Date
    <NonPersistent> Private predZodpovedny As tUzivatel
    <NonPersistent> Private predNovyZaznam As Boolean

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type
    ''' <summary>
    ''' OnLoaded sets this when a record comes from storage unfinished. OnChanged runs the
    ''' completion side effects only for a new record or one with this flag. DajSablonaHelper uses
    ''' it to recognise a task finished in this editing session.
    ''' </summary>
    <NonPersistent> Public OtvorenaAkoNedokoncena As Boolean = False

    ''' <summary>
    ''' Backs the shared Fields property and is created on first use.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun, because DirectCast throws InvalidCastException for
    ''' any other session type. A tUlohaValidator is registered through
    ''' ValidatorGlobal.PridajValidator, and the returned validator is attached to this instance.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
        Dim vBaseVal As ValidatorBase = ValidatorGlobal.PridajValidator(New tUlohaValidator)
        InitValidator(vBaseVal)
    End Sub

    Private _priznak1 As Boolean
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_Priznak1_Priznak1_Caption", "Príznak1")>
    Public Property Priznak1 As Boolean
        Get
            Return _priznak1
        End Get
        Set(value As Boolean)
            SetPropertyValue("Priznak1", _priznak1, value)
        End Set
    End Property
    Private _nesplneneKvoliPrekazke As Boolean
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "NesplneneKvoliPrekazke", "Nesplnené kvôli prekážke")>
    Public Property NesplneneKvoliPrekazke As Boolean
        Get
            Return _nesplneneKvoliPrekazke
        End Get
        Set(value As Boolean)
            SetPropertyValue("NesplneneKvoliPrekazke", _nesplneneKvoliPrekazke, value)
        End Set
    End Property

    Private _opakovanaUlohaSkupina As Guid
    <ShowInGrid(InGrid.Nie), DevExpress.Xpo.Indexed>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "OpakovanaUlohaSkupina", "Opakovaná úloha skupina")>
    Public Property OpakovanaUlohaSkupina As Guid
        Get
            Return _opakovanaUlohaSkupina
        End Get
        Set(value As Guid)
            SetPropertyValue("OpakovanaUlohaSkupina", _opakovanaUlohaSkupina, value)
        End Set
    End Property
    'Ak je true tak sa v editovaciom formulary netahaju kolekcie, ale len zoznamy v mode model
    <NonPersistent(), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "MamNacitane", "Mám načítané")>
    Property MamNacitane As Boolean
        Get
            Return Me._MamNacitane
        End Get
        Set(value As Boolean)
            SetPropertyValue("MamNacitane", Me._MamNacitane, value)
        End Set
    End Property
    ''' <summary>
    ''' Caches the first non-empty Termin it reads, so repeated changes of PlanAktivita on a new
    ''' record count from that first value and do not stack intervals. For example, take a start on
    ''' the 10th. Picking an activity with 3 months gives the 10th three months later, and switching
    ''' then to one with 6 months gives six months after the start, not nine. While Termin is empty
    ''' nothing is cached.
    ''' </summary>
    Private _defaultTermin As DateTime
    <NonPersistent()> Private ReadOnly Property DefaultTermin As Date
        Get
            If _defaultTermin = Nothing Then _defaultTermin = Termin
            Return _defaultTermin
        End Get
    End Property
    Private _opakovanaUlohaOdpojena As Boolean
    <ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "OpakovanaUlohaOdpojena", "Opakovaná úloha odpojená")>
    Public Property OpakovanaUlohaOdpojena As Boolean
        Get
            Return _opakovanaUlohaOdpojena
        End Get
        Set(value As Boolean)
            SetPropertyValue("OpakovanaUlohaOdpojena", _opakovanaUlohaOdpojena, value)
        End Set
    End Property
    ''' <summary>
    ''' Besides Uloha, a Charakter of Prehliadka or Porucha also makes OnSaving capture the pre-save
    ''' state and OnSaved send the notification mails.
    ''' </summary>
    <GroupField(STR_UdajeUlohy), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Charakter", "Charakter")>
    Public Property Charakter As eCharakterUlohy
        Get
            Return Me._charakter
        End Get
        Set(value As eCharakterUlohy)
            SetPropertyValue("Charakter", Me._charakter, value)
        End Set
    End Property
    Private _stavPrace As eStavPrace
    <GroupField(STR_UdajeAktivity), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "StavPrace", "Stav práce")>
    Public Property StavPrace As eStavPrace
        Get
            Return _stavPrace
        End Get
        Set(value As eStavPrace)
            SetPropertyValue("StavPrace", _stavPrace, value)
        End Set
    End Property

    Private _maUkonPravo As Boolean
    <ShowInGrid(InGrid.Nie), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "maUkonPravo", "Má úkon právo")>
    Public Property maUkonPravo As Boolean
        Get
            Return _maUkonPravo
        End Get
        Set(value As Boolean)
            SetPropertyValue("maUkonPravo", _maUkonPravo, value)
        End Set
    End Property

    ''' <summary>
    ''' The three rights strings implement iOpravnenia and are limited to 40 characters. Only the
    ''' read rights string is indexed.
    ''' </summary>
    Private _PravaRead As String
    <GroupField("Oprávnenia"), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_PravaRead_PravaCitanie_Caption", "Práva čítanie"), Size(40), DevExpress.Xpo.Indexed()>
    Public Overloads Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(value As String)
            SetPropertyValue("PravaRead", _PravaRead, value)
        End Set
    End Property
    Private _PravaDelete As String
    <GroupField("Oprávnenia"), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_PravaDelete_PravaVymaz_Caption", "Práva výmaz"), Size(40)>
    Public Overloads Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(value As String)
            SetPropertyValue("PravaDelete", _PravaDelete, value)
        End Set
    End Property
    Private _PravaWrite As String
    <GroupField("Oprávnenia"), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_PravaWrite_PravaZapis_Caption", "Práva zápis"), Size(40)>
    Public Overloads Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(value As String)
            SetPropertyValue("PravaWrite", _PravaWrite, value)
        End Set
    End Property
    ''' <summary>
    ''' Rebuilt on every save from the Ucastnici collection as user Ids, each followed by a
    ''' semicolon, so a direct edit is overwritten by the next save.
    ''' </summary>
    Private _UcastniciUzivatel As String
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_UcastniciUzivatel_UcastniciKody_Caption", "Učastníci (kódy)"), Size(80), DevExpress.Xpo.Indexed()>
    <GroupField("Doplnkové polia")>
    Public Property UcastniciUzivatel As String
        Get
            Return _UcastniciUzivatel
        End Get
        Set(value As String)
            SetPropertyValue("UcastniciUzivatel", _UcastniciUzivatel, value)
        End Set
    End Property
    ''' <summary>
    ''' Also rebuilt in OnSaving. It lists the login names of participant users and the full names
    ''' of participant persons, separated by a comma and a space.
    ''' </summary>
    Private _ucastniciZoznam As String
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "UcastniciZoznam", "Účastníci"), Size(200)>
    <GroupField("Doplnkové polia")>
    Public Property UcastniciZoznam As String
        Get
            Return _ucastniciZoznam
        End Get
        Set(value As String)
            SetPropertyValue("UcastniciZoznam", _ucastniciZoznam, value)
        End Set
    End Property

    ''' <summary>
    ''' Sort key in seconds. When Datum is null, it is the offset of Termin from one fixed reference
    ''' instant, otherwise the offset of Datum from another. Records with a Datum therefore sort by
    ''' that date and the rest by their deadline.
    ''' </summary>
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <PersistentAlias("iif(isnull(Datum),DateDiffSecond(#01/01/1980 12:00:00#,Termin),DateDiffSecond(#01/01/1990 12:00:00#,Datum))")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Poradie", "Poradie")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property Poradie() As Double
        Get
            Return CType(EvaluateAlias("Poradie"), Double)
        End Get
    End Property
    ''' <summary>
    ''' True when a tPredpisUloha exists whose Poradie equals this SablonaPoradie, whose
    ''' PredpisPripad.Kod equals the case's SablonaKod and whose ZobrazPripAjSled is set. As an
    ''' alias it is evaluated by XPO and can be used in criteria.
    ''' </summary>
    <PersistentAlias("iif([<tPredpisUloha>][Poradie=^.SablonaPoradie and PredpisPripad.Kod=^.Pripad.SablonaKod and ZobrazPripAjSled],true,false)")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "SablonaZobrazitSled", "Šablóna - Zobraziť sledovateľov")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property SablonaZobrazitSled() As Boolean
        Get
            Return CType(EvaluateAlias("SablonaZobrazitSled"), Boolean)
        End Get
    End Property
    Private _OznacVx As String
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <Size(100), DXDisplayName(GetType(tPripad), "EcoSunDataRes", "OznacVx", "Označ V"), DevExpress.Xpo.Indexed()>
    <GroupField("Príznaky")>
    Public Property OznacVx As String
        Get
            Return _OznacVx
        End Get
        Set(value As String)
            SetPropertyValue("OznacVx", _OznacVx, value)
        End Set
    End Property
    Private _oznacX As String
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <Size(1), DXDisplayName(GetType(tPripad), "EcoSunDataRes", "OznacX", "Označ X"), DevExpress.Xpo.Indexed()>
    <GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(value As String)
            SetPropertyValue("OznacX", _oznacX, value)
        End Set
    End Property

    ''' <summary>
    ''' Joins the two descriptions, each under its resource heading. The task part ends with a blank
    ''' line so the activity part starts a new paragraph. An empty description drops its heading
    ''' too, and with both empty the result is an empty string.
    ''' </summary>
    Public ReadOnly Property CelyPopis As String
        Get
            Dim popisUlohyText As String = String.Empty
            Dim popisAktivityText As String = String.Empty

            If Not String.IsNullOrEmpty(PopisUlohy) Then
                popisUlohyText = My.Resources.Resources.Popis_úlohy + vbCrLf + PopisUlohy + vbCrLf + vbCrLf
            End If
            If Not String.IsNullOrEmpty(PopisAktivity) Then
                popisAktivityText = My.Resources.Resources.Popis_aktivity + vbCrLf + PopisAktivity
            End If
            Return popisUlohyText + popisAktivityText
        End Get
    End Property
    ''' <summary>
    ''' Calendar caption with the place in parentheses. The next property gives the same text
    ''' without the place, and both are built by DajKalendarDisplayText.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property KalendarDisplayText() As String
        Get
            Return DajKalendarDisplayText(False)
        End Get
    End Property
    <NonPersistent>
    Public ReadOnly Property KalendarDisplayTextBezMiesta() As String
        Get
            Return DajKalendarDisplayText(True)
        End Get
    End Property
    ''' <summary>
    ''' ARGB value of the responsible user's colour, or 0 when nobody is responsible. The next
    ''' property does the same for the planned activity's colour.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property KalendarFarbaUzivatelaArgb() As Integer
        Get
            If Zodpovedny Is Nothing Then Return 0
            Return Zodpovedny.Farba.ToArgb
        End Get
    End Property
    <NonPersistent>
    Public ReadOnly Property KalendarFarbaAktivityArgb() As Integer
        Get
            If PlanAktivita Is Nothing Then Return 0
            Return PlanAktivita.Farba.ToArgb
        End Get
    End Property
    ''' <summary>
    ''' Exposes the global KalendarFarbaPodla setting as an integer, or -1 when global settings are
    ''' not available.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property KalendarFarbaPodlaValue() As Integer
        Get
            Dim oGlobal As tNastaveniaEcoSunGlobal = AplikaciaDataEcoSun.Nastavenia.Global
            If oGlobal Is Nothing Then Return -1
            Return oGlobal.KalendarFarbaPodla
        End Get
    End Property
    ''' <summary>
    ''' Red text marks an unfinished CMMS report of type Havária. Every other task gets 0.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property KalendarForeColorArgb As Integer
        Get
            If Cmms AndAlso TypHlasenia = eTypHlasenia.Havária AndAlso Not Dokoncene Then
                Return System.Drawing.Color.Red.ToArgb
            End If
            Return 0
        End Get
    End Property
    ''' <summary>
    ''' Builds the calendar caption from optional parts. Each part carries its own leading
    ''' separator, so a missing part leaves no stray punctuation. CMMS tasks and other tasks use
    ''' different part orders, as traced below.
    ''' </summary>
    Private Function DajKalendarDisplayText(ByVal bezMiesta As Boolean) As String
        Dim oGlobal As tNastaveniaEcoSunGlobal = AplikaciaDataEcoSun.Nastavenia.Global
        Dim aktivitaText As String = String.Empty
        Dim pripadText As String = String.Empty
        Dim zodpovednyText As String = String.Empty
        Dim miestoText As String = String.Empty
        Dim cisloDokladuText As String = String.Empty
        Dim organizaciaText As String = String.Empty
        Dim zariadenieText As String = String.Empty
        Dim organizacieText As String

        ' The activity prefix appears only when the global setting KalendarZobrazovatAktivitu is
        ' on and the planned activity has a name, giving for example "Revízia: ".
        If Not oGlobal Is Nothing AndAlso oGlobal.KalendarZobrazovatAktivitu AndAlso PlanAktivita IsNot Nothing AndAlso Not String.IsNullOrEmpty(PlanAktivita.Nazov) Then
            aktivitaText = PlanAktivita.Nazov + ": "
        End If

        pripadText = If(String.IsNullOrEmpty(Zadanie), String.Empty, Zadanie)

        ' Under Obvofen, the responsible login is never shown.
        If Not AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then
            If Zodpovedny IsNot Nothing Then
                zodpovednyText = If(String.IsNullOrEmpty(Zodpovedny.LoginMeno), String.Empty, Zodpovedny.LoginMeno)
            End If
        End If
        ' The login gets a leading " · " only when activity or assignment text comes before it. A
        ' caption made of the login alone therefore starts without a separator.
        zodpovednyText = If(String.IsNullOrEmpty(zodpovednyText), String.Empty, If(String.IsNullOrEmpty(aktivitaText + pripadText), zodpovednyText, " · " + zodpovednyText))
        ' bezMiesta = True drops the place. Otherwise a place "Sklad" becomes " (Sklad)".
        miestoText = If(bezMiesta = False AndAlso Not String.IsNullOrEmpty(Miesto), " (" + Miesto + ")", String.Empty)
        cisloDokladuText = If(String.IsNullOrEmpty(CisloDokladu), String.Empty, " · " + String.Format("{0}", CisloDokladu))
        zariadenieText = If(Zariadenie Is Nothing, String.Empty, Zariadenie.Nazov)
        ' CMMS order is activity, assignment, device, login, place, document number. Take activity
        ' "Oprava", assignment "Čerpadlo", device "P1", login "user1", and no place or number. The
        ' caption is then "Oprava: Čerpadlo · P1 · user1".
        If Cmms Then
            zariadenieText = If(String.IsNullOrEmpty(zariadenieText), String.Empty, " · " + zariadenieText)
            Return String.Format("{0}{1}{2}{3}{4}{5}", aktivitaText, pripadText, zariadenieText, zodpovednyText, miestoText, cisloDokladuText)
        Else
            organizacieText = If(Organizacia Is Nothing, String.Empty, Organizacia.Nazov)
            organizaciaText = If(String.IsNullOrEmpty(organizacieText), String.Empty, " · " + organizacieText)
            Dim omeskanieText As String = String.Empty
            ' For non-CMMS tasks the device follows the organization after " | ". With no
            ' organization this part starts directly with " | ".
            organizaciaText = organizaciaText + If(String.IsNullOrEmpty(zariadenieText), String.Empty, " | " + zariadenieText)
            ' Icons need the global KalendarIkonyUloh setting. An unfinished task with positive
            ' Omeskanie gets the warning sign and a finished task gets the tick. An unfinished
            ' task not yet overdue gets no icon.
            If Not oGlobal Is Nothing AndAlso oGlobal.KalendarIkonyUloh Then
                If Not Dokoncene AndAlso Omeskanie > 0 Then
                    omeskanieText = "⚠  "
                ElseIf Dokoncene Then
                    omeskanieText = "☑ "
                End If
            End If
            ' Placeholder {6} puts the icon first. Take an overdue unfinished task with activity
            ' "Revízia", assignment "Kotol", place "Sklad", login "user1", organization "Org",
            ' device "K2" and number "15". It gives "⚠  Revízia: Kotol (Sklad) · user1 · Org | K2
            ' · 15".
            Return String.Format("{6}{0}{1}{2}{3}{4}{5}", aktivitaText, pripadText, miestoText, zodpovednyText, organizaciaText, cisloDokladuText, omeskanieText)
        End If
    End Function
    ''' <summary>
    ''' Whole days from Termin to today, positive once the deadline has passed. A Termin three days
    ''' ago gives 3, and one due tomorrow gives -1. The calendar caption uses a positive value for
    ''' its warning icon.
    ''' </summary>
    <Band(STR_BandUlohy), ShowInGrid(InGrid.Zaskrtavacie)>
    <PersistentAlias("DateDiffDay([Termin], Today())")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Omeskanie", "Omeškanie")>
    <GroupField(STR_UdajeUlohy)>
    Public ReadOnly Property Omeskanie() As Double
        Get
            Return CType(EvaluateAlias("Omeskanie"), Double)
        End Get
    End Property
    ''' <summary>
    ''' Historia lists the tasks sharing this reference together with the tasks of the same case.
    ''' </summary>
    Private _SpolocnaUloha As tUloha
    <Band(STR_BandUlohy), DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_SpolocnaUloha_SpolocnaUloha_Caption", "Spoločná úloha")>
    <GroupField("Doplnkové polia")>
    <ClearReference>
    Public Property SpolocnaUloha As tUloha
        Get
            Return _SpolocnaUloha
        End Get
        Set(value As tUloha)
            SetPropertyValue("SpolocnaUloha", _SpolocnaUloha, value)
        End Set
    End Property
    Private _nadUloha As tUloha
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "NadUloha", "Nadúloha")>
    <GroupField("Doplnkové polia")>
    Public Property NadUloha As tUloha
        Get
            Return _nadUloha
        End Get
        Set(value As tUloha)
            SetPropertyValue("NadUloha", _nadUloha, value)
        End Set
    End Property
    Private _posta As tPosta
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Posta", "Pošta")>
    <GroupField("Kategorizácia")>
    Public Property Posta As tPosta
        Get
            Return _posta
        End Get
        Set(value As tPosta)
            SetPropertyValue("Posta", _posta, value)
        End Set
    End Property
    Private _Aktivita As tTypAktivity
    <DevExpress.Xpo.DisplayName("Aktivita")>
    <Band(STR_BandAktivity)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Aktivita", "Aktivita")>
    <GroupField(STR_UdajeAktivity)>
    Public Property Aktivita As tTypAktivity
        Get
            Return _Aktivita
        End Get
        Set(value As tTypAktivity)
            SetPropertyValue("Aktivita", _Aktivita, value)
        End Set
    End Property
    Private _Zadal As tUzivatel
    <DevExpress.Xpo.DisplayName("Zadal")>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Zadal", "Zadal")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Zadal As tUzivatel
        Get
            Return _Zadal
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Zadal", _Zadal, value)
        End Set
    End Property
    Private _Vykonal As tUzivatel
    <DevExpress.Xpo.DisplayName("Vykonal")>
    <Band(STR_BandAktivity)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_Vykonal_Vykonal_Caption", "Vykonal")>
    <GroupField(STR_UdajeAktivity)>
    Public Property Vykonal As tUzivatel
        Get
            Return _Vykonal
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Vykonal", _Vykonal, value)
        End Set
    End Property
    ''' <summary>
    ''' Each Oid list like this one has a Text twin. OnSaving regenerates the twin through
    ''' DataSpolFun.VytvorTextyzOid from the referenced users' logins, so edits made to the Text
    ''' field alone are overwritten on save.
    ''' </summary>
    Private _dalsiVykonali As String
    <ShowInGrid(InGrid.Odseknuty), Size(SizeAttribute.Unlimited)>
    Public Property DalsiVykonali As String
        Get
            Return _dalsiVykonali
        End Get
        Set(value As String)
            SetPropertyValue("DalsiVykonali", _dalsiVykonali, value)
        End Set
    End Property
    Private _dalsiVykonaliText As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DalsiVykonaliText", "Ďalší vykonávatelia (multipole)")>
    Public Property DalsiVykonaliText As String
        Get
            Return _dalsiVykonaliText
        End Get
        Set(value As String)
            SetPropertyValue("DalsiVykonaliText", _dalsiVykonaliText, value)
        End Set
    End Property
    ''' <summary>
    ''' Oids of the watching users as text. OnChanged appends to it with commas, and its readable
    ''' form Sleduje is rebuilt on every save.
    ''' </summary>
    Private _SledujuOid As String
    <ShowInGrid(InGrid.Odseknuty), Size(SizeAttribute.Unlimited)>
    Public Property SledujuOid As String
        Get
            Return _SledujuOid
        End Get
        Set(value As String)
            SetPropertyValue("SledujuOid", _SledujuOid, value)
        End Set
    End Property
    Private _Sleduje As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "Sleduje", "Sleduje")>
    Public Property Sleduje As String
        Get
            Return _Sleduje
        End Get
        Set(value As String)
            SetPropertyValue("Sleduje", _Sleduje, value)
        End Set
    End Property
    Private _Stav As tStavUlohy
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "tUlohaStav", "Stav úlohy")>
    <GroupField("Kategorizácia")>
    Public Property Stav As tStavUlohy
        Get
            Return _Stav
        End Get
        Set(value As tStavUlohy)
            SetPropertyValue("Stav", _Stav, value)
        End Set
    End Property
    Private _stavUctovny As tStavUctovny
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "StavUctovny", "Účt.stav")>
    <GroupField("Kategorizácia")>
    Public Property StavUctovny As tStavUctovny
        Get
            Return _stavUctovny
        End Get
        Set(value As tStavUctovny)
            SetPropertyValue("StavUctovny", _stavUctovny, value)
        End Set
    End Property
    Private _datumVytvorenia As Date
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "DatumVytvorenia", "Vytvorené")>
    <GroupField(STR_UdajeUlohy)>
    Public Property DatumVytvorenia As Date
        Get
            Return _datumVytvorenia
        End Get
        Set(value As Date)
            SetPropertyValue("DatumVytvorenia", _datumVytvorenia, value)
        End Set
    End Property
    Private _Termin As Date
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DevExpress.Xpo.Indexed()>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Termin", "Termín")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Termin As Date
        Get
            Return Me._Termin
        End Get
        Set(value As Date)
            ' Only the first assignment made outside loading is rounded by
            ' DataSpolFun.ZaokruhlitCasNaHodiny. Later edits and values read from storage are
            ' stored as given.
            If IsLoading = False Then
                If Me._Termin = Nothing Then
                    value = DataSpolFun.ZaokruhlitCasNaHodiny(value)
                End If
            End If
            SetPropertyValue("Termin", Me._Termin, value)
        End Set
    End Property
    ''' <summary>
    ''' Computed on each read from Termin minus the current time, so the text changes as time passes
    ''' and nothing is stored.
    ''' </summary>
    <ShowInGrid(InGrid.Nie), NonPersistent()>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "TerminSplneniaSlovom", "Termín splnenia")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property TerminSplneniaSlovom() As String
        Get
            Return Retazce.RozdielCasuSlovomTermin(Termin - Now())
        End Get
    End Property
    ''' <summary>
    ''' OnChanged keeps this after Termin and shifts it when Termin moves, and OnSaving checks the
    ''' same order again before storing.
    ''' </summary>
    Private _TerminDo As Date
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DevExpress.Xpo.Indexed()>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "TerminDo", "Termín do")>
    <GroupField(STR_UdajeUlohy)>
    Public Property TerminDo As Date
        Get
            Return _TerminDo
        End Get
        Set(value As Date)
            SetPropertyValue("TerminDo", _TerminDo, value)
        End Set
    End Property
    ''' <summary>
    ''' When this changes on an existing record and the previous responsible user is the current
    ''' user, OnChanged adds that user to SledujuOid.
    ''' </summary>
    Private _Zodpovedny As tUzivatel
    <HromadnaZmenaPovolena("LoginMeno", True, Nothing, Nothing, False, "Oid")>
    <DevExpress.Xpo.Indexed()>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Zodpovedny As tUzivatel
        Get
            Return _Zodpovedny
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Zodpovedny", _Zodpovedny, value)
        End Set
    End Property
    ''' <summary>
    ''' Holds user Oids as text. JeZodpovednyAleboDalsiZodpovedny lets a user save when that user's
    ''' Oid string appears in it.
    ''' </summary>
    Private _dalsiZodpovedni As String
    <Size(SizeAttribute.Unlimited)>
    <ShowInGrid(InGrid.Odseknuty)>
    Public Property DalsiZodpovedni As String
        Get
            Return _dalsiZodpovedni
        End Get
        Set(value As String)
            SetPropertyValue("DalsiZodpovedni", _dalsiZodpovedni, value)
        End Set
    End Property
    Private _dalsiZodpovedniText As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPripad), "EcoSunDataRes", "DalsiZodpovedniText", "Ďalší zodpovední (multipole)")>
    Public Property DalsiZodpovedniText As String
        Get
            Return _dalsiZodpovedniText
        End Get
        Set(value As String)
            SetPropertyValue("DalsiZodpovedniText", _dalsiZodpovedniText, value)
        End Set
    End Property
    Private _PlanAktivita As tTypAktivity
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_PlanAktivita_PlanAktivita_Caption", "Plán.aktivita")>
    <GroupField(STR_UdajeUlohy)>
    Public Property PlanAktivita As tTypAktivity
        Get
            Return _PlanAktivita
        End Get
        Set(value As tTypAktivity)
            SetPropertyValue("PlanAktivita", _PlanAktivita, value)
        End Set
    End Property
    Private _PopisAktivity As String
    <Size(SizeAttribute.Unlimited), ShowInGrid(InGrid.Zaskrtavacie)>
    <Band(STR_BandAktivity)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PopisAktivity", "Popis aktivity")>
    <GroupField(STR_UdajeAktivity)>
    Public Property PopisAktivity As String
        Get
            Return _PopisAktivity
        End Get
        Set(value As String)
            SetPropertyValue("PopisAktivity", _PopisAktivity, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Odseknuty)>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PopisPrvyRiadok", "Popis riadok")>
    <GroupField(STR_UdajeUlohy)>
    Public ReadOnly Property PopisPrvyRiadok As String
        Get
            ' Returns the text before the first CRLF of PopisAktivity. A description without a
            ' line break is returned whole.
            Dim prepText() As String = Split(PopisAktivity, vbCrLf)
            If prepText.Length > 0 Then
                Return prepText(0)
            End If
            Return String.Empty
        End Get
    End Property
    Private _Precitane As Boolean = False
    <ShowInGrid(InGrid.Odseknuty), DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Precitane", "Prečítané")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Precitane As Boolean
        Get
            Return _Precitane
        End Get
        Set(value As Boolean)
            SetPropertyValue("Precitane", _Precitane, value)
        End Set
    End Property
    ''' <summary>
    ''' The recipient is Zadal once the task is done, and Zodpovedny before that. The task is marked
    ''' read only when that recipient is the logged-in user, compared by Oid. Deleted or deleting
    ''' records are left untouched.
    ''' </summary>
    Public Sub OznacAkoPrecitanu()
        If IsDeleted OrElse IsDeleting Then Exit Sub
        Dim uzivatelObdrzal As tUzivatel = If(Dokoncene, Zadal, Zodpovedny)
        Dim uzivatelPrihlaseny As tUzivatel = oAplikaciaData.AktualnyUzivatel
        If Not uzivatelObdrzal Is Nothing AndAlso Not uzivatelPrihlaseny Is Nothing AndAlso uzivatelObdrzal.Oid = uzivatelPrihlaseny.Oid Then
            Precitane = True
        End If
    End Sub

    Private _trvaniePlan As Decimal
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_Trvanie_PlanHod_Caption", "Plán hod.")>
    Public Property TrvaniePlan As Decimal
        Get
            Return _trvaniePlan
        End Get
        Set(value As Decimal)
            SetPropertyValue("TrvaniePlan", _trvaniePlan, value)
        End Set
    End Property
    Private _Trvanie As Decimal
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Trvanie", "Hod.")>
    <GroupField(STR_UdajeAktivity)>
    Public Property Trvanie As Decimal
        Get
            Return _Trvanie
        End Get
        Set(value As Decimal)
            SetPropertyValue("Trvanie", _Trvanie, value)
        End Set
    End Property
    <ShowInGrid(InGrid.Odseknuty)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "TrvanieHM", "HH:MM")>
    <GroupField(STR_UdajeAktivity)>
    Public ReadOnly Property TrvanieHM As String
        Get
            ' Turns decimal hours into HH:MM. For example, 1.5 gives "01:30" and 8.25 gives
            ' "08:15". Zero gives an empty string rather than "00:00".
            If Trvanie = 0 Then Return String.Empty
            Dim hodinCastStr As String = Right("0" + Int(Trvanie).ToString, 2)
            Dim minutyCastStr As String = Right("0" + ((Trvanie - Int(Trvanie)) * 60).ToString("0"), 2)
            Return String.Format("{0}:{1}", hodinCastStr, minutyCastStr)
        End Get
    End Property
    Private _Priorita As EnumPriorita
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Priorita", "Priorita")>
    <GroupField("Kategorizácia")>
    Public Property Priorita As EnumPriorita
        Get
            Return _Priorita
        End Get
        Set(value As EnumPriorita)
            SetPropertyValue("Priorita", _Priorita, value)
        End Set
    End Property
    Private _Cesta As Integer
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Cesta", "Km")>
    <GroupField(STR_UdajeAktivity)>
    Public Property Cesta As Integer
        Get
            Return _Cesta
        End Get
        Set(value As Integer)
            SetPropertyValue("Cesta", _Cesta, value)
        End Set
    End Property
    ''' <summary>
    ''' Ticking or unticking this fills or clears activity fields in OnChanged. A change between
    ''' loading and saving resets Precitane and takes part in the completed-task mail.
    ''' </summary>
    Private _Dokoncene As Boolean
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <Band(STR_BandUlohy)>
    <DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Dokoncene", "Dokončené")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Dokoncene As Boolean
        Get
            Return _Dokoncene
        End Get
        Set(value As Boolean)
            SetPropertyValue("Dokoncene", _Dokoncene, value)
        End Set
    End Property
    Private _Skryta As Boolean
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Skryta", "Skrytá"), System.ComponentModel.DefaultValue(False)>
    <GroupField("Doplnkové polia")>
    Public Property Skryta As Boolean
        Get
            Return _Skryta
        End Get

        Set(ByVal value As Boolean)
            ' Under Welnedor, only a Manager can change Skryta. Other users' changes are
            ' ignored without an error.
            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                If oAplikaciaData.AktualnyUzivatel.Skupina.TypUzivatel = eTypUzivatel.Manager Then SetPropertyValue("Skryta", _Skryta, value)
            Else
                SetPropertyValue("Skryta", Me._Skryta, value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' True for a task, False for a plain activity record. Popis shows Zadanie for a task and the
    ''' first activity line otherwise, and OnSaving marks a finished non-task as read.
    ''' </summary>
    Private _Zadana As Boolean
    <Band(STR_BandUlohy), ShowInGrid(InGrid.Nie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "tUlohaUloha", "Úloha zadaná")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Uloha As Boolean
        Get
            Return _Zadana
        End Get
        Set(value As Boolean)
            SetPropertyValue("Uloha", _Zadana, value)
        End Set
    End Property
    Private _pocitadlo1 As Integer
    <ShowInGrid(InGrid.Odseknuty)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pocitadlo1", "Poč.1")>
    <GroupField("Doplnkové polia")>
    Public Property Pocitadlo1 As Integer
        Get
            Return _pocitadlo1
        End Get
        Set(value As Integer)
            SetPropertyValue("Pocitadlo1", _pocitadlo1, value)
        End Set
    End Property

    Private _kategoria1 As tKategoriaAktivity
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Kategoria1", "Kategória 1")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria1 As tKategoriaAktivity
        Get
            Return _kategoria1
        End Get
        Set(value As tKategoriaAktivity)
            SetPropertyValue("Kategoria1", _kategoria1, value)
        End Set
    End Property
    Private _kategoria2 As tKategoriaAktivity
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Kategoria2", "Kategória 2")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria2 As tKategoriaAktivity
        Get
            Return _kategoria2
        End Get
        Set(value As tKategoriaAktivity)
            SetPropertyValue("Kategoria2", _kategoria2, value)
        End Set
    End Property
    Private _kategoria3 As tKategoriaAktivity
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Kategoria3", "Kategória 3")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria3 As tKategoriaAktivity
        Get
            Return _kategoria3
        End Get
        Set(value As tKategoriaAktivity)
            SetPropertyValue("Kategoria3", _kategoria3, value)
        End Set
    End Property
    Private _tag As String
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Tag", "Tag")>
    <GroupField("Doplnkové polia")>
    Public Property Tag As String
        Get
            Return _tag
        End Get
        Set(value As String)
            SetPropertyValue("Tag", _tag, value)
        End Set
    End Property
    Private _tag1 As String
    <ShowInGrid(InGrid.Odseknuty), Size(50)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Tag1", "Značka 1")>
    <GroupField("Doplnkové polia")>
    Public Property Tag1 As String
        Get
            Return _tag1
        End Get
        Set(value As String)
            SetPropertyValue("Tag1", _tag1, value)
        End Set
    End Property
    Private _tag2 As String
    <Size(20)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Tag2", "Tag 2")>
    <GroupField("Doplnkové polia")>
    Public Property Tag2 As String
        Get
            Return _tag2
        End Get
        Set(value As String)
            SetPropertyValue("Tag2", _tag2, value)
        End Set
    End Property
    Private _PredpisUloha As tPredpisUloha
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_PredpisUloha_PredpisUlohy_Caption", "Predpis úlohy")>
    <GroupField("Doplnkové polia")>
    Public Property PredpisUloha As tPredpisUloha
        Get
            Return _PredpisUloha
        End Get
        Set(value As tPredpisUloha)
            SetPropertyValue("PredpisUloha", _PredpisUloha, value)
        End Set
    End Property
    Private _sablonaPoradie As Integer
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "SablonaPoradie", "Poradie/číslo šablóny")>
    Public Property SablonaPoradie As Integer
        Get
            Return _sablonaPoradie
        End Get
        Set(value As Integer)
            SetPropertyValue("SablonaPoradie", _sablonaPoradie, value)
        End Set
    End Property
    Private _datumNotifikaciePredpisUloha As Date
    <Persistent>
    <ShowInGrid(InGrid.Zaskrtavacie), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "DatumNotifikaciePredpisUloha", "DatumNotifikaciePredpisUloha")>
    Public Property DatumNotifikaciePredpisUloha As Date
        Get
            Return _datumNotifikaciePredpisUloha
        End Get
        Set(value As Date)
            SetPropertyValue("DatumNotifikaciePredpisUloha", _datumNotifikaciePredpisUloha, value)
        End Set
    End Property
    Private _PocetOpakovanychNotifikacii As Integer
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PocetOpakovanychNotifikacii", "Počet opakovaných notifikácií")>
    Public Property PocetOpakovanychNotifikacii As Integer
        Get
            Return _PocetOpakovanychNotifikacii
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetOpakovanychNotifikacii", _PocetOpakovanychNotifikacii, value)
        End Set
    End Property
    ''' <summary>
    ''' Year and month of Datum as text, with the month padded to two digits, so month 3 ends in
    ''' "-03". Activities of one month share the same value.
    ''' </summary>
    <PersistentAlias("Concat(GetYear(Datum),'-',iif(GetMonth(Datum)<10,concat('0',GetMonth(Datum)),GetMonth(Datum)))")>
    <ShowInGrid(InGrid.Odseknuty), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Obdobie", "Obdobie")>
    <GroupField(STR_UdajeAktivity)>
    Public ReadOnly Property Obdobie() As String
        Get
            Return CStr(EvaluateAlias("Obdobie"))
        End Get
    End Property

    ''' <summary>
    ''' These three flags are aliases over collection counts, so they can be filtered and sorted on
    ''' without loading the collections into the object.
    ''' </summary>
    <PersistentAlias("Spravy.Count>0")>
    <ShowInGrid(InGrid.Odseknuty)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "tUlohaSprava", "Správy")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property Sprava() As Boolean
        Get
            Return CBool(EvaluateAlias("Sprava"))
        End Get
    End Property
    <PersistentAlias("Prilohy.Count>0")>
    <ShowInGrid(InGrid.Odseknuty)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Priloha", "Príloha")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property Priloha() As Boolean
        Get
            Return CBool(EvaluateAlias("Priloha"))
        End Get
    End Property
    <PersistentAlias("KontaktInfo.Count>0")>
    <ShowInGrid(InGrid.Odseknuty)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Kontakty", "Kontakty")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property Kontakty() As Boolean
        Get
            Return CBool(EvaluateAlias("Kontakty"))
        End Get
    End Property
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_PrilohySuvisiace_PrilohySuvisiace_Caption", "Prílohy súvisiace")>
    Public ReadOnly Property PrilohyAll() As XPCollectionSun(Of tPriloha)
        Get
            ' Returns the attachments of this task. When a case is set, it also returns those of
            ' the case and those of any task in the same case. A new collection is built on every
            ' read.
            Dim criteria As CriteriaOperator = CriteriaOperator.Parse("Uloha = ?", Oid)
            If Not Me.Pripad Is Nothing Then
                criteria = CriteriaOperator.Or(criteria, CriteriaOperator.Parse("Pripad = ? or Uloha.Pripad = ?", Pripad, Pripad))
            End If
            Return New XPCollectionSun(Of tPriloha)(Session, criteria)
        End Get
    End Property

    ''' <summary>
    ''' Starts with the assignment cut to 150 characters, then the responsible login. It ends with
    ''' the organization name and case description in parentheses. A missing organization or case
    ''' leaves its slot empty.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Dim ret As String = String.Empty
            Dim zodpovednyText As String = String.Empty

            If Not Zodpovedny Is Nothing Then zodpovednyText = Zodpovedny.LoginMeno.ToString

            ret = String.Format("{0}, {1} ({2}, {3})", Retazce.SkratText(Zadanie, 150), zodpovednyText, Organizacia?.Nazov, Pripad?.Popis)
            Return ret

        End Get
    End Property

    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Historia", "Historia")>
    Public ReadOnly Property Historia As XPCollectionSun(Of tUloha)
        Get
            ' Returns the tasks of the same case or with the same SpolocnaUloha. When a case is
            ' first assigned, OnChanged walks this list to move the related tasks to that case.
            Dim data As New XPCollectionSun(Of tUloha)(Session, CriteriaOperator.Parse("Pripad.Oid=? or SpolocnaUloha.Oid=?", Pripad, SpolocnaUloha))
            Return data
        End Get
    End Property

    Private _GoogleEntryId As String
    <Size(256)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "GoogleEntryId", "GoogleEntryId")>
    <GroupField("Systémové polia")>
    Public Property GoogleEntryId As String
        Get
            Return _GoogleEntryId
        End Get
        Set(value As String)
            SetPropertyValue("GoogleEntryId", _GoogleEntryId, value)
        End Set
    End Property
    Private _outlookEntryId As String
    <Size(256)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "OutlookEntryId", "OutlookEntryId")>
    <GroupField("Systémové polia")>
    Public Property OutlookEntryId As String
        Get
            Return _outlookEntryId
        End Get
        Set(value As String)
            SetPropertyValue("OutlookEntryId", _outlookEntryId, value)
        End Set
    End Property
    Private _CelyDen As Boolean
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "CelyDen", "Celý deň")>
    <GroupField(STR_UdajeUlohy)>
    Public Property CelyDen As Boolean
        Get
            Return _CelyDen
        End Get
        Set(value As Boolean)
            SetPropertyValue("CelyDen", _CelyDen, value)
        End Set
    End Property
    ''' <summary>
    ''' The activity date. OnChanged fills it when the task is completed and clears it when
    ''' completion is unticked.
    ''' </summary>
    Private _Datum As Date
    <DevExpress.Xpo.DisplayName("Dátum")>
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <Band(STR_BandAktivity)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Datum", "Dátum")>
    <GroupField(STR_UdajeAktivity)>
    Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property
    Private _DatumDo As Date
    <ShowInGrid(InGrid.Odseknuty)>
    <Band(STR_BandAktivity)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "DatumDo", "Dátum do")>
    <GroupField(STR_UdajeAktivity)>
    Public Property DatumDo As Date
        Get
            Return _DatumDo
        End Get
        Set(value As Date)
            SetPropertyValue("DatumDo", _DatumDo, value)
        End Set
    End Property
    Private _Label As Integer
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Label", "Label")>
    <GroupField(STR_UdajeUlohy)>
    Public Property [Label] As Integer
        Get
            Return _Label
        End Get
        Set(value As Integer)
            SetPropertyValue("Label", _Label, value)
        End Set
    End Property
    Private _Miesto As String
    <Size(SizeAttribute.Unlimited), Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Miesto", "Miesto")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Miesto As String
        Get
            Return _Miesto
        End Get
        Set(value As String)
            SetPropertyValue("Miesto", _Miesto, value)
        End Set
    End Property
    Private _Opakovanie As String
    <Size(SizeAttribute.Unlimited), Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Opakovanie", "Opakovanie")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Opakovanie As String
        Get
            Return _Opakovanie
        End Get
        Set(value As String)
            SetPropertyValue("Opakovanie", _Opakovanie, value)
        End Set
    End Property
    Private _jePripomienka As Boolean
    <Band(STR_BandUlohy)>
    <DevExpress.Xpo.Indexed()>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "JePripomienka", "Je pripomienka")>
    <GroupField(STR_UdajeUlohy)>
    Public Property JePripomienka As Boolean
        Get
            Return _jePripomienka
        End Get
        Set(value As Boolean)
            SetPropertyValue("JePripomienka", _jePripomienka, value)
        End Set
    End Property
    ''' <summary>
    ''' Lead time of the reminder before Termin. OnChanged keeps it and PripomienkaTermin consistent
    ''' in both directions.
    ''' </summary>
    Private _pripomienkaTrvanie As TimeSpan
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PripomienkaTrvanie", "Pripomienka trvanie")>
    <GroupField(STR_UdajeUlohy)>
    Public Property PripomienkaTrvanie As TimeSpan
        Get
            Return _pripomienkaTrvanie
        End Get
        Set(value As TimeSpan)
            SetPropertyValue("PripomienkaTrvanie", _pripomienkaTrvanie, value)
        End Set
    End Property
    ''' <summary>
    ''' After OnChanged has run, this equals Termin minus PripomienkaTrvanie.
    ''' </summary>
    Private _pripomienkaTermin As Date
    <Band(STR_BandUlohy)>
    <DevExpress.Xpo.Indexed>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PripomienkaTermin", "Pripomienka termín")>
    <GroupField(STR_UdajeUlohy)>
    Public Property PripomienkaTermin As Date
        Get
            Return _pripomienkaTermin
        End Get
        Set(value As Date)
            SetPropertyValue("PripomienkaTermin", _pripomienkaTermin, value)
        End Set
    End Property
    Private _Pripomienka As String
    <Size(SizeAttribute.Unlimited), Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pripomienka", "Pripomienka")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Pripomienka As String
        Get
            Return _Pripomienka
        End Get
        Set(value As String)
            SetPropertyValue("Pripomienka", _Pripomienka, value)
        End Set
    End Property
    Private _StavSchodzky As Integer
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "StavSchodzky", "Stav schôdzky")>
    <GroupField(STR_UdajeUlohy)>
    Public Property StavSchodzky As Integer
        Get
            Return _StavSchodzky
        End Get
        Set(value As Integer)
            SetPropertyValue("StavSchodzky", _StavSchodzky, value)
        End Set
    End Property
    Private _Zadanie As String
    <Size(500), ShowInGrid(InGrid.Zaskrtavacie)>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Zadanie", "Zadanie")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Zadanie As String
        Get
            Return _Zadanie
        End Get
        Set(value As String)
            SetPropertyValue("Zadanie", _Zadanie, value)
        End Set
    End Property
    Private _TypSchodzky As Integer
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "TypSchodzky", "Typ schôdzky"), Band(STR_BandUlohy)>
    <GroupField(STR_UdajeUlohy)>
    Public Property TypSchodzky As Integer
        Get
            Return _TypSchodzky
        End Get
        Set(value As Integer)
            SetPropertyValue("TypSchodzky", _TypSchodzky, value)
        End Set
    End Property
    Private _PopisUlohy As String
    <Size(SizeAttribute.Unlimited)>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PopisUlohy", "Popis úlohy")>
    <GroupField(STR_UdajeUlohy)>
    Public Property PopisUlohy As String
        Get
            Return _PopisUlohy
        End Get
        Set(value As String)
            SetPropertyValue("PopisUlohy", _PopisUlohy, value)
        End Set
    End Property

    Private _kalendar As Boolean
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Kalendar", "Kalendár")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Kalendar As Boolean
        Get
            Return _kalendar
        End Get
        Set(value As Boolean)
            SetPropertyValue("Kalendar", _kalendar, value)
        End Set
    End Property
    Private _hodnota1 As Decimal
    <HromadnaZmenaPovolena("", False, Nothing, Nothing, False, "Oid")>
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Hodnota1", "Hodnota 1")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Hodnota1 As Decimal
        Get
            Return _hodnota1
        End Get
        Set(value As Decimal)
            SetPropertyValue("Hodnota1", _hodnota1, value)
        End Set
    End Property
    Private _hodnota2 As Decimal
    <Band(STR_BandUlohy)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Hodnota2", "Hodnota 2")>
    <GroupField(STR_UdajeUlohy)>
    Public Property Hodnota2 As Decimal
        Get
            Return _hodnota2
        End Get
        Set(value As Decimal)
            SetPropertyValue("Hodnota2", _hodnota2, value)
        End Set
    End Property
    ''' <summary>
    ''' Together with PlanServisuID, this makes a finished task schedule the device's next service
    ''' when it is saved.
    ''' </summary>
    Private _servisZariadenia As Boolean
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "ServisZariadenia", "Servis zariadenia")>
    Public Property ServisZariadenia As Boolean
        Get
            Return _servisZariadenia
        End Get
        Set(value As Boolean)
            SetPropertyValue("ServisZariadenia", _servisZariadenia, value)
        End Set
    End Property
    Private _planServisuId As Guid
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PlanServisuID", "ID plánu servisu")>
    Public Property PlanServisuID As Guid
        Get
            Return _planServisuId
        End Get
        Set(value As Guid)
            SetPropertyValue("PlanServisuID", _planServisuId, value)
        End Set
    End Property
    Private _archivovane As Boolean
    <DevExpress.Xpo.Indexed>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Archivovane", "Archivované")>
    Public Property Archivovane As Boolean
        Get
            Return _archivovane
        End Get
        Set(value As Boolean)
            SetPropertyValue("Archivovane", _archivovane, value)
        End Set
    End Property

    ''' <summary>
    ''' Scheduler data source holding every task with Kalendar set, read in the given session.
    ''' </summary>
    Public Shared Function GetCalendarCollection(calendarUOW As Session) As XPCollectionSun
        Return New XPCollectionSun(calendarUOW, GetType(tUloha), CriteriaOperator.Parse("Kalendar=?", True))
    End Function
    ''' <summary>
    ''' Scheduler resources listing all users, sorted by login.
    ''' </summary>
    Public Shared Function GetResourcesCollection(calendarUOW As Session) As XPCollectionSun
        Return New XPCollectionSun(calendarUOW, GetType(tUzivatel), Nothing, New SortProperty("LoginMeno", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function
    ''' <summary>
    ''' Limits resources to users responsible for at least one calendar task and not marked
    ''' Neplatny. The LINQ query runs at once through ToList, and the distinct users go into a new
    ''' user collection in the same session.
    ''' </summary>
    Public Shared Function GetResourcesCollectionFilter(calendarUOW As Session) As XPCollectionSun
        Dim xpq As New XPQuery(Of tUloha)(calendarUOW)
        Dim uzivatelia As List(Of tUzivatel) = (From u As tUloha In xpq
                Where u.Kalendar = True AndAlso u.Zodpovedny.Neplatny = False
                Select u.Zodpovedny).Distinct.ToList

        Dim uresource As XPCollectionSun = New XPCollectionSun(calendarUOW, GetType(tUzivatel))
        uresource.AddRange(uzivatelia)
        Return uresource
    End Function
    ''' <summary>
    ''' Same text as Zadanie, exposed as an alias so it can be used in criteria and grids.
    ''' </summary>
    <PersistentAlias("Zadanie")>
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "LogText", "LogText")>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property LogText() As String
        Get
            Return CType(EvaluateAlias("LogText"), String)
        End Get
    End Property
    ''' <summary>
    ''' New records start in state Nový.
    ''' </summary>
    Private _SchvalovanieStav As EnumStavSchvalovania = EnumStavSchvalovania.Nový
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "SchvalovanieStav", "Stav schvaľovania")>
    <GroupField("Schvaľovanie")>
    Public Property SchvalovanieStav As EnumStavSchvalovania
        Get
            Return _SchvalovanieStav
        End Get
        Set(value As EnumStavSchvalovania)
            SetPropertyValue("SchvalovanieStav", _SchvalovanieStav, value)
        End Set
    End Property
    Private _SchvalovanieTerminDo As Date
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "SchvalovanieTerminDo", "Termín schválenia do")>
    <GroupField("Schvaľovanie")>
    Public Property SchvalovanieTerminDo As Date
        Get
            Return _SchvalovanieTerminDo
        End Get
        Set(value As Date)
            SetPropertyValue("SchvalovanieTerminDo", _SchvalovanieTerminDo, value)
        End Set
    End Property
    Private _Schvalovatel As tUzivatel
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Schvalovatel", "Schvaľovateľ")>
    <GroupField("Schvaľovanie")>
    Public Property Schvalovatel As tUzivatel
        Get
            Return _Schvalovatel
        End Get
        Set(value As tUzivatel)
            SetPropertyValue("Schvalovatel", _Schvalovatel, value)
        End Set
    End Property
    Private _SchvalovanieText As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_SchvalovanieText_TextPreSchvalovatela_Caption", "Text pre schvaľovateľa")>
    <GroupField("Schvaľovanie")>
    Public Property SchvalovanieText As String
        Get
            Return _SchvalovanieText
        End Get
        Set(value As String)
            SetPropertyValue("SchvalovanieText", _SchvalovanieText, value)
        End Set
    End Property
    Private _SchvalovatelVyjadrenie As String
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "SchvalovatelVyjadrenie", "Vyjadrenie schvaľovateľa")>
    <GroupField("Schvaľovanie")>
    Public Property SchvalovatelVyjadrenie As String
        Get
            Return _SchvalovatelVyjadrenie
        End Get
        Set(value As String)
            SetPropertyValue("SchvalovatelVyjadrenie", _SchvalovatelVyjadrenie, value)
        End Set
    End Property
    Private _SchvalovaniePoradie As Integer
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "SchvalovaniePoradie", "Poradie schvaľovania")>
    <GroupField("Schvaľovanie")>
    Public Property SchvalovaniePoradie As Integer
        Get
            Return _SchvalovaniePoradie
        End Get
        Set(value As Integer)
            SetPropertyValue("SchvalovaniePoradie", _SchvalovaniePoradie, value)
        End Set
    End Property
    Private _vtz As Boolean
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Vtz", "Vtz")>
    <GroupField("VTZ")>
    Public Property Vtz As Boolean
        Get
            Return _vtz
        End Get
        Set(value As Boolean)
            SetPropertyValue("Vtz", _vtz, value)
        End Set
    End Property
    ''' <summary>
    ''' OnSaving copies the case's device here unless Vtz is set. Later in the same save, the task
    ''' is handed to Zariadenie.AktualizujUlohy.
    ''' </summary>
    Private _Zariadenie As tZariadenie
    <ClearReference> <Persistent("Zariadenie")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    <GroupField("VTZ")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue("Zariadenie", _Zariadenie, value)
        End Set
    End Property
    Private _DalsieZariadenia As String
    <GroupField("VTZ")>
    Public Property DalsieZariadenia As String
        Get
            Return _DalsieZariadenia
        End Get
        Set(value As String)
            SetPropertyValue("DalsieZariadenia", _DalsieZariadenia, value)
        End Set
    End Property
    Private _DalsieZariadeniaText As String
    <GroupField("VTZ")>
    Public Property DalsieZariadeniaText As String
        Get
            Return _DalsieZariadeniaText
        End Get
        Set(value As String)
            SetPropertyValue("DalsieZariadeniaText", _DalsieZariadeniaText, value)
        End Set
    End Property
    Private _utz As Boolean
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Utz", "Utz")>
    <GroupField("UTZ")>
    Public Property Utz As Boolean
        Get
            Return _utz
        End Get
        Set(value As Boolean)
            SetPropertyValue("Utz", _utz, value)
        End Set
    End Property
    ''' <summary>
    ''' Changes the calendar caption layout and the red Havária colour, and enables the
    ''' maintenance-time logic in OnSaving.
    ''' </summary>
    Private _cmms As Boolean
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Cmms", "CMMS")>
    <GroupField("CMMS")>
    Public Property Cmms As Boolean
        Get
            Return _cmms
        End Get
        Set(value As Boolean)
            SetPropertyValue("Cmms", _cmms, value)
        End Set
    End Property
    Private _typHlasenia As eTypHlasenia
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "TypHlasenia", "Typ hlásenia")>
    <GroupField("CMMS")>
    Public Property TypHlasenia As eTypHlasenia
        Get
            Return _typHlasenia
        End Get
        Set(value As eTypHlasenia)
            SetPropertyValue("TypHlasenia", _typHlasenia, value)
        End Set
    End Property
    Private _typUdrzby As eTypUdrzby
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "TypUdrzby", "Typ údržby")>
    <GroupField("CMMS")>
    Public Property TypUdrzby As eTypUdrzby
        Get
            Return _typUdrzby
        End Get
        Set(value As eTypUdrzby)
            SetPropertyValue("TypUdrzby", _typUdrzby, value)
        End Set
    End Property
    Private _mimoPrevadzku As Boolean
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "MimoPrevadzku", "Mimo prevádzku")>
    <GroupField("CMMS")>
    Public Property MimoPrevadzku As Boolean
        Get
            Return _mimoPrevadzku
        End Get
        Set(value As Boolean)
            SetPropertyValue("MimoPrevadzku", _mimoPrevadzku, value)
        End Set
    End Property
    ''' <summary>
    ''' Hours. For CMMS tasks, OnSaving keeps this value and the span from Termin to TerminDo equal,
    ''' in a direction chosen by UpravaZEditFormu.
    ''' </summary>
    Private _planovanyCasUdrzby As Decimal
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PlanovanyCasUdrzby", "Plánovaný čas údržby")>
    <GroupField("CMMS")>
    Public Property PlanovanyCasUdrzby As Decimal
        Get
            Return _planovanyCasUdrzby
        End Get
        Set(value As Decimal)
            SetPropertyValue("PlanovanyCasUdrzby", _planovanyCasUdrzby, value)
        End Set
    End Property
    Private _skutocnyCasUdrzby As Decimal
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "SkutocnyCasUdrzby", "Skutočný čas údržby")>
    <GroupField("CMMS")>
    Public Property SkutocnyCasUdrzby As Decimal
        Get
            Return _skutocnyCasUdrzby
        End Get
        Set(value As Decimal)
            SetPropertyValue("SkutocnyCasUdrzby", _skutocnyCasUdrzby, value)
        End Set
    End Property
    Private _planUdrzbyOid As Guid
    <ShowInGrid(InGrid.Odseknuty), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "PlanUdrzbyOid", "PlanUdrzbyOid")>
    <GroupField("CMMS")>
    Public Property PlanUdrzbyOid As Guid
        Get
            Return _planUdrzbyOid
        End Get
        Set(value As Guid)
            SetPropertyValue("PlanUdrzbyOid", _planUdrzbyOid, value)
        End Set
    End Property
    Private _cmmsPeriodicka As Boolean
    <ShowInGrid(InGrid.Odseknuty)> <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "CmmsPeriodicka", "CmmsPeriodicka")>
    <GroupField("CMMS")>
    Public Property CmmsPeriodicka As Boolean
        Get
            Return _cmmsPeriodicka
        End Get
        Set(value As Boolean)
            SetPropertyValue("CmmsPeriodicka", _cmmsPeriodicka, value)
        End Set
    End Property
    Private _odoslanyMailBliziSaUdrzba As Boolean
    <Persistent>
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "OdoslanyMailBliziSaUdrzba", "OdoslanyMailBliziSaUdrzba")>
    <GroupField("CMMS")>
    Public Property OdoslanyMailBliziSaUdrzba As Boolean
        Get
            Return _odoslanyMailBliziSaUdrzba
        End Get
        Set(value As Boolean)
            SetPropertyValue("OdoslanyMailBliziSaUdrzba", _odoslanyMailBliziSaUdrzba, value)
        End Set
    End Property
    Private _fakturacia As Boolean
    <Persistent>
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Fakturacia", "Fakturácia")>
    <GroupField(STR_Fakturacia)>
    Public Property Fakturacia As Boolean
        Get
            Return _fakturacia
        End Get
        Set(value As Boolean)
            SetPropertyValue("Fakturacia", _fakturacia, value)
        End Set
    End Property
    Private _cisloFaktury As String
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_CisloFaktury_CisloFaktury_Caption", "Číslo faktúry")>
    <GroupField(STR_Fakturacia)>
    Public Property CisloFaktury As String
        Get
            Return _cisloFaktury
        End Get
        Set(value As String)
            SetPropertyValue("CisloFaktury", _cisloFaktury, value)
        End Set
    End Property
    Private _cena As Decimal
    <ShowInGrid(InGrid.Zaskrtavacie)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Cena", "Cena")>
    <GroupField(STR_Fakturacia)>
    Public Property Cena As Decimal
        Get
            Return _cena
        End Get
        Set(value As Decimal)
            SetPropertyValue("Cena", _cena, value)
        End Set
    End Property
    Private _fakturaciaPoznamka As String
    <ShowInGrid(InGrid.Zaskrtavacie), Size(500)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "FakturaciaPoznamka", "Poznámka k fakturácii")>
    <GroupField(STR_Fakturacia)>
    Public Property FakturaciaPoznamka As String
        Get
            Return _fakturaciaPoznamka
        End Get
        Set(value As String)
            SetPropertyValue("FakturaciaPoznamka", _fakturaciaPoznamka, value)
        End Set
    End Property
    ''' <summary>
    ''' Two-way XPO association with the organization's task list. For a task with a case, OnSaving
    ''' overwrites it with the case's organization.
    ''' </summary>
    Private _Organizacia As tOrganizacia
    <ShowInGrid(InGrid.Odseknuty), Persistent("Organizacia"), Association("Organizacia-Ulohy")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Organizacia", "Organizácia")>
    <GroupField("Kategorizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue("Organizacia", _Organizacia, value)
        End Set
    End Property
    Private _Prevadzka As tPrevadzka
    <Persistent("Prevadzka"), Association("Prevadzka-Ulohy")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    <GroupField("Kategorizácia")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return _Prevadzka
        End Get
        Set(value As tPrevadzka)
            SetPropertyValue("Prevadzka", _Prevadzka, value)
        End Set
    End Property
    Private _Pripad As tPripad
    <Association("Pripad-Ulohy")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pripad", "Prípad")>
    <GroupField("Kategorizácia")>
    Public Property Pripad As tPripad
        Get
            Return _Pripad
        End Get
        Set(value As tPripad)
            SetPropertyValue("Pripad", _Pripad, value)
        End Set
    End Property
    Private _PostaUloha As tPosta
    <Association("Posta-Uloha")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_PostaUloha_Posta_Caption", "Pošta")>
    <GroupField("Kategorizácia")>
    Public Property PostaUloha As tPosta
        Get
            Return _PostaUloha
        End Get
        Set(value As tPosta)
            SetPropertyValue("PostaUloha", _PostaUloha, value)
        End Set
    End Property
    Private _vozidlo As tMotoroveVozidlo
    <Association("Vozidlo-Udrzba")>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "MotoroveVozidlo", "Motorové vozidlo")>
    Public Property MotoroveVozidlo As tMotoroveVozidlo
        Get
            Return _vozidlo
        End Get
        Set(value As tMotoroveVozidlo)
            SetPropertyValue("MotoroveVozidlo", _vozidlo, value)
        End Set
    End Property
    ''' <summary>
    ''' Aggregated collections, so XPO treats the attachments, messages, participants, contacts and
    ''' work items as parts of this task.
    ''' </summary>
    <Aggregated(), Association("tUloha-Prilohy", GetType(tPriloha)), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Pro_tUloha_Prilohy_Prilohy_Caption", "Prilohy")>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property
    <Aggregated(), Association("Uloha-Spravy", GetType(tSprava)), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Spravy", "Správy")>
    Public ReadOnly Property Spravy() As XPCollectionSun Implements iSpravy.Spravy
        Get
            Return CType(GetCollection("Spravy"), XPCollectionSun)
        End Get
    End Property
    <Aggregated(), Association("Uloha-Ucastnici", GetType(tUcastnik)), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Ucastnici", "Účastníci")>
    Public ReadOnly Property Ucastnici() As XPCollectionSun
        Get
            Return CType(GetCollection("Ucastnici"), XPCollectionSun)
        End Get
    End Property
    <Aggregated(), Association("Uloha-KontaktInfo", GetType(tKontaktInfo)), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "KontaktInfo", "Kontaktné údaje")>
    Public ReadOnly Property KontaktInfo() As XPCollectionSun
        Get
            Return CType(GetCollection("KontaktInfo"), XPCollectionSun)
        End Get
    End Property
    <Aggregated(), Association("Uloha-Prace", GetType(tPraca)), DXDisplayName(GetType(tUloha), "EcoSunDataRes", "Prace", "Práce")>
    <Nekopirovat()>
    Public ReadOnly Property Prace() As XPCollectionSun(Of tPraca)
        Get
            Return CType(GetCollection(Of tPraca)("Prace"), XPCollectionSun(Of tPraca))
        End Get
    End Property
    ''' <summary>
    ''' iSpravy gets the task itself as the object the messages belong to.
    ''' </summary>
    Public ReadOnly Property Objekt As XPObjectObneDor Implements iSpravy.Objekt
        Get
            Return Me
        End Get
    End Property

    ''' <summary>
    ''' Label for messages. It takes the first 100 characters of Zadanie for a task, or of the first
    ''' activity line otherwise. The organization name follows in parentheses when one is set.
    ''' </summary>
    Private ReadOnly Property Popis As String Implements iSpravy.Popis
        Get
            Return Left(If(Uloha, Zadanie, PopisPrvyRiadok), 100) + If(Not Organizacia Is Nothing, String.Format(" ({0})", Organizacia.Nazov), "")
        End Get
    End Property
    ''' <summary>
    ''' Criteria for the tasks linked to a document. They match the OidZdroj and Tabulka values that
    ''' NastavUlohuPreDoklad writes, where Tabulka holds the full type name from GetType.ToString.
    ''' </summary>
    Public Shared Function CriteriaDokladUlohy(pDoklad As tDoklad) As CriteriaOperator
        Return CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?)", NameOf(OidZdroj), NameOf(Tabulka)), pDoklad.Oid, pDoklad.GetType.ToString)
    End Function
    Public Sub NastavUlohuPreDoklad(pDoklad As tDoklad)
        ' A new document without a key gets one here, so the task can point at it before the
        ' document itself is saved.
        If pDoklad.NovyZaznam AndAlso pDoklad.Oid.IsEmpty Then pDoklad.Oid = System.Guid.NewGuid
        OidZdroj = pDoklad.Oid
        Tabulka = pDoklad.GetType.ToString
        ' The year from ROT.AppRok is stored with the link. Zdroj compares it with the open year
        ' to decide which unit of work loads the document.
        RokZdroja = pDoklad.AplikaciaDataEcoSun.ROT.AppRok.Rok

        ' Only the number field matching the document type is copied. Other document types leave
        ' CisloDokladu as it was.
        If TypeOf (pDoklad) Is tDokladFS Then
            CisloDokladu = DirectCast(pDoklad, tDokladFS).CisloFa.ToString
        End If
        If TypeOf (pDoklad) Is tDokladOPF Then
            CisloDokladu = DirectCast(pDoklad, tDokladOPF).CisloOBJ.ToString
        End If
        If TypeOf (pDoklad) Is tDokladCPCD Then
            CisloDokladu = DirectCast(pDoklad, tDokladCPCD).Cislo.ToString
        End If

        ' Under Obvofen, a task made for a tDokladODPFV goes on the calendar. Its assignment
        ' is the catalogue numbers of the items, joined with ", ".
        If AplikaciaDataEcoSun.SpolocneAppData.Obvofen AndAlso TypeOf (pDoklad) Is tDokladODPFV Then
            Kalendar = True
            ' For instance, items with catalogue numbers A1 and B2 give "A1, B2", cut to the
            ' maximum stored length of Zadanie.
            Dim veta As String = Join(pDoklad.PolozkyBase.Cast(Of tPolOPF).Select(Function(p) p.SkladKarta.Katalog.Cislo).ToArray, ", ")
            Zadanie = Left(veta, oAplikaciaData.GetMaxPropertySize(GetType(tUloha), NameOf(Zadanie), False))
        End If
    End Sub
    Private _cisloDokladu As String
    <GroupField(STR_Fakturacia)>
    <DXDisplayName(GetType(tUloha), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu As String
        Get
            Return _cisloDokladu
        End Get
        Set(value As String)
            SetPropertyValue("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property
    Private _Zdroj As XPObjectObneDor = Nothing
    Public ReadOnly Property Zdroj As XPObjectObneDor
        Get
            ' Resolves the source object lazily from Tabulka and OidZdroj and caches it. When
            ' either is empty, or the lookup finds nothing, Nothing is returned and the lookup
            ' runs again on the next read.
            If _Zdroj Is Nothing AndAlso Tabulka.IsNotEmpty AndAlso OidZdroj.IsNotEmpty Then
                ' The class info is looked up by the current application's assembly name and the
                ' type name stored in Tabulka.
                Dim assName As String = My.Application.Info.AssemblyName
                Dim oClass As XPClassInfo
                ' A source from the open year is read through this object's own unit of work. One
                ' from another year is read through a unit of work built by
                ' DatoveFunkcieEcosun.VytvorUOWPodlaRoka, so the object belongs to that other
                ' session.
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok Then
                    oClass = CType(Me.Session, UnitOfWorkSun).GetClassInfo(assName, Tabulka)
                    _Zdroj = CType(Uow.GetObjectByKey(oClass, OidZdroj), XPObjectObneDor)
                Else
                    Dim uowRok As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun, "1")
                    oClass = uowRok.GetClassInfo(assName, Tabulka)
                    _Zdroj = CType(uowRok.GetObjectByKey(oClass, OidZdroj), XPObjectObneDor)
                End If
            End If
            Return _Zdroj
        End Get
    End Property
    Public ReadOnly Property Doklad As tDoklad
        Get
            ' Nothing when the source is not a document or cannot be resolved.
            Dim oDoklad = If(TypeOf Zdroj Is tDoklad, DirectCast(Zdroj, tDoklad), Nothing)
            Return oDoklad
        End Get
    End Property

    Private _oidZdroj As System.Guid
    <DevExpress.Xpo.Indexed()>
    <GroupField("Systémové polia")>
    Public Property OidZdroj As System.Guid
        Get
            Return _oidZdroj
        End Get
        Set(value As System.Guid)
            SetPropertyValue("OidZdroj", _oidZdroj, value)
        End Set
    End Property
    Private _tabulka As String
    <GroupField("Systémové polia")>
    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(value As String)
            SetPropertyValue("Tabulka", _tabulka, value)
        End Set
    End Property
    ''' <summary>
    ''' Year of the source document as text, at most 6 characters.
    ''' </summary>
    Private _rokZdroja As String
    <Size(6)>
    <GroupField("Systémové polia")>
    Public Property RokZdroja As String
        Get
            Return _rokZdroja
        End Get
        Set(value As String)
            SetPropertyValue("RokZdroja", _rokZdroja, value)
        End Set
    End Property
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If AplikacnaLogikaVypnuta Then Exit Sub
    End Sub
    ''' <summary>
    ''' Builds the copy through the base Kopia, then applies the installation-specific adjustments
    ''' below.
    ''' </summary>
    Public Overrides Function Kopia() As XPObjectObneDor
        Dim ret As tUloha = DirectCast(MyBase.Kopia, tUloha)
        ' Under AldeRix, a copy gets the current time as its activity date.
        If Me.oAplikaciaData.SpolocneAppData.AldeRix Then ret.Datum = Now
        If Me.oAplikaciaData.SpolocneAppData.Zaldera Then
            ' Under Zaldera, the attachments copied by the base Kopia are deleted from the
            ' copy.
            Uow.Delete(ret.Prilohy)
        End If
        Return ret
    End Function

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, only the base save runs, so none of the derived
        ' fields below are refreshed.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Exit Sub

        ' A task under a case takes the case's Organizacia and Prevadzka, and also its device
        ' unless Vtz is set. The Is comparisons skip assignments when the reference is already the
        ' same.
        If Not Me.Pripad Is Nothing Then
            If Not Organizacia Is Me.Pripad.Organizacia Then Organizacia = Me.Pripad.Organizacia
            If Not Prevadzka Is Me.Pripad.Prevadzka Then Prevadzka = Me.Pripad.Prevadzka
            If Not Zariadenie Is Me.Pripad.Zariadenie Then
                If Not Vtz Then Zariadenie = Me.Pripad.Zariadenie
            End If
        End If
        ' A finished record that is not a task counts as read.
        If Not Uloha And Dokoncene Then Precitane = True
        ' Take two users with Ids 5 and 7 and logins u5 and u7, plus one contact person P. Q. They
        ' give UcastniciUzivatel "5;7;" and UcastniciZoznam "u5, u7, P. Q". The final ", " is cut
        ' off, which is why the length must exceed 2.
        If Not Ucastnici Is Nothing Then
            UcastniciUzivatel = String.Empty
            Dim meno As String = String.Empty
            For Each uc As tUcastnik In Ucastnici
                If Not uc.Uzivatel Is Nothing Then
                    UcastniciUzivatel += uc.Uzivatel.Id + ";"
                    meno += uc.Uzivatel.LoginMeno + ", "
                ElseIf Not uc.Osoba Is Nothing Then
                    meno += uc.Osoba.CeleMeno + ", "
                End If
            Next
            If meno.Length > 2 Then
                UcastniciZoznam = meno.Substring(0, meno.Length - 2)
            End If
        End If

        ' CMMS tasks keep the planned maintenance time and the span from Termin to TerminDo in
        ' agreement. Which side wins depends on UpravaZEditFormu.
        If Uloha AndAlso Cmms Then
            If UpravaZEditFormu Then
                If NovyZaznam Then
                    ' A new task from the edit form starts at hour ZaciatokPracDna on its day and
                    ' ends after PlanovanyCasUdrzby hours. With ZaciatokPracDna 7 and 2.5 planned
                    ' hours, a Termin of 14:30 becomes 07:00 and TerminDo becomes 09:30.
                    Dim hodnota As Integer = Uow.AplikaciaDataEcoSun.Nastavenia.Global.ZaciatokPracDna
                    Dim dataTermin As Date = New Date(Termin.Year, Termin.Month, Termin.Day, hodnota, 0, 0)
                    If Not Termin = dataTermin Then Termin = dataTermin
                End If
                ' This also holds for existing tasks saved from the form: TerminDo is recomputed
                ' from the planned hours.
                TerminDo = Termin.AddHours(PlanovanyCasUdrzby)
            Else
                ' Outside the form the span wins, so 08:00 to 11:30 sets PlanovanyCasUdrzby to
                ' 3.5. Duration keeps the hours positive even if TerminDo lies before Termin.
                Dim casRozdiel As TimeSpan = TerminDo.Subtract(Termin)
                If Not CDec(casRozdiel.Duration.TotalHours) = PlanovanyCasUdrzby Then PlanovanyCasUdrzby = CDec(casRozdiel.Duration.TotalHours)
            End If
            ' An unplanned maintenance task without a planned activity takes the activity whose
            ' Nazov equals the enum name of TypHlasenia. If none matches, PlanAktivita stays
            ' Nothing.
            If TypUdrzby = eTypUdrzby.Neplánovaná AndAlso PlanAktivita Is Nothing Then
                PlanAktivita = Uow.FindObject(Of tTypAktivity)(CriteriaOperator.Parse("Nazov = ?", TypHlasenia.ToString))
            End If
        End If

        If Uloha AndAlso ServisZariadenia AndAlso Dokoncene Then 'servis
            ' A finished device-service task looks up its service plan by PlanServisuID and asks
            ' the device to schedule the next service from Datum. With no matching plan, nothing
            ' is scheduled.
            Dim oPlanServisu As tPlanServisu = (From ps In Uow.Query(Of tPlanServisu) Where ps.Oid = Me.PlanServisuID).FirstOrDefault
            If Not oPlanServisu Is Nothing Then Me.Zariadenie.NaplanujServisPodlaDatumu(oPlanServisu, Datum)
        End If
        ' On save, an end before the start is set to 30 minutes after Termin. OnChanged uses one
        ' second in the same situation.
        If TerminDo < Termin Then
            TerminDo = Termin.AddMinutes(30)
        End If

        ' Under Nortaria, SetModified is called on the case with every task save. The
        ' null-conditional skips the call when there is no case.
        If Me.oAplikaciaData.SpolocneAppData.Nortaria Then Pripad?.SetModified()
        UpravaZEditFormu = False

        ' Skipped while PrebiehaAktualizaciaUloh is set. AktualizujUlohy receives this task after
        ' the case data and CMMS times above have been settled.
        If Not Zariadenie Is Nothing And Not PrebiehaAktualizaciaUloh Then
            Zariadenie.AktualizujUlohy(Me)
        End If
        ' The readable texts are rebuilt from the Oid lists on every save. The Oid properties are
        ' therefore the source, and the Text properties follow them.
        DalsiZodpovedniText = DataSpolFun.VytvorTextyzOid(Me, NameOf(DalsiZodpovedni), GetType(tUzivatel), NameOf(tUzivatel.LoginMeno))
        DalsiVykonaliText = DataSpolFun.VytvorTextyzOid(Me, NameOf(DalsiVykonali), GetType(tUzivatel), NameOf(tUzivatel.LoginMeno))
        DalsieZariadeniaText = DataSpolFun.VytvorTextyzOid(Me, NameOf(DalsieZariadenia), GetType(tZariadenie), NameOf(tZariadenie.Nazov))
        Sleduje = DataSpolFun.VytvorTextyzOid(Me, NameOf(SledujuOid), GetType(tUzivatel), NameOf(tUzivatel.LoginMeno))

        ' Under AldeRix, Tag is rebuilt from the performer. It has the form "login, surname,
        ' name, title, function", and empty parts are skipped.
        If AplikaciaDataEcoSun.SpolocneAppData.AldeRix Then
            If Not Vykonal Is Nothing Then
                ' This case applies when the performer is the logged-in user, Zastupovanie is on
                ' and Zastupujuci is set. Tag then starts with the performer's login, followed by
                ' the Zastupujuci user's login in "(v z. …)". It continues with that user's
                ' surname, name, title and function.
                If Vykonal.LoginMeno = Uow.AplikaciaData.AktualnyUzivatel.LoginMeno AndAlso Uow.AplikaciaData.SpolocneAppBase.Zastupovanie AndAlso Not Uow.AplikaciaData.AktualnyUzivatel.Zastupujuci Is Nothing Then
                    Dim txtVykonal As String = String.Concat(Vykonal.LoginMeno, " (v z. ", Uow.AplikaciaData.AktualnyUzivatel.Zastupujuci?.LoginMeno, ")")
                    Dim zastupovany As tUzivatelBase = Uow.AplikaciaData.AktualnyUzivatel.Zastupujuci

                    Tag = String.Format("{0}{1}{2}{3}{4}",
                                  If(txtVykonal.IsEmpty, "", String.Concat(txtVykonal, ", ")),
                                  If(zastupovany.Priezvisko.IsEmpty, "", String.Concat(zastupovany.Priezvisko, ", ")),
                                  If(zastupovany.Meno.IsEmpty, "", String.Concat(zastupovany.Meno, ", ")),
                                  If(zastupovany.Titul.IsEmpty, "", String.Concat(zastupovany.Titul, ", ")),
                                  zastupovany.Funkcia)
                Else
                    Tag = String.Format("{0}{1}{2}{3}{4}",
                                  If(Vykonal.LoginMeno.IsEmpty, "", String.Concat(Vykonal.LoginMeno, ", ")),
                                  If(Vykonal.Priezvisko.IsEmpty, "", String.Concat(Vykonal.Priezvisko, ", ")),
                                  If(Vykonal.Meno.IsEmpty, "", String.Concat(Vykonal.Meno, ", ")),
                                  If(Vykonal.Titul.IsEmpty, "", String.Concat(Vykonal.Titul, ", ")),
                                  Vykonal.Funkcia)
                End If
                ' Trimming removes the trailing comma left when Funkcia is empty, so "u5, Surname,
                ' " becomes "u5, Surname". The result is then cut to the stored size of Tag.
                Tag = Tag.Trim.TrimEnd(","c)
                Tag = Left(Tag, oAplikaciaData.GetMaxPropertySize(GetType(tUloha), NameOf(tUloha.Tag), False))
            End If
            Pripad?.SetModified()
        End If
        If AplikaciaDataEcoSun.SpolocneAppData.ObneDorDat Then
            ' Under ObneDorDat, an empty Tag takes the case's Tag1. This runs after the
            ' AldeRix block, so a Tag built there is kept.
            If Not Pripad Is Nothing AndAlso Tag.IsEmpty Then Tag = Pripad.Tag1
        End If
        ' The pre-save state must be read here, before MyBase.OnSaving, and kept in fields for
        ' OnSaved to use.
        If (Uloha OrElse
                Charakter = eCharakterUlohy.Prehliadka OrElse
                Charakter = eCharakterUlohy.Porucha) AndAlso
                Not IsDeleted AndAlso Not IsDeleting Then 'Uloha sa pri uchovaní porovnáva podľa vlajky
            predNovyZaznam = NovyZaznam
            predTermin = Nothing
            predZodpovedny = Nothing
            predDokoncene = False
            ' A new record has no old state, so Termin and Zodpovedny stay empty and Dokoncene
            ' stays False.
            If Not predNovyZaznam Then
                predTermin = CType(GetOldValue(NameOf(Termin)), Date)
                predZodpovedny = TryCast(GetOldValue(NameOf(tUloha.Zodpovedny)), tUzivatel)
                predDokoncene = CBool(GetOldValue(NameOf(tUloha.Dokoncene)))
            End If
            ' A new task, or one whose completion changed, becomes unread again for its recipient.
            If Uloha Then
                If predNovyZaznam OrElse predDokoncene <> Dokoncene Then
                    Precitane = False
                End If
            End If
        End If
        ' The base save runs last, after all derived fields have been set.
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Runs the base first, then the side effects that need the stored task: a follow-up
    ''' organization task for Tag2 GENDOXX and the notification mails.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then MyBase.OnSaved() : Exit Sub
        MyBase.OnSaved()
        If Not _RobimOpakUl Then
            If Tag2 = "GENDOXX" Then
                Dim oOrg As tOrganizacia = Organizacia
                If Not oOrg Is Nothing Then
                    Dim oUloha As tUloha = tOrganizacia.PridajUlohuDolezitostKontaktu(oOrg)
                End If
            End If
        End If
        ' For tasks and for Prehliadka or Porucha records, the new-task mail and the
        ' completed-task mail are tried in turn. Failures never propagate and end up in
        ' NotifikaciaMailSprava.
        If (Uloha OrElse
                Charakter = eCharakterUlohy.Prehliadka OrElse
                Charakter = eCharakterUlohy.Porucha) AndAlso
                Not IsDeleted Then
            NotifikaciaMailSprava = String.Empty
            Try
                ' The web application sends with the user's own mail settings, and otherwise the
                ' settings from Nastavenia are used. MailyEcoSun.Start is called before each
                ' attempt.
                Dim oMailSposob As eMailySposobOdoslania = If(AplikaciaDataEcoSun.SpolocneAppData.JeWebApp, eMailySposobOdoslania.UserSettings, eMailySposobOdoslania.Nastavenia)
                MailyEcoSun.Start(AplikaciaDataEcoSun)
                ' The new-task mail receives the old Termin, Zodpovedny, new-record flag and
                ' Dokoncene captured in OnSaving, together with the current task.
                Dim resmail As (Success As Boolean, Err As String) = DataSpolfunEcoSun.NotifikaciaMailNovaUloha(Me, predTermin, predZodpovedny, oMailSposob, predNovyZaznam, predDokoncene)
                If Not resmail.Success AndAlso resmail.Err.IsNotEmpty Then
                    NotifikaciaMailSprava = String.Format(My.Resources.Resources.Pro_tUloha_EMailONovejUloheNebolOdoslany0, resmail.Err)
                End If
                ' A second failure is appended to the first message, so both failures can be
                ' reported together.
                resmail = DataSpolfunEcoSun.NotifikaciaMailDokoncenaUloha(Me, predDokoncene, oMailSposob)
                If Not resmail.Success AndAlso resmail.Err.IsNotEmpty Then
                    NotifikaciaMailSprava += String.Format(My.Resources.Resources.Pro_tUloha_EMailODokoncenejUloheNebolOdoslany0, resmail.Err)
                End If
            Catch ex As Exception
                ' An exception replaces any message collected so far with the exception text.
                NotifikaciaMailSprava = String.Format(My.Resources.Resources.Pro_tUloha_ErrorPriOdosielaniMailu0, ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Returns a template helper only for a task that was loaded unfinished and is now finished. It
    ''' must also have a SablonaPoradie and belong to a case with a SablonaKod. The matching
    ''' tPredpisUloha for that template code and order is wrapped with this task. Every other case
    ''' returns Nothing.
    ''' </summary>
    Public Function DajSablonaHelper() As UlohaSablonaHelper
        ' Pripad?. turns a missing case into Nothing. Comparing that with True in the next check
        ' is not True, so no query runs without a case.
        Dim uloutvoreneDokoncenie As Boolean? = If(Dokoncene And OtvorenaAkoNedokoncena, Me.Pripad?.SablonaKod.IsNotEmpty, False)
        Dim helperVyplnena As Boolean? = If(SablonaPoradie <> 0, uloutvoreneDokoncenie, False)
        If helperVyplnena = True Then
            Dim p As tPredpisUloha = (From p1 In Uow.Query(Of tPredpisUloha)() Where
             p1.PredpisPripad.Kod = Me.Pripad.SablonaKod And
             p1.Poradie = Me.SablonaPoradie
             Select p1).FirstOrDefault
            If Not p Is Nothing Then
                Return New UlohaSablonaHelper(p, Me)
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Creates up to four follow-up tasks on the case, each only when its RobitDalsiuUlohu flag is
    ''' set. Call it with a helper from DajSablonaHelper, which exists only when a case is set.
    ''' </summary>
    Public Sub VytvorUlohyPoDokonceni(helper As UlohaSablonaHelper)
        If helper.RobitDalsiuUlohu1 Then
            Pripad.UrobUlohuPodlaSablony(helper.SablonaDalsiaUloha1, helper.Zodpovedny1, helper.Termin1, helper.StavPripadu1)
        End If
        If helper.RobitDalsiuUlohu2 Then
            Pripad.UrobUlohuPodlaSablony(helper.SablonaDalsiaUloha2, helper.Zodpovedny2, helper.Termin2, helper.StavPripadu1)
        End If
        If helper.RobitDalsiuUlohu3 Then
            Pripad.UrobUlohuPodlaSablony(helper.SablonaDalsiaUloha3, helper.Zodpovedny3, helper.Termin3, helper.StavPripadu2)
        End If
        If helper.RobitDalsiuUlohu4 Then
            Pripad.UrobUlohuPodlaSablony(helper.SablonaDalsiaUloha4, helper.Zodpovedny4, helper.Termin4, helper.StavPripadu2)
        End If
    End Sub
    ''' <summary>
    ''' A task created in memory never passes through here, so OtvorenaAkoNedokoncena stays False
    ''' for it unless set from outside.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        If Not Dokoncene Then OtvorenaAkoNedokoncena = True
    End Sub
    ''' <summary>
    ''' Keeps dependent fields in step as single properties change. Assignments made here go through
    ''' SetPropertyValue and re-enter OnChanged for the assigned property, which lets the branches
    ''' chain. Each handled branch ends with EndEdit, and the base handler runs last.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        If AplikacnaLogikaVypnuta Then MyBase.OnChanged(propertyName, oldValue, newValue) : Exit Sub

        ' Toggling JePripomienka flips PripomienkaTrvanie between 15 minutes and zero, based on
        ' the current duration rather than the new flag. Trace with Termin 10:00 and a zero
        ' duration. Setting the flag makes the duration 15 minutes, so PripomienkaTermin becomes
        ' 09:45. The PripomienkaTermin branch then finds a 0-day gap and a duration under a day,
        ' so nothing more changes.
        If (propertyName = NameOf(JePripomienka)) Then
            If PripomienkaTrvanie = TimeSpan.Zero Then
                PripomienkaTrvanie = New TimeSpan(0, 15, 0)
            Else
                PripomienkaTrvanie = TimeSpan.Zero
            End If
            EndEdit()
        End If
        ' Derives the lead time from a chosen reminder date. The gap is counted in whole calendar
        ' days in either direction and capped at 365.
        If (propertyName = NameOf(PripomienkaTermin)) Then
            Dim rozdielDni As Long = DateDiff(DateInterval.Day, Termin, PripomienkaTermin)
            If rozdielDni < 0 Then rozdielDni = rozdielDni * -1
            If rozdielDni > 365 Then rozdielDni = 365
            ' On the same day, a lead time of a day or more falls back to 15 minutes, and any day
            ' gap becomes exactly that many days. For example, Termin on the 10th and a reminder
            ' on the 7th give 3 days. The duration branch then sets PripomienkaTermin to Termin
            ' minus 3 days, at Termin's time of day.
            If rozdielDni = 0 And PripomienkaTrvanie.TotalDays >= 1 Then
                PripomienkaTrvanie = New TimeSpan(0, 15, 0)
            ElseIf rozdielDni > 0 Then
                PripomienkaTrvanie = New TimeSpan(CInt(rozdielDni), 0, 0, 0)
            End If
            EndEdit()
        End If
        ' Without a Termin there is nothing to count back from, so the reminder date is left
        ' alone.
        If (propertyName = NameOf(PripomienkaTrvanie) AndAlso Termin <> Nothing) Then
            PripomienkaTermin = Termin.Subtract(PripomienkaTrvanie)
            EndEdit()
        End If
        If propertyName = NameOf(Termin) Then
            ' A task with no end time gets a default one: 2 hours after Termin under Obvofen,
            ' 30 minutes otherwise. Clearing Termin to its empty value does not set TerminDo.
            If TerminDo = Nothing Then
                If newValue <> Date.MinValue Then
                    If oAplikaciaData.SpolocneAppData.Obvofen Then
                        TerminDo = CDate(newValue).AddHours(2)
                    Else
                        TerminDo = CDate(newValue).AddMinutes(30)
                    End If
                End If
            Else
                ' Moving Termin keeps the length of the slot, so 09:00–10:30 moved to 13:00 gives
                ' TerminDo 14:30. If the old Termin was empty, the new one is the base and the
                ' existing TerminDo stays where it was.
                Dim data = IIf(CDate(oldValue) = Nothing, newValue, oldValue)
                If Not data Is Nothing Then
                    Dim rozdielCasov As TimeSpan = TerminDo - CDate(data)
                    TerminDo = Termin.Add(rozdielCasov)
                    ' Clearing Termin clears TerminDo as well.
                    If Termin = Nothing Then TerminDo = Nothing
                End If
            End If
            ' An active reminder moves with the deadline and keeps its lead time.
            If JePripomienka Then PripomienkaTermin = Termin.Subtract(PripomienkaTrvanie)
            EndEdit()
        End If
        ' An end set before the start is pulled to one second after Termin.
        If propertyName = NameOf(TerminDo) Then
            If TerminDo < Termin Then
                TerminDo = Termin.AddSeconds(1)
                EndEdit()
            End If
        End If

        ' The all-day switch is ignored under Pelnerel. Termin is set first, and its branch
        ' shifts TerminDo by the same amount. TerminDo then gets 23:59:59 on its date after
        ' that shift. For example, 09:00–17:00 on one day becomes 00:00–23:59:59. Switching
        ' CelyDen off leaves the times as they are.
        If (propertyName = NameOf(CelyDen)) Then
            If Not DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pelnerel Then
                If CelyDen Then
                    Termin = Termin.Date + New TimeSpan(0, 0, 0)
                    TerminDo = TerminDo.Date + New TimeSpan(23, 59, 59)
                End If
                EndEdit()
            End If
        End If
        ' Completion side effects run only for a new record or one loaded unfinished. Unticking a
        ' task that was already stored as finished keeps its activity data.
        If (propertyName = NameOf(Dokoncene)) Then
            If NovyZaznam Or OtvorenaAkoNedokoncena Then
                If Dokoncene Then
                    ' The planned activity becomes the performed one if none was chosen.
                    If Aktivita Is Nothing Then Aktivita = PlanAktivita
                    If Vykonal Is Nothing Then
                        ' The default performer depends on the device. With a device, it is the
                        ' responsible user for CMMS tasks and the device's Technik otherwise.
                        ' Without a device, it is the current user resolved in this unit of work.
                        If Not Zariadenie Is Nothing Then
                            If Cmms Then
                                Vykonal = Zodpovedny
                            Else
                                Vykonal = Zariadenie.Technik
                            End If
                        Else
                            Vykonal = oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
                        End If
                    End If
                    ' An empty Datum gets the current time, or Termin when the performed activity
                    ' has PonuknutDatumZadania set.
                    If Datum = Nothing Then
                        Datum = Now
                        If Not Aktivita Is Nothing Then
                            If Aktivita.PonuknutDatumZadania Then Datum = Termin
                        End If
                    End If
                    ' With the user setting CrmZadanieDoAktivity, an empty activity description
                    ' takes the assignment text.
                    If DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmZadanieDoAktivity Then
                        If String.IsNullOrEmpty(PopisAktivity) Then PopisAktivity = Zadanie
                    End If
                Else
                    ' Unticking Dokoncene clears the performed activity, the performer and the
                    ' date. It also clears the activity description, except under Welnedor.
                    Aktivita = Nothing
                    Vykonal = Nothing
                    Datum = Nothing
                    If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor Then 'Premiestnovanie kontrol v appike
                    Else
                        PopisAktivity = Nothing
                    End If
                End If
            End If
            EndEdit()
        End If
        If propertyName = NameOf(Pripad) Then
            ' Under AldeRix, changing the case copies nothing from it.
            If oAplikaciaData.SpolocneAppData.AldeRix Then
            Else
                ' Copies Organizacia and Prevadzka from the new case, and the device too unless
                ' Vtz is set. Clearing the case copies nothing.
                If Not Pripad Is Nothing Then
                    Organizacia = Pripad.Organizacia
                    Prevadzka = Pripad.Prevadzka
                    'Ak je zmena úlohy tak ju neudpatejtujem VTZ
                    If Not Vtz Then Zariadenie = Pripad.Zariadenie
                    ' This runs only when the task had no case before. Every task in Historia then
                    ' gets this task's case, Organizacia and Prevadzka. It also gets the device
                    ' unless its own Vtz is set.
                    If oldValue Is Nothing Then
                        For Each ul As tUloha In Historia
                            If Not ul.Pripad Is Pripad Then ul.Pripad = Pripad
                            If Not ul.Organizacia Is Organizacia Then ul.Organizacia = Organizacia
                            If Not ul.Prevadzka Is Prevadzka Then ul.Prevadzka = Prevadzka
                            'Ak je zmena úlohy tak ju neudpatejtujem VTZ
                            If Not ul.Zariadenie Is Zariadenie Then
                                If Not ul.Vtz Then ul.Zariadenie = Zariadenie
                            End If
                        Next
                    End If
                    EndEdit()
                End If
            End If
        End If
        If propertyName = NameOf(PlanAktivita) Then
            If Not PlanAktivita Is Nothing Then
                ' A new record gets a Termin of DefaultTermin plus IntervalAktivity months of the
                ' new planned activity.
                If NovyZaznam Then Termin = DefaultTermin.AddMonths(PlanAktivita.IntervalAktivity)
                ' Zadanie takes the new activity's PopisUloha only when it is empty or still
                ' equals the old activity's PopisUloha, so text typed by the user survives a
                ' change of activity. The next line does the same for PopisUlohy with
                ' RozsirenyPopis.
                If DataSpolFun.MaHodnotu(newValue) AndAlso ((DataSpolFun.MaHodnotu(oldValue) AndAlso DirectCast(oldValue, tTypAktivity).PopisUloha = Zadanie) OrElse String.IsNullOrEmpty(Zadanie)) Then Zadanie = DirectCast(newValue, tTypAktivity).PopisUloha
                If DataSpolFun.MaHodnotu(newValue) AndAlso ((DataSpolFun.MaHodnotu(oldValue) AndAlso DirectCast(oldValue, tTypAktivity).RozsirenyPopis = PopisUlohy) OrElse String.IsNullOrEmpty(PopisUlohy)) Then PopisUlohy = DirectCast(newValue, tTypAktivity).RozsirenyPopis
            End If
        End If
        If (propertyName = NameOf(Zariadenie)) Then
            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Nortaria Then
                ' Under Nortaria, a new device's PoznamkaText goes into PopisUlohy in three
                ' cases: the record is new, PopisUlohy is empty, or PopisUlohy still equals
                ' the previous device's note. Setting the device to Nothing leaves the text.
                If newValue IsNot Nothing AndAlso (Not (Not NovyZaznam AndAlso Not String.IsNullOrEmpty(PopisUlohy)) OrElse (oldValue IsNot Nothing AndAlso DirectCast(oldValue, tZariadenie).PoznamkaText.Equals(PopisUlohy))) Then
                    PopisUlohy = DirectCast(newValue, tZariadenie).PoznamkaText
                End If
            End If

            ' EndEdit runs for every device change, whether or not the Nortaria branch applied.
            EndEdit()
        End If
        If propertyName = NameOf(Zodpovedny) Then
            ' When the current responsible user hands an existing task on, that user's Oid is
            ' added to SledujuOid with a comma separator, unless it is already there. A new record
            ' or a first assignment adds no one.
            If Not NovyZaznam AndAlso Not oldValue Is Nothing Then
                Dim aktualnyUzivatel As Guid = Uow.AplikaciaData.AktualnyUzivatel.Oid
                If aktualnyUzivatel = CType(oldValue, tUzivatel).Oid Then
                    If SledujuOid.IsEmpty Then
                        SledujuOid += aktualnyUzivatel.ToString
                    ElseIf Not SledujuOid.Contains(aktualnyUzivatel.ToString) Then
                        SledujuOid += "," + aktualnyUzivatel.ToString
                    End If
                    EndEdit()
                End If
            End If
        End If
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub
    Public Overrides Sub VypniAgregovaneKriteria()
        MyBase.VypniAgregovaneKriteria()
        PrilohyAll.NoSecurity = True
        PrilohyAll.Criteria = Nothing
    End Sub
    ''' <summary>
    ''' Evaluates save and delete rights. A save the base forbids is allowed again for the
    ''' responsible or extra responsible users of the task or its case. This does not apply when
    ''' their agenda right for deleting records is Zakazané.
    ''' </summary>
    Public Overrides Sub MaOpravnenieNaDeleteZapis()
        MyBase.MaOpravnenieNaDeleteZapis()
        NastavenySaveDelete = True
        If Me.ZakazanySave Then
            If Not Uow.DajOpravnenieAgenda(Me, Me.GetType, eOpravnenieAgendaCo.Vymaz_zaznamu, Nothing) = eOpravnenieAgendaUzivatel.Zakazane Then
                If JeZodpovednyAleboDalsiZodpovedny() Then Me.ZakazanySave = False
            End If
        End If

        ' Under AldeRix, delete rights depend on the case as well.
        If AplikaciaDataEcoSun.SpolocneAppData.AldeRix Then
            NastavOpravneniaPrima()
        End If
    End Sub
    ''' <summary>
    ''' Matches the logged-in user against the task's Zodpovedny and DalsiZodpovedni, then against
    ''' the case's. DalsiZodpovedni is searched as plain text for the user's Oid string. Returns
    ''' False when nobody is logged in.
    ''' </summary>
    Private Function JeZodpovednyAleboDalsiZodpovedny() As Boolean
        Dim uzivatel As tUzivatel = Uow.AplikaciaData.AktualnyUzivatel
        If uzivatel Is Nothing Then Return False
        Dim oidUzivatela As String = uzivatel.Oid.ToString
        If Not Zodpovedny Is Nothing AndAlso Zodpovedny.Oid.Equals(uzivatel.Oid) Then Return True
        If Not String.IsNullOrEmpty(DalsiZodpovedni) AndAlso DalsiZodpovedni.Contains(oidUzivatela) Then Return True
        If Not Pripad Is Nothing Then
            If Not Pripad.Zodpovedny Is Nothing AndAlso Pripad.Zodpovedny.Oid.Equals(uzivatel.Oid) Then Return True
            If Not String.IsNullOrEmpty(Pripad.DalsiZodpovedni) AndAlso Pripad.DalsiZodpovedni.Contains(oidUzivatela) Then Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Tasks of a case being deleted may be deleted too, and otherwise only admin-group users may
    ''' delete them. Without a case, the delete flag is left as the base set it.
    ''' </summary>
    Private Sub NastavOpravneniaPrima()
        If Not Pripad Is Nothing Then
            If Pripad.IsDeleted Then
                ZakazanyDelete = False
            Else
                If Not AplikaciaDataEcoSun.IsAdminSkupina Then ZakazanyDelete = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' For a tPracaHistoria, the reference is cleared directly and its reference checking is
    ''' switched off before the base handler runs. Other objects go straight to the base.
    ''' </summary>
    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        'Ked ses mazu pracovne historie kvôli tomu, aby sa neriešilo sekvenciovanie každej jednej práce vo vnútri aplikácie
        If TypeOf (theObject) Is tPracaHistoria Then
            ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function
    ''' <summary>
    ''' Activity summary with the activity name, the description cut to 50 characters and the
    ''' performer login. The activity date follows "D:" as day.month.year without leading zeros.
    ''' Missing parts stay empty.
    ''' </summary>
    Public Function LogStringAktivita() As String
        Dim ret As String = String.Empty
        Dim vykonalT As String = String.Empty
        Dim aktivitaT As String = String.Empty
        If Not Vykonal Is Nothing Then vykonalT = Vykonal.LoginMeno.ToString
        Dim datumT As String = String.Empty
        If Datum <> Nothing Then datumT = Datum.ToString("d.M.yyyy")
        If Not Aktivita Is Nothing Then aktivitaT = Aktivita.Nazov
        ret = String.Format("{0}, {1}, {2} (D: {3})", aktivitaT, Retazce.SkratText(PopisAktivity, 50), vykonalT, datumT)
        Return ret
    End Function
    ''' <summary>
    ''' Created on first access and then shared by all callers.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Typed operands for building criteria. Each property returns an OperandProperty, or the
    ''' FieldsClass of the referenced class, with its name prefixed by GetNestedName. Paths such as
    ''' Zodpovedny.LoginMeno can therefore be built through Fields.Zodpovedny.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Name of the Prace association, shared with the Prace operand below.
        ''' </summary>
        Public Const PraceFieldName As String = "Prace"

        Public Sub New()
        End Sub
        ''' <summary>
        ''' The name passed here becomes the path prefix that GetNestedName puts before each field
        ''' name.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property PravaDelete() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PravaDelete"))
            End Get
        End Property
        Public ReadOnly Property PravaRead() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PravaRead"))
            End Get
        End Property
        Public ReadOnly Property PravaWrite() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PravaWrite"))
            End Get
        End Property
        Public ReadOnly Property Ucastnici() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Ucastnici"))
            End Get
        End Property
        Public ReadOnly Property Poradie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Poradie"))
            End Get
        End Property
        Public ReadOnly Property Omeskanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Omeskanie"))
            End Get
        End Property
        ''' <summary>
        ''' Reference properties return the referenced class's FieldsClass, so criteria can continue
        ''' into that object's own fields.
        ''' </summary>
        Public ReadOnly Property Organizacia() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName("Organizacia"))
            End Get
        End Property
        Public ReadOnly Property Prevadzka() As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName("Prevadzka"))
            End Get
        End Property
        Public ReadOnly Property Zariadenie() As tZariadenie.FieldsClass
            Get
                Return New tZariadenie.FieldsClass(GetNestedName("Zariadenie"))
            End Get
        End Property
        Public ReadOnly Property Pripad() As tPripad.FieldsClass
            Get
                Return New tPripad.FieldsClass(GetNestedName("Pripad"))
            End Get
        End Property
        Public ReadOnly Property SpolocnaUloha() As tUloha.FieldsClass
            Get
                Return New tUloha.FieldsClass(GetNestedName("SpolocnaUloha"))
            End Get
        End Property
        Public ReadOnly Property NadUloha() As tUloha.FieldsClass
            Get
                Return New tUloha.FieldsClass(GetNestedName("NadUloha"))
            End Get
        End Property
        Public ReadOnly Property Aktivita() As tTypAktivity.FieldsClass
            Get
                Return New tTypAktivity.FieldsClass(GetNestedName("Aktivita"))
            End Get
        End Property
        Public ReadOnly Property Zadal() As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Zadal"))
            End Get
        End Property
        Public ReadOnly Property Vykonal() As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Vykonal"))
            End Get
        End Property
        Public ReadOnly Property Stav() As tStavUlohy.FieldsClass
            Get
                Return New tStavUlohy.FieldsClass(GetNestedName("Stav"))
            End Get
        End Property
        Public ReadOnly Property StavUctovny() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("StavUctovny"))
            End Get
        End Property
        Public ReadOnly Property DatumVytvorenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumVytvorenia"))
            End Get
        End Property
        Public ReadOnly Property Tag1() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Tag1"))
            End Get
        End Property
        Public ReadOnly Property Termin() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Termin"))
            End Get
        End Property
        Public ReadOnly Property TerminDo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TerminDo"))
            End Get
        End Property
        Public ReadOnly Property Zodpovedny() As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Zodpovedny"))
            End Get
        End Property
        Public ReadOnly Property PlanAktivita() As tTypAktivity.FieldsClass
            Get
                Return New tTypAktivity.FieldsClass(GetNestedName("PlanAktivita"))
            End Get
        End Property
        Public ReadOnly Property PopisAktivity() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PopisAktivity"))
            End Get
        End Property
        Public ReadOnly Property PopisPrvyRiadok() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PopisPrvyRiadok"))
            End Get
        End Property
        Public ReadOnly Property Precitane() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Precitane"))
            End Get
        End Property
        Public ReadOnly Property Trvanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Trvanie"))
            End Get
        End Property
        Public ReadOnly Property TrvanieHM() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TrvanieHM"))
            End Get
        End Property
        Public ReadOnly Property Priorita() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Priorita"))
            End Get
        End Property
        Public ReadOnly Property Cesta() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Cesta"))
            End Get
        End Property
        Public ReadOnly Property Dokoncene() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Dokoncene"))
            End Get
        End Property
        Public ReadOnly Property Uloha() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Uloha"))
            End Get
        End Property
        Public ReadOnly Property Pocitadlo1() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Pocitadlo1"))
            End Get
        End Property
        Public ReadOnly Property Pocitadlo2() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Pocitadlo2"))
            End Get
        End Property
        Public ReadOnly Property Pocitadlo3() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Pocitadlo3"))
            End Get
        End Property
        Public ReadOnly Property Kategoria1() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Kategoria1"))
            End Get
        End Property
        Public ReadOnly Property Kategoria2() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Kategoria2"))
            End Get
        End Property
        Public ReadOnly Property Kategoria3() As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Kategoria3"))
            End Get
        End Property
        Public ReadOnly Property Tag() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Tag"))
            End Get
        End Property
        Public ReadOnly Property Obdobie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Obdobie"))
            End Get
        End Property
        Public ReadOnly Property Sprava() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Sprava"))
            End Get
        End Property
        Public ReadOnly Property Priloha() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Priloha"))
            End Get
        End Property
        Public ReadOnly Property Partner() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Partner"))
            End Get
        End Property
        Public ReadOnly Property Prilohy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Prilohy"))
            End Get
        End Property
        Public ReadOnly Property Spravy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Spravy"))
            End Get
        End Property
        Public ReadOnly Property Zmeny() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Zmeny"))
            End Get
        End Property
        Public ReadOnly Property Vratene() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Vratene"))
            End Get
        End Property
        Public ReadOnly Property DovodVratenia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DovodVratenia"))
            End Get
        End Property
        Public ReadOnly Property Prace() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PraceFieldName))
            End Get
        End Property
        Public ReadOnly Property Vtz() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Vtz"))
            End Get
        End Property
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
        Public ReadOnly Property LogText() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogText"))
            End Get
        End Property
        Public ReadOnly Property Historia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Historia"))
            End Get
        End Property
        Public ReadOnly Property OutlookEntryId() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("OutlookEntryId"))
            End Get
        End Property
        Public ReadOnly Property CelyDen() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("CelyDen"))
            End Get
        End Property
        Public ReadOnly Property Datum() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Datum"))
            End Get
        End Property
        Public ReadOnly Property DatumDo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DatumDo"))
            End Get
        End Property
        Public ReadOnly Property [Label]() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Label"))
            End Get
        End Property
        Public ReadOnly Property Miesto() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Miesto"))
            End Get
        End Property
        Public ReadOnly Property Opakovanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Opakovanie"))
            End Get
        End Property
        Public ReadOnly Property JePripomienka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("JePripomienka"))
            End Get
        End Property
        Public ReadOnly Property PripomienkaTrvanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PripomienkaTrvanie"))
            End Get
        End Property
        Public ReadOnly Property PripomienkaTermin() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PripomienkaTermin"))
            End Get
        End Property
        Public ReadOnly Property Pripomienka() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Pripomienka"))
            End Get
        End Property
        Public ReadOnly Property StavSchodzky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StavSchodzky"))
            End Get
        End Property
        Public ReadOnly Property Zadanie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Zadanie"))
            End Get
        End Property
        Public ReadOnly Property TypSchodzky() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypSchodzky"))
            End Get
        End Property
        Public ReadOnly Property PopisUlohy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PopisUlohy"))
            End Get
        End Property
        Public ReadOnly Property Kalendar() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Kalendar"))
            End Get
        End Property
        Public ReadOnly Property SchvalovanieStav() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SchvalovanieStav"))
            End Get
        End Property
        Public ReadOnly Property SchvalovanieTerminDo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SchvalovanieTerminDo"))
            End Get
        End Property
        Public ReadOnly Property Schvalovatel() As tUzivatel.FieldsClass
            Get
                Return New tUzivatel.FieldsClass(GetNestedName("Schvalovatel"))
            End Get
        End Property
        Public ReadOnly Property SchvalovatelVyjadrenie() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SchvalovatelVyjadrenie"))
            End Get
        End Property
        Public ReadOnly Property SchvalovanieText() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("SchvalovanieText"))
            End Get
        End Property
    End Class
End Class
