' Defines the tDruhPohonu code-list row with a Nazov and a Kod, plus a FieldsClass that hands out
' criteria operands for those two members.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Druh Pohonu
''' </summary>
<Aplikacia(eAplikaciaTyp.AldeRix),
TypTabulky(TypTabulkyAttribute.Ciselnik.Level1),
NazovTabulky("Druh pohonu", "Druh pohonu")>
Public Class tDruhPohonu
    Inherits XpoEcoSun

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _Nazov As String
    ''' <summary>
    ''' Stored with length 255 and shown in the default grid, with its caption taken from the
    ''' EcoSunDataRes resource under key Nazov.
    ''' </summary>
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tDruhPohonu), "EcoSunDataRes", "Nazov", "Názov")>
    <Size(255)>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _Nazov, value)
        End Set
    End Property
    Private _Kod As String
    ''' <summary>
    ''' Kod is stored with at most 15 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Default), DXDisplayName(GetType(tDruhPohonu), "EcoSunDataRes", "Kod", "Kód")>
    <Size(15)>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Kod), _Kod, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    ' Field names for criteria, for the members the callers read through Fields.
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            ' A new FieldsClass is built on every read, so each caller gets its own operand
            ' objects.
            Return New FieldsClass()
        End Get
    End Property

    ''' <summary>
    ''' Each property returns an OperandProperty whose name comes from GetNestedName of the base
    ''' FieldsClass; the propertyName constructor hands its argument to that base.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits ObneDor.Fw.Data.XPObjectBase.FieldsClass

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kod"))
            End Get
        End Property

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
    End Class
End Class
