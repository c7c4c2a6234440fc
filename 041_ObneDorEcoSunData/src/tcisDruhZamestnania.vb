' Defines an XPO-persisted lookup record of employment kinds for EcoSun, holding a code, a
' description and several Boolean flags. The one computed property, CelyDruhZamestnania, is a
' PersistentAlias that joins the code and description. It is evaluated in memory through
' EvaluateAlias and can also be used in database criteria. The nested FieldsClass holds name
' constants and OperandProperty builders for criteria. It is reached through a shared Fields
' instance that is created on first use.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Ciselnik Druh zamestnania
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Druh zamestnania", "Druhy zamestnaní"), TypTabulky(TypTabulkyAttribute.Ciselnik.Enum)> Public Class tcisDruhZamestnania
    Inherits XpoEcoSun

#Region "Datova cast"

    ''' <summary>
    ''' Shared form-type slots kept out of the XPO mapping by NonPersistent; they are Nothing until
    ''' assigned.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    ''' <summary>
    ''' Backing cache for Fields, filled on the first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Unlike the computed property, none of the stored properties carries ShowInGrid. The strings
    ''' have no Size attribute, so they get XPO's default column length.
    ''' </summary>
    <DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "DruhZamestnania", "Druh zamestnania")> Public Property DruhZamestnania As String
    <DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "Popis", "Popis")> Public Property Popis As String
    <DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "Nemocenske", "Nemocenské")> Public Property Nemocenske As Boolean
    <DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "VNezamestnanosti", "V nezamestnanosti")> Public Property VNezamestnanosti As Boolean
    <DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "Dochodkove", "Dôchodkové")> Public Property Dochodkove As Boolean
    <DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "Garancne", "Garančné")> Public Property Garancne As Boolean
    <DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "Urazove", "Úrazové")> Public Property Urazove As Boolean
    <DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "NepravidelnyPrijem", "Nepravidelný príjem")> Public Property NepravidelnyPrijem As Boolean

#End Region

#Region "Vypocty"

    ''' <summary>
    ''' Yields the trimmed code, then '-' and the trimmed description when one exists. An empty or
    ''' missing code gives an empty string whatever the description is. Example: ' 01 ' and 'abc'
    ''' give '01-abc', and '01' with an empty description gives '01'.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(DruhZamestnania),'',concat(concat(trim(DruhZamestnania),IIf(IsNullOrEmpty(Popis),'',concat('-',trim(Popis)))))))")>
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisDruhZamestnania), "EcoSunDataRes", "CelyDruhZamestnania", "Kód a popis")> Public ReadOnly Property CelyDruhZamestnania As String
        Get
            ' Evaluates the alias above for this object and converts the Object result with CStr.
            Return CStr(EvaluateAlias("CelyDruhZamestnania"))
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
    ''' Returns String.Empty for every record, so unlike tcisDruhRLFO it gives no per-record text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

#Region "Pomocne metody pre vyber udajov"

    ''' <summary>
    ''' Shadows the base Fields. It is created once with the parameterless constructor and shared by
    ''' every caller.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()

            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Name constants and operand builders for criteria on this class. Each operand path goes
    ''' through the inherited GetNestedName, together with any property name passed to the second
    ''' constructor.
    ''' </summary>
    Public Class FieldsClass : Inherits Fw.Data.XPObjectBase.FieldsClass

        Public Const DruhZamestnaniaFieldName As String = "DruhZamestnania"
        Public Const PopisFieldName As String = "Popis"
        Public Const NemocenskeFieldName As String = "Nemocenske"
        Public Const VNezamestnanostiFieldName As String = "VNezamestnanosti"
        Public Const DochodkoveFieldName As String = "Dochodkove"
        Public Const GarancneFieldName As String = "Garancne"
        Public Const UrazoveFieldName As String = "Urazove"
        Public Const NepravidelnyPrijemFieldName As String = "NepravidelnyPrijem"
        ''' <summary>
        ''' Names the alias property, so a criterion on it is expanded into the concatenation
        ''' expression rather than read from a column.
        ''' </summary>
        Public Const CelyDruhZamestnaniaFieldName As String = "CelyDruhZamestnania"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Each getter returns a new OperandProperty; nothing is cached per property.
        ''' </summary>
        Public ReadOnly Property DruhZamestnania As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DruhZamestnaniaFieldName))
            End Get
        End Property

        Public ReadOnly Property Popis As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(PopisFieldName))
            End Get
        End Property

        Public ReadOnly Property Nemocenske As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NemocenskeFieldName))
            End Get
        End Property

        Public ReadOnly Property VNezamestnanosti As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(VNezamestnanostiFieldName))
            End Get
        End Property

        Public ReadOnly Property Dochodkove As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(DochodkoveFieldName))
            End Get
        End Property

        Public ReadOnly Property Garancne As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(GarancneFieldName))
            End Get
        End Property

        Public ReadOnly Property Urazove As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(UrazoveFieldName))
            End Get
        End Property

        Public ReadOnly Property NepravidelnyPrijem As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NepravidelnyPrijemFieldName))
            End Get
        End Property

        Public ReadOnly Property CelyDruhZamestnania As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(CelyDruhZamestnaniaFieldName))
            End Get
        End Property
    End Class

#End Region

End Class
