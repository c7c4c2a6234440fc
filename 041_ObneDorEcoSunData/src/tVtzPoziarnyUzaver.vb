' A device record derived from tZariadenie and exposed through IVtzZariadenie. It holds
' classification references, state and location text, boolean equipment flags, and three child
' collections: inspections, images and inspection definitions. Two read-only flags are XPO alias
' expressions over the inspections: one reports an overdue unrecorded inspection, and the other
' combines that with the manual VyhovujePrevadzke flag. When application logic is on, OnSaving
' stamps the record as a VTZ of kind Uzavery and fills in the year, name and location from other
' fields before the base save runs.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)> <NazovTabulky("Požiarny uzáver", "Požiarne uzávery")> <TypTabulky(TypTabulkyAttribute.Ciselnik.KniznyNemazat)>
<Persistent()>
Public Class tVtzPoziarnyUzaver
    Inherits tZariadenie
    Implements IVtzZariadenie
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub
    ''' <summary>
    ''' These are the backing fields of PanikovaKovanie and Koordinator, declared here instead of
    ''' next to their properties.
    ''' </summary>
    Private _panikovaKovanie As Boolean
    Private _koordinator As Boolean
    ''' <summary>
    ''' These are shared per class, not stored per record; the NonPersistent mark keeps XPO from
    ''' mapping them as columns.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Aggregated makes the referenced image part of this device in XPO, so it is saved and deleted
    ''' together with its owner.
    ''' </summary>
    <Aggregated()> <ShowInGrid(InGrid.None)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "ObrazokZariadenia", "Obrázok zariadenia")> Public Property ObrazokZariadenia() As tObrazok
        Get
            Return _obrazokZariadenia
        End Get
        Set(ByVal value As tObrazok)
            ' As in every setter of this class, history is logged before SetPropertyValue
            ' overwrites the backing field, while the old value is still at hand.
            AddChangeHistory(propertyName:=NameOf(ObrazokZariadenia), value, _obrazokZariadenia)
            SetPropertyValue(NameOf(ObrazokZariadenia), _obrazokZariadenia, value)
        End Set
    End Property
    Private _obrazokZariadenia As tObrazok
    ''' <summary>
    ''' This is the device-kind reference; OnSaving copies its Popis into Nazov when the name is
    ''' empty.
    ''' </summary>
    <Persistent()> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "DruhZariadeniaUzaver", "Druh zariadenia")> Public Property DruhZariadeniaUzaver As tDruhZariadeniaUzavery
        Get
            Return _druhZariadeniaUzaver
        End Get
        Set(value As tDruhZariadeniaUzavery)
            AddChangeHistory(propertyName:=NameOf(DruhZariadeniaUzaver), value, _druhZariadeniaUzaver)
            SetPropertyValue(NameOf(DruhZariadeniaUzaver), _druhZariadeniaUzaver, value)
        End Set
    End Property
    Private _druhZariadeniaUzaver As tDruhZariadeniaUzavery
    ''' <summary>
    ''' Unlike most properties here, this one carries no Persistent attribute, but it still goes
    ''' through change history and SetPropertyValue.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "PopisStavu", "Popis stavu")> Public Property PopisStavu As String
        Get
            Return _PopisStavu
        End Get
        Set(value As String)
            AddChangeHistory(NameOf(PopisStavu), value, _PopisStavu)
            SetPropertyValue(NameOf(PopisStavu), _PopisStavu, value)
        End Set
    End Property
    Private _PopisStavu As String

    <Persistent()> <Size(20)> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "PoziarnaOdolnost", "Požiarna odolnosť")> Public Property PoziarnaOdolnost As tPoziarnaOdolnost
        Get
            Return _poziarnaOdolnost
        End Get
        Set(value As tPoziarnaOdolnost)
            AddChangeHistory(NameOf(PoziarnaOdolnost), value, _poziarnaOdolnost)
            SetPropertyValue(NameOf(PoziarnaOdolnost), _poziarnaOdolnost, value)
        End Set
    End Property
    Private _poziarnaOdolnost As tPoziarnaOdolnost

    <Persistent()> <Size(30)> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "Vyhotovenie", "Vyhotovenie")> Public Property Vyhotovenie As tUzaverVyhotovenie
        Get
            Return _vyhotovenie
        End Get
        Set(value As tUzaverVyhotovenie)
            AddChangeHistory(NameOf(Vyhotovenie), value, _vyhotovenie)
            SetPropertyValue(NameOf(Vyhotovenie), _vyhotovenie, value)
        End Set
    End Property
    Private _vyhotovenie As tUzaverVyhotovenie
    <Persistent()> <Size(50)> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "StavUzaver", "Stav uzáveru")> Public Property StavUzaver As tStavZariadenia
        Get
            Return _stavUzaver
        End Get
        Set(value As tStavZariadenia)
            AddChangeHistory(NameOf(StavUzaver), value, _stavUzaver)
            SetPropertyValue(NameOf(StavUzaver), _stavUzaver, value)
        End Set
    End Property
    Private _stavUzaver As tStavZariadenia
    ''' <summary>
    ''' The name is passed as a literal instead of NameOf, so it must be kept equal to the property
    ''' name by hand. Otherwise change history and change notification report a name that does not
    ''' exist.
    ''' </summary>
    <Persistent()> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "Samozatvarac", "Samozatvárač")> Public Property Samozatvarac() As Boolean
        Get
            Return _samozatvarac
        End Get
        Set(ByVal value As Boolean)
            AddChangeHistory("Samozatvarac", value, _samozatvarac)
            SetPropertyValue("Samozatvarac", _samozatvarac, value)
        End Set
    End Property
    Private _samozatvarac As Boolean

    <Persistent()> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "Koordinator", "Koordinátor")> Public Property Koordinator As Boolean
        Get
            Return _koordinator
        End Get
        Set(value As Boolean)
            AddChangeHistory(NameOf(Koordinator), value, _koordinator)
            SetPropertyValue(NameOf(Koordinator), _koordinator, value)
        End Set
    End Property
    <Persistent()> <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "PanikovaKovanie", "Ponikové kovanie")> Public Property PanikovaKovanie As Boolean
        Get
            Return _panikovaKovanie
        End Get
        Set(value As Boolean)
            AddChangeHistory(NameOf(PanikovaKovanie), value, _panikovaKovanie)
            SetPropertyValue(NameOf(PanikovaKovanie), _panikovaKovanie, value)
        End Set
    End Property

    ''' <summary>
    ''' True when at least one inspection has a Termin before the current time and an empty Datum,
    ''' meaning it is due but not yet recorded. For example, one inspection due yesterday with no
    ''' Datum makes this True, and filling its Datum turns it back to False.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> <PersistentAlias("Prehliadky[Termin<Now() and Isnull(Datum)].Exists()")> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "TrebaPrehliadku", "Treba prehliadku")> Public ReadOnly Property TrebaPrehliadku As Boolean
        Get
            ' The value is computed from the alias expression on each read, so it follows the
            ' current Prehliadky collection and is never stored.
            Return EvaluateAlias("TrebaPrehliadku")
        End Get
    End Property

    ''' <summary>
    ''' True only when no inspection is overdue and unrecorded and VyhovujePrevadzke is set. An
    ''' overdue inspection makes it False even when VyhovujePrevadzke is True, and a False
    ''' VyhovujePrevadzke makes it False even with no inspections at all.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> <PersistentAlias("iif(not Prehliadky[Termin<Now() and Isnull(Datum)].Exists() and VyhovujePrevadzke ,true,false)")> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "PrevadzkySchopne", "Prevádzky schopné")> Public ReadOnly Property PrevadzkySchopne As Boolean
        Get
            Return EvaluateAlias("PrevadzkySchopne")
        End Get
    End Property
    ''' <summary>
    ''' This manually maintained flag is the second input of PrevadzkySchopne.
    ''' </summary>
    <ShowInGrid(InGrid.Default)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "VyhovujePrevadzke", "Vyhovuje prevádzke")> <Persistent()> Public Property VyhovujePrevadzke As Boolean
        Get
            Return _vyhovujePrevadzke
        End Get
        Set(value As Boolean)
            AddChangeHistory(NameOf(VyhovujePrevadzke), value, _vyhovujePrevadzke)
            SetPropertyValue(NameOf(VyhovujePrevadzke), _vyhovujePrevadzke, value)
        End Set
    End Property
    Private _vyhovujePrevadzke As Boolean
    <ShowInGrid(InGrid.Editable)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "Kancelaria", "Kancelária / Miestnosť")> Public Property Kancelaria As String
        Get
            Return _Kancelaria
        End Get
        Set(value As String)
            AddChangeHistory(NameOf(Kancelaria), value, _Kancelaria)
            SetPropertyValue(NameOf(Kancelaria), _Kancelaria, value)
        End Set
    End Property
    Private _Kancelaria As String
    <ShowInGrid(InGrid.Editable)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "KancelariaDo", "Kancelária / Miestnosť DO")> Public Property KancelariaDo As String
        Get
            Return _KancelariaDO
        End Get
        Set(value As String)
            AddChangeHistory(NameOf(KancelariaDo), value, _KancelariaDO)
            SetPropertyValue(NameOf(KancelariaDo), _KancelariaDO, value)
        End Set
    End Property
    Private _KancelariaDO As String
    <ShowInGrid(InGrid.Editable)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "Poschodie", "Poschodie")> Public Property Poschodie As String
        Get
            Return _poschodie
        End Get
        Set(value As String)
            AddChangeHistory(NameOf(Poschodie), value, _poschodie)
            SetPropertyValue(NameOf(Poschodie), _poschodie, value)
        End Set
    End Property
    Private _poschodie As String
    ''' <summary>
    ''' len evidenčne pre požiarny uzáver
    ''' </summary>
    <ShowInGrid(InGrid.Editable)> <DXDisplayName(GetType(tVtzPoziarnyUzaver), "EcoSunDataRes", "StavebnyPrvok", "Stavebný prok")> Public Property StavebnyPrvok As EnumStavebnyPrvokPozUzaver
        Get
            Return _stavebnyPrvok
        End Get
        Set(value As EnumStavebnyPrvokPozUzaver)
            AddChangeHistory(NameOf(StavebnyPrvok), value, _stavebnyPrvok)
            SetPropertyValue(NameOf(StavebnyPrvok), _stavebnyPrvok, value)
        End Set
    End Property
    Private _stavebnyPrvok As EnumStavebnyPrvokPozUzaver
    ''' <summary>
    ''' This association collection is shared with tPrehliadka, also satisfies
    ''' IVtzZariadenie.Prehliadky, and is the set that both alias expressions above filter.
    ''' </summary>
    <Association("PoziarnyUzaver-Prehliadka", GetType(tPrehliadka))>
    Public ReadOnly Property Prehliadky As XPCollectionSun Implements IVtzZariadenie.Prehliadky
        Get
            ' GetCollection returns XPO's collection for the association; the CType cast throws at
            ' run time if that collection is not an XPCollectionSun.
            Return CType(GetCollection(NameOf(Prehliadky)), XPCollectionSun)
        End Get
    End Property


    ''' <summary>
    ''' Aggregated, so these images belong to the device and are deleted with it, unlike the
    ''' inspections, whose collection is not aggregated.
    ''' </summary>
    <Aggregated()> <Association("PoziarnyUzaver-Obrazky", GetType(tObrazok))> Public ReadOnly Property Obrazky As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Obrazky)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Inspection definitions are also aggregated. The association name PoziarnyUzaver-Periodicita
    ''' must match the one on the tDefiniciaPrehliadky side for XPO to pair the two ends.
    ''' </summary>
    <Aggregated()> <Association("PoziarnyUzaver-Periodicita", GetType(tDefiniciaPrehliadky))> Public ReadOnly Property DefiniciePrehliadok As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(DefiniciePrehliadok)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' This location reference feeds the inherited Umiestnenie in OnSaving.
    ''' </summary>
    Public Property UmiestnenieObjekt() As tUmiestnenie
        Get
            Return _UmiestnenieObjekt
        End Get
        Set(ByVal value As tUmiestnenie)
            AddChangeHistory(NameOf(UmiestnenieObjekt), value, _UmiestnenieObjekt)

            SetPropertyValue(NameOf(UmiestnenieObjekt), _UmiestnenieObjekt, value)
        End Set
    End Property
    Private _UmiestnenieObjekt As tUmiestnenie

    Protected Overrides Sub OnSaving()
        ' With application logic off, none of the stamping and defaulting below happens.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If
        ' Each save with application logic on forces the inherited VTZ flag and kind, overwriting
        ' any other value set for them.
        MyBase.Vtz = True
        MyBase.DruhVtz = EnumDruhVTZ.Uzavery

        ' Nothing for a Date is its default value, so an unset production date leaves RokVyroby
        ' untouched. Otherwise RokVyroby takes the year part of DatumVyroby.
        If Not DatumVyroby = Nothing Then
            RokVyroby = DatumVyroby.Year
        End If

        ' A name the user entered is kept. Only an empty or Nothing Nazov is filled from the
        ' device kind, and it stays empty when no kind is chosen.
        If String.IsNullOrEmpty(Nazov) Then
            If DruhZariadeniaUzaver IsNot Nothing Then
                Nazov = DruhZariadeniaUzaver.Popis
            End If
        End If

        ' Only a non-null UmiestnenieObjekt is copied, so clearing it leaves the previous
        ' Umiestnenie in place.
        If UmiestnenieObjekt IsNot Nothing Then
            Umiestnenie = UmiestnenieObjekt
        End If


        ' The base OnSaving runs last so it sees the flags, year, name and location derived above.
        MyBase.OnSaving()
    End Sub

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Shadows the inherited Fields; the instance is created on first access and reused for all
    ''' later calls.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Each operand name goes through GetNestedName, so an instance built with a propertyName
    ''' produces paths prefixed by that parent path.
    ''' </summary>
    Public Class FieldsClass
        Inherits tZariadenie.FieldsClass
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)

        End Sub
        Public ReadOnly Property PopisStavu As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.PopisStavu)))
            End Get
        End Property
        Public ReadOnly Property VyhovujePrevadzke As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.VyhovujePrevadzke)))
            End Get
        End Property

        ''' <summary>
        ''' Reference properties return the referenced type's FieldsClass, so a path can go on into
        ''' members of tPoziarnaOdolnost and the other referenced types.
        ''' </summary>
        Public ReadOnly Property PoziarnaOdolnost As tPoziarnaOdolnost.FieldsClass
            Get
                Return New tPoziarnaOdolnost.FieldsClass(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.PoziarnaOdolnost)))
            End Get
        End Property

        Public ReadOnly Property Vyhotovenie As tUzaverVyhotovenie.FieldsClass
            Get
                Return New tUzaverVyhotovenie.FieldsClass(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.Vyhotovenie)))
            End Get
        End Property

        Public ReadOnly Property StavUzaver As tStavZariadenia.FieldsClass
            Get
                Return New tStavZariadenia.FieldsClass(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.StavUzaver)))
            End Get
        End Property
        Public ReadOnly Property Samozatvarac As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.Samozatvarac)))
            End Get
        End Property
        Public ReadOnly Property Koordinator As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.Koordinator)))
            End Get
        End Property
        Public ReadOnly Property PanikovaKovanie As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.PanikovaKovanie)))
            End Get
        End Property
        ''' <summary>
        ''' Alias-based properties can be used as operands as well; XPO expands their expressions
        ''' when the criterion is evaluated.
        ''' </summary>
        Public ReadOnly Property TrebaPrehliadku As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.TrebaPrehliadku)))
            End Get
        End Property
        Public ReadOnly Property PrevadzkySchopne As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.PrevadzkySchopne)))
            End Get
        End Property
        Public ReadOnly Property DruhZariadeniaUzaver As tDruhZariadeniaUzavery.FieldsClass
            Get
                Return New tDruhZariadeniaUzavery.FieldsClass(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.DruhZariadeniaUzaver)))
            End Get
        End Property
        ''' <summary>
        ''' Collections are exposed as plain operands, so criteria apply aggregates such as Exists
        ''' to them instead of following member paths.
        ''' </summary>
        Public ReadOnly Property Prehliadky As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.Prehliadky)))
            End Get
        End Property

        Public ReadOnly Property Obrazky As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.Obrazky)))
            End Get
        End Property

        Public ReadOnly Property DefiniciePrehliadok As OperandProperty
            Get
                Return New OperandProperty(MyBase.GetNestedName(NameOf(tVtzPoziarnyUzaver.DefiniciePrehliadok)))
            End Get
        End Property


    End Class

End Class
