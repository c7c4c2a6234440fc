' Declares XPO persistent business objects for the EcoSun application: certificates and training
' or inspection records linked to a person and their attachments, service plans bound to a device,
' time-tracking headers with their items and a per-user tracker record, and work classes with a
' rate. Each stored property with an explicit getter and setter writes through SetPropertyValue,
' which updates the backing field and raises XPO change notification, so the unit of work passed
' to the constructor tracks the edit. tOsvedcenie, tPlanServisu and tPracaTrieda register a
' validator while being constructed, and tPlanServisuValidator supplies the three rules checked
' for service plans. tTimeTrackHlavicka and tTimeTrackPolozka are joined through the
' TTHlavicka-Polozka association. tOsvedcenie clears its last-notification date on save whenever
' its expiry date has changed.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms


''' <summary>
''' Certificate, training or inspection record belonging to one tOsoba, carrying validity dates,
''' classification lookups, a rich-text note and attached files.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> _
<NazovTabulkyAttribute("Osvedčenie, záznam o školení, prehliadke", "Osvedčenia, záznamy o školeniach, prehliadkach")> _
Public Class tOsvedcenie
    Inherits XpoEcoSun

    ''' <summary>
    ''' Form types for editing and listing this class; they are shared by all instances and are not
    ''' stored in the database.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    ''' <summary>
    ''' The validator is built with the session's AplikaciaData, registered through
    ''' ValidatorGlobal.PridajValidator, and the registered result is attached to this instance by
    ''' InitValidator, so the rules exist before any property is set.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tOsvedcenieValidator(session.AplikaciaData)))
    End Sub

    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "TypSkolenia", "Typ školenia")> Public Property TypSkolenia As tTypSkolenie
        Get
            Return _typSkolenia
        End Get
        Set(ByVal value As tTypSkolenie)
            SetPropertyValue("TypSkolenia", _typSkolenia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "DruhSkolenia", "Druh školenia")> Public Property DruhSkolenia As tDruhSkolenie
        Get
            Return _druhSkolenia
        End Get
        Set(ByVal value As tDruhSkolenie)
            SetPropertyValue("DruhSkolenia", _druhSkolenia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "TypOsvedcenia", "Typ osvedčenia")> Public Property TypOsvedcenia As tTypOsvedcenie
        Get
            Return _typOsvedcenia
        End Get
        Set(ByVal value As tTypOsvedcenie)
            SetPropertyValue("TypOsvedcenia", _typOsvedcenia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "KategoriaOsvedcenia", "Kategória osvedčenia")> Public Property KategoriaOsvedcenia As tKategoriaOsvedcenie
        Get
            Return _kategoriaOsvedcenia
        End Get
        Set(ByVal value As tKategoriaOsvedcenie)
            SetPropertyValue("KategoriaOsvedcenia", _kategoriaOsvedcenia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "PlatnostOd", "Platnosť od")> Public Property PlatnostOd As Date
        Get
            Return _platnostOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("PlatnostOd", _platnostOd, value)
        End Set
    End Property
    ''' <summary>
    ''' Changing this date has a side effect at save time: OnSaving then resets
    ''' DatumPoslednejNotifikacie.
    ''' </summary>
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "PlatnostDo", "Platnosť do")> Public Property PlatnostDo As Date
        Get
            Return _platnostDo
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("PlatnostDo", _platnostDo, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "Cislo", "Číslo")> Public Property CisloOsvedcenia As String
        Get
            Return _cisloOsvedcenia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CisloOsvedcenia", _cisloOsvedcenia, value)
        End Set
    End Property
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "Nazov", "Názov")> Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property
    ''' <summary>
    ''' Size(-1) maps the note to an unlimited-length column. Each assignment stores the value and
    ''' also hands it to SetRtfText together with the name PoznamkaText, so the rich-text note and
    ''' PoznamkaText are updated in the same step.
    ''' </summary>
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <Size(-1), GroupField("Doplnkové polia")> <RtfObsah()> Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Poznamka", _poznamka, value)
            SetRtfText("PoznamkaText", value)
        End Set
    End Property
    ''' <summary>
    ''' Delayed property: XPO loads its value from the database only when the getter first reads
    ''' _poznamkaDataText, keeping the possibly large text out of ordinary object loading. The value
    ''' lives in the XPDelayedProperty rather than a plain field, so reads and writes both go
    ''' through its Value.
    ''' </summary>
    <Delayed("_poznamkaDataText")> <Size(-1), DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "PoznamkaText", "Poznámka text")> Public Property PoznamkaText As String
        Get
            Return CStr(_poznamkaDataText.Value)
        End Get
        Set(ByVal Value As String)
            _poznamkaDataText.Value = Value
        End Set
    End Property
    ''' <summary>
    ''' OnSaving sets this back to Nothing, which for a Date is the default value, whenever
    ''' PlatnostDo has changed.
    ''' </summary>
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "DatumPoslednehoUpozornenia", "Dátum posledného upozornenia")> Public Property DatumPoslednejNotifikacie As Date
        Get
            Return _datumPoslednejNotifikacie
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumPoslednejNotifikacie", _datumPoslednejNotifikacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Identifies the record in log output by its certificate number, which is Nothing if no number
    ''' was entered.
    ''' </summary>
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "LogString", "LogString")> Public Overrides ReadOnly Property LogString() As String
        Get
            Return CisloOsvedcenia
        End Get
    End Property

    ''' <summary>
    ''' Holder required by the Delayed attribute on PoznamkaText; it is created here because the
    ''' property reads its Value directly.
    ''' </summary>
    Private _poznamkaDataText As New XPDelayedProperty
    Private _poznamka As String
    Private _nazov As String
    Private _cisloOsvedcenia As String
    Private _platnostDo As Date
    Private _platnostOd As Date
    Private _datumPoslednejNotifikacie As Date
    Private _kategoriaOsvedcenia As tKategoriaOsvedcenie
    Private _typOsvedcenia As tTypOsvedcenie
    Private _druhSkolenia As tDruhSkolenie
    Private _typSkolenia As tTypSkolenie
    Private _osoba As tOsoba

    ''' <summary>
    ''' Many side of the Osoba-Osvedcenie association; setting it places the record in that person's
    ''' collection on the other end of the association.
    ''' </summary>
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "Osoba", "Osoba")>
    <Association("Osoba-Osvedcenie", GetType(tOsoba))> Public Property Osoba As tOsoba
        Get
            Return _osoba
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue("Osoba", _osoba, value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only collection of tPriloha records linked through Osvedcenie-Prilohy; the name passed
    ''' to GetCollection must match this property's name.
    ''' </summary>
    <DXDisplayName(GetType(tOsvedcenie), "EcoSunDataRes", "Pro_tOsvedcenie_Prilohy_Prilohy_Caption", "Prílohy")>
    <Association("Osvedcenie-Prilohy", GetType(tPriloha))> Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    ''' <summary>
    ''' Before the base save logic runs, PlatnostDo is compared with the value returned by
    ''' GetOldValue; if they differ, DatumPoslednejNotifikacie is cleared so the new expiry starts
    ''' with no recorded notification. CDate turns a Nothing result into the default Date, so then
    ''' any non-default PlatnostDo counts as changed. Example: moving PlatnostDo one month later and
    ''' saving stores DatumPoslednejNotifikacie as the default Date. Calling MyBase.OnSaving last
    ''' keeps the cleared date in the same save.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If PlatnostDo <> CDate(GetOldValue("PlatnostDo", Nothing)) Then DatumPoslednejNotifikacie = Nothing
        MyBase.OnSaving()
    End Sub

End Class

''' <summary>
''' Service plan for one tZariadenie: the activity to perform, its instructions, the first service
''' date, a repeat interval with its scale, a duration and a calendar flag.
''' </summary>
<NazovTabulkyAttribute("Plán servisu", "Plány servisu")> <Aplikacia(eAplikaciaTyp.EcoSun)> Public Class tPlanServisu
    Inherits XpoEcoSun

    Private _planAktivita As tTypAktivity
    Private _zadanie As String
    Private _prvyServis As DateTime
    Private _periodicita As Integer
    Private _mierka As eMierka
    Private _Trvanie As Decimal
    Private _kalendar As Boolean
    Private _zariadenie As tZariadenie

    ''' <summary>
    ''' Registers a new tPlanServisuValidator globally and attaches it to this plan, so
    ''' PlanAktivita, Zadanie and PrvyServis are checked by that validator's three rules.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tPlanServisuValidator))
    End Sub

    ''' <summary>
    ''' Required value: ValidaciaPlanAktivita reports a Critical error when it is empty.
    ''' </summary>
    <BandAttribute("Aktivity", "")>
    <DevExpress.Xpo.DisplayName("Plánovaná aktivita")> <DXDisplayName(GetType(tPlanServisu), "EcoSunDataRes", "Pro_tPlanServisu_PlanAktivita_PlanovanaAktivita_Caption", "Plánovaná aktivita")> Public Property PlanAktivita() As tTypAktivity
        Get
            Return _planAktivita
        End Get
        Set(ByVal value As tTypAktivity)
            SetPropertyValue("PlanAktivita", _planAktivita, value)
        End Set
    End Property
    ''' <summary>
    ''' Limited to 500 characters in the database; an empty value only raises a Warning through
    ''' ValidaciaZadanie.
    ''' </summary>
    <ShowInGridAttribute()> <Size(500)> <DXDisplayName(GetType(tPlanServisu), "EcoSunDataRes", "Zadanie", "Zadanie")> Public Property Zadanie() As String
        Get
            Return _zadanie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Zadanie", _zadanie, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPlanServisu), "EcoSunDataRes", "PrvyServis", "Dátum prvého servisu")> Public Property PrvyServis() As DateTime
        Get
            Return _prvyServis
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("PrvyServis", _prvyServis, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored as entered; no rule in tPlanServisuValidator checks it, so zero or negative values
    ''' are saved as well.
    ''' </summary>
    <DXDisplayName(GetType(tPlanServisu), "EcoSunDataRes", "Periodicita", "Periodicita")> Public Property Periodicita() As Integer
        Get
            Return _periodicita
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("Periodicita", _periodicita, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPlanServisu), "EcoSunDataRes", "Mierka", "Mierka")> Public Property Mierka() As eMierka
        Get
            Return _mierka
        End Get
        Set(ByVal value As eMierka)
            SetPropertyValue("Mierka", _mierka, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPlanServisu), "EcoSunDataRes", "Pro_tPlanServisu_Trvanie_Trvanie_Caption", "Trvanie")> Public Property Trvanie() As Decimal
        Get
            Return _Trvanie
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Trvanie", _Trvanie, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPlanServisu), "EcoSunDataRes", "Kalendar", "Kalendár")> Public Property Kalendar As Boolean
        Get
            Return _kalendar
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Kalendar", _kalendar, value)
        End Set
    End Property
    ''' <summary>
    ''' Many side of the Zariadenie-PlanServisu association; with no type argument given, XPO takes
    ''' the related type from this tZariadenie property.
    ''' </summary>
    <Association("Zariadenie-PlanServisu")> Public Property Zariadenie() As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue("Zariadenie", _zariadenie, value)
        End Set
    End Property
    ''' <summary>
    ''' Logs the plan by its Zadanie text, which may be empty because that rule only warns.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Zadanie
        End Get
    End Property

End Class

''' <summary>
''' Validation rules for tPlanServisu; each rule sets its message and severity before checking, so a
''' failing rule reports its own text and level.
''' </summary>
Public Class tPlanServisuValidator
    Inherits ObneDor.Fw.Data.ValidatorBase

    ''' <summary>
    ''' Base initialization runs first, then the three rules are added with this validator as their
    ''' owner, in the order listed.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaPlanAktivita, Me)
        PridajPravidlo(New ValidaciaZadanie, Me)
        PridajPravidlo(New ValidaciaPrvyServis, Me)
    End Sub

    ''' <summary>
    ''' Fails with a Critical error when DataSpolFun.MaHodnotu finds no value in PlanAktivita.
    ''' </summary>
    Private Class ValidaciaPlanAktivita
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = "PlanAktivita!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Plánovaná_aktivita_musí_byť_vy
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        ''' <summary>
        ''' NastavDefaultChybu runs first so Sprava and TypChyby hold this rule's message on both
        ''' outcomes. The assignment converts the argument to tPlanServisu and throws
        ''' InvalidCastException for any other object type.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Rozdelenie As tPlanServisu = BussinessObjekt
            If Not DataSpolFun.MaHodnotu(Rozdelenie.PlanAktivita) Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Same pattern as ValidaciaPlanAktivita but with Warning severity, so a missing Zadanie is
    ''' flagged at a lower level than a missing activity.
    ''' </summary>
    Private Class ValidaciaZadanie
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = "Zadanie!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Zadanie_by_malo_byť_definované
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Rozdelenie As tPlanServisu = BussinessObjekt
            If Not DataSpolFun.MaHodnotu(Rozdelenie.Zadanie) Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Critical rule for the first service date, combining two checks.
    ''' </summary>
    Private Class ValidaciaPrvyServis
        Inherits ValidacnePravidlo
        Sub New()
            Me.PropertyName = "PrvyServis!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Resources.Dátum_musí_byť_nastavený_na_sp
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Rozdelenie As tPlanServisu = BussinessObjekt
            ' A DateTime is a value type, so comparing it with Nothing compares it with the
            ' default DateTime (DateTime.MinValue); an untouched PrvyServis therefore fails here
            ' even if MaHodnotu accepts it. OrElse skips the second check once the first has
            ' already failed.
            If Not DataSpolFun.MaHodnotu(Rozdelenie.PrvyServis) OrElse Rozdelenie.PrvyServis = Nothing Then Return False
            Return True
        End Function
    End Class

End Class

''' <summary>
''' Tracker record tying a user to a tTimeTrackHlavicka with a running flag; it registers no
''' validator and logs as an empty string.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> <TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Číselník)> <NazovTabulkyAttribute("Time tracking", "tTimeTrack")> Public Class tTimeTrack
    Inherits XpoEcoSun

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Private _TimeTrackHlavicka As tTimeTrackHlavicka
    Private _uzivatel As tUzivatel
    Private _spusteny As Boolean

    ''' <summary>
    ''' Accepts any Session but converts it to UnitOfWorkEcoSun for the base constructor; CType
    ''' throws InvalidCastException when a different session type is passed in.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    ''' <summary>
    ''' Plain reference to the header; unlike tTimeTrackPolozka.TimeTrackHlavicka it has no
    ''' Association attribute, so the header keeps no collection of these records.
    ''' </summary>
    Public Property TimeTrackHlavicka As tTimeTrackHlavicka
        Get
            Return _TimeTrackHlavicka
        End Get
        Set(ByVal value As tTimeTrackHlavicka)
            SetPropertyValue("TimeTrackHlavicka", _TimeTrackHlavicka, value)
        End Set
    End Property
    Public Property Uzivatel As tUzivatel
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Uzivatel", _uzivatel, value)
        End Set
    End Property
    Public Property Spusteny As Boolean
        Get
            Return _spusteny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Spusteny", _spusteny, value)
        End Set
    End Property
    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "LogString", "LogString")> Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' One time-tracking entry under a header, with a date, short description, start and end moments
''' and a running flag.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> <TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Číselník)> <NazovTabulkyAttribute("Time tracking položka", "tTimeTrackPolozka")> Public Class tTimeTrackPolozka
    Inherits XpoEcoSun

    Private _datKonca As Date
    Private _datSpustenia As Date
    Private _spustena As Boolean

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Private _TimeTrackHlavicka As tTimeTrackHlavicka
    Private _Datum As Date
    Private _Popis As String

    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    ''' <summary>
    ''' Many side of TTHlavicka-Polozka; setting it adds the item to the header's Polozky collection
    ''' and clearing it removes the item from there.
    ''' </summary>
    <DXDisplayName(GetType(tTimeTrackPolozka), "EcoSunDataRes", "TimeTrackHlavicka", "TimeTrackHlavicka")> <Association("TTHlavicka-Polozka")> <GroupField("Kategorizácia")> Public Property TimeTrackHlavicka As tTimeTrackHlavicka
        Get
            Return _TimeTrackHlavicka
        End Get
        Set(ByVal value As tTimeTrackHlavicka)
            SetPropertyValue("TimeTrackHlavicka", _TimeTrackHlavicka, value)
        End Set
    End Property
    <ShowInGrid()> <DXDisplayName(GetType(tTimeTrackPolozka), "EcoSunDataRes", "Datum", "Dátum")> Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property
    ''' <summary>
    ''' Description limited to 100 characters in the database.
    ''' </summary>
    <ShowInGrid()> <Size(100)> <DXDisplayName(GetType(tTimeTrackPolozka), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property

    ''' <summary>
    ''' DatSpustenia and DatKonca hold the entry's start and end moments; nothing in this class
    ''' derives CelkovyCas from them.
    ''' </summary>
    Public Property DatSpustenia As Date
        Get
            Return _datSpustenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatSpustenia", _datSpustenia, value)
        End Set
    End Property
    Public Property DatKonca As Date
        Get
            Return _datKonca
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatKonca", _datKonca, value)
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented, so assigning it raises no XPO change notification, unlike the properties
    ''' written through SetPropertyValue.
    ''' </summary>
    Public Property CelkovyCas As TimeSpan
    Public Property Spustena As Boolean
        Get
            Return _spustena
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Spusteny", _spustena, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "LogString", "LogString")> Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Time-tracking project header: owns its items through Polozky, points to an active item, and
''' stores colour, date, name, description, owning user, linked tPripad and archived and running
''' flags.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> <TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Číselník)> <NazovTabulkyAttribute("Time tracking projekt", "tTimeTrackHlavicka")> Public Class tTimeTrackHlavicka
    Inherits XpoEcoSun

    Private _aktivnaPolozka As tTimeTrackPolozka
    Private _spusteny As Boolean
    Private _archivovany As Boolean
    Private _uzivatel As tUzivatel
    Private _projekt As tPripad

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Private _farba As Color
    Private _Datum As Date
    Private _Nazov As String
    Private _Popis As String

    Public Sub New(ByVal session As Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    ''' <summary>
    ''' One side of TTHlavicka-Polozka, typed to tTimeTrackPolozka; the name passed to GetCollection
    ''' must match this property's name.
    ''' </summary>
    <Association("TTHlavicka-Polozka", GetType(tTimeTrackPolozka))> <DXDisplayName(GetType(tTimeTrackHlavicka), "EcoSunDataRes", "Polozky", "Polozky")> Public ReadOnly Property Polozky As XPCollectionSun
        Get
            Return GetCollection("Polozky")
        End Get
    End Property
    ''' <summary>
    ''' Single reference kept apart from the association; nothing here checks that the chosen item
    ''' belongs to Polozky.
    ''' </summary>
    Public Property AktivnaPolozka As tTimeTrackPolozka
        Get
            Return _aktivnaPolozka
        End Get
        Set(ByVal value As tTimeTrackPolozka)
            SetPropertyValue("AktivnaPolozka", _aktivnaPolozka, value)
        End Set
    End Property
    ''' <summary>
    ''' The Color value is written and read through ColorValueConverter rather than stored as is.
    ''' </summary>
    <DXDisplayName(GetType(tTimeTrackHlavicka), "EcoSunDataRes", "Farba", "Farba")> <ValueConverter(GetType(ColorValueConverter))> <GroupField("Doplnkové polia")> Public Property Farba As Color
        Get
            Return _farba
        End Get
        Set(ByVal value As Color)
            SetPropertyValue("Farba", _farba, value)
        End Set
    End Property
    <ShowInGrid()> <DXDisplayName(GetType(tTimeTrackHlavicka), "EcoSunDataRes", "Datum", "Dátum")> Public Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property
    ''' <summary>
    ''' Name limited to 30 characters, while Popis below is unlimited through Size(-1).
    ''' </summary>
    <ShowInGrid()> <Size(30)> <DXDisplayName(GetType(tTimeTrackHlavicka), "EcoSunDataRes", "Nazov", "Nazov")> Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property
    <ShowInGrid()> <Size(-1)> <DXDisplayName(GetType(tTimeTrackHlavicka), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _Popis, value)
        End Set
    End Property
    Public Property Projekt As tPripad
        Get
            Return _projekt
        End Get
        Set(ByVal value As tPripad)
            SetPropertyValue("Projekt", _projekt, value)
        End Set
    End Property
    ''' <summary>
    ''' Auto-implemented like tTimeTrackPolozka.CelkovyCas, so changes raise no change notification.
    ''' </summary>
    Public Property CelkovyCas As TimeSpan
    Public Property Uzivatel As tUzivatel
        Get
            Return _uzivatel
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Uzivatel", _uzivatel, value)
        End Set
    End Property
    ''' <summary>
    ''' Archivovany and Spusteny are independent flags; this class never sets either of them itself.
    ''' </summary>
    Public Property Archivovany As Boolean
        Get
            Return _archivovany
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Archivovany", _archivovany, value)
        End Set
    End Property
    Public Property Spusteny As Boolean
        Get
            Return _spusteny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("Spusteny", _spusteny, value)
        End Set
    End Property

    <DXDisplayName(GetType(tSprava), "EcoSunDataRes", "LogString", "LogString")> Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class

''' <summary>
''' Typed table of work classes, each with an ID, description, date and rate; it implements iPoradie
''' so rows carry an explicit order value.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> <TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Typová)> <NazovTabulkyAttribute("Pracovná trieda", "Pracovné triedy")> Public Class tPracaTrieda
    Inherits XpoEcoSun
    Implements iPoradie

    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Private _PoradieRiadku As Decimal
    Private _Datum As DateTime
    Private _iDTriedy As String
    Private _popis As String
    Private _sadzba As Double

    ''' <summary>
    ''' Registers a new tPracaTriedaValidator globally and attaches it to this instance while it is
    ''' being constructed.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tPracaTriedaValidator))
    End Sub

    ''' <summary>
    ''' Implements iPoradie.iPoradieRiadku; Indexed adds a database index on the stored column,
    ''' which serves queries that filter or sort by this order value.
    ''' </summary>
    <IndexedAttribute()> <GroupField("Systémové polia")> <DXDisplayName(GetType(tPracaTrieda), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Datum", "Dátum")> Public Property Datum() As DateTime
        Get
            Return _Datum
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "IDTriedy", "ID")> Public Property IDTriedy As String
        Get
            Return _iDTriedy
        End Get
        Set(ByVal value As String)
            SetPropertyValue("IDTriedy", _iDTriedy, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Popis", _popis, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Sadzba", "Sadzba")> Public Property Sadzba() As Double
        Get
            Return _sadzba
        End Get
        Set(ByVal value As Double)
            SetPropertyValue("Sadzba", _sadzba, value)
        End Set
    End Property
    ''' <summary>
    ''' PersistentAlias defines the value as an XPO criteria expression, so it can also be used in
    ''' criteria and sorting; the getter computes it for this object through EvaluateAlias. Example:
    ''' IDTriedy "A1" and Sadzba 12.5 give "A1 (12.5)", with the number text produced by ToStr.
    ''' </summary>
    <DXDisplayName(GetType(tPracaTrieda), "EcoSunDataRes", "IdSadzba", "Id+Sadzba")> <PersistentAlias("IDTriedy+' ('+ToStr(Sadzba)+')'")> Public ReadOnly Property IdSadzba() As String
        Get
            Return CStr(EvaluateAlias("IdSadzba"))
        End Get
    End Property

    ''' <summary>
    ''' Logs the work class by its IDTriedy.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return IDTriedy
        End Get
    End Property

End Class
