' Persistent XPO record for one entry of a lookup list. It holds text codes and descriptions, a
' name, a short name and an Integer multiplier. Each public property writes its private backing
' field through the base class's SetPropertyValue, so every edit goes through change tracking;
' nothing is computed from the values here. The only constructor requires a UnitOfWorkEcoSun
' session. tDochZENRILIO refers to records of this type through its Prerusenie property.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.DochadzkaElnozo), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("DochCisPreruseni", "DochCisPreruseni")>
Public Class tDochCisPreruseni
    Inherits XpoEcoSun

#Region "Properties"

    ''' <summary>
    ''' Shared Type slots that are not mapped to columns; whatever assigns them sets one value for
    ''' every instance of the class.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Backing fields for the properties below; each is written only inside its property's setter,
    ''' so every change passes through SetPropertyValue.
    ''' </summary>
    Private _Cislo As String
    Private _Kod_Konca As String
    Private _Popis_Konca As String
    Private _Kod_Zacia As String
    Private _Popis_Zacia As String
    Private _Nazov As String

    ''' <summary>
    ''' The session handed to the base constructor is the unit of work that loads, tracks and saves
    ''' this object.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochCisPreruseni), "EcoSunDataRes", "Pro_tDochCisPreruseni_Cislo_CisloPreusenia_Caption", "Čislo preušenia")>
    Public Property Cislo As String
        Get
            Return _Cislo
        End Get
        Set(value As String)
            ' SetPropertyValue takes the field by reference, stores the new value and raises the
            ' change notification for the named property; NameOf keeps that name in step if the
            ' property is renamed.
            SetPropertyValue(NameOf(Cislo), _Cislo, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochCisPreruseni), "EcoSunDataRes", "Pro_tDochCisPreruseni_Kod_Konca_KodKoncPreusenia_Caption", "Kód konc. preušenia")>
    Public Property Kod_Konca As String
        Get
            Return _Kod_Konca
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kod_Konca), _Kod_Konca, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochCisPreruseni), "EcoSunDataRes", "Popis_Konca", "Popis konc. preušenia")>
    Public Property Popis_Konca As String
        Get
            Return _Popis_Konca
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis_Konca), _Popis_Konca, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochCisPreruseni), "EcoSunDataRes", "Pro_tDochCisPreruseni_Kod_Zacia_KodZaciaPreusenia_Caption", "Kod začia. preušenia")>
    Public Property Kod_Zacia As String
        Get
            Return _Kod_Zacia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kod_Zacia), _Kod_Zacia, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochCisPreruseni), "EcoSunDataRes", "Pro_tDochCisPreruseni_Popis_Zacia_PopisZaciaPreusenia_Caption", "Popis začia. preušenia")>
    Public Property Popis_Zacia As String
        Get
            Return _Popis_Zacia
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Popis_Zacia), _Popis_Zacia, value)
        End Set
    End Property


    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochCisPreruseni), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property


    ''' <summary>
    ''' An Integer field, so a new record reads 0 rather than Nothing until a value is assigned.
    ''' </summary>
    Private _nasobok As Integer

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochCisPreruseni), "EcoSunDataRes", "Pro_tDochCisPreruseni_Pro_tDochCisPreruseni_Nasobok_Nasobok_Caption_Nasobok_Caption", "Násobok")>
    Public Property Nasobok As Integer
        Get
            Return _nasobok
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Nasobok), _nasobok, value)
        End Set
    End Property

#End Region

#Region "Code"

    ''' <summary>
    ''' Every instance yields an empty string, whatever its field values are.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Declared after the Code region, but it backs a public read/write property and is therefore
    ''' persisted like the fields above.
    ''' </summary>
    Private _NazovSkr As String

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tDochCisPreruseni), "EcoSunDataRes", "Pro_tDochCisPreruseni_NazovSkr_SkratkaPrerusenia_Caption", "Skratka prerušenia")>
    Public Property NazovSkr As String
        Get
            Return _NazovSkr
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(NazovSkr), _NazovSkr, value)
        End Set
    End Property


End Class
