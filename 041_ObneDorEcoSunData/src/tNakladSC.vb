' Maps one business-trip cost record to XPO storage: a refuelling flag, the draw date, currency,
' VAT rate, net and gross price, price per litre, quantity drawn, place and note. Like the other
' cost record, it links to a motor vehicle and a business trip through named associations. Its
' association names are its own, so vehicles and trips hold these records in separate collections.
' The setters store values through SetPropertyValue for change tracking and compute nothing.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Náklady služobnej cesty", "Náklady služobnej cesty"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
Public Class tNakladSC
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "Tankovanie", "Tankovanie")>
    Public Property Tankovanie As Boolean
        Get
            Return _tankovanie
        End Get
        Set
            SetPropertyValue(NameOf(Tankovanie), _tankovanie, Value)
        End Set
    End Property
    Private _tankovanie As Boolean

    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "DatumCerpania", "Dátum čerpania")>
    Public Property DatumCerpania As Date
        Get
            Return _datumcerpania
        End Get
        Set
            SetPropertyValue(NameOf(DatumCerpania), _datumcerpania, Value)
        End Set
    End Property
    Private _datumcerpania As Date

    <ShowInGrid(InGrid.ZobrazInGrid)>
    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "SCVozidlo", "Motorové vozidlo")>
    <Association("Vozidlo-CerpaniePHL")>
    Public Property SCVozidlo As tMotoroveVozidlo
        Get
            Return _sCVozidlo
        End Get
        Set
            SetPropertyValue(NameOf(SCVozidlo), _sCVozidlo, Value)
        End Set
    End Property
    Private _sCVozidlo As tMotoroveVozidlo

    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _mena
        End Get
        Set
            SetPropertyValue(NameOf(Mena), _mena, Value)
        End Set
    End Property
    Private _mena As tMena

    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "DphSadzba", "Dph Sadzba")>
    Public Property DphSadzba As tDphSadzba
        Get
            Return _dphSadzba
        End Get
        Set
            SetPropertyValue(NameOf(DphSadzba), _dphSadzba, Value)
        End Set
    End Property
    Private _dphSadzba As tDphSadzba

    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "CenaBezDPH", "Cena PHL bez DPH")>
    Public Property CenaBezDPH As Decimal
        Get
            Return _cenaBezDPH
        End Get
        Set
            SetPropertyValue(NameOf(CenaBezDPH), _cenaBezDPH, Value)
        End Set
    End Property
    Private _cenaBezDPH As Decimal

    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "CenaDPH", "Cena PHL s DPH")>
    Public Property CenaDPH As Decimal
        Get
            Return _cenaDPH
        End Get
        Set
            SetPropertyValue(NameOf(CenaDPH), _cenaDPH, Value)
        End Set
    End Property
    Private _cenaDPH As Decimal


    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "CenaLiter", "Cena za liter")>
    Public Property CenaLiter As Decimal
        Get
            Return _cenaLiter
        End Get
        Set
            SetPropertyValue(NameOf(CenaLiter), _cenaLiter, Value)
        End Set
    End Property
    Private _cenaLiter As Decimal


    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "CerpaniePHL", "Čerpanie PHL")>
    Public Property CerpaniePHL As Decimal
        Get
            Return _cerpaniePHL
        End Get
        Set
            SetPropertyValue(NameOf(CerpaniePHL), _cerpaniePHL, Value)
        End Set
    End Property
    Private _cerpaniePHL As Decimal

    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "MiestoCerpania", "Miesto čerpania")>
    Public Property MiestoCerpania As String
        Get
            Return _miestoCerpania
        End Get
        Set
            SetPropertyValue(NameOf(MiestoCerpania), _miestoCerpania, Value)
        End Set
    End Property
    Private _miestoCerpania As String

    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "Poznamka", "Poznámka")>
    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set
            SetPropertyValue(NameOf(Poznamka), _poznamka, Value)
        End Set
    End Property
    Private _poznamka As String

    <ShowInGrid(InGrid.NezobrazInGrid)>
    <DXDisplayName(GetType(tNakladSC), "EcoSunDataRes", "SC", "Služobná cesta")>
    <Association("SluzobnaCesta-NakladSC")>
    Public Property SC As tSluzobnaCesta
        Get
            Return _SC
        End Get
        Set
            SetPropertyValue(NameOf(SC), _SC, Value)
        End Set
    End Property
    Private _SC As tSluzobnaCesta
    ''' <summary>
    ''' Returns an empty string whatever the field values are, so log entries for these records
    ''' carry no detail.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
End Class
