' Defines the tOvladanie code-list row, a persistent object with a display name and a short code,
' both shown in the default grid.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

''' <summary>
''' Ovladanie
''' </summary>
<Aplikacia(eAplikaciaTyp.AldeRix),
TypTabulky(TypTabulkyAttribute.Ciselnik.Level1),
NazovTabulky("Ovladanie", "Ovládanie")>
Public Class tOvladanie
    Inherits XpoEcoSun

    ''' <summary>
    ''' Rows are created inside the UnitOfWorkEcoSun handed to the base constructor.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _Nazov As String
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
    ''' Stored with a length of 15 characters, against 255 for Nazov above.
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

End Class
