' Defines the XPO-persisted KOV lookup record, with an indexed code of at most 20 characters and a
' name of at most 200. KodNazov is a PersistentAlias that joins the two; it is evaluated in memory
' through EvaluateAlias and can be used in criteria. The nested FieldsClass, reached through a
' shared Fields instance created on first use, exposes names and operands for all three.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Ciselnik KOV
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("KOV", "KOV-y"), TypTabulky(TypTabulkyAttribute.Ciselnik.Enum)> Public Class tcisKOV
    Inherits XpoEcoSun

#Region "Datova cast"

    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type

    Private Shared _Fields As FieldsClass

    ''' <summary>
    ''' Indexed makes XPO create a non-unique index on Kod, so that index does not reject duplicate
    ''' codes.
    ''' </summary>
    <ShowInGrid(InGrid.Default), Size(20), DXDisplayName(GetType(tcisKOV), "EcoSunDataRes", "Kod", "Kód"), Indexed()> Public Property Kod As String
    <ShowInGrid(InGrid.Default), Size(200), DXDisplayName(GetType(tcisKOV), "EcoSunDataRes", "Nazov", "Názov")> Public Property Nazov As String

#End Region

#Region "Vypocty"

    ''' <summary>
    ''' Example: ' 12 ' with 'Abc' gives '12-Abc', and with an empty Nazov just '12'. An empty Kod
    ''' gives an empty string regardless of Nazov.
    ''' </summary>
    <PersistentAlias("Concat(IIf(IsNullOrEmpty(Kod),'',concat(concat(trim(Kod),IIf(IsNullOrEmpty(Nazov),'',concat('-',trim(Nazov)))))))")>
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tcisKOV), "EcoSunDataRes", "KodNazov", "Kód a názov")> Public ReadOnly Property KodNazov As String
        Get
            ' Evaluates the alias above and converts the Object result with CStr.
            Return CStr(EvaluateAlias("KodNazov"))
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
    ''' Gives the same empty text for every record.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

#Region "Pomocne metody pre vyber udajov"

    ''' <summary>
    ''' Shadows the base Fields; it is built once with the parameterless constructor and reused by
    ''' every caller.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()

            Return _Fields
        End Get
    End Property

    Public Class FieldsClass : Inherits Fw.Data.XPObjectBase.FieldsClass

        Public Const KodFieldName As String = "Kod"
        Public Const NazovFieldName As String = "Nazov"
        Public Const KodNazovFieldName As String = "KodNazov"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KodFieldName))
            End Get
        End Property

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(NazovFieldName))
            End Get
        End Property

        Public ReadOnly Property KodNazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(KodNazovFieldName))
            End Get
        End Property
    End Class

#End Region

End Class
