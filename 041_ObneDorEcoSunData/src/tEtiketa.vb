' Holds the data for one label as an in-memory object; the NonPersistent class attribute keeps XPO
' from mapping it to a table. Callers fill the plain properties, such as prices, quantities,
' units, the store card and the source line. Reports then read these values through the properties
' marked VisibleForReport and ShowInGrid. The only logic is in the read-only members: they view
' the source line as one of two line types, or choose which EAN to print.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.OasisPelvino)>
<NazovTabulky("Etiketa", "Etikety")>
<NonPersistent>
Public Class tEtiketa
    Inherits XpoEcoSunRocna

    ' tento konstruktor je povinny
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

#Region "/* FIELDS (Generated) */"
    ''' <summary>
    ''' Every setter uses SetPropertyValue with NameOf, so the change notification name stays
    ''' correct if a property is renamed.
    ''' </summary>
    Private _sklad As tSklad
    <ShowInGrid(InGrid.Visible)>
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "Sklad", "Sklad")>
    Public Property Sklad As tSklad
        Get
            Return _sklad
        End Get
        Set(value As tSklad)
            SetPropertyValue(NameOf(Sklad), _sklad, value)
        End Set
    End Property

    Private _skladKarta As tKarta
    <Indexed()>
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "SkladKarta1", "Karta")>
    Public Property SkladKarta As tKarta
        Get
            Return _skladKarta
        End Get
        Set(value As tKarta)
            SetPropertyValue(NameOf(SkladKarta), _skladKarta, value)
        End Set
    End Property

    ''' <summary>
    ''' Typed as the general tPol. PolozkaFS and PolozkaOPF below expose it as one of two concrete
    ''' line types.
    ''' </summary>
    Private _polozka As tPol
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "Polozka", "Položka")>
    Public Property Polozka As tPol
        Get
            Return _polozka
        End Get
        Set(value As tPol)
            SetPropertyValue(NameOf(Polozka), _polozka, value)
        End Set
    End Property
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "PolozkaFS", "Položka FA/sklad")>
    <ShowInGrid(InGrid.Visible)>
    <VisibleForReport>
    Public ReadOnly Property PolozkaFS As tPolFS
        Get
            ' TryCast returns Nothing when the stored line is not a tPolFS, so reports see an
            ' empty value instead of getting an error.
            Return TryCast(_polozka, tPolFS)
        End Get
    End Property
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "PolozkaOPF", "Položka objednávky")>
    <ShowInGrid(InGrid.Visible)>
    <VisibleForReport>
    Public ReadOnly Property PolozkaOPF As tPolOPF
        Get
            ' Likewise returns Nothing unless the stored line is a tPolOPF.
            Return TryCast(_polozka, tPolOPF)
        End Get
    End Property

    ''' <summary>
    ''' Cena and NajCena30Dni have no display name attribute. Their values come only from whoever
    ''' fills the label.
    ''' </summary>
    Private _Cena As Decimal
    Public Property Cena As Decimal
        Get
            Return _Cena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Cena), _Cena, value)
        End Set
    End Property

    Private _NajCena30Dni As Decimal
    Public Property NajCena30Dni As Decimal
        Get
            Return _NajCena30Dni
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NajCena30Dni), _NajCena30Dni, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored separately from Cena and never derived from it here. ReferencnaMJ gives the unit this
    ''' price refers to.
    ''' </summary>
    Private _cenaZaRefMJ As Decimal
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "CenaZaRefMJ", "Cena ref.MJ")>
    Public Property CenaZaRefMJ As Decimal
        Get
            Return _cenaZaRefMJ
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaZaRefMJ), _cenaZaRefMJ, value)
        End Set
    End Property

    Private _referencnaMJ As tMJ
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "ReferencnaMJ", "Ref.MJ")>
    Public Property ReferencnaMJ As tMJ
        Get
            Return _referencnaMJ
        End Get
        Set(value As tMJ)
            SetPropertyValue(NameOf(ReferencnaMJ), _referencnaMJ, value)
        End Set
    End Property

    ''' <summary>
    ''' Read by EAN when JeBalenie is True, so it must be assigned for packaged labels.
    ''' </summary>
    Private _mJPV As tMjPV
    Public Property MJPV As tMjPV
        Get
            Return _mJPV
        End Get
        Set(value As tMjPV)
            SetPropertyValue(NameOf(MJPV), _mJPV, value)
        End Set
    End Property

    ''' <summary>
    ''' EAN falls back to this catalog item, so it must be set whenever the package EAN is not used.
    ''' </summary>
    Private _katalog As tKatalog
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "Katalog", "Katalóg")>
    Public Property Katalog As tKatalog
        Get
            Return _katalog
        End Get
        Set(value As tKatalog)
            SetPropertyValue(NameOf(Katalog), _katalog, value)
        End Set
    End Property

    Private _vydaj As Decimal
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "Vydaj", "Výdaj")>
    Public Property Vydaj As Decimal
        Get
            Return _vydaj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vydaj), _vydaj, value)
        End Set
    End Property

    Private _cenaNaDokladeDPH As Decimal
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "CenaNaDokladeDPH", "Cena na doklade s DPH")>
    Public Property CenaNaDokladeDPH As Decimal
        Get
            Return _cenaNaDokladeDPH
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaNaDokladeDPH), _cenaNaDokladeDPH, value)
        End Set
    End Property


    Private _cenaNaDokladeBezDPH As Decimal
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "CenaNaDokladeBezDPH", "Cena na doklade bez DPH")>
    Public Property CenaNaDokladeBezDPH As Decimal
        Get
            Return _cenaNaDokladeBezDPH
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CenaNaDokladeBezDPH), _cenaNaDokladeBezDPH, value)
        End Set
    End Property

    Private _Kusy As Decimal
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "Kusy", "Kusy")>
    Public Property Kusy As Decimal
        Get
            Return _Kusy
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Kusy), _Kusy, value)
        End Set
    End Property

    Private _mJ As tMJ
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "MJ", "MJ")>
    Public Property MJ As tMJ
        Get
            Return _mJ
        End Get
        Set(value As tMJ)
            SetPropertyValue(NameOf(MJ), _mJ, value)
        End Set
    End Property

    Private _doklad As tDoklad
    Public Property Doklad As tDoklad
        Get
            Return _doklad
        End Get
        Set(value As tDoklad)
            SetPropertyValue(NameOf(Doklad), _doklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Selects the package EAN over the catalog EAN in the EAN property.
    ''' </summary>
    Private _jeBalenie As Boolean
    Public Property JeBalenie As Boolean
        Get
            Return _jeBalenie
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(JeBalenie), _jeBalenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Whole-number count, unlike the Decimal Kusy and Vydaj.
    ''' </summary>
    Private _MnozstvoVBal As Integer
    <ComponentModel.DXDisplayName(GetType(tEtiketa), "EcoSunDataRes", "MnozstvoVBal", "Množstvo v balení")>
    Public Property MnozstvoVBal As Integer
        Get
            Return Me._MnozstvoVBal
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(MnozstvoVBal), _MnozstvoVBal, value)
        End Set
    End Property

#End Region ' "/* FIELDS SECTION (Generated) */"

#Region "/* CODE SECTION (Manually programmed) */"

#End Region ' "/* CODE SECTION (Manually programmed) */"

#Region "/* AFTER LOAD (Manually programmed) */"

#End Region ' "/* AFTER LOAD (Manually programmed) */"

#Region "/* BEFORE SAVE (Manually programmed) */"

#End Region ' "/* BEFORE SAVE (Manually programmed) */"


    ''' <summary>
    ''' Uses MJPV.Ean only when JeBalenie is True and that code is non-empty; otherwise it returns
    ''' Katalog.EAN. For example, a packaged label whose MJPV has an empty Ean still prints the
    ''' catalog code.
    ''' </summary>
    <ShowInGrid(InGrid.Visible)>
    Public ReadOnly Property EAN As String
        Get
            If JeBalenie AndAlso ExtensionsString.IsNotEmpty(MJPV.Ean) Then
                Return MJPV.Ean
            Else
                Return Katalog.EAN
            End If
        End Get

    End Property

    ''' <summary>
    ''' Labels have no log text, so this always returns an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
