' Defines a persistent XPO record that holds three Decimal values (Nakup, Predaj, Stred) for a
' tMena reference on a given Date, plus a Boolean NebolKurz. Every setter goes through
' SetPropertyValue, which stores the new value and raises the change notification the session
' tracks. A lazily created static Fields object supplies criteria operands named exactly like the
' properties, so filters built from it follow the mapping.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' DeferredDeletion(False) makes XPO delete the row outright instead of only marking it deleted.
''' </summary>
<DeferredDeletion(False)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
<NazovTabulky("Kurzový lístok", "Kurzové lístky")>
<Aplikacia(eAplikaciaTyp.CentralEx)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<ZachovatPriCisteni(eZachovat.Vzdy)>
Public Class tKurzovyListok
    Inherits XpoEcoSun


#Region " construktor "

    ''' <summary>
    ''' Only a UnitOfWorkEcoSun is accepted, so every instance is created inside that session type.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region


#Region " Props "

#Region " data "

    ''' <summary>
    ''' Indexed asks XPO to create a database index on this reference column, and the same is done
    ''' for Datum.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tKurzovyListok), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena() As tMena
        Get
            Return _mena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue("Mena", _mena, value)
        End Set
    End Property
    Private _mena As tMena

    <Indexed>
    <DXDisplayName(GetType(tKurzovyListok), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum() As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _datum, value)
        End Set
    End Property
    Private _datum As Date

    <DXDisplayName(GetType(tKurzovyListok), "EcoSunDataRes", "Nakup", "Nákup")>
    Public Property Nakup() As Decimal
        Get
            Return _nakup
        End Get
        Set(value As Decimal)
            SetPropertyValue("Nakup", _nakup, value)
        End Set
    End Property
    Private _nakup As Decimal


    <DXDisplayName(GetType(tKurzovyListok), "EcoSunDataRes", "Predaj", "Predaj")>
    Public Property Predaj() As Decimal
        Get
            Return _predaj
        End Get
        Set(value As Decimal)
            SetPropertyValue("Predaj", _predaj, value)
        End Set
    End Property
    Private _predaj As Decimal


    <DXDisplayName(GetType(tKurzovyListok), "EcoSunDataRes", "Stred", "Stred")>
    Public Property Stred() As Decimal
        Get
            Return _stred
        End Get
        Set(value As Decimal)
            SetPropertyValue("Stred", _stred, value)
        End Set
    End Property
    Private _stred As Decimal

#End Region

#Region " logs "

    <DXDisplayName(GetType(tKurzovyListok), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Always returns an empty string, so this record adds no text to the base log.
            Return String.Empty
        End Get
    End Property

#End Region


#End Region


#Region " TMP property pre server vo filtri "

    ''' <summary>
    ''' No NonPersistent attribute is present, so XPO maps this to a column like the data
    ''' properties.
    ''' </summary>
    <DXDisplayName(GetType(tKurzovyListok), "EcoSunDataRes", "NebolKurz", "Nebol kurz")>
    Public Property NebolKurz() As Boolean
        Get
            Return _nebolKurz
        End Get
        Set(value As Boolean)
            SetPropertyValue("NebolKurz", _nebolKurz, value)
        End Set
    End Property
    Private _nebolKurz As Boolean


#End Region

#Region " Static "

    ''' <summary>
    ''' XPO ignores shared fields; nothing in this class assigns these two types.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built on first access and then reused; with no path, Fields.Datum yields the operand
            ' "Datum".
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returns a nested FieldsClass rather than an operand, so its own members are prefixed
        ''' through GetNestedName, producing paths such as "Mena.Name".
        ''' </summary>
        Public ReadOnly Property Mena As XPObjectBase.FieldsClass
            Get
                Return New XPObjectBase.FieldsClass(GetNestedName("Mena"))
            End Get
        End Property
        Public ReadOnly Property Datum As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Datum"))
            End Get
        End Property
        Public ReadOnly Property Nakup As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Nakup"))
            End Get
        End Property
        Public ReadOnly Property Predaj As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Predaj"))
            End Get
        End Property
        Public ReadOnly Property Stred As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Stred"))
            End Get
        End Property
        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class

#End Region


End Class
