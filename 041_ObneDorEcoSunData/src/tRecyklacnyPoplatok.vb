' Defines a code-list table of recycling fees, registered for the tSL_ECO_PDV application rather
' than tSL_ECO_SUN. Each row ties a goods code, a category and a group, each with its description,
' to a fee amount, a flag for whether the fee is per kilogram, an obligation flag and a valid-from
' date. The string columns have fixed database widths. SkupinaPopis is a computed alias that the
' grid shows read-only, while the other fields are editable in the grid.
Imports DevExpress.Xpo

<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.tSL_ECO_PDV)>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.ANO)>
<ObneDor.Fw.Data.NazovTabulky("Recyklačný poplatok", "Recyklačné poplatky")>
Public Class tRecyklacnyPoplatok
    Inherits XpoEcoSun

    ''' <summary>
    ''' An empty string, so the record supplies no descriptive text through LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Only a UnitOfWorkEcoSun session is accepted; another Session type makes the CType cast
    ''' throw.
    ''' </summary>
    Public Sub New(session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _tovar As String
    ''' <summary>
    ''' Size fixes the database column at 10 characters; Kategoria below gets 5, and the two
    ''' descriptions get 100 and 200.
    ''' </summary>
    <Size(10)>
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "Tovar", "Tovar")>
    Public Property Tovar As String
        Get
            Return _tovar
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tovar), _tovar, value)
        End Set
    End Property

    Private _kategoria As String
    <Size(5)>
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "Kategoria", "Kategoria")>
    Public Property Kategoria As String
        Get
            Return _kategoria
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kategoria), _kategoria, value)
        End Set
    End Property

    Private _popisKategorie As String
    <Size(100)>
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "PopisKategorie", "Popis kategorie")>
    Public Property PopisKategorie As String
        Get
            Return _popisKategorie
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisKategorie), _popisKategorie, value)
        End Set
    End Property

    Private _skupina As String
    <Size(10)>
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "Skupina", "Skupina")>
    Public Property Skupina As String
        Get
            Return _skupina
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Skupina), _skupina, value)
        End Set
    End Property

    Private _popisSkupiny As String
    <Size(200)>
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "PopisSkupiny", "Popis")>
    Public Property PopisSkupiny As String
        Get
            Return _popisSkupiny
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisSkupiny), _popisSkupiny, value)
        End Set
    End Property

    ''' <summary>
    ''' Because it is a PersistentAlias, the expression can be used in filters and sorting as well
    ''' as read here. It joins the group code with the category description, not with PopisSkupiny:
    ''' for Skupina "A1" and PopisKategorie "Batérie" it yields "A1 Batérie".
    ''' </summary>
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.Ano)>
    <PersistentAlias("Skupina+' '+PopisKategorie")>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "SkupinaPopis", "Skupina + Popis")>
    Public ReadOnly Property SkupinaPopis() As String
        Get
            ' EvaluateAlias computes the expression from the object's current in-memory values, so
            ' unsaved edits to Skupina or PopisKategorie show at once.
            Return EvaluateAlias(NameOf(SkupinaPopis))
        End Get
    End Property

    Private _povinnostUvadzat As Boolean
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "PovinnostUvadzat", "Povinnosť")>
    Public Property PovinnostUvadzat As Boolean
        Get
            Return _povinnostUvadzat
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(PovinnostUvadzat), _povinnostUvadzat, value)
        End Set
    End Property

    ''' <summary>
    ''' A plain amount. JePoplatokZaKg is stored beside it, and this class does no arithmetic with
    ''' either.
    ''' </summary>
    Private _poplatok As Decimal
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "Poplatok", "Poplatok")>
    Public Property Poplatok As Decimal
        Get
            Return _poplatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Poplatok), _poplatok, value)
        End Set
    End Property

    Private _JePoplatokZaKg As Boolean
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "JePoplatokZaKg", "Je poplatok za kg")>
    Public Property JePoplatokZaKg As Boolean
        Get
            Return _JePoplatokZaKg
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(JePoplatokZaKg), _JePoplatokZaKg, value)
        End Set
    End Property

    ''' <summary>
    ''' A non-nullable DateTime, so a new record holds DateTime.MinValue until a date is set.
    ''' </summary>
    Private _platnyOd As DateTime
    <ObneDor.Fw.Data.ShowInGrid(ObneDor.Fw.Data.InGrid.AnoEdit)>
    <ComponentModel.DXDisplayName(GetType(tRecyklacnyPoplatok), "EcoSunDataRes", "PlatnyOd", "Platný od")>
    Public Property PlatnyOd As DateTime
        Get
            Return _platnyOd
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(PlatnyOd), _platnyOd, value)
        End Set
    End Property

End Class
