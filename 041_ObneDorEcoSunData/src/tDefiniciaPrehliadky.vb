' Persisted XPO record that ties a tCisDefiniciePrehliadky row to an Interval with its Mierka, a
' CenaPrehliadky value, a Poznamka and Priestor text and a tVplyvProstredia reference. It can also
' point at one row of each listed tVtz type through named associations. Every setter goes through
' SetPropertyValue so the session sees each change, and the constructor attaches a validator
' before any caller can set a property. The nested FieldsClass, reached through the shared Fields
' property, turns property names into criteria operands and chains into other types' FieldsClass
' to build dotted paths.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Class-level metadata for the framework: an application number, singular and plural captions, and
''' a table category, all read through the ObneDor.Fw.Data attribute types.
''' </summary>
<Aplikacia(17), NazovTabulky("Harmonogram prehliadky", "Harmonogram prehliadky"), TypTabulky(TypTabulkyAttribute.Ciselnik.TechnickeTabulky)>
Public Class tDefiniciaPrehliadky
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared by all records of the class rather than stored per row; NonPersistent keeps it out of
    ''' the mapping, and it stays Nothing until something assigns a Type to it.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As System.Type
    <NonPersistent> Public Shared GridForm As System.Type

    ''' <summary>
    ''' Each new record builds its own tDefiniciaPrehliadkyValidator, passes it to
    ''' ValidatorGlobal.PridajValidator and hands the returned value to InitValidator. MyBase.New
    ''' must run first so the record is bound to its session before the validator is attached.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        InitValidator(ValidatorGlobal.PridajValidator(New tDefiniciaPrehliadkyValidator))
    End Sub

    ''' <summary>
    ''' Setters must pass this field by reference to SetPropertyValue so XPO can compare the old and
    ''' new values and mark the object changed; writing the field directly skips that tracking.
    ''' </summary>
    Dim _definicia As tCisDefiniciePrehliadky
    ''' <summary>
    ''' Stored by XPO as the key of the referenced tCisDefiniciePrehliadky row. DXDisplayName looks
    ''' up the caption under the key Definicia in EcoSunDataRes and falls back to the last argument.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tDefiniciaPrehliadky), "EcoSunDataRes", "Definicia", "Definícia")>
    Public Property Definicia As tCisDefiniciePrehliadky
        Get
            Return _definicia
        End Get
        Set(value As tCisDefiniciePrehliadky)
            SetPropertyValue("Definicia", _definicia, value)
        End Set
    End Property

    Dim _interval As Integer
    ''' <summary>
    ''' Nothing in this class limits the range, so zero and negative values are stored unless the
    ''' validator rejects them.
    ''' </summary>
    <Persistent, Size(4), ShowInGrid(), DXDisplayName(GetType(tDefiniciaPrehliadky), "EcoSunDataRes", "Interval", "Interval")>
    Public Property Interval As Integer
        Get
            Return _interval
        End Get
        Set(value As Integer)
            SetPropertyValue("Interval", _interval, value)
        End Set
    End Property

    Dim _mierka As eMierka
    ''' <summary>
    ''' Saved as the underlying number of the eMierka value, so renumbering that enum changes the
    ''' meaning of rows already stored.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tDefiniciaPrehliadky), "EcoSunDataRes", "Mierka", "Mierka")>
    Public Property Mierka As eMierka
        Get
            Return _mierka
        End Get
        Set(value As eMierka)
            SetPropertyValue("Mierka", _mierka, value)
        End Set
    End Property

    Dim _poznamka As String
    ''' <summary>
    ''' Size(-1) asks XPO for an unlimited-length column; it is the only property in this class with
    ''' that size.
    ''' </summary>
    <Persistent, Size(-1), ShowInGrid(InGrid.Max), DXDisplayName(GetType(tDefiniciaPrehliadky), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue("Poznamka", _poznamka, value)
        End Set
    End Property

    Dim _priestor As String
    ''' <summary>
    ''' Carries no attributes, yet XPO persists public read-write properties by default, so Priestor
    ''' still gets a column, but this class gives it no grid or caption metadata.
    ''' </summary>
    Public Property Priestor As String
        Get
            Return _priestor
        End Get
        Set(value As String)
            SetPropertyValue("Priestor", _priestor, value)
        End Set
    End Property

    Dim _vplyvProstredia As tVplyvProstredia
    ''' <summary>
    ''' Persisted like Priestor, by XPO's default rule, as a reference to a tVplyvProstredia row,
    ''' with no grid or caption attributes.
    ''' </summary>
    Public Property VplyvProstredia As tVplyvProstredia
        Get
            Return _vplyvProstredia
        End Get
        Set(value As tVplyvProstredia)
            SetPropertyValue("VplyvProstredia", _vplyvProstredia, value)
        End Set
    End Property

    Dim _cenaPrehliadky As Decimal
    ''' <summary>
    ''' Decimal keeps the stored value exact, without the binary rounding a Double would add.
    ''' </summary>
    <Persistent, ShowInGrid(), DXDisplayName(GetType(tDefiniciaPrehliadky), "EcoSunDataRes", "CenaPrehliadky", "Cena prehliadky")>
    Public Property CenaPrehliadky As Decimal
        Get
            Return _cenaPrehliadky
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaPrehliadky", _cenaPrehliadky, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns String.Empty for every record, whatever its property values.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Each of the eleven tVtz references from here down to PoziarnaNadrz is one end of an XPO
    ''' association. Its name, here ZariadenieNezaradene-Periodicita, must match the end declared on
    ''' the given type, or XPO cannot pair them. Nothing in this class stops several of them being
    ''' set at once, and each backing field, declared after its property, starts as Nothing.
    ''' </summary>
    <Association("ZariadenieNezaradene-Periodicita", GetType(tVtzZariadenieNezaradene))>
    Public Property ZariadenieNezaradene As tVtzZariadenieNezaradene
        Get
            Return _zariadenieNezaradene
        End Get
        Set(value As tVtzZariadenieNezaradene)
            SetPropertyValue("ZariadenieNezaradene", _zariadenieNezaradene, value)
        End Set
    End Property
    Dim _zariadenieNezaradene As tVtzZariadenieNezaradene

    <Association("ZariadenieKalibracia-Periodicita", GetType(tVtzZariadenieKalibracia))>
    Public Property ZariadenieKalibracia As tVtzZariadenieKalibracia
        Get
            Return _zariadenieKalibracia
        End Get
        Set(value As tVtzZariadenieKalibracia)
            SetPropertyValue("ZariadenieKalibracia", _zariadenieKalibracia, value)
        End Set
    End Property
    Dim _zariadenieKalibracia As tVtzZariadenieKalibracia

    <Association("ZariadenieElektricke-Periodicita", GetType(tVtzZariadenieElektricke))>
    Public Property ZariadenieElektricke As tVtzZariadenieElektricke
        Get
            Return _zariadenieElektricke
        End Get
        Set(value As tVtzZariadenieElektricke)
            SetPropertyValue("ZariadenieElektricke", _zariadenieElektricke, value)
        End Set
    End Property
    Dim _zariadenieElektricke As tVtzZariadenieElektricke

    <Association("ZariadenieTlakove-Periodicita", GetType(tVtzZariadenieTlakove))>
    Public Property ZariadenieTlakove As tVtzZariadenieTlakove
        Get
            Return _zariadenieTlakove
        End Get
        Set(value As tVtzZariadenieTlakove)
            SetPropertyValue("ZariadenieTlakove", _zariadenieTlakove, value)
        End Set
    End Property
    Dim _zariadenieTlakove As tVtzZariadenieTlakove

    <Association("ZariadeniePHP-Periodicita", GetType(tVtzZariadeniePHP))>
    Public Property ZariadeniePHP As tVtzZariadeniePHP
        Get
            Return _zariadeniePHP
        End Get
        Set(value As tVtzZariadeniePHP)
            SetPropertyValue("ZariadeniePHP", _zariadeniePHP, value)
        End Set
    End Property
    Dim _zariadeniePHP As tVtzZariadeniePHP

    <Association("ZariadenieZdvihacie-Periodicita", GetType(tVtzZariadenieZdvihacie))>
    Public Property ZariadenieZdvihacie As tVtzZariadenieZdvihacie
        Get
            Return _zariadenieZdvihacie
        End Get
        Set(value As tVtzZariadenieZdvihacie)
            SetPropertyValue("ZariadenieZdvihacie", _zariadenieZdvihacie, value)
        End Set
    End Property
    Dim _zariadenieZdvihacie As tVtzZariadenieZdvihacie

    <Association("ZariadenieDraha-Periodicita", GetType(tVtzZariadenieDraha))>
    Public Property ZariadenieDraha As tVtzZariadenieDraha
        Get
            Return _zariadenieDraha
        End Get
        Set(value As tVtzZariadenieDraha)
            SetPropertyValue("ZariadenieDraha", _zariadenieDraha, value)
        End Set
    End Property
    Dim _zariadenieDraha As tVtzZariadenieDraha

    <Association("ZariadeniePlynove-Periodicita", GetType(tVtzZariadeniePlynove))>
    Public Property ZariadeniePlynove As tVtzZariadeniePlynove
        Get
            Return _zariadeniePlynove
        End Get
        Set(value As tVtzZariadeniePlynove)
            SetPropertyValue("ZariadeniePlynove", _zariadeniePlynove, value)
        End Set
    End Property
    Dim _zariadeniePlynove As tVtzZariadeniePlynove

    <Association("ZariadenieHydrant-Periodicita", GetType(tVtzZariadenieHydrant))>
    Public Property ZariadenieHydrant As tVtzZariadenieHydrant
        Get
            Return _zariadenieHydrant
        End Get
        Set(value As tVtzZariadenieHydrant)
            SetPropertyValue("ZariadenieHydrant", _zariadenieHydrant, value)
        End Set
    End Property
    Dim _zariadenieHydrant As tVtzZariadenieHydrant

    <Association("PoziarnyUzaver-Periodicita", GetType(tVtzPoziarnyUzaver))>
    Public Property PoziarnyUzaver As tVtzPoziarnyUzaver
        Get
            Return _poziarnyUzaver
        End Get
        Set(value As tVtzPoziarnyUzaver)
            SetPropertyValue("PoziarnyUzaver", _poziarnyUzaver, value)
        End Set
    End Property
    Dim _poziarnyUzaver As tVtzPoziarnyUzaver

    <Association("PoziarnaNadrz-Periodicita", GetType(tVtzPoziarnaNadrz))>
    Public Property PoziarnaNadrz As tVtzPoziarnaNadrz
        Get
            Return _poziarnaNadrz
        End Get
        Set(value As tVtzPoziarnaNadrz)
            SetPropertyValue("PoziarnaNadrz", _poziarnaNadrz, value)
        End Set
    End Property
    Dim _poziarnaNadrz As tVtzPoziarnaNadrz

    ''' <summary>
    ''' Builds one root FieldsClass on first read and returns that same instance afterwards; because
    ''' it sits in a shared field, every caller gets the same object.
    ''' </summary>
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property
    Shared _Fields As FieldsClass

    ''' <summary>
    ''' Shadows the base FieldsClass so that Fields on this type exposes these members. Each getter
    ''' wraps a name with GetNestedName, which prefixes the path given to the constructor.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Criteria built from these constants only match while they equal the property names, so
        ''' renaming a property means updating the string here as well.
        ''' </summary>
        Public Const PoznamkaFieldName = "Poznamka"
        Public Const LogStringFieldName = "LogString"

        ''' <summary>
        ''' Root instance with no prefix: Interval yields just Interval.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Prefixed instance: built with Definicia, its Interval getter would yield
        ''' Definicia.Interval. Other types' FieldsClass use this constructor to chain into this
        ''' one.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub


        ''' <summary>
        ''' Returns the related type's FieldsClass seeded with this path, so every operand it
        ''' produces starts with Definicia. and reaches into the referenced row.
        ''' </summary>
        Public ReadOnly Property Definicia As tCisDefiniciePrehliadky.FieldsClass
            Get
                Return New tCisDefiniciePrehliadky.FieldsClass(GetNestedName("Definicia"))
            End Get
        End Property

        ''' <summary>
        ''' A new OperandProperty is built on every read; nothing is cached here.
        ''' </summary>
        Public ReadOnly Property Interval As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Interval"))
            End Get
        End Property

        Public ReadOnly Property Priestor As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Priestor"))
            End Get
        End Property

        Public ReadOnly Property VplyvProstredia As tVplyvProstredia.FieldsClass
            Get
                Return New tVplyvProstredia.FieldsClass(GetNestedName("VplyvProstredia"))
            End Get
        End Property

        Public ReadOnly Property Poznamka As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PoznamkaFieldName))
            End Get
        End Property

        ''' <summary>
        ''' The tVtz paths follow the same pattern, so a criterion can reach a column of the linked
        ''' row, for example ZariadenieTlakove followed by that type's member name.
        ''' </summary>
        Public ReadOnly Property ZariadenieNezaradene As tVtzZariadenieNezaradene.FieldsClass
            Get
                Return New tVtzZariadenieNezaradene.FieldsClass(GetNestedName("ZariadenieNezaradene"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieKalibracia As tVtzZariadenieKalibracia.FieldsClass
            Get
                Return New tVtzZariadenieKalibracia.FieldsClass(GetNestedName("ZariadenieKalibracia"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieElektricke As tVtzZariadenieElektricke.FieldsClass
            Get
                Return New tVtzZariadenieElektricke.FieldsClass(GetNestedName("ZariadenieElektricke"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieTlakove As tVtzZariadenieTlakove.FieldsClass
            Get
                Return New tVtzZariadenieTlakove.FieldsClass(GetNestedName("ZariadenieTlakove"))
            End Get
        End Property

        Public ReadOnly Property ZariadeniePHP As tVtzZariadeniePHP.FieldsClass
            Get
                Return New tVtzZariadeniePHP.FieldsClass(GetNestedName("ZariadeniePHP"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieZdvihacie As tVtzZariadenieZdvihacie.FieldsClass
            Get
                Return New tVtzZariadenieZdvihacie.FieldsClass(GetNestedName("ZariadenieZdvihacie"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieDraha As tVtzZariadenieDraha.FieldsClass
            Get
                Return New tVtzZariadenieDraha.FieldsClass(GetNestedName("ZariadenieDraha"))
            End Get
        End Property

        Public ReadOnly Property ZariadeniePlynove As tVtzZariadeniePlynove.FieldsClass
            Get
                Return New tVtzZariadeniePlynove.FieldsClass(GetNestedName("ZariadeniePlynove"))
            End Get
        End Property

        Public ReadOnly Property ZariadenieHydrant As tVtzZariadenieHydrant.FieldsClass
            Get
                Return New tVtzZariadenieHydrant.FieldsClass(GetNestedName("ZariadenieHydrant"))
            End Get
        End Property

        Public ReadOnly Property PoziarnyUzaver As tVtzPoziarnyUzaver.FieldsClass
            Get
                Return New tVtzPoziarnyUzaver.FieldsClass(GetNestedName("PoziarnyUzaver"))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
