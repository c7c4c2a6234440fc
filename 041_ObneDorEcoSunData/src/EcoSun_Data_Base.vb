' Declares two DevExpress XPO persistent classes for the EcoSun application. tMeranieVelicina
' holds a decimal Hodnota with a tMernaJednotka unit, a tZariadenie and a row order. tNedostatok
' holds text, dates, a done flag and the user who entered it, and may be linked to a tPrehliadka
' and a tUtzPrehliadka. Every setter goes through SetPropertyValue, so the owning UnitOfWorkEcoSun
' session sees the change. Each class also exposes a shared, lazily created Fields object that
' turns property names into OperandProperty paths for building filter criteria.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports DevExpress.Xpo

''' <summary>
''' Because it implements iPoradie, code that works only through that interface can read and set
''' this record's row order via iPoradieRiadku.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> _
<NazovTabulky("Meranie veličiny", "Merania veličín")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.True)> _
Public Class tMeranieVelicina
    Inherits XpoEcoSun
    Implements iPoradie

    ''' <summary>
    ''' These shared, non-persistent slots hold form types as System.Type values, shared by all
    ''' instances of the class. They start as Nothing, and this class only declares them.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As System.Type
    <NonPersistent()> Public Shared GridForm As System.Type

    ''' <summary>
    ''' The session is passed straight to the base, so the new object belongs to that unit of work
    ''' and is saved or discarded with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _Zariadenie As tZariadenie
    ''' <summary>
    ''' Persistent pins the column name to "Zariadenie", independent of the property name.
    ''' </summary>
    <Persistent("Zariadenie")> _
    <DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "Zariadenie", "Zariadenie")> _
    Public Property Zariadenie() As tZariadenie
        Get
            Return _Zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue("Zariadenie", _Zariadenie, value)
        End Set
    End Property

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed asks XPO to create a database index on this column. The change is reported to XPO
    ''' under the name "PoradieRiadku", the same name FieldsClass uses for criteria, even though the
    ''' property is named iPoradieRiadku.
    ''' </summary>
    <Indexed()> _
    <DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")> _
    <GroupField("Systémové polia")> _
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _Skratka As String
    ''' <summary>
    ''' Size limits the mapped text column to 50 characters; Nazov below uses 100.
    ''' </summary>
    <Size(50)> _
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "Skratka", "Skratka")> _
    Public Property Skratka() As String
        Get
            Return _Skratka
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Skratka", _Skratka, value)
        End Set
    End Property

    Private _Nazov As String
    <Size(100)> _
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "Nazov", "Názov")> _
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _Nazov, value)
        End Set
    End Property

    Private _Hodnota As Decimal
    ''' <summary>
    ''' Hodnota is a bare Decimal, and its unit lives in the separate MernaJednotka reference.
    ''' Changing one does not touch the other, so callers must keep the two consistent.
    ''' </summary>
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "Hodnota", "Hodnota")> _
    Public Property Hodnota() As Decimal
        Get
            Return _Hodnota
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Hodnota", _Hodnota, value)
        End Set
    End Property

    Private _MernaJednotka As tMernaJednotka
    ''' <summary>
    ''' MernaJednotka is a reference to a tMernaJednotka object, so the unit is stored as a link
    ''' rather than as text.
    ''' </summary>
    <DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "MernaJednotka", "MJ")> _
    Public Property MernaJednotka() As tMernaJednotka
        Get
            Return Me._MernaJednotka
        End Get
        Set(ByVal value As tMernaJednotka)
            SetPropertyValue("MernaJednotka", Me._MernaJednotka, value)
        End Set
    End Property

    ''' <summary>
    ''' LogString returns String.Empty, so anything that reads it gets no text for this record.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _prehliadka As tPrehliadka
    ''' <summary>
    ''' Association marks this reference as the single side of a one-to-many link. The collection on
    ''' tPrehliadka must use the same name, "Prehliadka-Veliciny", for XPO to pair them.
    ''' </summary>
    <Association("Prehliadka-Veliciny", GetType(tPrehliadka))> _
    Public Property Prehliadka() As tPrehliadka
        Get
            Return _prehliadka
        End Get
        Set(ByVal value As tPrehliadka)
            SetPropertyValue("Prehliadka", _prehliadka, value)
        End Set
    End Property

    ''' <summary>
    ''' The FieldsClass instance is built on first access and then reused. It holds no state beyond
    ''' its empty prefix, so every caller can share it.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Each member returns a criteria operand for one property path. For example,
    ''' tMeranieVelicina.Fields.Hodnota yields the operand "Hodnota", which can be compared with a
    ''' value to filter records.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ' Fields...
        Public Const PoradieRiadkuFieldName As String = "PoradieRiadku"
        Public Const SkratkaFieldName As String = "Skratka"
        Public Const NazovFieldName As String = "Nazov"
        Public Const HodnotaFieldName As String = "Hodnota"
        Public Const MernaJednotkaFieldName As String = "MernaJednotka"
        Public Const LogStringFieldName As String = "LogString"
        ''' <summary>
        ''' The parameterless constructor is the root form with no prefix, so GetNestedName returns
        ''' the bare field name.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The prefixed form is used when this class is reached through a reference from another
        ''' class. GetNestedName then prepends the prefix with a dot, so with prefix "X" the Hodnota
        ''' property gives "X.Hodnota".
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' This returns the nested FieldsClass of tZariadenie rather than a plain operand, so
        ''' callers can continue into its members. The path then reads "Zariadenie." followed by
        ''' that member's name.
        ''' </summary>
        Public ReadOnly Property Zariadenie() As tZariadenie.FieldsClass
            Get
                Return New tZariadenie.FieldsClass(GetNestedName("Zariadenie"))
            End Get
        End Property
        ''' <summary>
        ''' A new OperandProperty is built on every call, so callers may keep or modify the result
        ''' freely.
        ''' </summary>
        Public ReadOnly Property PoradieRiadku() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PoradieRiadkuFieldName))
            End Get
        End Property
        Public ReadOnly Property Skratka() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(SkratkaFieldName))
            End Get
        End Property
        Public ReadOnly Property Nazov() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property
        Public ReadOnly Property Hodnota() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(HodnotaFieldName))
            End Get
        End Property
        ''' <summary>
        ''' As with Zariadenie, this path can be followed further. For example, Fields.MernaJednotka
        ''' followed by one of tMernaJednotka's members gives a path of the form
        ''' "MernaJednotka.&lt;member&gt;".
        ''' </summary>
        Public ReadOnly Property MernaJednotka() As tMernaJednotka.FieldsClass
            Get
                Return New tMernaJednotka.FieldsClass(GetNestedName(MernaJednotkaFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class

''' <summary>
''' tNedostatok can hang off a tPrehliadka, a tUtzPrehliadka, or both, through two independent
''' references.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)> _
<NazovTabulky("Nedostatok", "Nedostatky")> _
<TypTabulky(TypTabulkyAttribute.Ciselnik.True)> _
Public Class tNedostatok
    Inherits XpoEcoSun

    <NonPersistent()> Public Shared EditForm As System.Type
    <NonPersistent()> Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' Each construction creates a new tNedostatokValidator and registers it with
        ' ValidatorGlobal. InitValidator receives whatever PridajValidator returns, so
        ' registration must run first.
        Dim validator As ValidatorBase = ValidatorGlobal.PridajValidator(New tNedostatokValidator())
        InitValidator(validator)
    End Sub

    ''' <summary>
    ''' The initializer makes a freshly created object start with an empty number rather than
    ''' Nothing.
    ''' </summary>
    Private _cislo As String = String.Empty
    <Size(200)> _
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "Cislo", "Číslo nedostatku")> _
    Public Property Cislo() As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Cislo", _cislo, value)
        End Set
    End Property

    Private _druhNedostatku As tDruhNedostatku
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "DruhNedostatku", "Druh nedostatku")> _
    Public Property DruhNedostatku() As tDruhNedostatku
        Get
            Return Me._druhNedostatku
        End Get
        Set(ByVal value As tDruhNedostatku)
            SetPropertyValue("DruhNedostatku", Me._druhNedostatku, value)
        End Set
    End Property

    Private _textNedostatku As String
    ''' <summary>
    ''' SizeAttribute.Unlimited maps these text properties to an unbounded text column, unlike the
    ''' fixed-size Cislo.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "TextNedostatku", "Text nedostatku")> _
    Public Property TextNedostatku() As String
        Get
            Return _textNedostatku
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TextNedostatku", _textNedostatku, value)
        End Set
    End Property

    ''' <summary>
    ''' An unset Date property holds Date's default value (DateTime.MinValue), not Nothing. Code
    ''' that tests whether a date was entered must compare against that value.
    ''' </summary>
    Private _terminOdstranenia As Date
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "TerminOdstranenia", "Termín odstránenia")> _
    Public Property TerminOdstranenia() As Date
        Get
            Return _terminOdstranenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("TerminOdstranenia", _terminOdstranenia, value)
        End Set
    End Property

    Private _datumOdstranenia As Date
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "DatumOdstranenia", "Dátum odstránenia")> _
    Public Property DatumOdstranenia() As Date
        Get
            Return _datumOdstranenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumOdstranenia", _datumOdstranenia, value)
        End Set
    End Property

    Private _nedostatokOdstraneny As Boolean
    ''' <summary>
    ''' The flag is stored independently of DatumOdstranenia and PopisOdstranenia. Setting it
    ''' neither fills nor checks the date, and clearing the date does not reset it.
    ''' </summary>
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "NedostatokOdstraneny", "Odstránený")> _
    Public Property NedostatokOdstraneny() As Boolean
        Get
            Return _nedostatokOdstraneny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NedostatokOdstraneny", _nedostatokOdstraneny, value)
        End Set
    End Property

    Private _popisOdstranenie As String
    <Size(SizeAttribute.Unlimited)> _
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "PopisOdstranenia", "Popis odstránenia")> _
    Public Property PopisOdstranenia() As String
        Get
            Return _popisOdstranenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PopisOdstranenia", _popisOdstranenie, value)
        End Set
    End Property

    Private _nedostatokZadal As tUzivatel
    ''' <summary>
    ''' This property is a reference to a tUzivatel object, so it is stored as a link to that user
    ''' record.
    ''' </summary>
    <Size(100)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "NedostatokZadal", "Nedostatok zadal")> _
    Public Property NedostatokZadal() As tUzivatel
        Get
            Return Me._nedostatokZadal
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("NedostatokZadal", Me._nedostatokZadal, value)
        End Set
    End Property

    Private _kategoriaNedostatku As String
    ''' <summary>
    ''' KategoriaNedostatku is free text, unlike DruhNedostatku, which references a tDruhNedostatku
    ''' object.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)> _
    <ShowInGrid(InGrid.True)> _
    <DXDisplayName(GetType(tNedostatok), "EcoSunDataRes", "KategoriaNedostatku", "Kategória nedostatku")> _
    Public Property KategoriaNedostatku() As String
        Get
            Return _kategoriaNedostatku
        End Get
        Set(ByVal value As String)
            SetPropertyValue("KategoriaNedostatku", _kategoriaNedostatku, value)
        End Set
    End Property

    ''' <summary>
    ''' LogString returns String.Empty here as well.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    Private _prehliadka As tPrehliadka
    ''' <summary>
    ''' The association name "Prehliadka-Nedostatky" must match the collection on tPrehliadka for
    ''' XPO to treat both sides as one relationship.
    ''' </summary>
    <Association("Prehliadka-Nedostatky", GetType(tPrehliadka))> _
    Public Property Prehliadka() As tPrehliadka
        Get
            Return _prehliadka
        End Get
        Set(ByVal value As tPrehliadka)
            SetPropertyValue("Prehliadka", _prehliadka, value)
        End Set
    End Property

    Private _utzPrehliadka As tUtzPrehliadka
    ''' <summary>
    ''' The backing field and the property have different names. The name passed to SetPropertyValue
    ''' is the property name, "PrehliadkaUTZ", and that is what change tracking reports.
    ''' </summary>
    <Association("UtzPrehliadka-Nedostatky", GetType(tUtzPrehliadka))> _
    Public Property PrehliadkaUTZ() As tUtzPrehliadka
        Get
            Return _utzPrehliadka
        End Get
        Set(ByVal value As tUtzPrehliadka)
            SetPropertyValue("PrehliadkaUTZ", _utzPrehliadka, value)
        End Set
    End Property

    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' The object is created lazily, and the same shared, prefix-free instance is returned on every
    ''' later access.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    ''' <summary>
    ''' Unlike tMeranieVelicina, DruhNedostatku and Prehliadka are exposed here as plain operands.
    ''' Criteria can compare the reference itself, but cannot reach the referenced object's members
    ''' through this class.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        ' Fields...
        Public Const CisloFieldName As String = "Cislo"
        Public Const DruhNedostatkuFieldName As String = "DruhNedostatku"
        Public Const TextNedostatkuFieldName As String = "TextNedostatku"
        Public Const TypTerminuOdstraneniaFieldName As String = "TypTerminuOdstranenia"
        Public Const TerminOdstraneniaFieldName As String = "TerminOdstranenia"
        Public Const DatumOdstraneniaFieldName As String = "DatumOdstranenia"
        Public Const NedostatokOdstranenyFieldName As String = "NedostatokOdstraneny"
        Public Const PrehliadkaFieldName As String = "Prehliadka"
        Public Const LogStringFieldName As String = "LogString"
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        Public ReadOnly Property Cislo() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(CisloFieldName))
            End Get
        End Property
        Public ReadOnly Property DruhNedostatku() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DruhNedostatkuFieldName))
            End Get
        End Property
        Public ReadOnly Property TextNedostatku() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TextNedostatkuFieldName))
            End Get
        End Property
        Public ReadOnly Property TypTerminuOdstranenia() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TypTerminuOdstraneniaFieldName))
            End Get
        End Property
        Public ReadOnly Property TerminOdstranenia() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TerminOdstraneniaFieldName))
            End Get
        End Property
        Public ReadOnly Property DatumOdstranenia() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DatumOdstraneniaFieldName))
            End Get
        End Property
        Public ReadOnly Property NedostatokOdstraneny() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NedostatokOdstranenyFieldName))
            End Get
        End Property
        ''' <summary>
        ''' The operand names the Prehliadka reference as a whole. For example, Fields.Prehliadka
        ''' compared with a tPrehliadka object selects that object's records.
        ''' </summary>
        Public ReadOnly Property Prehliadka() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PrehliadkaFieldName))
            End Get
        End Property
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
