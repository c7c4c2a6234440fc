' Holds two classes that carry data without computing anything. tLimitOBJPol is a plain pair of
' Guid properties for a header and an item. tLimitOBJ is a non-persistent XPO object, so XPO maps
' no table for it, and it carries an organization, a delivery address, a date and a sum. Their
' captions describe these as the date of the last order and the sum of item values. The values are
' filled in by whatever code creates the object.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports System.Drawing.Design
Imports System.ComponentModel

Public Class tLimitOBJPol

    ''' <summary>
    ''' Plain auto-properties: they are not XPO-tracked and raise no change notifications.
    ''' </summary>
    Property Hlavicka As Guid

    Property Polozka As Guid
End Class

<TypTabulky(TypTabulkyAttribute.Ciselnik.ciDajova)>
<Aplikacia(eAplikaciaTyp.EcoSun_Kancel)>
<NonPersistent>
Public Class tLimitOBJ
    Inherits XpoEcoSun

    Private _organizacia As tOrganizacia
    Private _adresaDorucenia As tAdresa
    Private _maxDatum As Date
    Private _suma As Decimal

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Always returns an empty string, so log entries for this object carry no descriptive text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property

    <DXDisplayName(GetType(tLimitOBJ), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tLimitOBJ), "EcoSunDataRes", "AdresaDorucenia", "Adresa doručenia")>
    Public Property AdresaDorucenia As tAdresa
        Get
            Return _adresaDorucenia
        End Get
        Set(value As tAdresa)
            SetPropertyValue(Of tAdresa)("AdresaDorucenia", _adresaDorucenia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tLimitOBJ), "EcoSunDataRes", "MaxDatum", "Dátum poslednej objednávky")>
    Public Property MaxDatum As Date
        Get
            Return _maxDatum
        End Get
        Set(value As Date)
            ' Goes through SetPropertyValue so that change tracking and bound editors are notified
            ' even though the object is never stored.
            SetPropertyValue(Of Date)("MaxDatum", _maxDatum, value)
        End Set
    End Property

    <DXDisplayName(GetType(tLimitOBJ), "EcoSunDataRes", "Suma", "Suma hodnoty položiek")>
    Public Property Suma As Decimal
        Get
            Return _suma
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Suma", _suma, value)
        End Set
    End Property
End Class
