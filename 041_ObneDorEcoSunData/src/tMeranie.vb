' Defines the persisted measurement record for the EcoSun application as an XPO object. Every
' property stores through SetPropertyValue, so each assignment updates the backing field and feeds
' XPO change tracking until the owning unit of work commits. A measurement holds a kind, a
' measurement type, short and full names, minimum, maximum and actual values, a unit, a
' description, a copy flag and the device it belongs to. The nested FieldsClass and the shared
' Fields instance turn these property names into criteria operands. Queries can then target this
' class, or reach it through a reference path from another class, without hand-typed strings.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata.Helpers
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations.Schema
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Trieda tMeranie - Meranie
''' </summary>>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Meranie", "Merania")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tMeranie
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared Type slots, one per class rather than per record; XPO maps no shared fields, and
    ''' nothing in this class reads them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type


    ''' <summary>
    ''' Binds the new object to the given session, so it is created, loaded and committed through
    ''' that unit of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary> 
    ''' Druh VTZ
    ''' </summary> 
    Private _druhVtz As EnumDruhVTZ
    ''' <summary>
    ''' InGrid.All is the only grid setting in this class that differs from the InGrid.Default used
    ''' by the other shown columns.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "DruhVtz", "Druh Vtz")>
    Public Property DruhVtz() As EnumDruhVTZ
        Get
            Return _druhVtz
        End Get
        Set(
        value As EnumDruhVTZ)
            ' SetPropertyValue compares the incoming value with the field passed by reference and
            ' writes it and raises the change notification only when they differ, so reassigning
            ' the same value marks nothing as modified.
            SetPropertyValue(Of EnumDruhVTZ)("DruhVtz", _druhVtz, value)
        End Set
    End Property

    ''' <summary>
    ''' nepoužité
    ''' </summary>>
    Private _typZariadeniaElektricke As EnumTypCiselnika
    ''' <summary> 
    ''' Typ elektrického zariadenia, na ktorý sú merania kopírované
    ''' </summary> 
    Public Property TypZariadeniaElektricke() As EnumTypCiselnika
        Get
            Return _typZariadeniaElektricke
        End Get
        Set(
        value As EnumTypCiselnika)
            ' Carries no mapping attribute, so it relies on XPO's default mapping of public
            ' read/write properties.
            SetPropertyValue(Of EnumTypCiselnika)("TypZariadeniaElektricke", _typZariadeniaElektricke, value)
        End Set
    End Property

    ''' <summary> 
    ''' Druh merania
    ''' </summary> 
    Private _DruhMerania As tDruhMerania
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "DruhMerania", "Druh merania")>
    Public Property DruhMerania() As tDruhMerania
        Get
            Return _DruhMerania
        End Get
        Set(
        value As tDruhMerania)
            ' A reference to another persistent object; XPO stores the key of the referenced
            ' tDruhMerania in this record.
            SetPropertyValue(Of tDruhMerania)("DruhMerania", _DruhMerania, value)
        End Set
    End Property

    ''' <summary> 
    ''' Skratka
    ''' </summary> 
    Private _Skratka As String
    ''' <summary>
    ''' Size(50) sets the column width; the setter itself does not check the length of the string.
    ''' </summary>
    <Size(50), ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "Skratka", "Skratka")>
    Public Property Skratka() As String
        Get
            Return _Skratka
        End Get
        Set(
        value As String)
            SetPropertyValue(Of String)("Skratka", _Skratka, value)
        End Set
    End Property

    ''' <summary> 
    ''' Názov
    ''' </summary> 
    Private _Nazov As String
    <Size(100), ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(
        value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary> 
    ''' MaxHodnota
    ''' </summary> 
    Private _MaxHodnota As Decimal
    ''' <summary>
    ''' Minimum, maximum and actual value are independent Decimal columns that all start at 0 on a
    ''' new object; nothing in this class keeps MinHodnota &lt;= Hodnota &lt;= MaxHodnota.
    ''' </summary>
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "MaxHodnota", "Maximálna hodnota")>
    Public Property MaxHodnota() As Decimal
        Get
            Return _MaxHodnota
        End Get
        Set(
        value As Decimal)
            SetPropertyValue(Of Decimal)("MaxHodnota", _MaxHodnota, value)
        End Set
    End Property

    ''' <summary> 
    ''' MinHodnota
    ''' </summary> 
    Private _MinHodnota As Decimal
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "MinHodnota", "Minimálna hodnota")>
    Public Property MinHodnota() As Decimal
        Get
            Return _MinHodnota
        End Get
        Set(
        value As Decimal)
            SetPropertyValue(Of Decimal)("MinHodnota", _MinHodnota, value)
        End Set
    End Property

    ''' <summary> 
    ''' Hodnota
    ''' </summary> 
    Private _Hodnota As Decimal
    <ShowInGrid(InGrid.Default)>
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "Hodnota", "Hodnota")>
    Public Property Hodnota() As Decimal
        Get
            Return _Hodnota
        End Get
        Set(
        value As Decimal)
            SetPropertyValue(Of Decimal)("Hodnota", _Hodnota, value)
        End Set
    End Property

    ''' <summary> 
    ''' Merná jednotka
    ''' </summary> 
    Private _MernaJednotka As tMernaJednotka
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "MernaJednotka", "MJ")>
    Public Property MernaJednotka() As tMernaJednotka
        Get
            Return _MernaJednotka
        End Get
        Set(
        value As tMernaJednotka)
            SetPropertyValue(Of tMernaJednotka)("MernaJednotka", _MernaJednotka, value)
        End Set
    End Property

    ''' <summary> 
    ''' Popis
    ''' </summary> 
    Private _Popis As String
    ''' <summary>
    ''' Unlimited size maps the description to a large text column instead of a fixed-length one.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _Popis
        End Get
        Set(
        value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Kopírovať na prehliadky
    ''' </summary>
    Private _kopirovatNaPrehliadky As Boolean
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "KopirovatNaPrehliadky", "Kopírovať na prehliadky"), ShowInGrid()>
    Public Property KopirovatNaPrehliadky As Boolean
        Get
            Return _kopirovatNaPrehliadky
        End Get
        Set(value As Boolean)
            ' NameOf ties the change notification name to the property, whereas the other setters
            ' pass string literals that must be kept in step by hand.
            SetPropertyValue(Of Boolean)(NameOf(KopirovatNaPrehliadky), _kopirovatNaPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for every measurement, so no field of the record feeds this
    ''' inherited text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The association name must match the name used at the other end for XPO to treat both ends as
    ''' one relation; assigning the device here is what links a measurement to it.
    ''' </summary>
    <Association("Zariadenie-Merania", GetType(tZariadenie))>
    Public Property Zariadenie As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(
        value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("Zariadenie", _zariadenie, value)
        End Set
    End Property
    Private _zariadenie As tZariadenie

    ''' <summary>
    ''' Created on first read and then reused; the shared instance has no prefix, so its operands
    ''' are the plain property names.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass


    'pre každý Persistent property ukladaný do tohto objektu napíšte  svoju konštantu FielName
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Used when another class's FieldsClass descends into a tMeranie reference; GetNestedName
        ''' then prefixes every name, so an instance built with "X" yields the operand "X.Skratka"
        ''' from Skratka.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        ''' <summary>
        ''' Each property returns a fresh OperandProperty for CriteriaOperator expressions such as
        ''' Fields.Hodnota &gt; 10, so callers never share operand instances.
        ''' </summary>
        Public ReadOnly Property DruhVtz() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("DruhVtz"))
            End Get
        End Property
        Public ReadOnly Property TypZariadeniaElektricke() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TypZariadeniaElektricke"))
            End Get
        End Property
        ''' <summary>
        ''' Returns tDruhMerania's own FieldsClass prefixed with "DruhMerania", so members reached
        ''' through it produce paths such as DruhMerania.&lt;member&gt;.
        ''' </summary>
        Public ReadOnly Property DruhMerania() As tDruhMerania.FieldsClass
            Get
                Return New tDruhMerania.FieldsClass(GetNestedName("DruhMerania"))
            End Get
        End Property

        Public ReadOnly Property Skratka() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SkratkaFieldName))
            End Get
        End Property
        ''' <summary>
        ''' The FieldName constants repeat the literal property names for code that needs a
        ''' compile-time string; only some properties have one, and the rest pass literals to
        ''' GetNestedName directly.
        ''' </summary>
        Public Const SkratkaFieldName As String = "Skratka"
        Public ReadOnly Property Nazov() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public Const NazovFieldName As String = "Nazov"
        Public ReadOnly Property MaxHodnota() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(MaxHodnotaFieldName))
            End Get
        End Property
        Public Const MaxHodnotaFieldName As String = "MaxHodnota"
        Public ReadOnly Property MinHodnota() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(MinHodnotaFieldName))
            End Get
        End Property
        Public Const MinHodnotaFieldName As String = "MinHodnota"
        Public ReadOnly Property Hodnota() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(HodnotaFieldName))
            End Get
        End Property
        Public Const HodnotaFieldName As String = "Hodnota"
        Public ReadOnly Property MernaJednotka() As tMernaJednotka.FieldsClass
            Get
                Return New tMernaJednotka.FieldsClass(GetNestedName(MernaJednotkaFieldName))
            End Get
        End Property
        Public Const MernaJednotkaFieldName As String = "MernaJednotka"
        Public ReadOnly Property Popis() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Popis"))
            End Get
        End Property
        Public ReadOnly Property KopirovatNaPrehliadky() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KopirovatNaPrehliadkyFieldName))
            End Get
        End Property
        Public Const KopirovatNaPrehliadkyFieldName As String = "KopirovatNaPrehliadky"
        ''' <summary>
        ''' LogString has no setter and no Persistent attribute, so XPO maps no column for it.
        ''' </summary>
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"
    End Class

End Class
