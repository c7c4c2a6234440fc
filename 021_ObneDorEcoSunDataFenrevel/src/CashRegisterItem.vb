' Persists one cash-register line linked to its parent CashRegister, holding a product code, EAN,
' Nazov, PredaneMnozstvo, Trzba, a VAT level and a document number. Every writable property stores
' into its private field through SetPropertyValue, so XPO is notified of the change and the object
' is tracked for saving. JednotkovaCena is not stored. It is a persistent alias that XPO computes
' from Trzba and PredaneMnozstvo, so it can also appear in criteria and sorting.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Položka RP
''' </summary>
<DeferredDeletion(False)>
<AplikaciaAttribute(eAplikaciaTyp.EcoSunGenOl), NazovTabulky("Položka RP", "Položky RP")>
Public Class CashRegisterItem
    Inherits XpoEcoSunRocna

    ''' <summary>
    ''' Reference to the owning register. As an XPO object reference it is persisted as a key to
    ''' that register's row, not as a copy of it.
    ''' </summary>
    Private _rp As CashRegister
    Private _plu As Integer
    Private _ean As String
    Private _nazov As String
    Private _predaneMnozstvo As Decimal
    Private _trzba As Decimal
    Private _dphHladina As VatRate
    Private _cisloDokladu As Long

    ''' <summary>
    ''' Takes the application's own unit-of-work type, so items can only be created inside such a
    ''' session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#Region "Properties"

    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "RP", "Pokladňa")>
    Public Property CashRegister As CashRegister
        Get
            Return _rp
        End Get
        Set(value As CashRegister)
            ' SetPropertyValue assigns the field and raises XPO's change notification when the
            ' value differs, which marks the object as modified. The same pattern is used by every
            ' setter below.
            SetPropertyValue(Of CashRegister)("CashRegister", _rp, value)
        End Set
    End Property

    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "PLU", "PLU")>
    Public Property ProductCode As Integer
        Get
            Return _plu
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("ProductCode", _plu, value)
        End Set
    End Property

    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "EAN", "EAN")>
    Public Property EAN As String
        Get
            Return _ean
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("EAN", _ean, value)
        End Set
    End Property

    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "PredaneMnozstvo", "Predané množstvo")>
    Public Property PredaneMnozstvo As Decimal
        Get
            Return _predaneMnozstvo
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PredaneMnozstvo", _predaneMnozstvo, value)
        End Set
    End Property

    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "Trzba", "Tržba")>
    Public Property Trzba As Decimal
        Get
            Return _trzba
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Trzba", _trzba, value)
        End Set
    End Property

    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "DphHladina", "DPH hladina")>
    Public Property DphHladina As VatRate
        Get
            Return _dphHladina
        End Get
        Set(value As VatRate)
            SetPropertyValue(Of VatRate)("DphHladina", _dphHladina, value)
        End Set
    End Property

    ''' <summary>
    ''' The zero-quantity guard returns 0 instead of dividing by zero. For example, Trzba 12.50 with
    ''' PredaneMnozstvo 5 gives 2.50, and PredaneMnozstvo 0 gives 0 whatever Trzba is.
    ''' </summary>
    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "JednotkovaCena", "Jednotková cena")>
    <PersistentAlias("(iif(PredaneMnozstvo = 0, 0, Trzba/PredaneMnozstvo))")>
    Public ReadOnly Property JednotkovaCena As Decimal
        Get
            ' EvaluateAlias runs the alias expression against this object's current values. CDec
            ' converts the returned Object because Option Strict allows no implicit narrowing.
            Return CDec(EvaluateAlias("JednotkovaCena"))
        End Get
    End Property

    <DXDisplayName(GetType(CashRegisterItem), "EcoSunDataRes", "CisloDokladu", "Číslo dokladu")>
    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

#End Region

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the item's Nazov, so an unset Nazov yields Nothing here.
            Return Nazov
        End Get
    End Property

End Class
