' Maps one trip expense record to XPO storage: date, name, quantity, place of purchase, note,
' currency, VAT rate, and net and gross prices. Two references tie the record to a motor vehicle
' and to a business trip through named associations, so the matching collection on each of those
' classes lists these records. Every setter goes through SetPropertyValue so the unit of work sees
' the change. The setters in this part only store values and derive no price from another.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Náklady ostatné služobnej cesty", "Náklady ostatné služobnej cesty"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
Partial Public Class tNakladOstatnySC
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type

    ''' <summary>
    ''' Takes the EcoSun unit of work that tracks and saves this record.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "Datum", "Dátum")>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set
            SetPropertyValue(NameOf(Datum), _datum, Value)
        End Set
    End Property
    Private _datum As Date

    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _nazov
        End Get
        Set
            SetPropertyValue(NameOf(Nazov), _nazov, Value)
        End Set
    End Property
    Private _nazov As String

    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "SCVozidlo", "Motorové vozidlo")>
    <ShowInGrid(InGrid.ZobrazInGrid)>
    <Association("Vozidlo-OstatneNaklady")>
    Public Property SCVozidlo As tMotoroveVozidlo
        Get
            Return _sCVozidlo
        End Get
        Set
            SetPropertyValue(NameOf(SCVozidlo), _sCVozidlo, Value)
        End Set
    End Property
    Private _sCVozidlo As tMotoroveVozidlo

    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "Mena", "Mena")>
    Public Property Mena As tMena
        Get
            Return _mena
        End Get
        Set
            SetPropertyValue(NameOf(Mena), _mena, Value)
        End Set
    End Property
    Private _mena As tMena

    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "CenaBezDPH", "Cena bez DPH")>
    Public Property CenaBezDPH As Decimal
        Get
            Return _cenaBezDPH
        End Get
        Set
            SetPropertyValue(NameOf(CenaBezDPH), _cenaBezDPH, Value)
        End Set
    End Property
    Private _cenaBezDPH As Decimal

    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "CenaDPH", "Cena s DPH")>
    Public Property CenaDPH As Decimal
        Get
            Return _cenaDPH
        End Get
        Set
            SetPropertyValue(NameOf(CenaDPH), _cenaDPH, Value)
        End Set
    End Property
    Private _cenaDPH As Decimal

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



    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
    Public Property Mnozstvo As Decimal
        Get
            Return _mnozstvo
        End Get
        Set
            SetPropertyValue(NameOf(Mnozstvo), _mnozstvo, Value)
        End Set
    End Property
    Private _mnozstvo As Decimal


    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "MiestoNakupu", "Miesto nákupu")>
    Public Property MiestoNakupu As String
        Get
            Return _miestoNakupu
        End Get
        Set
            SetPropertyValue(NameOf(MiestoNakupu), _miestoNakupu, Value)
        End Set
    End Property
    Private _miestoNakupu As String

    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "Poznamka", "Poznámka")>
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
    <DXDisplayName(GetType(tNakladOstatnySC), "EcoSunDataRes", "SC", "Služobná cesta")>
    <Association("SluzobnaCesta-NakladOstatnySC")>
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
    ''' Returns an empty string whatever the field values are, so log entries for this type carry no
    ''' record detail.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
End Class
