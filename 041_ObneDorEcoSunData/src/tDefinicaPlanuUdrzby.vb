' Defines a persisted maintenance-plan definition for one device. It holds a periodicity, a scale
' (eMierka), a duration and a maintenance type. The attributes assign it to an application type
' and mark its table as a yearly code list. Each setter goes through SetPropertyValue, so XPO sees
' and tracks every change. The device link is one side of the "Zariadenie-DefPlanuUdrzby"
' association.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Aplikacia(eAplikaciaTyp.DoprPorHodnot)>
<NazovTabulky("Definícia plánu údržby", "Definície plánov údržby")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikRocny)>
Public Class tDefinicaPlanuUdrzby
    Inherits XpoEcoSun

    ''' <summary>
    ''' Registers a new tDefiniciaPlanuUdrzbyValidator with the global validator list and
    ''' initialises this object with the instance that call returns.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim Validator As Fw.Data.ValidatorBase = ValidatorGlobal.PridajValidator(New tDefiniciaPlanuUdrzbyValidator())
        InitValidator(Validator)

    End Sub
    Private _Periodicita As Integer
    <DXDisplayName(GetType(tDefinicaPlanuUdrzby), "EcoSunDataRes", "Periodicita", "Periodicita")>
    Public Property Periodicita As Integer
        Get
            Return _Periodicita
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Periodicita", _Periodicita, value)
        End Set
    End Property

    Private _Mierka As eMierka
    <DXDisplayName(GetType(tDefinicaPlanuUdrzby), "EcoSunDataRes", "Mierka", "Mierka")>
    Public Property Mierka As eMierka
        Get
            Return _Mierka
        End Get
        Set(value As eMierka)
            SetPropertyValue(Of eMierka)("Mierka", _Mierka, value)
        End Set
    End Property

    Private _Trvanie As Decimal
    <DXDisplayName(GetType(tDefinicaPlanuUdrzby), "EcoSunDataRes", "Trvanie", "Trvanie")>
    Public Property Trvanie As Decimal
        Get
            Return _Trvanie
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Trvanie", _Trvanie, value)
        End Set

    End Property

    Private _TypUdrzby As tTypUdrzby
    <DXDisplayName(GetType(tDefinicaPlanuUdrzby), "EcoSunDataRes", "TypUdrzby", "Typ údržby")>
    Public Property TypUdrzby As tTypUdrzby
        Get
            Return _TypUdrzby
        End Get
        Set(value As tTypUdrzby)
            SetPropertyValue(Of tTypUdrzby)("TypUdrzby", _TypUdrzby, value)
        End Set
    End Property

    Private _zariadenie As tZariadenie
    ''' <summary>
    ''' The association name must match the collection declared on tZariadenie so that XPO can pair
    ''' both ends.
    ''' </summary>
    <Association("Zariadenie-DefPlanuUdrzby")>
    Public Property Zariadenie As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(Of tZariadenie)("Zariadenie", _zariadenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so log entries for this type carry no descriptive text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
