' Maps one task template row, owned by a template case (tPredpisPripad), to the database through
' DevExpress XPO. Every property keeps its value in a private field and writes through
' SetPropertyValue, which raises change notification and so passes through OnChanged. OnChanged
' ties the reminder flag to the reminder duration. OnSaving rebuilds the two readable text columns
' from their Oid strings just before the row is written. Which constructor runs decides the side
' effects: the UnitOfWorkSun one turns logging off, and the Session one registers a validator.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<AplikaciaAttribute(eAplikaciaTyp.EcoSunCiselniky)>
<NazovTabulkyAttribute("Predpis úlohy", "Predpisy úloh")>
Public Class tPredpisUloha
    Inherits XPObjectObneDor
    ''' <summary>
    ''' Meno triedy formulára na editáciu.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As System.Type
    ''' <summary>
    ''' Meno triedy formulára na zobrazenie zoznamu objektov v gride.
    ''' </summary>
    <NonPersistent> Public Shared GridForm As Type


#Region "Konstruktory"
    ''' <summary>
    ''' A caller whose argument is statically typed UnitOfWorkSun lands here. Objects built this way
    ''' get no validator from this class.
    ''' </summary>
    Public Sub New(ByVal session As ObneDor.Fw.Data.UnitOfWorkSun)
        MyBase.New(session)
        ' Only this constructor turns WriteLog off. The Session constructor leaves it at whatever
        ' the base sets.
        Me.WriteLog = False


    End Sub

    ''' <summary>
    ''' XPO instantiates persistent objects through a Session-typed constructor when it loads them,
    ''' so loaded rows take this path. The session must really be a UnitOfWorkSun and also a
    ''' UnitOfWorkEcoSun. Otherwise one of the CType casts throws InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, ObneDor.Fw.Data.UnitOfWorkSun))

        ' A new tPredpisUlohaValidator is built from the session's AplikaciaData on every
        ' construction and given to ValidatorGlobal.PridajValidator. InitValidator then receives
        ' whatever that call returns, not necessarily the instance just created.
        Dim validatorBase As ValidatorBase = ValidatorGlobal.PridajValidator(New tPredpisUlohaValidator(CType(session, UnitOfWorkEcoSun).AplikaciaData))
        InitValidator(validatorBase)


    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' This is the single-object end of the PredpisPripad-Ulohy association. XPO pairs it with the
    ''' member in tPredpisPripad that carries the same association name, so the string must stay
    ''' identical on both sides.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "Pro_tPredpisUloha_PredpisPripad_PredpisPripad_Caption", "Predpis prípad")>
    <Association("PredpisPripad-Ulohy")>
    Public Property PredpisPripad As tPredpisPripad
        Get
            Return _PredpisPripad
        End Get
        Set(ByVal value As tPredpisPripad)
            SetPropertyValue(NameOf(Me.PredpisPripad), _PredpisPripad, value)
        End Set
    End Property
    Dim _PredpisPripad As tPredpisPripad

    ''' <summary>
    ''' Indexed asks XPO to create a database index on this column. Nothing here enforces
    ''' uniqueness, so two tasks of one case can hold the same number.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "Pro_tPredpisUloha_Poradie_CisloPoradie_Caption", "Číslo/Poradie")>
    <Indexed>
    Public Property Poradie As Integer
        Get
            Return _poradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.Poradie), _poradie, value)
        End Set
    End Property
    Dim _poradie As Integer

    ''' <summary>
    ''' Aktivita and PlanAktivita both reference tTypAktivity but are set independently; nothing in
    ''' this class keeps them equal.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "Aktivita", "Aktivita")>
    Public Property Aktivita As tTypAktivity
        Get
            Return _Aktivita
        End Get
        Set(ByVal value As tTypAktivity)
            SetPropertyValue(NameOf(Me.Aktivita), _Aktivita, value)
        End Set
    End Property
    Dim _Aktivita As tTypAktivity

    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "Pro_tPredpisUloha_PlanAktivita_PlanAktivita_Caption", "Plán.aktivita")>
    Public Property PlanAktivita As tTypAktivity
        Get
            Return _PlanAktivita
        End Get
        Set(ByVal value As tTypAktivity)
            SetPropertyValue(NameOf(Me.PlanAktivita), _PlanAktivita, value)
        End Set
    End Property
    Dim _PlanAktivita As tTypAktivity

    ''' <summary>
    ''' SizeAttribute.Unlimited makes XPO create an unlimited-length text column instead of the
    ''' default short string column.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "PopisAktivity", "Popis aktivity")>
    <ShowInGridAttribute(InGrid.Detail)>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property PopisAktivity As String
        Get
            Return _PopisAktivity
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.PopisAktivity), _PopisAktivity, value)
        End Set
    End Property
    Dim _PopisAktivity As String

    ''' <summary>
    ''' A plain Integer that starts at 0. No range check exists here, so negative values are stored
    ''' as given.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "PocetDniPlus", "Počet dní navyše")>
    <ShowInGridAttribute(InGrid.Detail)>
    Public Property PocetDniPlus As Integer
        Get
            Return _PocetDniPlus
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.PocetDniPlus), _PocetDniPlus, value)
        End Set
    End Property
    Dim _PocetDniPlus As Integer

    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "Kategoria1", "Kategória 1")>
    Public Property Kategoria1 As tKategoriaAktivity
        Get
            Return _kategoria1
        End Get
        Set(ByVal value As tKategoriaAktivity)
            SetPropertyValue(NameOf(Me.Kategoria1), _kategoria1, value)
        End Set
    End Property
    Dim _kategoria1 As tKategoriaAktivity

    ''' <summary>
    ''' The column is created with a length of 200 characters. Persistent is stated explicitly, but
    ''' the property would be mapped without it as well.
    ''' </summary>
    <Persistent>
    <SizeAttribute(200)>
    <ShowInGridAttribute(InGrid.Detail)>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "PrilohaObrazok", "Príloha - obrázok")>
    Public Property PrilohaObrazok As String
        Get
            Return _prilohaObrazok
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.PrilohaObrazok), _prilohaObrazok, value)
        End Set
    End Property
    Dim _prilohaObrazok As String

    ''' <summary>
    ''' Unlimited length, like PopisAktivity.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "PopisUlohy", "Popis úlohy")>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property PopisUlohy As String
        Get
            Return _PopisUlohy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.PopisUlohy), _PopisUlohy, value)
        End Set
    End Property
    Dim _PopisUlohy As String

    ''' <summary>
    ''' Limited to 100 characters. LogString returns this value, so it is also the text that
    ''' identifies the row in logs.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "Zadanie", "Zadanie")>
    <SizeAttribute(100)>
    <ShowInGridAttribute(InGrid.Detail)>
    Public Property Zadanie As String
        Get
            Return _Zadanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.Zadanie), _Zadanie, value)
        End Set
    End Property
    Dim _Zadanie As String


    ''' <summary>
    ''' XPO stores the enum as its underlying integer, so reordering or renumbering
    ''' eSablonaUlohaZodpovedny members changes the meaning of saved rows.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "ZodpovednyVyber", "Zodpovedný výber")>
    Public Property ZodpovednyVyber As eSablonaUlohaZodpovedny
        Get
            Return _zodpovednyVyber
        End Get
        Set(ByVal value As eSablonaUlohaZodpovedny)
            SetPropertyValue(NameOf(Me.ZodpovednyVyber), _zodpovednyVyber, value)
        End Set
    End Property
    Dim _zodpovednyVyber As eSablonaUlohaZodpovedny


    ''' <summary>
    ''' This is a direct user reference. It is separate from the Oid strings in DalsiZodpovedni and
    ''' SledujuOid.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    Public Property Zodpovedny As tUzivatel
        Get
            Return _Zodpovedny
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue(NameOf(Me.Zodpovedny), _Zodpovedny, value)
        End Set
    End Property
    Dim _Zodpovedny As tUzivatel

    ''' <summary>
    ''' Unlike the template fields, this references a tUloha row rather than another tPredpisUloha.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "NadUloha", "Nadúloha")>
    Public Property NadUloha As tUloha
        Get
            Return _nadUloha
        End Get
        Set(ByVal value As tUloha)
            SetPropertyValue(NameOf(Me.NadUloha), _nadUloha, value)
        End Set
    End Property
    Dim _nadUloha As tUloha

    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "ZobrazPripAjSled", "Zobrazovať pripomienku aj sledovateľom")>
    Public Property ZobrazPripAjSled As Boolean
        Get
            Return _zobrazPripAjSled
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.ZobrazPripAjSled), _zobrazPripAjSled, value)
        End Set
    End Property
    Dim _zobrazPripAjSled As Boolean


    ''' <summary>
    ''' Any change to this flag runs the duration toggle in OnChanged.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "JePripomienka", "Je pripomienka")>
    Public Property JePripomienka As Boolean
        Get
            Return _jePripomienka
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.JePripomienka), _jePripomienka, value)
        End Set
    End Property
    Dim _jePripomienka As Boolean

    ''' <summary>
    ''' OnChanged sets this to 15 minutes or back to zero whenever JePripomienka changes. A value
    ''' assigned here directly can therefore be replaced by the next flag change.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "PripomienkaTrvanie", "Pripomienka trvanie")>
    Public Property PripomienkaTrvanie As TimeSpan
        Get
            Return _pripomienkaTrvanie
        End Get
        Set(ByVal value As TimeSpan)
            SetPropertyValue(NameOf(Me.PripomienkaTrvanie), _pripomienkaTrvanie, value)
        End Set
    End Property
    Dim _pripomienkaTrvanie As TimeSpan


    ''' <summary>
    ''' This opens four numbered slots. DalsiaUlohaN, DalsiaUlohaNaOtazkuN, DalsiaUlohaZodpovednyN
    ''' and DalsiaUlohaTerminN with the same N describe one follow-up entry. The value is a plain
    ''' Integer, not an object reference, so XPO enforces no link to any other row, and a new object
    ''' holds 0.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUloha1", "Ďalšia úloha 1")>
    Public Property DalsiaUloha1 As Integer
        Get
            Return _dalsiaUloha1
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.DalsiaUloha1), _dalsiaUloha1, value)
        End Set
    End Property

    Dim _dalsiaUloha1 As Integer


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUloha2", "Ďalšia úloha 2")>
    Public Property DalsiaUloha2 As Integer
        Get
            Return _dalsiaUloha2
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.DalsiaUloha2), _dalsiaUloha2, value)
        End Set
    End Property
    Dim _dalsiaUloha2 As Integer


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUloha3", "Ďalšia úloha 3")>
    Public Property DalsiaUloha3 As Integer
        Get
            Return _dalsiaUloha3
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.DalsiaUloha3), _dalsiaUloha3, value)
        End Set
    End Property
    Dim _dalsiaUloha3 As Integer


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUloha4", "Ďalšia úloha 4")>
    Public Property DalsiaUloha4 As Integer
        Get
            Return _dalsiaUloha4
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.DalsiaUloha4), _dalsiaUloha4, value)
        End Set
    End Property
    Dim _dalsiaUloha4 As Integer


    ''' <summary>
    ''' Boolean companion of DalsiaUloha1, defaulting to False.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaNaOtazku1", "Ďalšia úloha 1 na otázku")>
    Public Property DalsiaUlohaNaOtazku1 As Boolean
        Get
            Return _dalsiaUlohaNaOtazku1
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.DalsiaUlohaNaOtazku1), _dalsiaUlohaNaOtazku1, value)
        End Set
    End Property
    Dim _dalsiaUlohaNaOtazku1 As Boolean


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaNaOtazku2", "Ďalšia úloha 2 na otázku")>
    Public Property DalsiaUlohaNaOtazku2 As Boolean
        Get
            Return _dalsiaUlohaNaOtazku2
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.DalsiaUlohaNaOtazku2), _dalsiaUlohaNaOtazku2, value)
        End Set
    End Property
    Dim _dalsiaUlohaNaOtazku2 As Boolean


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaNaOtazku3", "Ďalšia úloha 3 na otázku")>
    Public Property DalsiaUlohaNaOtazku3 As Boolean
        Get
            Return _dalsiaUlohaNaOtazku3
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.DalsiaUlohaNaOtazku3), _dalsiaUlohaNaOtazku3, value)
        End Set
    End Property
    Dim _dalsiaUlohaNaOtazku3 As Boolean


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaNaOtazku4", "Ďalšia úloha 4 na otázku")>
    Public Property DalsiaUlohaNaOtazku4 As Boolean
        Get
            Return _dalsiaUlohaNaOtazku4
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.DalsiaUlohaNaOtazku4), _dalsiaUlohaNaOtazku4, value)
        End Set
    End Property
    Dim _dalsiaUlohaNaOtazku4 As Boolean


    ''' <summary>
    ''' Enum companion of DalsiaUloha1. It is stored as an integer like ZodpovednyVyber.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaZodpovedny1", "Ďalšia úloha 1 zodpovedný")>
    Public Property DalsiaUlohaZodpovedny1 As eSablonaDalsiaUlohaZodpovedny
        Get
            Return _dalsiaUlohaZodpovedny1
        End Get
        Set(ByVal value As eSablonaDalsiaUlohaZodpovedny)
            SetPropertyValue(NameOf(Me.DalsiaUlohaZodpovedny1), _dalsiaUlohaZodpovedny1, value)
        End Set
    End Property
    Dim _dalsiaUlohaZodpovedny1 As eSablonaDalsiaUlohaZodpovedny


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaZodpovedny2", "Ďalšia úloha 2 zodpovedný")>
    Public Property DalsiaUlohaZodpovedny2 As eSablonaDalsiaUlohaZodpovedny
        Get
            Return _dalsiaUlohaZodpovedny2
        End Get
        Set(ByVal value As eSablonaDalsiaUlohaZodpovedny)
            SetPropertyValue(NameOf(Me.DalsiaUlohaZodpovedny2), _dalsiaUlohaZodpovedny2, value)
        End Set
    End Property
    Dim _dalsiaUlohaZodpovedny2 As eSablonaDalsiaUlohaZodpovedny


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaZodpovedny3", "Ďalšia úloha 3 zodpovedný")>
    Public Property DalsiaUlohaZodpovedny3 As eSablonaDalsiaUlohaZodpovedny
        Get
            Return _dalsiaUlohaZodpovedny3
        End Get
        Set(ByVal value As eSablonaDalsiaUlohaZodpovedny)
            SetPropertyValue(NameOf(Me.DalsiaUlohaZodpovedny3), _dalsiaUlohaZodpovedny3, value)
        End Set
    End Property
    Dim _dalsiaUlohaZodpovedny3 As eSablonaDalsiaUlohaZodpovedny


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes",
                            "DalsiaUlohaZodpovedny4", "Ďalšia úloha 4 zodpovedný")>
    Public Property DalsiaUlohaZodpovedny4 As eSablonaDalsiaUlohaZodpovedny
        Get
            Return _dalsiaUlohaZodpovedny4
        End Get
        Set(ByVal value As eSablonaDalsiaUlohaZodpovedny)
            SetPropertyValue(NameOf(Me.DalsiaUlohaZodpovedny4), _dalsiaUlohaZodpovedny4, value)
        End Set
    End Property
    Dim _dalsiaUlohaZodpovedny4 As eSablonaDalsiaUlohaZodpovedny


    ''' <summary>
    ''' This single value applies to all four slots; there is no per-slot variant.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsieUlohyAAlebo", "Ďalšie úlohy A/Alebo")>
    Public Property DalsieUlohyAAlebo As eAAlebo
        Get
            Return _dalsieUlohyAAlebo
        End Get
        Set(ByVal value As eAAlebo)
            SetPropertyValue(NameOf(Me.DalsieUlohyAAlebo), _dalsieUlohyAAlebo, value)
        End Set
    End Property
    Dim _dalsieUlohyAAlebo As eAAlebo


    ''' <summary>
    ''' These two references to tStavPripadu are not numbered per slot; they belong to the follow-up
    ''' settings as a whole.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsieUlohyStavPripadu1", "Ďalšie úlohy Stav prípadu 1")>
    Public Property DalsieUlohyStavPripadu1 As tStavPripadu
        Get
            Return _dalsieUlohyStavPripadu1
        End Get
        Set(ByVal value As tStavPripadu)
            SetPropertyValue(NameOf(Me.DalsieUlohyStavPripadu1), _dalsieUlohyStavPripadu1, value)
        End Set
    End Property
    Dim _dalsieUlohyStavPripadu1 As tStavPripadu

    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes",
                            "DalsieUlohyStavPripadu2", "Ďalšie úlohy Stav prípadu 2")>
    Public Property DalsieUlohyStavPripadu2 As tStavPripadu
        Get
            Return _dalsieUlohyStavPripadu2
        End Get
        Set(ByVal value As tStavPripadu)
            SetPropertyValue(NameOf(Me.DalsieUlohyStavPripadu2), _dalsieUlohyStavPripadu2, value)
        End Set
    End Property
    Dim _dalsieUlohyStavPripadu2 As tStavPripadu


    ''' <summary>
    ''' An Integer companion of DalsiaUloha1 that defaults to 0. No range check exists here.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaTermin1", "Ďalšia úloha 1 Termín")>
    Public Property DalsiaUlohaTermin1 As Integer
        Get
            Return _dalsiaUlohaTermin1
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.DalsiaUlohaTermin1), _dalsiaUlohaTermin1, value)
        End Set
    End Property
    Dim _dalsiaUlohaTermin1 As Integer


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaTermin2", "Ďalšia úloha 2 Termín")>
    Public Property DalsiaUlohaTermin2 As Integer
        Get
            Return _dalsiaUlohaTermin2
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.DalsiaUlohaTermin2), _dalsiaUlohaTermin2, value)
        End Set
    End Property
    Dim _dalsiaUlohaTermin2 As Integer


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaTermin3", "Ďalšia úloha 3 Termín")>
    Public Property DalsiaUlohaTermin3 As Integer
        Get
            Return _dalsiaUlohaTermin3
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.DalsiaUlohaTermin3), _dalsiaUlohaTermin3, value)
        End Set
    End Property
    Dim _dalsiaUlohaTermin3 As Integer


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DalsiaUlohaTermin4", "Ďalšia úloha 4 Termín")>
    Public Property DalsiaUlohaTermin4 As Integer
        Get
            Return _dalsiaUlohaTermin4
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.DalsiaUlohaTermin4), _dalsiaUlohaTermin4, value)
        End Set
    End Property
    Dim _dalsiaUlohaTermin4 As Integer

    ''' <summary>
    ''' This raw string of user Oids is the source for DalsiZodpovedniText. OnSaving reads it by
    ''' name through NameOf(Me.DalsiZodpovedni), so renaming the property also changes that
    ''' argument.
    ''' </summary>
    <ShowInGridAttribute(InGrid.True Or InGrid.Child Or InGrid.Master)>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property DalsiZodpovedni As String
        Get
            Return _dalsiZodpovedni
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.DalsiZodpovedni), _dalsiZodpovedni, value)
        End Set
    End Property
    Dim _dalsiZodpovedni As String

    ''' <summary>
    ''' This value is derived. OnSaving overwrites it from DalsiZodpovedni on every save, so a value
    ''' assigned here directly is lost.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "DalsiZodpovedniText", "Ďalší zodpovední (multipole)")>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property DalsiZodpovedniText As String
        Get
            Return _dalsiZodpovedniText
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.DalsiZodpovedniText), _dalsiZodpovedniText, value)
        End Set
    End Property
    Dim _dalsiZodpovedniText As String

    ''' <summary>
    ''' This raw string of user Oids is the source OnSaving uses to rebuild Sleduje.
    ''' </summary>
    <ShowInGridAttribute(InGrid.True Or InGrid.Child Or InGrid.Master)>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property SledujuOid As String
        Get
            Return _SledujuOid
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.SledujuOid), _SledujuOid, value)
        End Set
    End Property
    Dim _SledujuOid As String

    ''' <summary>
    ''' This value is derived. OnSaving regenerates it from SledujuOid on every save.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPripad), "EcoSunDataRes", "Sleduje", "Sleduje")>
    <SizeAttribute(SizeAttribute.Unlimited)>
    Public Property Sleduje As String
        Get
            Return _Sleduje
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Me.Sleduje), _Sleduje, value)
        End Set
    End Property
    Dim _Sleduje As String

    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DokoncitPripad1", "Dokončiť prípad 1")>
    Public Property DokoncitPripad1 As Boolean
        Get
            Return _dokoncitPripad1
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.DokoncitPripad1), _dokoncitPripad1, value)
        End Set
    End Property
    Dim _dokoncitPripad1 As Boolean

    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "DokoncitPripad2", "Dokončiť prípad 2")>
    Public Property DokoncitPripad2 As Boolean
        Get
            Return _dokoncitPripad2
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.DokoncitPripad2), _dokoncitPripad2, value)
        End Set
    End Property
    Dim _dokoncitPripad2 As Boolean


    ''' <summary>
    ''' Deletion is routed to the base DeleteForce. A call to Delete on this class therefore never
    ''' runs the base Delete logic.
    ''' </summary>
    Public Overrides Sub Delete()
        MyBase.DeleteForce()
    End Sub

#End Region


    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "OpakovatNotif", "Opakovať email notifikáciu")>
    Public Property OpakovatNotif As Boolean
        Get
            Return _opakovatNotif
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.OpakovatNotif), _opakovatNotif, value)
        End Set
    End Property
    Dim _opakovatNotif As Boolean

    ''' <summary>
    ''' This holds a number of hours stored as an Integer. It is independent of OpakovatNotif in
    ''' this class, and no range check exists here.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPredpisUloha), "EcoSunDataRes", "OpakovatHod", "Opakovať notifikáciu po X hodinách")>
    <ShowInGridAttribute(InGrid.Detail)>
    Public Property OpakovatHod As Integer
        Get
            Return _opakovatHod
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(Me.OpakovatHod), _opakovatHod, value)
        End Set
    End Property
    Dim _opakovatHod As Integer


    <ShowInGridAttribute(InGrid.Detail)>
    Public Property Kalendar As Boolean
        Get
            Return _kalendar
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(Me.Kalendar), _kalendar, value)
        End Set
    End Property
    Dim _kalendar As Boolean

#Region "Base"
    ''' <summary>
    ''' This returns Zadanie, which is Nothing until that property has been set.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.Zadanie
        End Get
    End Property
#End Region

    ''' <summary>
    ''' When JePripomienka changes, the duration is toggled before the change is passed to the base
    ''' class.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' When application logic is switched off, the change still reaches the base, so
        ' notification continues, but the reminder rule is skipped.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Return
        End If
        ' The compared name comes from tUloha's field list, not from this class. The branch
        ' therefore fires only when that name equals the name this class passes for JePripomienka.
        If propertyName = tUloha.Fields.JePripomienka.PropertyName Then
            ' The decision looks only at the current duration, not at the flag's new value. For
            ' example, a duration of 00:00:00 becomes 00:15:00.
            If (Me.PripomienkaTrvanie = TimeSpan.Zero) Then
                Me.PripomienkaTrvanie = New TimeSpan(0, 15, 0)
            Else
                ' Nothing for a TimeSpan is TimeSpan.Zero, so any non-zero duration, such as
                ' 00:15:00 or 00:30:00, goes back to 00:00:00. This assignment re-enters OnChanged
                ' under the name PripomienkaTrvanie, which does not match here, so it does not
                ' loop.
                Me.PripomienkaTrvanie = Nothing
            End If
            EndEdit()
        End If
        ' The base call comes last, so it runs after the duration has already been adjusted.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    Protected Overrides Sub OnSaving()
        ' Both text columns are rebuilt before MyBase.OnSaving, so the refreshed values are
        ' written in the same save. Each call is given the property name that holds the Oids,
        ' tUzivatel as the target type, and LoginMeno as the member to read.
        Me.DalsiZodpovedniText = DataSpolFun.VytvorTextyzOid(Me, NameOf(Me.DalsiZodpovedni), GetType(tUzivatel), "LoginMeno")
        Me.Sleduje = DataSpolFun.VytvorTextyzOid(Me, NameOf(Me.SledujuOid), GetType(tUzivatel), "LoginMeno")
        MyBase.OnSaving()
    End Sub
End Class
