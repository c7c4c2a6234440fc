' Holds one row of a comparison for an order (Zakazka) and a catalog item in an accounting year
' (RokInfo). It pairs received, processed and issued quantities with two difference values. The
' class computes nothing itself: every value, including both differences, comes in through the
' setters. The differences therefore match the quantities only if the filling code sets them
' together.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

''' <summary>
''' NonPersistent keeps XPO from mapping this class to a table, so instances live only in the
''' session that creates them and are not saved with it.
''' </summary>
<NonPersistent()>
Public Class tPorovnanieProduktivitaZakazka
    Inherits XpoEcoSun

    Private _zakazka As tPripad
    ''' <summary>
    ''' The catalog is held both as a Guid key and as the Katalog reference. Neither setter updates
    ''' the other, so code that assigns one must assign the other itself if both are read later.
    ''' </summary>
    Private _katalogOid As Guid
    Private _kartaCislo As String
    Private _katalog As tKatalog
    Private _prijate As Decimal
    Private _opracovane As Decimal
    Private _vydane As Decimal
    Private _rozdielOpracovanePrijate As Decimal
    Private _rozdielVydanePrijate As Decimal
    Private _rokInfo As tUctovnyRok

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tPorovnanieProduktivitaZakazka), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka As tPripad
        Get
            Return _zakazka
        End Get
        Set(value As tPripad)
            ' SetPropertyValue writes the backing field and raises the XPO property-change
            ' notification that bound views use to refresh. Every setter in these classes follows
            ' this same pattern.
            SetPropertyValue(Of tPripad)("Zakazka", _zakazka, value)
        End Set
    End Property

    Public Property KatalogOid As Guid
        Get
            Return _katalogOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("KatalogOid", _katalogOid, value)
        End Set
    End Property

    Public Property KartaCislo As String
        Get
            Return _kartaCislo
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("KartaCislo", _kartaCislo, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPorovnanieProduktivitaZakazka), "EcoSunDataRes", "Katalog", "Katalóg")>
    Public Property Katalog As tKatalog
        Get
            Return _katalog
        End Get
        Set(value As tKatalog)
            SetPropertyValue(Of tKatalog)("Katalog", _katalog, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPorovnanieProduktivitaZakazka), "EcoSunDataRes", "Prijate", "Prijaté")>
    Public Property Prijate As Decimal
        Get
            Return _prijate
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Prijate", _prijate, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPorovnanieProduktivitaZakazka), "EcoSunDataRes", "Opracovane", "Opracované")>
    Public Property Opracovane As Decimal
        Get
            Return _opracovane
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Opracovane", _opracovane, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPorovnanieProduktivitaZakazka), "EcoSunDataRes", "Vydane", "Vydané")>
    Public Property Vydane As Decimal
        Get
            Return _vydane
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Vydane", _vydane, value)
        End Set
    End Property

    ''' <summary>
    ''' This value is stored, not derived: no alias computes it from Opracovane and Prijate, so
    ''' reading it returns exactly what the caller last assigned.
    ''' </summary>
    Public Property RozdielOpracovanePrijate As Decimal
        Get
            Return _rozdielOpracovanePrijate
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("RozdielOpracovanePrijate", _rozdielOpracovanePrijate, value)
        End Set
    End Property

    Public Property RozdielVydanePrijate As Decimal
        Get
            Return _rozdielVydanePrijate
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("RozdielVydanePrijate", _rozdielVydanePrijate, value)
        End Set
    End Property

    Public Property RokInfo As tUctovnyRok
        Get
            Return _rokInfo
        End Get
        Set(value As tUctovnyRok)
            SetPropertyValue(Of tUctovnyRok)("RokInfo", _rokInfo, value)
        End Set
    End Property

    ''' <summary>
    ''' The base LogString is overridden with an empty string, so rows of this type carry no log
    ''' text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
