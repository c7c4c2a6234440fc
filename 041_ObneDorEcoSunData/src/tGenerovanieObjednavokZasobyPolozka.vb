' Holds one row of the order-entry screen: stock figures for a material and a quantity to order,
' kept in two units. The object is not persisted. Its stock fields are only stored and shown.
' OnChanged ties Kusy and VedlajsiaMJ together through PrepocetMJ and the order unit of the
' selected Karta. Changing either quantity sets the other, and that set re-enters OnChanged, so
' Karta must be assigned first whenever application logic is on.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Slúži len na vstupnú obrazovku pre zadávanie objednávok
''' </summary>
<NonPersistent>
Public Class tGenerovanieObjednavokZasobyPolozka
    Inherits XPObjectObneDor
    ''' <summary>
    ''' Backing fields. Callers fill the four stock figures, and nothing in the class derives them
    ''' from each other.
    ''' </summary>
    Private _StavMaterialu As Decimal
    Private _RezervovaneMaterialu As Decimal
    Private _KontrahovaneMaterialu As Decimal
    Private _DostupneMaterialu As Decimal
    Private _prijemca As tAdresa
    Private _organizacia As tOrganizacia
    Private _karta As tKarta
    Private _kusy As Decimal
    Private _vedlajsiaMJ As Decimal

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tGenerovanieObjednavokZasobyPolozka), "EcoSunDataRes", "StavMaterialu", "Stav materiálu")>
    Public Property StavMaterialu As Decimal
        Get
            Return _StavMaterialu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("StavMaterialu", _StavMaterialu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tGenerovanieObjednavokZasobyPolozka), "EcoSunDataRes", "RezervovaneMaterialu", "Rezervované materiálu")>
    Public Property RezervovaneMaterialu As Decimal
        Get
            Return _RezervovaneMaterialu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("RezervovaneMaterialu", _RezervovaneMaterialu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tGenerovanieObjednavokZasobyPolozka), "EcoSunDataRes", "KontrahovaneMaterialu", "Kontrahované materiálu")>
    Public Property KontrahovaneMaterialu As Decimal
        Get
            Return _KontrahovaneMaterialu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("KontrahovaneMaterialu", _KontrahovaneMaterialu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tGenerovanieObjednavokZasobyPolozka), "EcoSunDataRes", "DostupneMaterialu", "Dostupné vrátane objednávok")>
    Public Property DostupneMaterialu As Decimal
        Get
            Return _DostupneMaterialu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DostupneMaterialu", _DostupneMaterialu, value)
        End Set
    End Property

    Public Property Prijemca As tAdresa
        Get
            Return _prijemca
        End Get
        Set(value As tAdresa)
            SetPropertyValue(Of tAdresa)("Prijemca", _prijemca, value)
        End Set
    End Property

    Public Property Organizacia As tOrganizacia
        Get
            Return _organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(Of tOrganizacia)("Organizacia", _organizacia, value)
        End Set
    End Property

    Public Property Karta As tKarta
        Get
            Return _karta
        End Get
        Set(value As tKarta)
            SetPropertyValue(Of tKarta)("Karta", _karta, value)
        End Set
    End Property

    Public Property Kusy As Decimal
        Get
            Return _kusy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Kusy", _kusy, value)
        End Set
    End Property

    Public Property VedlajsiaMJ As Decimal
        Get
            Return _vedlajsiaMJ
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VedlajsiaMJ", _vedlajsiaMJ, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' With application logic off, a quantity is stored as given and the other unit keeps its
        ' old value.
        If AplikacnaLogikaVypnuta Then Exit Sub
        ' Kusy is converted to the order unit with the reverse conversion. With Funkcia Krát and
        ' Konstanta 12, 24 pieces give VedlajsiaMJ 2. That change re-enters here and converts back
        ' to 24. Because this equals the current Kusy, SetPropertyValue raises no further change
        ' and the chain stops.
        If propertyName = "Kusy" Then VedlajsiaMJ = PrepocetMJ(Kusy, karta.MjPreObjednavky, True)
        ' Opposite direction: 2 in the order unit, with Krát and Konstanta 12, sets Kusy to 24. A
        ' Karta of Nothing raises NullReferenceException on this line or the one above.
        If propertyName = "VedlajsiaMJ" Then kusy = PrepocetMJ(VedlajsiaMJ, karta.MjPreObjednavky)
    End Sub

    ''' <summary>
    ''' Converts a quantity by the unit's Funkcia and Konstanta. In the forward direction Krát
    ''' multiplies and any other function divides. With Reverzne the two operations swap, so a
    ''' forward call and a reverse call undo each other. A missing unit counts as 1:1 and the value
    ''' is returned unchanged.
    ''' </summary>
    Private Function PrepocetMJ(PocetMJPV As Decimal, Mjpv As tMjPV, Optional Reverzne As Boolean = False) As Decimal
        If Mjpv Is Nothing Then Return PocetMJPV
        If Reverzne Then
            If Mjpv.Funkcia = eFunkciaMJ.Krát Then Return PocetMJPV / Mjpv.Konstanta Else Return PocetMJPV * Mjpv.Konstanta
        Else
            If Mjpv.Funkcia = eFunkciaMJ.Krát Then Return PocetMJPV * Mjpv.Konstanta Else Return PocetMJPV / Mjpv.Konstanta
        End If
    End Function
End Class
