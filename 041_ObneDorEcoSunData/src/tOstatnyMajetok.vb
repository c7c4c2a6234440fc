' Defines a persistent XPO record (its attributes mark it as a lookup table) that holds an
' identifying number, a name, a type, a unit value and quantity, supplier, country, location,
' responsible person, production details, entry and removal dates with their codes, a category, a
' marker column, RTF notes and owned attachments. Every ordinary property follows one
' backing-field plus SetPropertyValue pattern, while the notes use lazily loaded delayed
' properties and the total value is a server-evaluable alias. The constructor builds a
' tOdpisovanyMajetokValidator, registers it through ValidatorGlobal.PridajValidator and hands the
' result to InitValidator, so validation rules are attached to each instance the moment it is
' created with a session. The validator's Init registers the rules it enforces; each rule casts
' the object it receives, sets Sprava and returns False on failure.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' These attributes tie the class to two application types, declare it a lookup table and set the
''' VX marking mode to Nepouzivat; they describe the class to the framework and hold no per-record
''' data.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoCostEnt), Aplikacia(eAplikaciaTyp.VelkoObchodEnt)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Ostatny majetok", "Ostatný majetok")>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.Nepouzivat)>
Public Class tOstatnyMajetok
    Inherits XpoEcoSun

    ''' <summary>
    ''' The form types are Shared, so a single assignment applies to every instance, and
    ''' NonPersistent keeps them out of the mapped columns.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' XPO objects must be constructed with a session; this one must be a UnitOfWorkEcoSun, so
    ''' changes are committed as one unit of work.
    ''' </summary>
    Sub New(Session As UnitOfWorkEcoSun)
        MyBase.New(Session)

        ' A new validator is created for each instance; its rules only run once Init has
        ' registered them.
        InitValidator(ValidatorGlobal.PridajValidator(New tOstatnyMajetokValidator))
    End Sub

    Dim _evidCislo As Long
    <DXDisplayNameAttribute(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "EvidCislo", "Evidenčné číslo")>
    Public Property EvidCislo As Long
        Get
            Return _evidCislo
        End Get
        Set(ByVal value As Long)
            ' SetPropertyValue compares the old and new values, stores the new one in the backing
            ' field and raises change notification, which marks the object modified for the unit
            ' of work; every setter below relies on it.
            SetPropertyValue(NameOf(EvidCislo), _evidCislo, value)
        End Set
    End Property

    Dim _nazov As String
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Nazov), _nazov, value)
        End Set
    End Property

    Dim _typ As eMajetokTyp
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Typ", "Typ")>
    Public Property Typ As eMajetokTyp
        Get
            Return _typ
        End Get
        Set(ByVal value As eMajetokTyp)
            SetPropertyValue(NameOf(Typ), _typ, value)
        End Set
    End Property


    Dim _nadobudaciaHodnota As Decimal
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "NadobudaciaHodnota", "Nadobúdacia hodnota")>
    Public Property NadobudaciaHodnota As Decimal
        Get
            Return _nadobudaciaHodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NadobudaciaHodnota), _nadobudaciaHodnota, value)
        End Set
    End Property

    Dim _kusy As Decimal
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Kusy", "Kusy")>
    Public Property Kusy As Decimal
        Get
            Return _kusy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Kusy), _kusy, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is an expression over two persisted columns, so the product is never stored and
    ''' can also be used in server-side criteria and sorting; for example 120.50 with Kusy 3 gives
    ''' 361.50.
    ''' </summary>
    <PersistentAlias("NadobudaciaHodnota * Kusy")>
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "NadobudaciaHodnotaKratKusy", "Nadobúdacia hodnota krát Kusy")>
    Public ReadOnly Property NadobudaciaHodnotaKratKusy As Decimal
        Get
            ' EvaluateAlias evaluates the PersistentAlias expression against the current field
            ' values and returns an Object, which is converted implicitly to Decimal here.
            Return EvaluateAlias(NameOf(NadobudaciaHodnotaKratKusy))
        End Get
    End Property

    Dim _typPopis As String
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "TypPopis", "Typ popis")>
    Public Property TypPopis As String
        Get
            Return _typPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(TypPopis), _typPopis, value)
        End Set
    End Property

    ''' <summary>
    ''' The note is stored in the PoznamkaRtf column and loaded only on first access through
    ''' PoznamkaData; the DelayedAttribute argument must match the field name exactly.
    ''' </summary>
    <DelayedAttribute(NameOf(PoznamkaData))>
    <SizeAttribute(SizeAttribute.Unlimited)>
    <RtfObsahAttribute()>
    <DXDisplayNameAttribute(GetType(tOrganizaciaBase), "EcoSunDataRes", "Poznamka", "Poznámka")>
    <PersistentAttribute("PoznamkaRtf")>
    Public Property Poznamka As String
        Get
            Return PoznamkaData.Value
        End Get
        Set(ByVal value As String)
            ' The delayed value is stored first; SetRtfText is then called with PoznamkaText's
            ' name, so every change to the note also goes through that helper for the companion
            ' text property.
            PoznamkaData.Value = value
            SetRtfText(NameOf(PoznamkaText), value)
        End Set
    End Property

    ''' <summary>
    ''' The holder for the lazily loaded RTF note; it is read and written only through the Poznamka
    ''' property.
    ''' </summary>
    Dim PoznamkaData As New DevExpress.Xpo.XPDelayedProperty

    ''' <summary>
    ''' PoznamkaText is also delayed and unlimited in size; it has no RTF attribute, and its own
    ''' setter does not touch Poznamka.
    ''' </summary>
    <DelayedAttribute(NameOf(PoznamkaDataText))>
    <SizeAttribute(SizeAttribute.Unlimited)>
    <DXDisplayNameAttribute(GetType(tOrganizaciaBase), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText As String
        Get
            Return PoznamkaDataText.Value
        End Get
        Set(ByVal value As String)
            PoznamkaDataText.Value = value
        End Set
    End Property

    ''' <summary>
    ''' The delayed holder behind PoznamkaText, matched by name to the DelayedAttribute above.
    ''' </summary>
    Dim PoznamkaDataText As New DevExpress.Xpo.XPDelayedProperty

    Dim _dodavatel As tOrganizacia
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Dodavatel", "Dodávateľ")>
    <ClearReference>
    Public Property Dodavatel As tOrganizacia
        Get
            Return _dodavatel
        End Get
        Set(ByVal value As tOrganizacia)
            SetPropertyValue(NameOf(Dodavatel), _dodavatel, value)
        End Set
    End Property

    Dim _krajina As tStat
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Krajina", "Krajina")>
    Public Property Krajina As tStat
        Get
            Return _krajina
        End Get
        Set(ByVal value As tStat)
            SetPropertyValue(NameOf(Krajina), _krajina, value)
        End Set
    End Property

    Dim _umiestnenie As tUmiestnenie
    Public Property Umiestnenie As tUmiestnenie
        Get
            Return _umiestnenie
        End Get
        Set(ByVal value As tUmiestnenie)
            SetPropertyValue(NameOf(Umiestnenie), _umiestnenie, value)
        End Set
    End Property

    Dim _zodpovedny As tOsoba
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Zodpovedny", "Zodpovedný")>
    <HromadnaZmenaPovolena("CeleMenoBezFunkcie", False, Nothing, Nothing, False, "Oid")>
    Public Property Zodpovedny As tOsoba
        Get
            Return _zodpovedny
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue(NameOf(Zodpovedny), _zodpovedny, value)
        End Set
    End Property

    Dim _HS As tHS
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "HS", "HS")>
    Public Property HS As tHS
        Get
            Return _HS
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(HS), _HS, value)
        End Set
    End Property

    Dim _vyrobca As String
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Vyrobca", "Výrobca")>
    Public Property Vyrobca As String
        Get
            Return _vyrobca
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Vyrobca), _vyrobca, value)
        End Set
    End Property


    Dim _rokVyroby As Integer
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "RokVyroby", "Rok výroby")>
    Public Property RokVyroby As Integer
        Get
            Return _rokVyroby
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(NameOf(RokVyroby), _rokVyroby, value)
        End Set
    End Property

    Dim _vyrobneCislo As String
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "VyrobneCislo", "Výrobné číslo")>
    Public Property VyrobneCislo As String
        Get
            Return _vyrobneCislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(VyrobneCislo), _vyrobneCislo, value)
        End Set
    End Property

    Dim _DatumZaradenia As Date
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "DatumZaradenia", "Dátum zaradenia")>
    Public Property DatumZaradenia As Date
        Get
            Return _DatumZaradenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumZaradenia), _DatumZaradenia, value)
        End Set
    End Property

    Dim _DatumVyradenia As Date
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "DatumVyradenia", "Dátum vyradenia")>
    Public Property DatumVyradenia As Date
        Get
            Return _DatumVyradenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(DatumVyradenia), _DatumVyradenia, value)
        End Set
    End Property

    Dim _KodZaradenia As tDruhPohybuMajetok
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "KodZaradenia", "Kód zaradenia")>
    Public Property KodZaradenia As tDruhPohybuMajetok
        Get
            Return _KodZaradenia
        End Get
        Set(ByVal value As tDruhPohybuMajetok)
            SetPropertyValue(NameOf(KodZaradenia), _KodZaradenia, value)
        End Set
    End Property

    Dim _KodVyradenia As tDruhPohybuMajetok
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "KodVyradenia", "Kód vyradenia")>
    Public Property KodVyradenia As tDruhPohybuMajetok
        Get
            Return _KodVyradenia
        End Get
        Set(ByVal value As tDruhPohybuMajetok)
            SetPropertyValue(NameOf(KodVyradenia), _KodVyradenia, value)
        End Set
    End Property

    ''' <summary>
    ''' The marker is a single-character indexed column, so filtering records by their mark can use
    ''' the index; values longer than one character do not fit the column size.
    ''' </summary>
    Dim _oznacX As String
    <ShowInGrid(InGrid.GETDEFAULT)>
    <DXDisplayNameAttribute(GetType(tOdpisovanyMajetok), "EcoSunDataRes", "OznacX", "Označ X")>
    <SizeAttribute(1)>
    <IndexedAttribute()>
    <GroupField("Príznaky")>
    Public Property OznacX As String
        Get
            Return _oznacX
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(OznacX), _oznacX, value)
        End Set
    End Property


    Dim _druh As tDruhMajetok
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Druh", "Druh")>
    Public Property Druh As tDruhMajetok
        Get
            Return _druh
        End Get
        Set(ByVal value As tDruhMajetok)
            SetPropertyValue(NameOf(Druh), _druh, value)
        End Set
    End Property

    Dim _cisloDokladu As Long
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(NameOf(CisloDokladu), _cisloDokladu, value)
        End Set
    End Property

    Dim _cisloDokladuText As String
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "CisloDokladuText", "Číslo dokladu")>
    Public Property CisloDokladuText As String
        Get
            Return _cisloDokladuText
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloDokladuText), _cisloDokladuText, value)
        End Set
    End Property

    Dim _kategoria1 As tKategoriaMajetku1
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "Kategoria1", "Kategória 1")>
    <HromadnaZmenaPovolena("Nazov", False, Nothing, Nothing, False, "Oid")>
    <GroupField("Kategorizácia")>
    Public Property Kategoria1 As tKategoriaMajetku1
        Get
            Return _kategoria1
        End Get
        Set(ByVal value As tKategoriaMajetku1)
            SetPropertyValue(NameOf(Kategoria1), _kategoria1, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated makes the attachments owned by this record, so XPO deletes them together with it;
    ''' the association name must match the one declared on the tPriloha side.
    ''' </summary>
    <Aggregated>
    <Association("OstatnyMajetok-Prilohy", GetType(tPriloha))>
    <DXDisplayNameAttribute(GetType(tOrganizacia), "EcoSunDataRes", "Prilohy", "Prilohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            ' GetCollection returns the associated attachments for this object, loading them on
            ' first access.
            Return GetCollection(NameOf(Prilohy))
        End Get
    End Property

    ''' <summary>
    ''' Used as the object's log text; in Visual Basic, + between strings treats a Nothing name as
    ''' empty, so EvidCislo 1024 with no name gives "1024 ".
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tOstatnyMajetok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return EvidCislo.ToString() + " " + Nazov
        End Get
    End Property
End Class

''' <summary>
''' Init calls the base first and then registers ValidaciaCislo and ValidaciaVozidlo with this
''' validator as owner; these two are the only rules it registers.
''' </summary>
Public Class tOdpisovanyMajetokValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo(), Me)
        PridajPravidlo(New ValidaciaVozidlo(), Me)
    End Sub

    ''' <summary>
    ''' The rule treats a Datum equal to the default Date value as not entered.
    ''' </summary>
    Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean

            NastavDefaultChybu()
            ' The implicit cast requires the object to be a tPohybMajetok; any other type throws
            ' InvalidCastException before the check runs.
            Dim tb As tPohybMajetok = BussinessObjekt

            If tb.Datum = Nothing Then
                Sprava = "Dátum musí byť zadaný"
                Return False
            End If


            Return True
        End Function
    End Class

    ''' <summary>
    ''' The rule first requires a number and then requires it to be unique; checking emptiness first
    ''' means a zero is reported as missing, not as a duplicate.
    ''' </summary>
    Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "EvidCislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean

            NastavDefaultChybu()
            Dim tb As tOdpisovanyMajetok = BussinessObjekt

            ' For a Long, comparing with Nothing compares with 0, so 0 is rejected with the
            ' required-number message and any other value continues.
            If tb.EvidCislo = Nothing Then
                Sprava = "Evidenčné číslo musí byť zadané"
                Return False
            End If

            ' NameOf yields only the member name "EvidCislo", which is the column handed to the
            ' duplicate check; a False result reports the number as a duplicate.
            If BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tb.EvidCislo)) = False Then
                Sprava = "Duplicitné evidenčné číslo"
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Only the duplicate check runs here; unlike ValidaciaCislo, there is no emptiness test before
    ''' it.
    ''' </summary>
    Class ValidaciaVozidlo
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Vozidlo!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean

            NastavDefaultChybu()
            Dim tb As tOdpisovanyMajetok = BussinessObjekt

            ' NameOf(tb.Vozidlo) passes the column name "Vozidlo"; on False the message states
            ' that the vehicle is already assigned to another asset card.
            If BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tb.Vozidlo)) = False Then
                Sprava = "Vozidlo je už priradené k inej karte majetku"
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' The delete rule sets its property name and Critical error type in the constructor instead of
    ''' in NastavDefaultChybu.
    ''' </summary>
    Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Public Sub New()
            MyBase.New()
            PropertyName = "Deleted_FS"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

        End Sub

        ''' <summary>
        ''' The cast still requires a tPohybMajetok, and after it the rule returns True in every
        ''' case.
        ''' </summary>
        Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean

            Dim tb As tPohybMajetok = BussinessObjekt


            Return True
        End Function

    End Class
End Class
