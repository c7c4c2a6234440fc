' Persistent node of a category tree with a name, code, description, up to five image paths and a
' display switch. Rodic points to the parent and Deti lists the children; they are the two ends of
' the RodicDeticky association, so XPO keeps the parent reference and the child list in step.
' Through Polozky each node owns tKategorieStromPolozky items, and through Skupina it can belong
' to a tKategorieStromSkupina group.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.eEcoSun)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Z)>
<NazovTabulky("KategorieStrom", "KategorieStrom")>
Public Class tKategorieStrom
    Inherits XPObjectObneDor

    Public Sub New(session As Session)
        ' Requires a UnitOfWorkSun; DirectCast throws InvalidCastException for any other session.
        MyBase.New(DirectCast(session, UnitOfWorkSun))
    End Sub


    Private _Nazov As String
    ''' <summary>
    ''' ShowInGrid marks the name for grid display, and Size caps it at 100 characters.
    ''' </summary>
    <ShowInGrid()>
    <Size(100)>
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Hlavny is a plain persistent flag with no caption or size attribute.
    ''' </summary>
    Private _hlavny As Boolean
    Public Property Hlavny As Boolean
        Get
            Return _hlavny
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Hlavny), _hlavny, value)
        End Set
    End Property


    Private _Rodic As tKategorieStrom
    ''' <summary>
    ''' This is the single-parent side of RodicDeticky. Setting Rodic adds this node to that
    ''' parent's Deti, and Nothing leaves the node without a parent.
    ''' </summary>
    <Association("RodicDeticky")>
    Public Property Rodic As tKategorieStrom
        Get
            Return _Rodic
        End Get
        Set(value As tKategorieStrom)
            SetPropertyValue(NameOf(Rodic), _Rodic, value)
        End Set
    End Property

    <Association("RodicDeticky")>
    Public ReadOnly Property Deti As XPCollection(Of tKategorieStrom)
        Get
            ' The literal "Deti" must match the property name, or XPO cannot find the association
            ' member.
            Return GetCollection(Of tKategorieStrom)("Deti")
        End Get
    End Property


    Private _kod As String
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod As String
        Get
            Return _kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(Kod), _kod, value)
        End Set
    End Property


    ''' <summary>
    ''' Five separate 250-character columns hold image references; the images are not kept in a
    ''' collection.
    ''' </summary>
    Private _obrazok1 As String
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Obrazok1", "Obrázok 1")>
    <Size(250)>
    Public Property Obrazok1 As String
        Get
            Return _obrazok1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Obrazok1), _obrazok1, value)
        End Set
    End Property

    Private _obrazok2 As String
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Obrazok2", "Obrázok 2")>
    <Size(250)>
    Public Property Obrazok2 As String
        Get
            Return _obrazok2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Obrazok2), _obrazok2, value)
        End Set
    End Property

    Private _obrazok3 As String
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Obrazok3", "Obrázok 3")>
    <Size(250)>
    Public Property Obrazok3 As String
        Get
            Return _obrazok3
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Obrazok3), _obrazok3, value)
        End Set
    End Property

    Private _obrazok4 As String
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Obrazok4", "Obrázok 4")>
    <Size(250)>
    Public Property Obrazok4 As String
        Get
            Return _obrazok4
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Obrazok4), _obrazok4, value)
        End Set
    End Property

    Private _obrazok5 As String
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Obrazok5", "Obrázok 5")>
    <Size(250)>
    Public Property Obrazok5 As String
        Get
            Return _obrazok5
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Obrazok5), _obrazok5, value)
        End Set
    End Property

    Private _typZobrazenia As Boolean
    ''' <summary>
    ''' The caption names two options, products and subcategories, and the Boolean chooses between
    ''' them.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "TypZobrazenia", "Produkty / Podkategórie")>
    Public Property TypZobrazenia As Boolean
        Get
            Return _typZobrazenia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TypZobrazenia), _typZobrazenia, value)
        End Set
    End Property

    Private _poznamka As String
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Poznamka", "Popis")>
    <Size(-1)>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Poznamka), _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' The association name together with GetType(tKategorieStromPolozky) ties this collection to
    ''' the matching reference property on tKategorieStromPolozky.
    ''' </summary>
    <Association("tQualityTree-tQualityPolozky", GetType(tKategorieStromPolozky))>
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Polozky", "Položky")>
    Public ReadOnly Property Polozky As XPCollectionSun
        Get
            ' The cast succeeds only when the session builds an XPCollectionSun; otherwise CType
            ' throws InvalidCastException.
            Return CType(GetCollection(NameOf(Polozky)), XPCollectionSun)
        End Get
    End Property

    Private _Skupina As tKategorieStromSkupina
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "Skupina", "Skupina")>
    <Association("tQualitySkupina-tQualityTree")>
    Public Property Skupina As tKategorieStromSkupina
        Get
            Return _Skupina
        End Get
        Set(value As tKategorieStromSkupina)
            SetPropertyValue(NameOf(Skupina), _Skupina, value)
        End Set
    End Property

    ''' <summary>
    ''' Nodes report an empty log string.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tKategorieStrom), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
