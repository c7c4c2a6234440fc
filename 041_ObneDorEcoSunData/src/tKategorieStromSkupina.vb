' Persistent group of category trees: it holds the collection side of the
' tQualitySkupina-tQualityTree association to tKategorieStrom and a name shown in the settings
' grid. Its LogString is always empty.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.ComponentModel

<AplikaciaAttribute(eAplikaciaTyp.CRM)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Systemovy)>
<NazovTabulkyAttribute("KategorieStromSkupina", "KategorieStromSkupina")>
Public Class tKategorieStromSkupina
    Inherits XPObjectObneDor

    Public Sub New(ByVal session As Session)
        ' The session is cast to UnitOfWorkSun, so any other Session type throws
        ' InvalidCastException.
        MyBase.New(CType(session, UnitOfWorkSun))
    End Sub

    <Association("tQualitySkupina-tQualityTree", GetType(tKategorieStrom))>
    <DXDisplayName(GetType(tKategorieStromSkupina), "EcoSunDataRes", "Strom", "Strom")>
    Public ReadOnly Property Strom As XPCollectionSun
        Get
            ' XPO fills the collection from the association named above; the result is cast to
            ' XPCollectionSun, so another collection type would fail here.
            Return CType(GetCollection("Strom"), XPCollectionSun)
        End Get
    End Property

    Private _Nazov As String
    <ShowInGridAttribute(InGrid.InGridNastaviet)>
    <DXDisplayName(GetType(tKategorieStromSkupina), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal Value As String)
            ' The change is reported under "Nazov", which must match the property name.
            SetPropertyValue(Of String)("Nazov", _Nazov, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tKategorieStromSkupina), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
