' Persistent approval-workflow record that points to one source record through a table name, a
' year and an Oid, and runs a sequence of steps taken from a definition. ZacatSchvalovanie
' validates the record, marks it running and calls GenerujKrok. GenerujKrok opens an optional text
' log, creates the next tWfsKrok with its actions, then closes the log. On save, changed ratings
' are folded into the organization, a final approval state is pushed back to the source record,
' and the organization is given a person in the post "Dodávateľ". After save, web records notify
' the organization's contact person, either at once or through a deferred action list.
Imports System.ComponentModel
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

<Aplikacia(eAplikaciaTyp.EcoSun),
NazovTabulky("WF schvaľovanie", "WF schvaľovania")>
Public Class tWfs
    Inherits XpoEcoSun
    Implements iOpravnenia

    ''' <summary>
    ''' Form types for editing and listing are held per class, shared by all instances, and are not
    ''' stored in the database.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type

    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Open while GenerujKrok runs and logging is enabled, Nothing when logging is disabled. It is
    ''' passed to tWfsKrok.GenerujUkony, so step actions write to the same file.
    ''' </summary>
    Public logWriter As System.IO.StreamWriter
    ''' <summary>
    ''' Full path of the current log file, built in PripravitLogSubor from the log folder and
    ''' LogFileName.
    ''' </summary>
    Public LogSuborKomplet As String
    ''' <summary>
    ''' Subfolder name passed to the log path helpers; both the logujwfs.dat marker file and the log
    ''' files are looked up there.
    ''' </summary>
    Private CestaSuboruLog As String = "KrokySchvalovania"
    ''' <summary>
    ''' Rebuilt from the clock tick count on every PripravitLogSubor call, so each generated step
    ''' writes its own log file.
    ''' </summary>
    Private LogFileName As String = String.Empty

    ''' <summary>
    ''' The session must actually be a UnitOfWorkEcoSun, otherwise the DirectCast throws
    ''' InvalidCastException. Each new instance registers a fresh tWfsValidator with the global
    ''' validator list and attaches it to itself.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tWfsValidator(DirectCast(session, UnitOfWorkEcoSun).AplikaciaData))
        InitValidator(lValidator)
    End Sub

    ''' <summary>
    ''' Cache behind Zdroj. It is filled on first read and is not cleared when Tabulka, OidZdroj or
    ''' RokZdroja change later.
    ''' </summary>
    Private _Zdroj As XPObjectObneDor = Nothing

    Private _cenovaPonuka As tWfs
    <ShowInGrid(InGrid.Never),
    DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Pro_tWfs_CenovaPonuka", "Cenová ponuka")>
    Public Property CenovaPonuka() As tWfs
        Get
            Return _cenovaPonuka
        End Get
        Set(ByVal value As tWfs)
            SetPropertyValue(Of tWfs)("CenovaPonuka", _cenovaPonuka, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates this expression, so the value can also be used in criteria and sorting. GetDay
    ''' and GetMonth give unpadded numbers, so day 5 of month 3 appears as "5.3.".
    ''' </summary>
    <PersistentAlias("Typ.Nazov+' č.'+CisloDokladu+' z '+GetDay(Datum)+'.'+GetMonth(Datum)+'.'+GetYear(Datum)+' od '+Organizacia.Nazov+' pre '+SchvalujeOrganizacia.Nazov"),
    ShowInGrid(InGrid.Never),
    DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Hlavicka", "Hlavička")>
    Public ReadOnly Property Hlavicka As String
        Get
            ' ToString is called on the evaluated alias value, while HlavickaPrePredmet uses CStr,
            ' which lets Nothing pass through.
            Return EvaluateAlias("Hlavicka").ToString
        End Get
    End Property

    <PersistentAlias("'Doklad č.'+CisloDokladu+' od '+Organizacia.Nazov+' pre '+SchvalujeOrganizacia.Nazov"),
    ShowInGrid(InGrid.Never),
    DXDisplayName(GetType(tWfs), "EcoSunDataRes", "HlavickaPrePredmet", "Hlavička pre predmet správy")>
    Public ReadOnly Property HlavickaPrePredmet As String
        Get
            Return CStr(EvaluateAlias("HlavickaPrePredmet"))
        End Get
    End Property

    Private _definicia As tWfsDefinicia
    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia() As tWfsDefinicia
        Get
            Return _definicia
        End Get
        Set(ByVal value As tWfsDefinicia)
            SetPropertyValue(Of tWfsDefinicia)("Definicia", _definicia, value)
        End Set
    End Property

    Private _organizacia As tOrganizacia
    <DXDisplayName(GetType(tSaldo), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia() As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, value)
        End Set
    End Property

    Private _schvalujeOrganizacia As tOrganizacia
    Public Property SchvalujeOrganizacia() As tOrganizacia
        Get
            Return _schvalujeOrganizacia
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("SchvalujeOrganizacia", _schvalujeOrganizacia, value)
        End Set
    End Property

    Private _typ As tWfsTyp
    Public Property Typ() As tWfsTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As tWfsTyp)
            SetPropertyValue(Of tWfsTyp)("Typ", _typ, value)
        End Set
    End Property

    Private _ziadankaNazov As String
    Public Property ZiadankaNazov() As String
        Get
            Return _ziadankaNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ZiadankaNazov", _ziadankaNazov, value)
        End Set
    End Property

    Private _datum As Date
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property

    Public Shared Zelena As System.Drawing.Color = System.Drawing.Color.FromArgb(210, 247, 210)
    Public Shared Cervena As System.Drawing.Color = System.Drawing.Color.FromArgb(247, 210, 210)
    ''' <summary>
    ''' Rating fields entered on this record. A change to any of the five sets MenilRating in
    ''' OnChanged, and on save PrepocitajRating folds each nonzero value into the organization's
    ''' matching rating.
    ''' </summary>
    Private _rating1 As Decimal
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Rating1", "Kvalita prác")>
    Public Property Rating1() As Decimal
        Get
            Return _rating1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Rating1", _rating1, value)
        End Set
    End Property

    Private _rating2 As Decimal
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Rating2", "Dodržanie termínov")>
    Public Property Rating2() As Decimal
        Get
            Return _rating2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Rating2", _rating2, value)
        End Set
    End Property

    Private _rating3 As Decimal
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Rating3", "Riešenie reklamácií")>
    Public Property Rating3() As Decimal
        Get
            Return _rating3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Rating3", _rating3, value)
        End Set
    End Property

    Private _rating4 As Decimal
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Rating4", "Komunikácia")>
    Public Property Rating4() As Decimal
        Get
            Return _rating4
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Rating4", _rating4, value)
        End Set
    End Property

    Private _rating5 As Decimal
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Rating5", "Cena")>
    Public Property Rating5() As Decimal
        Get
            Return _rating5
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Rating5", _rating5, value)
        End Set
    End Property

    Private _Splatnost As DateTime
    ''' <summary>
    ''' Indexed for lookups by due date.
    ''' </summary>
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "Splatnost", "Splatnosť"), Indexed()>
    Public Property Splatnost() As DateTime
        Get
            Return _Splatnost
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue(Of DateTime)("Splatnost", _Splatnost, value)
        End Set
    End Property

    Private _cisloDokladu As String
    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu() As String
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

    Private _rok As Integer
    Public Property Rok() As Integer
        Get
            Return _rok
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    Private _suma As Decimal
    Public Property Suma() As Decimal
        Get
            Return _suma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Suma", _suma, value)
        End Set
    End Property

    Private _hS As tHS
    Public Property HS() As tHS
        Get
            Return _hS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(Of tHS)("HS", _hS, value)
        End Set
    End Property

    Private _HistoriaSchvalovania As String
    <Size(SizeAttribute.Unlimited)>
    Public Property HistoriaSchvalovania As String
        Get
            Return _HistoriaSchvalovania
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("HistoriaSchvalovania", _HistoriaSchvalovania, value)
        End Set
    End Property

    Private _popis As String
    ''' <summary>
    ''' At most 100 characters. This text also serves as LogString, and GetPrilohyArr checks it for
    ''' the "Organizácia -" prefix.
    ''' </summary>
    <Size(100)>
    Public Property Popis As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Loaded lazily from Tabulka, which holds a full type name, and OidZdroj. Returns Nothing
    ''' while Tabulka is empty, or when no object with that key exists.
    ''' </summary>
    Public ReadOnly Property Zdroj As XPObjectObneDor
        Get
            If _Zdroj Is Nothing AndAlso Not String.IsNullOrEmpty(Tabulka) Then
                Dim lModelName As String = My.Application.Info.AssemblyName
                Dim riCI As XPClassInfo = Session.GetClassInfo(lModelName, Tabulka)
                ' Classes not derived from XpoEcoSunRocna are not split by year, so they are
                ' always read through the current unit of work whatever RokZdroja says.
                Dim jeNeRoc As Boolean = Not riCI.ClassType.IsSubclassOf(GetType(XpoEcoSunRocna))

                ' A year-bound record from a year other than the application's current one is
                ' loaded through a separate unit of work opened for RokZdroja. That object keeps
                ' its own Uow, which AktualizujStavZdroja commits on its own.
                If RokZdroja = Uow.AplikaciaData.ROT.AppRok.Rok OrElse jeNeRoc Then
                    riCI = Session.GetClassInfo(lModelName, Tabulka)
                    _Zdroj = DirectCast(Uow.GetObjectByKey(riCI, OidZdroj), XPObjectObneDor)
                Else
                    Dim lUow As UnitOfWorkEcoSun = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun, "1")

                    riCI = lUow.GetClassInfo(lModelName, Tabulka)
                    _Zdroj = DirectCast(lUow.GetObjectByKey(riCI, OidZdroj), XPObjectObneDor)
                End If
            End If

            Return _Zdroj
        End Get
    End Property

    Private _stav As eWfsStav
    ''' <summary>
    ''' Set to Nezahájené in AfterConstruction and to Prebieha when approval starts.
    ''' AktualizujStavZdroja copies the final values Schválené, Zamietnuté and Pozdržané onto the
    ''' source record.
    ''' </summary>
    Public Property Stav() As eWfsStav
        Get
            Return _stav
        End Get
        Set(ByVal value As eWfsStav)
            SetPropertyValue(Of eWfsStav)("Stav", _stav, value)
        End Set
    End Property

    Private _stavOverenia As eWfsStavOverenia
    Public Property StavOverenia() As eWfsStavOverenia
        Get
            Return _stavOverenia
        End Get
        Set(ByVal value As eWfsStavOverenia)
            SetPropertyValue(Of eWfsStavOverenia)("StavOverenia", _stavOverenia, value)
        End Set
    End Property

    Private _ukoncene As Date
    Public Property Ukoncene() As Date
        Get
            Return _ukoncene
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Ukoncene", _ukoncene, value)
        End Set
    End Property

    Private _aktualnyKrok As tWfsKrok
    ''' <summary>
    ''' Step most recently created by GenerujKrok; AktualneUkony reads its actions.
    ''' </summary>
    Public Property AktualnyKrok() As tWfsKrok
        Get
            Return _aktualnyKrok
        End Get
        Set(ByVal value As tWfsKrok)
            SetPropertyValue(Of tWfsKrok)("AktualnyKrok", _aktualnyKrok, value)
        End Set
    End Property

    Private _PredbeznyStav As eWfsStav
    Public Property PredbeznyStav() As eWfsStav
        Get
            Return _PredbeznyStav
        End Get
        Set(ByVal value As eWfsStav)
            SetPropertyValue(Of eWfsStav)("PredbeznyStav", _PredbeznyStav, value)
        End Set
    End Property

    Private _PoslednyKrok As tWfsKrok
    Public Property PoslednyKrok() As tWfsKrok
        Get
            Return _PoslednyKrok
        End Get
        Set(ByVal value As tWfsKrok)
            SetPropertyValue(Of tWfsKrok)("PoslednyKrok", _PoslednyKrok, value)
        End Set
    End Property

    Private _oidZdroj As Guid
    ''' <summary>
    ''' Key of the source record in the table named by Tabulka, indexed for lookups by source.
    ''' </summary>
    <Indexed()>
    Public Property OidZdroj As Guid
        Get
            Return _oidZdroj
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("OidZdroj", _oidZdroj, value)
        End Set
    End Property

    Private _tabulka As String
    ''' <summary>
    ''' Holds a full type name as produced by GetType(...).ToString. Agenda compares against such
    ''' names, and Zdroj passes it to GetClassInfo.
    ''' </summary>
    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Tabulka", _tabulka, value)
        End Set
    End Property

    Private _rokZdroja As String
    ''' <summary>
    ''' Year of the source record as text; Zdroj compares it with the application's current year.
    ''' </summary>
    <Size(6)>
    Public Property RokZdroja As String
        Get
            Return _rokZdroja
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("RokZdroja", _rokZdroja, value)
        End Set
    End Property

    Private _webZaznam As Boolean
    ''' <summary>
    ''' When True, OnSaved sends a notification to the organization's contact person.
    ''' </summary>
    Public Property WebZaznam() As Boolean
        Get
            Return _webZaznam
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("WebZaznam", _webZaznam, value)
        End Set
    End Property

    <DXDisplayName(GetType(tWfs), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Popis
        End Get
    End Property

    ''' <summary>
    ''' Aggregated association, so XPO deletes the attachments together with this record.
    ''' ValidaciaPredZacatim requires at least one attachment.
    ''' </summary>
    <Aggregated(),
    Association("Wfs-Prilohy", GetType(tPriloha))>
    Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' When no step is active, an empty collection is returned instead of Nothing, so callers can
    ''' enumerate without checking.
    ''' </summary>
    Public ReadOnly Property AktualneUkony As XPCollectionSun(Of tWfsUkon)
        Get
            If AktualnyKrok IsNot Nothing Then
                Return AktualnyKrok.Ukony
            Else
                Return New ObneDor.Fw.Data.XPCollectionSun(Of tWfsUkon)(Uow, False)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Aggregated child steps, ordered by their definition step number through CreateCollection.
    ''' </summary>
    <Aggregated(),
    Association("Wfs-WfsKrok", GetType(tWfsKrok))>
    Public ReadOnly Property Kroky() As XPCollectionSun(Of tWfsKrok)
        Get
            Return CType(GetCollection(Of tWfsKrok)("Kroky"), XPCollectionSun(Of tWfsKrok))
        End Get
    End Property

    ''' <summary>
    ''' XPO calls this when an association collection is first built. Only Kroky gets an ascending
    ''' sort on DefiniciaKrok.Krok, so steps are listed in definition order rather than creation
    ''' order.
    ''' </summary>
    Protected Overrides Function CreateCollection(Of T As Class)(ByVal [property] As XPMemberInfo) As XPCollection(Of T)
        Dim collection As XPCollection(Of T) = MyBase.CreateCollection(Of T)([property])
        If [property].Name = "Kroky" Then
            Dim sorting As New SortingCollection()
            sorting.Add(New SortProperty("DefiniciaKrok.Krok", DevExpress.Xpo.DB.SortingDirection.Ascending))
            collection.Sorting = sorting
        End If

        Return collection
    End Function


    ''' <summary>
    ''' Counter of steps generated for this record. GenerujKrok increments it before creating a step
    ''' and copies it into that step, so the first step gets 1.
    ''' </summary>
    Private _poradieKroku As Integer
    Public Property PoradieKroku As Integer
        Get
            Return _poradieKroku
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PoradieKroku", _poradieKroku, value)
        End Set
    End Property

    ''' <summary>
    ''' Maps the source type in Tabulka to an agenda. Any unlisted type, or an empty Tabulka, gives
    ''' Dokumenty, for which AktualizujStavZdroja does nothing.
    ''' </summary>
    Public ReadOnly Property Agenda As eWfsAgenda
        Get
            Dim lVystup As eWfsAgenda = eWfsAgenda.Dokumenty
            If Tabulka = GetType(tOrganizacia).ToString Then
                lVystup = eWfsAgenda.Organizácie
            ElseIf Tabulka = GetType(tEfakturaPrijata).ToString Then
                lVystup = eWfsAgenda.eFaktúryDošlé
            ElseIf Tabulka = GetType(tDokladPE).ToString Then
                lVystup = eWfsAgenda.FaktúryDošlé
            ElseIf Tabulka = GetType(tDokladVE).ToString Then
                lVystup = eWfsAgenda.FaktúryVystavené
            ElseIf Tabulka = GetType(tZiadanka).ToString Then
                lVystup = eWfsAgenda.Žiadanky
            ElseIf Tabulka = GetType(tZmluvaDodavatel).ToString Then
                lVystup = eWfsAgenda.ZmluvyDodávateľské
            ElseIf Tabulka = GetType(tDokladCD).ToString Then
                lVystup = eWfsAgenda.CenovéDopyty
            ElseIf Tabulka = GetType(tDokladOVPFD).ToString Then
                lVystup = eWfsAgenda.ObjednávkyVystavené
            End If
            Return lVystup
        End Get
    End Property

    ''' <summary>
    ''' Rights strings required by iOpravnenia, each stored with at most 40 characters and grouped
    ''' under one field group.
    ''' </summary>
    Private _PravaRead As String
    <Size(40),
    Indexed(),
    DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Pro_tWfs_PravaRead_PravaCitanie_Caption", "Práva čítanie"),
    GroupField("Oprávnenia")>
    Public Property iPravaRead As String Implements iOpravnenia.iPravaRead
        Get
            Return _PravaRead
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PravaRead", _PravaRead, value)
        End Set
    End Property

    Private _PravaWrite As String
    <Size(40),
    DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Pro_tWfs_PravaWrite_PravaZapis_Caption", "Práva zápis"),
    GroupField("Oprávnenia")>
    Public Property iPravaWrite As String Implements iOpravnenia.iPravaWrite
        Get
            Return _PravaWrite
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PravaWrite", _PravaWrite, value)
        End Set
    End Property

    Private _PravaDelete As String
    <Size(40),
    DXDisplayName(GetType(tOrganizacia), "EcoSunDataRes", "Pro_tWfs_PravaDelete_PravaVymaz_Caption", "Práva výmaz"),
    GroupField("Oprávnenia")>
    Public Property iPravaDelete As String Implements iOpravnenia.iPravaDelete
        Get
            Return _PravaDelete
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PravaDelete", _PravaDelete, value)
        End Set
    End Property

    ''' <summary>
    ''' Finds the user whose Oid equals this record's VlastnikZaznamu; the result is Nothing when no
    ''' user matches.
    ''' </summary>
    <ShowInGrid(InGrid.Never),
    PersistentAlias("[<tUzivatel>][Oid = ^.VlastnikZaznamu].Single()")>
    Public ReadOnly Property VlastnikLogin As tUzivatel
        Get
            Return CType(EvaluateAlias("VlastnikLogin"), tUzivatel)
        End Get
    End Property

    ''' <summary>
    ''' Returns '-' both when the owner is missing and when the owner's surname is empty.
    ''' </summary>
    <PersistentAlias("Iif(IsNull(VlastnikLogin),'-',Iif(IsNullOrEmpty(VlastnikLogin.Priezvisko),'-',VlastnikLogin.Priezvisko))"),
    ShowInGrid(InGrid.Never),
    DXDisplayName(GetType(tWfs), "EcoSunDataRes", "VlastnikPriezvisko", "Priezvisko vlastníka záznamu")>
    Public ReadOnly Property VlastnikPriezvisko As String
        Get
            Return CStr(EvaluateAlias("VlastnikPriezvisko"))
        End Get
    End Property

    ''' <summary>
    ''' Logging is opt-in: a writer is opened only if a file named logujwfs.dat exists in the log
    ''' folder, and the folder differs between web and desktop runs. When logging is enabled,
    ''' SchvalujeOrganizacia must be set, because its name goes into the header.
    ''' </summary>
    Public Sub PripravitLogSubor()
        LogFileName = String.Format("LogWfs{0}.txt", Now.Ticks.ToString)

        Dim lExistujeSuborProLogovanie As Boolean = False
        Dim lFileInfoLogovat As System.IO.FileInfo
        If oAplikaciaData.SpolocneAppData.JeWebApp Then
            LogSuborKomplet = String.Format("{0}{1}", DataSpolFun.dajCestuLoguTempWeb(oAplikaciaData, CestaSuboruLog), LogFileName)
            lFileInfoLogovat = New System.IO.FileInfo(String.Format("{0}{1}", DataSpolFun.dajCestuLoguTempWeb(oAplikaciaData, CestaSuboruLog), "logujwfs.dat"))
            If lFileInfoLogovat.Exists Then
                lExistujeSuborProLogovanie = True
            End If
        Else
            LogSuborKomplet = String.Format("{0}{1}", DataSpolFun.dajCestuLogu(oAplikaciaData, CestaSuboruLog), LogFileName)
            lFileInfoLogovat = New System.IO.FileInfo(String.Format("{0}{1}", DataSpolFun.dajCestuLogu(oAplikaciaData, CestaSuboruLog), "logujwfs.dat"))
            If lFileInfoLogovat.Exists Then
                lExistujeSuborProLogovanie = True
            End If
        End If

        If lExistujeSuborProLogovanie Then
            ' The file is opened for appending. AutoFlush writes every line to disk immediately,
            ' so entries remain even if a later step fails before the writer is closed.
            logWriter = My.Computer.FileSystem.OpenTextFileWriter(LogSuborKomplet, True)
            logWriter.AutoFlush = True

            logWriter.WriteLine(String.Format(My.Resources.Pro_tWfs_Start0, Now.ToString))
            logWriter.WriteLine(String.Format(My.Resources.Pro_tWfs_DokladC01Ciastka2OID3, CisloDokladu, Popis, CStr(Suma), Oid))
            logWriter.WriteLine(String.Format(My.Resources.Pro_tWfs_Schvalovatel0, SchvalujeOrganizacia.Nazov))
        Else
            ' Nothing tells GenerujKrok and the step actions to skip logging.
            logWriter = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of PripravitLogSubor: writes the end-of-step lines and closes the writer. With
    ''' logging disabled it does nothing.
    ''' </summary>
    Public Sub KoniecLogovehoSubor()
        If logWriter IsNot Nothing Then
            logWriter.WriteLine(My.Resources.Pro_tWfs_KoniecKroku)
            logWriter.WriteLine(" ")
            logWriter.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns False and leaves Stav unchanged when any check in ValidaciaPredZacatim fails.
    ''' Otherwise it marks the record running and verified, then generates the step with the lowest
    ''' step number in the definition.
    ''' </summary>
    Public Function ZacatSchvalovanie() As Boolean
        NastavDefiniciu()

        If Not ValidaciaPredZacatim() Then
            Return False
        End If

        Stav = eWfsStav.Prebieha
        StavOverenia = eWfsStavOverenia.Overené

        GenerujKrok(0, Nothing)
        Return True
    End Function

    Private Sub NastavDefiniciu()
    End Sub

    ''' <summary>
    ''' All four checks must pass: the unit of work's type validation, an assigned definition, at
    ''' least one attachment, and an empty message from Definicia.KontrolaProcesov. A nonempty
    ''' message means the definition is incomplete for this record.
    ''' </summary>
    Private Function ValidaciaPredZacatim() As Boolean
        If Not Uow.Validacia(eUowValidacia.ValidaciaTypu, Nothing, False) Then
            Return False
        End If

        If Definicia Is Nothing Then
            Return False
        End If

        If Prilohy.Count = 0 Then
            Return False
        End If

        Dim strValidacia As String = Definicia.KontrolaProcesov(Me)
        If Not String.IsNullOrEmpty(strValidacia) Then 'Nemame kompletnu definiciu pre WF
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' cisloKroku 0 picks the definition step with the lowest Krok; any other value must match a
    ''' Krok exactly. With no match the call does nothing, not even open a log. pWfsKrok is the step
    ''' that led here, Nothing for the first step.
    ''' </summary>
    Public Sub GenerujKrok(ByVal cisloKroku As Integer, ByVal pWfsKrok As tWfsKrok)
        If Definicia Is Nothing Then
            Exit Sub
        End If

        Dim nextDefiniciaKrok As tWfsDefiniciaKrok = Nothing
        If cisloKroku = 0 Then
            nextDefiniciaKrok = Definicia.Kroky.OrderBy(Function(x) x.Krok).FirstOrDefault()
        Else
            nextDefiniciaKrok = Definicia.Kroky.FirstOrDefault(Function(x) x.Krok = cisloKroku)
        End If

        If nextDefiniciaKrok IsNot Nothing Then
            PripravitLogSubor()

            ' A running step for the same definition step is not duplicated. Calling again for a
            ' step already in progress only opens and closes the log.
            Dim existujeKrok As tWfsKrok = Kroky.FirstOrDefault(Function(x) x.DefiniciaKrok.Oid = nextDefiniciaKrok.Oid And x.Stav = eWfsStav.Prebieha)
            If existujeKrok Is Nothing Then
                PoradieKroku += 1

                Dim krok As New tWfsKrok(Uow)
                If pWfsKrok IsNot Nothing Then
                    ' History text lists the previous step's text, then its reactions, then
                    ' everything before it, separated by blank lines, so the newest entries come
                    ' first.
                    krok.TextPredoslychKrokov = pWfsKrok.TextKroku + vbNewLine + vbNewLine + pWfsKrok.TextReakciiKroku + vbNewLine + vbNewLine + pWfsKrok.TextPredoslychKrokov
                End If
                krok.Wfs = Me
                krok.PoradieKroku = PoradieKroku
                If logWriter IsNot Nothing Then
                    ' Exceptions from writing the log are caught and ignored, so logging does not
                    ' stop step creation.
                    Try
                        logWriter.WriteLine(String.Format(My.Resources.Pro_tWfs_KrokC0, PoradieKroku))
                    Catch ex As Exception
                    End Try
                End If

                krok.ZKroku = pWfsKrok
                krok.DefiniciaKrok = nextDefiniciaKrok
                krok.Vytvorene = oAplikaciaData.Teraz
                ' A zero automatic outcome is replaced with Zamietnuté on the shared definition
                ' step itself, not only on this step. Later steps created from the same definition
                ' therefore see that value.
                If krok.DefiniciaKrok.AutomatickyUkoncitAko = 0 Then
                    krok.DefiniciaKrok.AutomatickyUkoncitAko = eWfsAutomatStav.Zamietnuté
                End If

                ' The expected end date is set only for a positive day count. The creation time,
                ' the day count and PracovneDni all go to dajDniNavyse.
                If krok.DefiniciaKrok.DniAutomatickyUkoncit > 0 Then
                    krok.DatumPredpokladUkoncenia = tWfsKrok.dajDniNavyse(krok.Vytvorene, krok.DefiniciaKrok.DniAutomatickyUkoncit, krok.DefiniciaKrok.PracovneDni)
                End If

                krok.Stav = eWfsStav.Prebieha
                ' The step is added to Kroky and made AktualnyKrok before GenerujUkony runs.
                ' TextKroku is computed only after the actions exist.
                Kroky.Add(krok)
                AktualnyKrok = krok
                krok.GenerujUkony(logWriter)
                krok.TextKroku = krok.TextJedenRiadokKrok(0)
            End If

            KoniecLogovehoSubor()
        End If
    End Sub


    ''' <summary>
    ''' Writes an attachment's stored data to a file in a temporary folder and returns its FileInfo.
    ''' The file takes the base name of NazovSuboru unless lNovyNazov is given. Returns Nothing for
    ''' a missing attachment or when the write throws.
    ''' </summary>
    Public Shared Function PrilohaTempSubor(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData, ByVal lFocusedDataObject As tPriloha, Optional ByVal lNovyNazov As String = "") As System.IO.FileInfo
        If lFocusedDataObject Is Nothing Then
            Return Nothing
        End If
        Dim lFileInfoOriginal As System.IO.FileInfo = New System.IO.FileInfo(lFocusedDataObject.NazovSuboru)
        Dim lNewFullName As String

        If String.IsNullOrEmpty(lNovyNazov) Then
            lNewFullName = System.IO.Path.Combine(lAplikaciaData.Cesty.TempNewGuid, lFileInfoOriginal.Name)
        Else
            lNewFullName = System.IO.Path.Combine(lAplikaciaData.Cesty.TempNewGuid, lNovyNazov)

        End If
        Try
            Base.Subory.StrToFile(lFocusedDataObject.Data, lNewFullName, False)
        Catch ex As Exception
            lNewFullName = Nothing
        End Try
        lFileInfoOriginal = Nothing
        If lNewFullName Is Nothing Then
            Return Nothing
        End If
        Return New System.IO.FileInfo(lNewFullName)
    End Function

    ''' <summary>
    ''' Collects temp copies of this record's attachments. When Popis starts with "Organizácia -",
    ''' the organization's attachments are added too, so Popis must not be Nothing here. Attachments
    ''' whose copy fails are left out.
    ''' </summary>
    Public Function GetPrilohyArr() As System.IO.FileInfo()
        Dim lZoznamSuborovTemp As New List(Of System.IO.FileInfo)
        Dim lFileInfo As System.IO.FileInfo

        If Prilohy.Count > 0 Then
            For Each lPriloha As tPriloha In Prilohy
                lFileInfo = PrilohaTempSubor(Uow.AplikaciaData, lPriloha)
                If lFileInfo IsNot Nothing Then
                    lZoznamSuborovTemp.Add(lFileInfo)
                End If
            Next
        End If

        If Popis.StartsWith("Organizácia -") Then
            If Organizacia IsNot Nothing AndAlso Organizacia.Prilohy.Count > 0 Then
                For Each lPriloha As tPriloha In Organizacia.Prilohy
                    lFileInfo = PrilohaTempSubor(Uow.AplikaciaData, lPriloha)
                    If lFileInfo IsNot Nothing Then
                        lZoznamSuborovTemp.Add(lFileInfo)
                    End If
                Next
            End If
        End If

        ' The array is declared with upper bound Count, so it has one slot more than the list, and
        ' the final slot stays Nothing for callers to skip.
        Dim lPrilohyArr(lZoznamSuborovTemp.Count) As System.IO.FileInfo
        lZoznamSuborovTemp.CopyTo(lPrilohyArr)
        Return lPrilohyArr

    End Function

    ''' <summary>
    ''' Like GetPrilohyArr, but keeps only attachments whose category is named "Public" and never
    ''' adds organization attachments. The returned array ends with the same extra Nothing slot.
    ''' </summary>
    Public Function GetPrilohyArrPublic() As System.IO.FileInfo()
        Dim lZoznamSuborovTemp As New List(Of System.IO.FileInfo)
        Dim lFileInfo As System.IO.FileInfo

        If Prilohy.Count > 0 Then
            For Each lPriloha As tPriloha In Prilohy
                If lPriloha.Kategoria IsNot Nothing AndAlso lPriloha.Kategoria.Nazov = "Public" Then
                    lFileInfo = PrilohaTempSubor(Uow.AplikaciaData, lPriloha)
                    If lFileInfo IsNot Nothing Then
                        lZoznamSuborovTemp.Add(lFileInfo)
                    End If
                End If
            Next
        End If

        Dim lPrilohyArr(lZoznamSuborovTemp.Count) As System.IO.FileInfo
        lZoznamSuborovTemp.CopyTo(lPrilohyArr)
        Return lPrilohyArr

    End Function

    ''' <summary>
    ''' Reads a template file by name from the WFS templates folder and returns its text. Returns an
    ''' empty string when the file does not exist.
    ''' </summary>
    Friend Function DajHtml(ByVal AkyNazovSuboru As String) As String
        AkyNazovSuboru = AkyNazovSuboru
        Dim lFILE As New System.IO.FileInfo(System.IO.Path.Combine(oAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.SablonyWFS, EnumDefDir.Vytvor), AkyNazovSuboru))
        Dim lObsah As String = String.Empty
        If lFILE.Exists Then
            lObsah = System.IO.File.ReadAllText(lFILE.FullName)
        End If
        Return lObsah
    End Function

    ''' <summary>
    ''' Turns line breaks into HTML line breaks; Nothing and empty strings come back unchanged.
    ''' </summary>
    Friend Function UpravEntre(ByVal text As String) As String
        If Not String.IsNullOrEmpty(text) Then
            Return text.Replace(vbNewLine, "<br>")
        End If
        Return text
    End Function

    ''' <summary>
    ''' Set when a rating changes and cleared by PrepocitajRating, so the ratings are folded into
    ''' the organization once per save.
    ''' </summary>
    Private MenilRating As Boolean

    ''' <summary>
    ''' With application logic switched off, only the base handling runs. A rating change ends the
    ''' current edit and sets MenilRating for OnSaving.
    ''' </summary>
    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        If propertyName = "Rating1" Or propertyName = "Rating2" Or propertyName = "Rating3" Or propertyName = "Rating4" Or propertyName = "Rating5" Then
            EndEdit()
            MenilRating = True
        End If

        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Averages the two values and treats zero as unrated. For example, 4 and 2 give 3, 0 and 5
    ''' give 5, and 0 and 0 give 0, because lVystup keeps its default.
    ''' </summary>
    Private Function VypocitajRating(ByVal lHodnota As Decimal, ByVal lNovaHodnota As Decimal) As Decimal
        Dim lVystup As Decimal
        Dim lPocetHodnot As Integer = 0
        If lHodnota > 0 Then
            lPocetHodnot += 1
        End If
        If lNovaHodnota > 0 Then
            lPocetHodnot += 1
        End If
        If lPocetHodnot > 0 Then
            lVystup = (lHodnota + lNovaHodnota) / lPocetHodnot
        End If

        Return lVystup
    End Function

    ''' <summary>
    ''' Runs in this order: ratings, then the source's approval state, then the supplier post. All
    ''' three are skipped when application logic is off.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If AplikacnaLogikaVypnuta Then
            Exit Sub
        End If

        If MenilRating Then
            PrepocitajRating()
        End If

        AktualizujStavZdroja()
        DoplnPostDodavatel()
    End Sub

    ''' <summary>
    ''' On delete, only e-invoice sources have their approval state reset, to Žiadny.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        If AplikacnaLogikaVypnuta Then
            Exit Sub
        End If

        If Tabulka = GetType(tEfakturaPrijata).ToString Then
            AktualizujStavZdroja(True)
        End If
    End Sub

    ''' <summary>
    ''' New records start as Nezahájené until ZacatSchvalovanie sets them running.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Stav = eWfsStav.Nezahájené
    End Sub


    ''' <summary>
    ''' Clears the flag first and does nothing without an organization. The query filters on the
    ''' organization's key, so its single group averages one row and returns the stored ratings.
    ''' Each one is averaged with this record's rating through VypocitajRating and written back to
    ''' the organization.
    ''' </summary>
    Private Sub PrepocitajRating()
        MenilRating = False
        If Organizacia Is Nothing Then
            Exit Sub
        End If

        Dim avgRatings = (From lOrganizacia In New XPQuery(Of tOrganizacia)(Uow)
                          Where lOrganizacia.Oid = Organizacia.Oid
                          Group By Oid = lOrganizacia.Oid
                    Into g = Group
                          Select New With {.AvgRat1 = g.Average(Function(inv) inv.Rating1),
                                           .AvgRat2 = g.Average(Function(inv) inv.Rating2),
                                           .AvgRat3 = g.Average(Function(inv) inv.Rating3),
                                           .AvgRat4 = g.Average(Function(inv) inv.Rating4),
                                           .AvgRat5 = g.Average(Function(inv) inv.Rating5)}).ToList()

        Dim avgRating1 As Decimal
        Dim avgRating2 As Decimal
        Dim avgRating3 As Decimal
        Dim avgRating4 As Decimal
        Dim avgRating5 As Decimal

        For Each lRatingGr In avgRatings
            avgRating1 = VypocitajRating(lRatingGr.AvgRat1, Rating1)
            Organizacia.Rating1 = avgRating1

            avgRating2 = VypocitajRating(lRatingGr.AvgRat2, Rating2)
            Organizacia.Rating2 = avgRating2

            avgRating3 = VypocitajRating(lRatingGr.AvgRat3, Rating3)
            Organizacia.Rating3 = avgRating3

            avgRating4 = VypocitajRating(lRatingGr.AvgRat4, Rating4)
            Organizacia.Rating4 = avgRating4

            avgRating5 = VypocitajRating(lRatingGr.AvgRat5, Rating5)
            Organizacia.Rating5 = avgRating5
            Exit For
        Next

    End Sub

    ''' <summary>
    ''' When a caller has created this list, OnSaved queues the notification in it instead of
    ''' sending it, so the caller decides when it runs.
    ''' </summary>
    Friend OdlozeneAkcieRalrarex As List(Of Action)

    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        If WebZaznam Then
            If OdlozeneAkcieRalrarex Is Nothing Then
                PosliWebNotifikaciuDodavatelovi()
            Else
                OdlozeneAkcieRalrarex.Add(New Action(AddressOf PosliWebNotifikaciuDodavatelovi))
            End If

        End If
    End Sub

    ''' <summary>
    ''' Picks the organization's main person, otherwise the first person found for the organization.
    ''' A notification is sent only when that person has a mail whose number is not empty.
    ''' </summary>
    Private Sub PosliWebNotifikaciuDodavatelovi()
        Dim lOsoba As tOsoba = Nothing
        If Organizacia Is Nothing Then
            Exit Sub
        End If
        Dim lWebSchvalovanie As New WfsSchvalovanie(Uow.AplikaciaData)

        If Organizacia.HlavnaOsoba IsNot Nothing Then
            lOsoba = Organizacia.HlavnaOsoba
        ElseIf Organizacia.Osoby.Count > 0 Then
            lOsoba = Uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Organizacia = ?", Organizacia))
        End If

        If lOsoba.Mail IsNot Nothing AndAlso Not lOsoba.Mail.Cislo.IsEmpty Then
            lWebSchvalovanie.PosliNotifikaciuDodavatelovi(lOsoba.Mail.Cislo, "", Me, "Dodávateľ", True, eWfsAgenda.Dodávateľ_potvrdená_faktúra)
        End If
    End Sub

    ''' <summary>
    ''' Makes sure the organization is linked to the post "Dodávateľ". An existing link is left as
    ''' it is; otherwise a new one is created with a person from GetOsoba and the post from GetPost.
    ''' </summary>
    Private Sub DoplnPostDodavatel()
        Dim lOsobaOrganizacia As tWfsOsobaOrganizacia = Nothing
        Dim lPostNazov As String = "Dodávateľ"
        If Organizacia IsNot Nothing Then
            lOsobaOrganizacia = Uow.FindObject(Of tWfsOsobaOrganizacia)(CriteriaOperator.Parse("Post.Nazov = ? And Organizacia = ?", lPostNazov, Organizacia))
            If lOsobaOrganizacia Is Nothing Then
                lOsobaOrganizacia = New tWfsOsobaOrganizacia(Uow)
                lOsobaOrganizacia.Organizacia = Organizacia
                lOsobaOrganizacia.Osoba = GetOsoba()
                lOsobaOrganizacia.Post = GetPost(lPostNazov)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the main person, otherwise any person of the organization. If there is none, it creates
    ''' a placeholder person for the supplier role and copies the organization's phone and mail to
    ''' it.
    ''' </summary>
    Private Function GetOsoba() As tOsoba
        If Organizacia Is Nothing Then
            Return Nothing
        End If

        Dim lOsoba As tOsoba = Nothing
        If Organizacia IsNot Nothing AndAlso Organizacia.HlavnaOsoba IsNot Nothing Then
            lOsoba = Organizacia.HlavnaOsoba
        ElseIf Organizacia.Osoby.Count > 0 Then
            lOsoba = Uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Organizacia = ?", Organizacia))
        End If

        If lOsoba Is Nothing Then
            lOsoba = New tOsoba(Uow)
            lOsoba.Meno = "Osoba"
            lOsoba.Priezvisko = "Dodávateľ"
            lOsoba.Organizacia = Organizacia
            lOsoba.Funkcia = "Dodávateľ"
            lOsoba.Zaradenie = GetZaradenieOsoby("Dodávateľ")

            Dim lValue As String
            If Organizacia.Telefon IsNot Nothing Then
                ' Left cuts the number to the maximum stored length of tKomunikacneCislo.Cislo, so
                ' a longer number is shortened rather than rejected.
                lValue = Left(Organizacia.Telefon.Cislo, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo", False))
                DatoveFunkcieEcosun.AddCislo(lOsoba, Uow, lValue, eTypCisla.Telefón)
            End If
            If Organizacia.Mail IsNot Nothing Then
                lValue = Left(Organizacia.Mail.Cislo, oAplikaciaData.GetMaxPropertySize(GetType(tKomunikacneCislo), "Cislo", False))
                DatoveFunkcieEcosun.AddCislo(lOsoba, Uow, lValue, eTypCisla.Mail)
            End If
        End If

        Return lOsoba

    End Function

    ''' <summary>
    ''' Returns the classification with this function name when FindObject finds one, otherwise a
    ''' new one created in the same unit of work.
    ''' </summary>
    Private Function GetZaradenieOsoby(ByVal lFunkcia As String) As tZaradenieOsoby
        Dim lZaradenie As tZaradenieOsoby = Uow.FindObject(Of tZaradenieOsoby)(CriteriaOperator.Parse("Funkcia = ?", lFunkcia))
        If lZaradenie Is Nothing Then
            lZaradenie = New tZaradenieOsoby(Uow)
            lZaradenie.Funkcia = lFunkcia
        End If
        Return lZaradenie
    End Function

    ''' <summary>
    ''' An empty name gives Nothing; otherwise posts are found or created by name, the same way as
    ''' in GetZaradenieOsoby.
    ''' </summary>
    Private Function GetPost(lPostNazov As String) As tWfsPost
        If String.IsNullOrEmpty(lPostNazov) Then
            Return Nothing
        End If
        Dim lPost As tWfsPost = Uow.FindObject(Of tWfsPost)(CriteriaOperator.Parse("Nazov = ?", lPostNazov))
        If lPost Is Nothing Then
            lPost = New tWfsPost(Uow)
            lPost.Nazov = lPostNazov
        End If
        Return lPost

    End Function

    ''' <summary>
    ''' Acts only when the agenda is known and the source exists and implements iSchvalovanie. The
    ''' state must be final (Schválené, Zamietnuté or Pozdržané), unless the record is being
    ''' deleted.
    ''' </summary>
    Private Sub AktualizujStavZdroja(Optional ByVal priMazani As Boolean = False)
        If Agenda = eWfsAgenda.Dokumenty Then
            Exit Sub
        End If

        If Zdroj Is Nothing Then
            Exit Sub
        End If

        If Not GetType(iSchvalovanie).IsAssignableFrom(Zdroj.GetType) Then
            Exit Sub
        End If

        Dim zrd As iSchvalovanie = DirectCast(Zdroj, iSchvalovanie)
        If Not (Stav = eWfsStav.Schválené Or Stav = eWfsStav.Zamietnuté Or Stav = eWfsStav.Pozdržané Or IsDeleted Or priMazani) Then
            Exit Sub
        End If

        If zrd.StavSchvalenia <> Stav Or IsDeleted Or priMazani Then
            ' Schválené and Pozdržané map to the same-named record states, and any other final
            ' state becomes Zamietnuté. On deletion the value is then overwritten with Žiadny.
            zrd.StavSchvalenia = If(Stav = eWfsStav.Schválené, eWfsStavZaznamu.Schválené, If(Stav = eWfsStav.Pozdržané, eWfsStavZaznamu.Pozdržané, eWfsStavZaznamu.Zamietnuté))
            If IsDeleted Or priMazani Then
                zrd.StavSchvalenia = eWfsStavZaznamu.Žiadny
            End If
            ' Application logic is switched off on the source before it is saved. A source loaded
            ' for another year has its own unit of work, which is committed here; a source in this
            ' unit of work is saved together with this record.
            Zdroj.AplikacnaLogikaVypnuta = True
            If Zdroj.Uow IsNot Uow Then
                Zdroj.Uow.CommitChanges()
            End If
        End If

    End Sub

End Class
