' Defines a persistent XPO entity for a lifting device that extends tZariadenie with technical,
' rope, chain, vehicle and lift attributes, and links it to its inspections, pictures and
' inspection definitions. The constructor registers a validator and gives new records a default
' for VyhovujePrevadzke. Three read-only Boolean properties are PersistentAlias expressions over
' the Prehliadky collection, so they can be read on an instance or used in criteria. OnSaving
' stamps the VTZ kind and copies UmiestnenieObjekt into the inherited Umiestnenie before the base
' save logic runs. The nested FieldsClass and the shared Fields instance supply typed criteria
' operands for filters on this class and its references.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' These attributes give the table its singular and plural display names, assign it to the VTZ
''' application and mark it as a standard code-list table. Persistent makes XPO map the class to
''' storage.
''' </summary>
<NazovTabulky("Zdvíhacie zariadenie", "Zdvíhacie zariadenia")>
<Aplikacia(eAplikaciaTyp.VTZ)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.StandardnyObneDorCiselnik)>
<Persistent>
Public Class tVtzZariadenieZdvihacie
    Inherits tZariadenie
    Implements IVtzZariadenie
    ''' <summary>
    ''' Shared Type slots for the edit and grid forms. They belong to the type rather than to any
    ''' record, so assigning one affects every instance. NonPersistent keeps them out of the
    ''' mapping.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' The session must be a UnitOfWorkEcoSun because its AplikaciaData is handed to the validator.
    ''' The base constructor runs first, so the object is attached to the session before the
    ''' validator and the default value are set.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim validator As ValidatorBase
        ' PridajValidator on ValidatorGlobal receives a new tVtzZariadenieZdvihacieValidator built
        ' from the session's AplikaciaData and returns a ValidatorBase. InitValidator needs that
        ' returned object, so the two calls cannot be swapped.
        validator = ValidatorGlobal.PridajValidator(New tVtzZariadenieZdvihacieValidator(session.AplikaciaData))
        Call InitValidator(validator)
        ' VyhovujePrevadzke is set to True only when NovyZaznam() is true; otherwise the
        ' constructor leaves it untouched. Because PrevadzkySchopne ANDs this flag, a freshly
        ' created device with no overdue inspections reports True there until the flag is cleared.
        If NovyZaznam() Then VyhovujePrevadzke = True
    End Sub

    ''' <summary>
    ''' Aggregated ties the picture object's lifetime to this device in XPO, so it is saved and
    ''' deleted together with it. ShowInGrid is TakNie here, unlike most fields below.
    ''' </summary>
    <Aggregated, ShowInGrid(InGrid.TakNie)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "ObrazokZariadenia", "Obrázok zariadenia")>
    Public Property ObrazokZariadenia As tObrazok
    Public Property TypZariadeniaZdvihacie As EnumTypZdvihaciehoZariadenia
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "PopisStavu", "Popis stavu")>
    Public Property PopisStavu As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "ZdvihNosnost", "Nosnosť (kg)")>
    Public Property ZdvihNosnost As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Zdvih", "Zdvih (m)")>
    Public Property Zdvih As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "ZdvihRychlost", "Rýchlosť (m/s)")>
    Public Property ZdvihRychlost As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "ZdvihRozpatie", "Rozpätie/vyloženie (m)")>
    Public Property ZdvihRozpatie As Decimal
    ''' <summary>
    ''' Size sets the column length XPO uses for string properties: 50 here, and 30, 10 or 200
    ''' further down. Strings without Size, such as PopisStavu, Telefon1 and Telefon2, get XPO's
    ''' default length.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "ZdvihOvladanie", "Ovládanie")>
    <Size(50)> Public Property ZdvihOvladanie As String
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "CisDruhPohnu", "Druh pohonu")> Public Property CisDruhPohonu As tDruhPohonu
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "CisOvladanie", "Ovládanie")> Public Property CisOvladanie As tOvladanie
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "ZdvihPohon", "Druh pohonu")>
    <Size(30)> Public Property ZdvihPohon As String
    ''' <summary>
    ''' Not stored: XPO evaluates the alias to True when at least one linked inspection has a Termin
    ''' earlier than the current time and a null Datum. Example: an inspection with Termin yesterday
    ''' and an empty Datum gives True. Filling in Datum on that inspection gives False, and so does
    ''' having only future Termin values. The alias string names Prehliadky, Termin and Datum, so
    ''' renaming those members breaks it.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <DevExpress.Xpo.PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")> Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            ' EvaluateAlias takes the property's own name and runs the expression from its
            ' PersistentAlias attribute. The DirectCast assumes the expression yields a Boolean.
            Return DirectCast(EvaluateAlias("TrebaPrehliadku"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Combines the same overdue test as TrebaPrehliadku with the stored VyhovujePrevadzke flag.
    ''' The result is True only when no inspection is overdue and the flag is set. With the flag
    ''' True and one inspection whose Termin has passed without a Datum, the result is False. With
    ''' no overdue inspections, the result follows the flag. The overdue rule is written out in both
    ''' alias strings, so a change to it must be made in both.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <DevExpress.Xpo.PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")> Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return DirectCast(EvaluateAlias("PrevadzkySchopne"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Widens the window to a Termin earlier than now plus UpozornovatDni days, a member that the
    ''' expression resolves on this object. With UpozornovatDni = 14, an open inspection due in 10
    ''' days makes this True while TrebaPrehliadku stays False. Overdue open inspections also count,
    ''' since their Termin is earlier still. With UpozornovatDni = 0 the condition is the same as
    ''' TrebaPrehliadku.
    ''' </summary>
    <ShowInGrid(InGrid.TakNie)>
    <DevExpress.Xpo.PersistentAlias("Prehliadky[Termin<AddDays(Now(),UpozornovatDni) and Isnull(Datum)].Exists()")>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "BliziSaPrehliadka", "Blíži sa prehliadka")> Public ReadOnly Property BliziSaPrehliadka As Boolean
        Get
            Return DirectCast(EvaluateAlias("BliziSaPrehliadka"), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Explicitly persistent reference to a tDruhZariadeniaZdvihacie. Its FieldsClass member
    ''' returns that type's FieldsClass, so criteria can reach its members through this path.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "DruhZariadeniaZdvihacie", "Druh zariadenia")>
    Public Property DruhZariadeniaZdvihacie As tDruhZariadeniaZdvihacie

    ''' <summary>
    ''' References a tVtzZariadenieElektricke object. ZariadenieDraha below references a
    ''' tVtzZariadenieDraha object. Each has a nested FieldsClass entry, so criteria can reach into
    ''' them.
    ''' </summary>
    <Persistent, Size(15), ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "ZariadenieElektricke", "Zariadenie elektrické")>
    Public Property ZariadenieElektricke As tVtzZariadenieElektricke

    <Persistent, Size(15), ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieDraha), "EcoSunDataRes", "ZariadenieDraha", "Žeriavová dráha")>
    Public Property ZariadenieDraha As tVtzZariadenieDraha


    ''' <summary>
    ''' Stored flag that feeds the PrevadzkySchopne alias. The constructor sets it True for new
    ''' records.
    ''' </summary>
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")>
    <Persistent> Public Property VyhovujePrevadzke As Boolean

    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "SirkaOtvoruBrany", "Šírka otvoru brány")> Public Property SirkaOtvoruBrany As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "VyskaOtvoruBrany", "Výška otvoru brány")> Public Property VyskaOtvoruBrany As Decimal
    Public Property TypViazaciehoProstriedku As EnumTypViazaciehoProstriedku
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "DruhViazaciehoProstriedku", "Druh viazacieho prostriedku")>
    Public Property DruhViazaciehoProstriedku As tDruhViazaciehoProstriedku

    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "PriemerLana", "Priemer lana (mm)")>
    <ShowInGrid(InGrid.Ano)>
    Public Property PriemerLana As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "PocetDrotovPramenov", "Počet drôtov/prameňov")>
    Public Property PocetDrotovPramenov As Integer
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "RetazHrubka", "Hrúbka článkov reťaze (mm)")>
    Public Property RetazHrubka As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "RetazRoztec", "Rozteč článkov reťaze (mm)")>
    Public Property RetazRoztec As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "RetazSirka", "Šírka článkov reťaze (mm)")>
    Public Property RetazSirka As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Trieda", "Trieda")> <Size(10)> Public Property Trieda As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Dlzka", "Dĺžka (m)")>
    Public Property Dlzka As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Vaha", "Váha (kg)")>
    Public Property Vaha As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "DruhVozika", "Druh vozíka")> <Size(30)> Public Property DruhVozika As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "TypVozika", "Typ vozíka")> <Size(30)> Public Property TypVozika As String

    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "PalivoVozika", "Palivo vozíka")> Public Property PalivoVozika As EnumPalivoVozika
    <Persistent, ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "DruhTrakcieVozika", "Druh trakcie vozíka")> Public Property DruhTrakcieVozika As EnumDruhTrakcieVozika
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "MaxVykonVozika", "Max. výkon vozíka (kW)")> Public Property MaxVykonVozika As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "PocetStanicNakladisk", "Počet stanic / Počet nákladísk")> <Size(30)> Public Property PocetStanicNakladisk As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "NosneProstriedky", "Nosné prostriedky")> <Size(200)> Public Property NosneProstriedky As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Sachta", "Šachta")> <Size(200)> Public Property Sachta As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "RozvodovaSustava", "Rozvodová sústava")> <Size(200)> Public Property RozvodovaSustava As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "MeraciePristroje", "Meracie prístroje")> <Size(200)> Public Property MeraciePristroje As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Narazniky", "Nárazníky")> <Size(200)> Public Property Narazniky As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Zachytavace", "Zachytávače")> <Size(200)> Public Property Zachytavace As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "DvernyUzaver", "Dverný uzáver")> <Size(200)> Public Property DvernyUzaver As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "ObmedzovacRychlosti", "Obmedzovač rýchlosti")> <Size(200)> Public Property ObmedzovacRychlosti As String
    <ShowInGrid(InGrid.NULL)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "PausalVytahu", "Paušál výťahu")> Public Property PausalVytahu As Decimal
    <ShowInGrid(InGrid.NULL)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "HavarijnaSluzba", "Havarijná služba")> Public Property HavarijnaSluzba As Decimal
    <ShowInGrid(InGrid.NULL)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Telefon1", "Telefón 1")> Public Property Telefon1 As String
    <ShowInGrid(InGrid.NULL)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "Telefon2", "Telefón 2")> Public Property Telefon2 As String
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "RychlostZeriava", "Rýchlosť pojazdu žeriava (m/min)")> Public Property RychlostZeriava As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "RychlostMacky", "Rýchlosť pojazdu mačky (m/min)")> Public Property RychlostMacky As Decimal
    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "RychlostZdvihu", "Rýchlosť zdvihu (m/min)")> Public Property RychlostZdvihu As Decimal


    ''' <summary>
    ''' One-to-many link to tPrehliadka. The association name must match the one declared on the
    ''' other end. The same collection serves IVtzZariadenie.Prehliadky, and all three alias
    ''' properties above filter it. Without Aggregated, XPO does not delete these inspections
    ''' together with the device.
    ''' </summary>
    <Association("ZariadenieZdvihacie-Prehliadka", GetType(tPrehliadka))>
    Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            ' GetCollection looks the collection up by name, so the string must stay equal to the
            ' property name.
            Return GetCollection("Prehliadky")
        End Get
    End Property

    ''' <summary>
    ''' Aggregated association: pictures in this collection are owned by the device, saved with it
    ''' and deleted when it is deleted. It is separate from the single ObrazokZariadenia reference.
    ''' </summary>
    <Aggregated, Association("ZariadenieZdvihacie-Obrazky", GetType(tObrazok))>
    Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return GetCollection("Obrazky")
        End Get
    End Property


    ''' <summary>
    ''' Aggregated collection of tDefiniciaPrehliadky objects owned by the device; deleting the
    ''' device removes them too. The association name differs from the property name, so the other
    ''' end must use exactly this association name.
    ''' </summary>
    <Aggregated, Association("ZariadenieZdvihacie-Periodicita", GetType(tDefiniciaPrehliadky))>
    <DXDisplayName(GetType(tVtzZariadenieZdvihacie), "EcoSunDataRes", "DefiniciePrehliadok", "Definície prehliadok")>
    Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return GetCollection("DefiniciePrehliadok")
        End Get
    End Property
    ''' <summary>
    ''' Holds a tUmiestnenie that OnSaving copies into the inherited Umiestnenie. This class never
    ''' copies Umiestnenie back into it.
    ''' </summary>
    Public Property UmiestnenieObjekt As tUmiestnenie

    ''' <summary>
    ''' Runs when XPO saves the object. When AplikacnaLogikaVypnuta is true, only the base logic
    ''' runs and none of the stamping below happens.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving() : Return
        End If

        ' Every save with application logic on overwrites Vtz and DruhVtz. Values set elsewhere
        ' for these two properties on this type therefore do not survive a save.
        Vtz = True
        DruhVtz = EnumDruhVTZ.Zdvíhacie

        ' Only a non-null UmiestnenieObjekt is copied. Setting UmiestnenieObjekt to Nothing leaves
        ' the previous Umiestnenie in place rather than clearing it.
        If UmiestnenieObjekt IsNot Nothing Then
            Umiestnenie = UmiestnenieObjekt
        End If

        ' The base OnSaving runs after the values are set, so its logic sees the stamped Vtz,
        ' DruhVtz and Umiestnenie.
        MyBase.OnSaving()
    End Sub

    ''' <summary>
    ''' Typed criteria builder. Each member wraps a property path in an OperandProperty, or in the
    ''' related type's FieldsClass for references, so filters can be written without literal
    ''' strings. It also inherits the members of tZariadenie.FieldsClass. Example:
    ''' Fields.DruhZariadeniaZdvihacie yields a FieldsClass built with "DruhZariadeniaZdvihacie",
    ''' and that object's own members then name paths under that reference.
    ''' </summary>
    Public Class FieldsClass
        Inherits tZariadenie.FieldsClass
        ''' <summary>
        ''' Root instance with no prefix; the shared Fields property creates one of these.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Nested instance: propertyName is passed to the base constructor. GetNestedName in each
        ''' getter then builds names relative to that path, which lets another class's FieldsClass
        ''' reach into this one.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each getter builds a new OperandProperty on every call; nothing is cached.
        ''' </summary>
        Public ReadOnly Property TypZariadeniaZdvihacie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypZariadeniaZdvihacie"))
            End Get
        End Property

        Public ReadOnly Property PopisStavu As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PopisStavu"))
            End Get
        End Property

        Public ReadOnly Property VyhovujePrevadzke As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VyhovujePrevadzke"))
            End Get
        End Property

        Public ReadOnly Property ZdvihNosnost As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ZdvihNosnost"))
            End Get
        End Property

        Public ReadOnly Property Zdvih As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Zdvih"))
            End Get
        End Property

        Public ReadOnly Property ZdvihRychlost As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ZdvihRychlost"))
            End Get
        End Property

        Public ReadOnly Property ZdvihRozpatie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ZdvihRozpatie"))
            End Get
        End Property

        Public ReadOnly Property ZdvihOvladanie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ZdvihOvladanie"))
            End Get
        End Property

        Public ReadOnly Property ZdvihPohon As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ZdvihPohon"))
            End Get
        End Property

        Public ReadOnly Property TrebaPrehliadku As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TrebaPrehliadku"))
            End Get
        End Property

        Public ReadOnly Property PrevadzkySchopne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrevadzkySchopne"))
            End Get
        End Property

        Public ReadOnly Property BliziSaPrehliadka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("BliziSaPrehliadka"))
            End Get
        End Property

        ''' <summary>
        ''' Returns the referenced type's FieldsClass rooted at this path instead of a plain
        ''' operand, so criteria can continue into the referenced object's members. The other
        ''' reference members below work the same way.
        ''' </summary>
        Public ReadOnly Property DruhZariadeniaZdvihacie As tDruhZariadeniaZdvihacie.FieldsClass
            Get
                Return New tDruhZariadeniaZdvihacie.FieldsClass(GetNestedName("DruhZariadeniaZdvihacie"))
            End Get
        End Property

        ''' <summary>
        ''' Collection members are exposed as plain operands. They can serve where a criterion needs
        ''' the collection itself, for example with Exists as in the alias expressions.
        ''' </summary>
        Public ReadOnly Property Prehliadky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Prehliadky"))
            End Get
        End Property

        Public ReadOnly Property Obrazky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Obrazky"))
            End Get
        End Property
        Public ReadOnly Property DefiniciePrehliadok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("DefiniciePrehliadok"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieElektricke As tVtzZariadenieElektricke.FieldsClass
            Get
                Return New tVtzZariadenieElektricke.FieldsClass(GetNestedName("ZariadenieElektricke"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieDraha As tVtzZariadenieDraha.FieldsClass
            Get
                Return New tVtzZariadenieDraha.FieldsClass(GetNestedName("ZariadenieDraha"))
            End Get
        End Property


        Public ReadOnly Property TypViazaciehoProstriedku As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypViazaciehoProstriedku"))
            End Get
        End Property

        Public ReadOnly Property DruhViazaciehoProstriedku As tDruhViazaciehoProstriedku.FieldsClass
            Get
                Return New tDruhViazaciehoProstriedku.FieldsClass(GetNestedName("DruhViazaciehoProstriedku"))
            End Get
        End Property

        ''' <summary>
        ''' From here on, some members also publish the field name as a public constant. The getter
        ''' uses the constant, and other code can use it where it needs the raw name string.
        ''' Renaming the property requires changing the constant as well.
        ''' </summary>
        Public Const PriemerLanaFieldName = "PriemerLana"
        Public ReadOnly Property PriemerLana As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PriemerLanaFieldName))
            End Get
        End Property

        Public Const PocetDrotovPramenovFieldName = "PocetDrotovPramenov"
        Public ReadOnly Property PocetDrotovPramenov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PocetDrotovPramenovFieldName))
            End Get
        End Property

        Public Const RetazHrubkaFieldName = "RetazHrubka"
        Public ReadOnly Property RetazHrubka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RetazHrubkaFieldName))
            End Get
        End Property

        Public Const RetazRoztecFieldName = "RetazRoztec"
        Public ReadOnly Property RetazRoztec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RetazRoztecFieldName))
            End Get
        End Property

        Public Const RetazSirkaFieldName = "RetazSirka"
        Public ReadOnly Property RetazSirka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(RetazSirkaFieldName))
            End Get
        End Property

        Public Const TriedaFieldName = "Trieda"
        Public ReadOnly Property Trieda As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(TriedaFieldName))
            End Get
        End Property

        Public Const DlzkaFieldName = "Dlzka"
        Public ReadOnly Property Dlzka As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DlzkaFieldName))
            End Get
        End Property

        Public Const VahaFieldName = "Vaha"
        Public ReadOnly Property Vaha As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VahaFieldName))
            End Get
        End Property


        ''' <summary>
        ''' The remaining members spell out DevExpress.Data.Filtering.OperandProperty in full. It is
        ''' the same type as the imported OperandProperty used above.
        ''' </summary>
        Public ReadOnly Property CisDruhPohonu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CisDruhPohonu"))
            End Get
        End Property

        Public ReadOnly Property CisOvladanie As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("CisOvladanie"))
            End Get
        End Property

        Public ReadOnly Property DruhTrakcieVozika As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhTrakcieVozika"))
            End Get
        End Property

        Public ReadOnly Property DruhVozika As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhVozika"))
            End Get
        End Property

        Public ReadOnly Property DvernyUzaver As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DvernyUzaver"))
            End Get
        End Property

        Public ReadOnly Property MaxVykonVozika As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MaxVykonVozika"))
            End Get
        End Property

        Public ReadOnly Property MeraciePristroje As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("MeraciePristroje"))
            End Get
        End Property

        Public ReadOnly Property Narazniky As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Narazniky"))
            End Get
        End Property

        Public ReadOnly Property NosneProstriedky As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("NosneProstriedky"))
            End Get
        End Property

        Public ReadOnly Property ObmedzovacRychlosti As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("ObmedzovacRychlosti"))
            End Get
        End Property

        Public ReadOnly Property PalivoVozika As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PalivoVozika"))
            End Get
        End Property

        Public ReadOnly Property PocetStanicNakladisk As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("PocetStanicNakladisk"))
            End Get
        End Property

        Public ReadOnly Property RozvodovaSustava As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RozvodovaSustava"))
            End Get
        End Property

        Public ReadOnly Property RychlostMacky As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RychlostMacky"))
            End Get
        End Property

        Public ReadOnly Property RychlostZdvihu As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RychlostZdvihu"))
            End Get
        End Property

        Public ReadOnly Property RychlostZeriava As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("RychlostZeriava"))
            End Get
        End Property

        Public ReadOnly Property Sachta As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Sachta"))
            End Get
        End Property

        Public ReadOnly Property TypVozika As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TypVozika"))
            End Get
        End Property

        Public ReadOnly Property Zachytavace As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Zachytavace"))
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Backing field for Fields; it stays Nothing until Fields is first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created on first access, then shared by every caller of Fields on this type.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

End Class
