' Keeps per-computer settings keyed by PocitacID, holding a driver name for each of MySQL, MS SQL,
' Firebird and SQLite. Unlike the neighbouring classes, it takes a UnitOfWorkSun rather than a
' plain Session, and its setters pass property names as string literals instead of NameOf.
Imports System.ComponentModel

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

<TypTabulky(TypTabulkyAttribute.Ciselnik.AnoJe)>
<NazovTabulky("Nastavenia počítača", "Nastavenia počítačov")>
<Aplikacia(eAplikaciaTyp.Lokalne)>
Public Class tNastaveniaPocitac
    Inherits XPObjectObneDor
    ''' <summary>
    ''' Only a UnitOfWorkSun is accepted, so these records cannot be created from a plain Session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _pocitacID As String
    Private _driverMySQL As String
    Private _driverMSSQL As String
    Private _driverFirebird As String
    Private _DriverSQLite As String

    ''' <summary>
    ''' Same 50-character size as tPocitac.PocitacID, and indexed for lookups by computer id.
    ''' </summary>
    <Size(50)>
    <Indexed>
    <DXDisplayNameAttribute(GetType(tNastaveniaPocitac), "FwDataRes", "PocitacID", "Počítač ID")>
    Public Property PocitacID() As String
        Get
            Return _pocitacID
        End Get
        Set(ByVal value As String)
            ' Because the name is a literal, renaming the property without also changing this
            ' string breaks change notification for it.
            SetPropertyValue("PocitacID", _pocitacID, value)
        End Set
    End Property
    <Size(100)>
    Public Property DriverMySQL() As String
        Get
            Return _driverMySQL
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DriverMySQL", _driverMySQL, value)
        End Set
    End Property
    <Size(100)>
    Public Property DriverMSSQL() As String
        Get
            Return _driverMSSQL
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DriverMSSQL", _driverMSSQL, value)
        End Set
    End Property
    <Size(100)>
    Public Property DriverFirebird() As String
        Get
            Return _driverFirebird
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DriverFirebird", _driverFirebird, value)
        End Set
    End Property
    <Size(100)>
    Public Property DriverSQLite() As String
        Get
            Return _DriverSQLite
        End Get
        Set(ByVal value As String)
            SetPropertyValue("DriverSQLite", _DriverSQLite, value)
        End Set
    End Property
    ''' <summary>
    ''' Logs the computer id, which stays Nothing until it is set.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return PocitacID
        End Get
    End Property

End Class
