' Holds one safety accessory fitted to a device, persisted through XPO: its name, serial number,
' last and next calibration dates, and the owning tZariadenie. Every setter goes through
' SetPropertyValue, so XPO records each change on the object. The two calibration dates are stored
' independently, and nothing here derives one from the other or checks their order. The owning
' device is linked through a named association.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Nastavenie
Imports ObneDor.Fw.Data
Imports System.ComponentModel
Imports System.Linq.Expressions

''' <summary>
''' Trieda predstavuje bezpečnostné príslušenstvo na zariadení
''' </summary>
<Aplikacia(eAplikaciaTyp.Prevadzka)>
<NazovTabulky("Bezpečnostné príslušenstvo", "Bezpečnostné príslušenstvo")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nie)>
Public Class tBezpecnostnePrislusenstvo
    Inherits XpoEcoSun

    <ShowInGrid(), DXDisplayName(GetType(tBezpecnostnePrislusenstvo), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(ByVal Value As String)
            ' SetPropertyValue stores into the backing field and raises XPO's change notification;
            ' assigning _nazov directly would skip change tracking.
            SetPropertyValue(Of String)("Nazov", _nazov, Value)
        End Set
    End Property

    <ShowInGrid(), DXDisplayName(GetType(tBezpecnostnePrislusenstvo), "EcoSunDataRes", "VyrobneCislo", "Výrobné číslo")>
    Public Property VyrobneCislo As String
        Get
            Return _vyrobneCislo
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("VyrobneCislo", _vyrobneCislo, Value)
        End Set
    End Property

    <ShowInGrid(), DXDisplayName(GetType(tBezpecnostnePrislusenstvo), "EcoSunDataRes", "PoslednaKalibracia", "Posledná kalibrácia")>
    Public Property PoslednaKalibracia As Date
        Get
            Return _poslednaKalibracia
        End Get
        Set(ByVal Value As Date)
            ' An unset Date holds Date.MinValue, not Nothing, so a blank calibration reads as that
            ' minimum date.
            SetPropertyValue(Of Date)("PoslednaKalibracia", _poslednaKalibracia, Value)
        End Set
    End Property

    <ShowInGrid(), DXDisplayName(GetType(tBezpecnostnePrislusenstvo), "EcoSunDataRes", "NasledujucaKalibracia", "Nasledujúca kalibrácia")>
    Public Property NasledujucaKalibracia As Date
        Get
            Return _nasledujucaKalibracia
        End Get
        Set(ByVal Value As Date)
            ' No check ties this to PoslednaKalibracia, so an earlier next date is accepted as
            ' given.
            SetPropertyValue(Of Date)("NasledujucaKalibracia", _nasledujucaKalibracia, Value)
        End Set
    End Property

    Private _nazov As String
    Private _vyrobneCislo As String
    Private _poslednaKalibracia As Date
    Private _nasledujucaKalibracia As Date
    Private _zariadenie As tZariadenie

    ''' <summary>
    ''' Shared, so there is one value for the whole class, not one per record.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' An empty string means the record contributes no descriptive text wherever LogString
            ' is read.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Príslušné zariadenie
    ''' </summary>
    <Association("Zariadenie-BezpecnostnePrislusenstva", GetType(tZariadenie))>
    Public Property Zariadenie() As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(ByVal Value As tZariadenie)
            ' XPO pairs the two ends by the association name string, so
            ' "Zariadenie-BezpecnostnePrislusenstva" must match the collection side on tZariadenie
            ' exactly.
            SetPropertyValue(Of tZariadenie)("Zariadenie", _zariadenie, Value)
        End Set
    End Property

End Class
