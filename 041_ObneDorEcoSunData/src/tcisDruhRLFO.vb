' Defines an XPO-persisted lookup record of RLFO kinds for EcoSun. It holds a type text and
' number, a description, an end-of-validity date, a sort value and a set of Boolean flags. Two
' read-only properties are PersistentAlias expressions, so XPO can evaluate them in memory through
' EvaluateAlias and also inside database criteria. The nested FieldsClass supplies name constants
' and OperandProperty builders, so filters and sorts can be written without string literals. The
' shared Fields property hands out one cached instance of that class.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Ciselnik drouhy RLFO
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Druh RLFO", "Druhy RLFO"), TypTabulky(TypTabulkyAttribute.Ciselnik.Enum)> Public Class tcisDruhRLFO
    Inherits XpoEcoSun

#Region "Datova cast"

    ''' <summary>
    ''' Shared slots for the edit and grid form types. NonPersistent keeps them out of the XPO
    ''' mapping, and they stay Nothing until something assigns them.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Backing cache for Fields, filled on the first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Each caption is looked up by key in the EcoSunDataRes resources, with the last argument as
    ''' the fallback text. These string properties have no Size attribute, so they get XPO's default
    ''' column length.
    ''' </summary>
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "TypZamestnancaSP", "Typ zamestnanca")> Public Property TypZamestnancaSP As String
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "TypZamestnancaSPcislo", "Typ zamestnanca číslo SP")> Public Property TypZamestnancaSPcislo As Integer
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis As String
    ''' <summary>
    ''' Triedenie and PlatnostDO have no name constant or operand in FieldsClass, so criteria on
    ''' them must use the literal property names.
    ''' </summary>
    <ShowInGrid(InGrid.Hidden), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "Triedenie", "Triedenie")> Public Property Triedenie As Integer
    ''' <summary>
    ''' This is a non-nullable DateTime, so a new record's end date reads as DateTime.MinValue
    ''' rather than Nothing.
    ''' </summary>
    <ShowInGrid(InGrid.Visible), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "PlatnostDO", "Platí do")> Public Property PlatnostDO As DateTime
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "Starobne", "Starobné")> Public Property Starobne As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "Nemocenske", "Nemocenské")> Public Property Nemocenske As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "Invalidne", "Invalidné")> Public Property Invalidne As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "VNezamestnanosti", "V nezamestnanosti")> Public Property VNezamestnanosti As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "Garancne", "Garančné")> Public Property Garancne As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "Urazove", "Úrazové")> Public Property Urazove As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "RezervnyFond", "Rezervný fond")> Public Property RezervnyFond As Boolean
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "Zdravotne", "Zdravotné")> Public Property Zdravotne As Boolean

#End Region

#Region "Vypocty"

    ''' <summary>
    ''' Yields the trimmed type, followed by a hyphen and the trimmed description when one exists.
    ''' An empty or missing type gives an empty string even if a description is set. Example: type '
    ''' A1 ' with description 'x ' gives 'A1-x', and with an empty description just 'A1'. The outer
    ''' Concat has one argument and only passes it through.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(TypZamestnancaSP),'',concat(concat(trim(TypZamestnancaSP),IIf(IsNullOrEmpty(Popis),'',concat('-',trim(Popis)))))))")>
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "TypPopis", "Typ a popis")> Public ReadOnly Property TypPopis As String
        Get
            ' EvaluateAlias runs the PersistentAlias expression above against this object, and
            ' CStr turns the Object result into a String.
            Return CStr(EvaluateAlias("TypPopis"))
        End Get
    End Property

    ''' <summary>
    ''' Works like TypPopis but adds the number in parentheses and a spaced hyphen. Example: type
    ''' 'A1', number 5 and description 'x' give 'A1 (5) - x'. With an empty description the result
    ''' is 'A1 (5) ', keeping the trailing space. An unset number shows as '(0)' because the
    ''' property is a non-nullable Integer.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(TypZamestnancaSP),'',concat(concat(trim(TypZamestnancaSP),' (',ToStr(TypZamestnancaSPcislo),') ',IIf(IsNullOrEmpty(Popis),'',concat('- ',trim(Popis)))))))")>
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhRLFO), "EcoSunDataRes", "TypCisloPopis", "Typ, číslo a popis")> Public ReadOnly Property TypCisloPopis As String
        Get
            Return CStr(EvaluateAlias("TypCisloPopis"))
        End Get
    End Property

#End Region

#Region "Constructor"

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Overrides"

    ''' <summary>
    ''' Returns the raw, untrimmed type text, which is Nothing on a record whose type was never set.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return TypZamestnancaSP
        End Get
    End Property

#End Region

#Region "Pomocne metody pre vyber udajov"

    ''' <summary>
    ''' Shadows the base class's shared Fields so callers get this class's FieldsClass. The instance
    ''' is built once with the parameterless constructor and then reused by every caller.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()

            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Each property builds a fresh OperandProperty from its constant through the inherited
    ''' GetNestedName. The second constructor forwards a property name to the base class, so the
    ''' resulting path also depends on that name.
    ''' </summary>
    Public Class FieldsClass : Inherits Fw.Data.XPObjectBase.FieldsClass

        Public Const TypZamestnancaSPFieldName As String = "TypZamestnancaSP"
        Public Const TypZamestnancaSPcisloFieldName As String = "TypZamestnancaSPcislo"
        Public Const PopisFieldName As String = "Popis"
        Public Const ZdravotneFieldName As String = "Zdravotne"
        Public Const NemocenskeFieldName As String = "Nemocenske"
        Public Const StarobneFieldName As String = "Starobne"
        Public Const InvalidneFieldName As String = "Invalidne"
        Public Const VNezamestnanostiFieldName As String = "VNezamestnanosti"
        Public Const UrazoveFieldName As String = "Urazove"
        Public Const GarancneFieldName As String = "Garancne"
        Public Const RezervnyFondFieldName As String = "RezervnyFond"
        ''' <summary>
        ''' TypPopis names the alias property, so XPO expands a criterion on it into the
        ''' concatenation expression rather than a stored column.
        ''' </summary>
        Public Const TypPopisFieldName As String = "TypPopis"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' A new operand object is returned on every read; nothing is cached per property.
        ''' </summary>
        Public ReadOnly Property TypZamestnancaSP As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TypZamestnancaSPFieldName))
            End Get
        End Property

        Public ReadOnly Property TypZamestnancaSPcislo As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TypZamestnancaSPcisloFieldName))
            End Get
        End Property

        Public ReadOnly Property Popis As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property
        Public ReadOnly Property Zdravotne As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(ZdravotneFieldName))
            End Get
        End Property
        Public ReadOnly Property Nemocenske As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NemocenskeFieldName))
            End Get
        End Property
        Public ReadOnly Property Starobne As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(StarobneFieldName))
            End Get
        End Property
        Public ReadOnly Property Invalidne As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(InvalidneFieldName))
            End Get
        End Property
        Public ReadOnly Property VNezamestnanosti As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VNezamestnanostiFieldName))
            End Get
        End Property
        Public ReadOnly Property Urazove As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(UrazoveFieldName))
            End Get
        End Property
        Public ReadOnly Property Garancne As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(GarancneFieldName))
            End Get
        End Property
        Public ReadOnly Property RezervnyFond As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(RezervnyFondFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Operand for the TypPopis alias. FieldsClass has no counterpart for TypCisloPopis.
        ''' </summary>
        Public ReadOnly Property TypPopis As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(TypPopisFieldName))
            End Get
        End Property
    End Class

#End Region

End Class
