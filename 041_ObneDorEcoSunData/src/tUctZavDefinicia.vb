' Persistent header of an accounting-closure definition. It holds type, kind, code, version,
' description and two import strings, and it owns an aggregated collection of
' tUctZavDefiniciaRiadok rows linked through the "UZDefinicia-UZRiadky" association. XPO builds
' the row collection on demand through CreateCollection, which this class overrides so that Riadky
' comes back sorted. Any other collection is returned unchanged.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Nomenklatura)>
<NazovTabulky("Definícia účt.závierky", "Definície účt.závierky")>
Public Class tUctZavDefinicia
    Inherits XpoEcoSunPlatnyOdDo

    Private _TypVykazu As eUctZavTypDefinicie
    Private _druhVykazu As eDruhVykazu
    Private _kod As String
    Private _verzia As Integer
    Private _popis As String
    Private _vfpImportSuvaha As String
    Private _vfpImportVysledovka As String

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Shared and non-persistent, so it is one Type for the whole class and is never written to the
    ''' table.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <DXDisplayName(GetType(tUctZavDefinicia), "EcoSunDataRes", "TypVykazu", "Typ výkazu")>
    Public Property TypVykazu() As eUctZavTypDefinicie
        Get
            Return _TypVykazu
        End Get
        Set(ByVal value As eUctZavTypDefinicie)
            SetPropertyValue(Of eUctZavTypDefinicie)("TypVykazu", _TypVykazu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefinicia), "EcoSunDataRes", "DruhVykazu", "Druh výkazu")>
    Public Property DruhVykazu() As eDruhVykazu
        Get
            Return _druhVykazu
        End Get
        Set(ByVal value As eDruhVykazu)
            SetPropertyValue(Of eDruhVykazu)("DruhVykazu", _druhVykazu, value)
        End Set
    End Property

    ''' <summary>
    ''' The code is limited to 25 characters in storage.
    ''' </summary>
    <Size(25)>
    <DXDisplayName(GetType(tUctZavDefinicia), "EcoSunDataRes", "Kod", "Kód")>
    Public Property Kod() As String
        Get
            Return _kod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Kod", _kod, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefinicia), "EcoSunDataRes", "Verzia", "Verzia")>
    Public Property Verzia() As Integer
        Get
            Return _verzia
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Verzia", _verzia, value)
        End Set
    End Property

    <DXDisplayName(GetType(tUctZavDefinicia), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis() As String
        Get
            Return _popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _popis, value)
        End Set
    End Property

    ''' <summary>
    ''' Both import strings are limited to 60 characters.
    ''' </summary>
    <Size(60)>
    Public Property VfpImportSuvaha() As String
        Get
            Return _vfpImportSuvaha
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VfpImportSuvaha", _vfpImportSuvaha, value)
        End Set
    End Property

    <Size(60)>
    Public Property VfpImportVysledovka() As String
        Get
            Return _vfpImportVysledovka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("VfpImportVysledovka", _vfpImportVysledovka, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated makes the rows part of this definition, so deleting the definition also deletes
    ''' its rows. The association name must match the one on tUctZavDefiniciaRiadok.Definicia.
    ''' </summary>
    <Association("UZDefinicia-UZRiadky", GetType(tUctZavDefiniciaRiadok)), Aggregated()>
    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "Riadky", "Riadky")>
    Public ReadOnly Property Riadky As XPCollectionSun
        Get
            ' GetCollection goes through the CreateCollection override below, which applies the
            ' row ordering.
            Return CType(GetCollection("Riadky"), XPCollectionSun)
        End Get
    End Property

    <DXDisplayName(GetType(tDphDefiniciaVykaz), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The log text is the description, which may be Nothing.
            Return Me.Popis
        End Get
    End Property

    Protected Overrides Function CreateCollection(prop As DevExpress.Xpo.Metadata.XPMemberInfo) As DevExpress.Xpo.XPCollection
        Dim xpo As XPCollection = MyBase.CreateCollection(prop)

        ' Only the row collection is sorted: first by Vykaz, then by PorCislo within each Vykaz.
        ' For example, rows (Vykaz 2, PorCislo 1), (Vykaz 1, PorCislo 5) and (Vykaz 1, PorCislo 3)
        ' come out as 1/3, 1/5, 2/1.
        If prop.Name = "Riadky" Then
            Dim sort As New SortingCollection
            sort.Add(New SortProperty("Vykaz", DevExpress.Xpo.DB.SortingDirection.Ascending))
            sort.Add(New SortProperty("PorCislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' The sorting is set on the collection itself, so the order applies to the objects it
            ' loads.
            CType(xpo, XPBaseCollection).Sorting = sort
        End If

        Return xpo

    End Function

End Class
