' Persists one input row of a pay analysis: an employment relation with its sex and pay category,
' gross and base pay with their worked hours and hourly averages, and a quartile number. Every
' settable property writes through SetPropertyValue, so XPO tracks the change inside the
' UnitOfWorkEcoSun the object was created in and saves it when that session commits. Rows hang off
' a tPamAnalyza through the PamAnalyza association. Nothing in the class derives one value from
' another; callers fill in every figure.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data.Internal

''' <summary>
'''    Xpo objekt pre pracovny pomery
''' </summary>
<NazovTabulky("Podklad analýzy", "Podklady nanlýz")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.No)>
<Aplikacia(eAplikaciaTyp.SBA)>
Public Class tPamAnalyzaPracPomer
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared fields hold the edit and grid form types for the class as a whole, not per row;
    ''' NonPersistent marks them as not mapped to a column.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    'podklad analyzy pracovny pomer
    ' hruba 
    ' hruba odpracovane hod
    ' priemer z hruba hodinovka
    ' zakladna odmena
    ' zakladna odpracovane hod
    ' priemer zo zakladna hodinovka

    Public Sub New(session As UnitOfWorkEcoSun)
        ' The session passed in owns this object, so it is loaded, saved and rolled back together
        ' with that unit of work.
        MyBase.New(session)
    End Sub

    Private _pracovnyPomer As tPamPracovnyPomer

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "PracovnyPomer", "Pracovný Pomer")>
    Public Property PracovnyPomer As tPamPracovnyPomer
        Get
            Return _pracovnyPomer
        End Get
        Set(ByVal value As tPamPracovnyPomer)
            ' SetPropertyValue assigns the backing field and raises change notification only when
            ' the value differs, which is what lets XPO know the reference must be written on
            ' commit.
            SetPropertyValue(Of tPamPracovnyPomer)(NameOf(PracovnyPomer), _pracovnyPomer, value)
        End Set
    End Property

    Private _pohlavie As enumPohlavie

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "Pohlavie", "Pohlavie")>
    Public Property Pohlavie As enumPohlavie
        Get
            Return _pohlavie
        End Get
        Set(ByVal value As enumPohlavie)
            SetPropertyValue(Of enumPohlavie)(NameOf(Pohlavie), _pohlavie, value)
        End Set
    End Property

    Private _platovaKategoria As tPamPlatovaKategoria

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "PlatovaKategoria", "Platová kategória")>
    Public Property PlatovaKategoria As tPamPlatovaKategoria
        Get
            Return _platovaKategoria
        End Get
        Set(ByVal value As tPamPlatovaKategoria)
            SetPropertyValue(Of tPamPlatovaKategoria)(NameOf(PlatovaKategoria), _platovaKategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Pay amounts and hours are Decimal, so sums of money and hours keep exact decimal digits
    ''' instead of binary floating-point rounding.
    ''' </summary>
    Private _hrubaOdmena As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "HrubaOdmena", "Odmena v hrubej mzde")>
    Public Property HrubaOdmena As Decimal
        Get
            Return _hrubaOdmena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HrubaOdmena), _hrubaOdmena, value)
        End Set
    End Property

    Private _hrubaOdpracHodiny As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "HrubaOdpracHodiny", "Odprac. hod. HM")>
    Public Property HrubaOdpracHodiny As Decimal
        Get
            Return _hrubaOdpracHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HrubaOdpracHodiny), _hrubaOdpracHodiny, value)
        End Set
    End Property

    ''' <summary>
    ''' The hourly average is stored as given; no code here divides HrubaOdmena by
    ''' HrubaOdpracHodiny, so whoever sets the three values must keep them consistent, including the
    ''' case of zero hours.
    ''' </summary>
    Private _hrubaHodinovaOdmena As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "HrubaHodinovaOdmena", "Priemer z hrubej mzdy")>
    Public Property HrubaHodinovaOdmena As Decimal
        Get
            Return _hrubaHodinovaOdmena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(HrubaHodinovaOdmena), _hrubaHodinovaOdmena, value)
        End Set
    End Property

    Private _zakladnaOdmena As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "ZakladnaOdmena", "Odmena v základnej mzde")>
    Public Property ZakladnaOdmena As Decimal
        Get
            Return _zakladnaOdmena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZakladnaOdmena), _zakladnaOdmena, value)
        End Set
    End Property

    Private _zakladnaOdpracHodiny As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "ZakladnaOdpracHodiny", "Odprac. hod. ZM")>
    Public Property ZakladnaOdpracHodiny As Decimal
        Get
            Return _zakladnaOdpracHodiny
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZakladnaOdpracHodiny), _zakladnaOdpracHodiny, value)
        End Set
    End Property

    ''' <summary>
    ''' Same rule as the gross hourly average: ZakladnaOdmena and ZakladnaOdpracHodiny are not used
    ''' to compute this value here.
    ''' </summary>
    Private _zakladnaHodinovaOdmena As Decimal

    <ShowInGrid(InGrid.Yes)>
    <DXDisplayName(GetType(tPamAnalyzaPracPomer), "EcoSunDataRes", "_zakladnaHodinovaOdmena", "Priemer zo zákl. ,zdy")>
    Public Property ZakladnaHodinovaOdmena As Decimal
        Get
            Return _zakladnaHodinovaOdmena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(ZakladnaHodinovaOdmena), _zakladnaHodinovaOdmena, value)
        End Set
    End Property

    ''' <summary>
    ''' The quartile number has no ShowInGrid or DXDisplayName attribute, unlike the values above,
    ''' and accepts any Integer; no range is checked here.
    ''' </summary>
    Private _kvartil As Integer

    Public Property Kvartil As Integer
        Get
            Return _kvartil
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)(NameOf(Kvartil), _kvartil, value)
        End Set
    End Property

    ''' <summary>
    ''' Every instance reports an empty LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property

    Private _pamAnalyza As tPamAnalyza

    ''' <summary>
    ''' The association name must match the one declared on the tPamAnalyza side for XPO to pair the
    ''' reference with that collection; Persistent fixes the column name as PamAnalyza whatever the
    ''' property is called.
    ''' </summary>
    <Association("PamAnalyza-PamAnalyzaPracPomer", GetType(tPamAnalyza))>
    <Persistent("PamAnalyza")>
    Public Property PamAnalyza As tPamAnalyza
        Get
            Return _pamAnalyza
        End Get
        Set(ByVal value As tPamAnalyza)
            SetPropertyValue(Of tPamAnalyza)(NameOf(PamAnalyza), _pamAnalyza, value)
        End Set
    End Property

End Class
