' Holds income data for one employment relationship in a given month and year, covering the
' employee, dates, reward type, minimum wage limits, worked time and flags such as irregular
' income and a student exception. It is an XPO persistent object in a UnitOfWorkEcoSun, and every
' setter goes through SetPropertyValue, so changes are tracked. The class computes no field, so
' whatever fills a row must supply all of its inputs.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NazovTabulky("PracPrijem", "PracPrijem")> <Fw.Data.Aplikacia(Fw.Base.eAplikaciaTyp.EcoSunPlatObm)>
Public Class tPamPracPrijem
    Inherits XpoEcoSun

    ''' <summary>
    ''' The row joins the given session and is persisted or dropped together with it.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    '####################################################################
    '############### VLASTNÉ ############################################
    '####################################################################


    '***********************************************************************************
    '******************* Stĺpce Tabuľky ************************************************
    '***********************************************************************************

    Private _cislo As Integer
    ''' <summary>
    ''' Číslo prac. pomeru
    ''' </summary>
    ''' <returns></returns>
    <Indexed> <ShowInGrid>
    <DXDisplayName(GetType(tPamPracovnyPomer), "EcoSunDataRes", "Cislo", "Číslo prac. pomeru")>
    Public Property Cislo As Integer          'Kľúč
        Get
            Return _cislo
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Cislo", _cislo, value)
        End Set
    End Property

    Private _zamestnanec As tPamKmen
    ''' <summary>
    ''' Zamestnanec
    ''' </summary>
    ''' <returns></returns>
    Public Property Zamestnanec As tPamKmen
        Get
            Return _zamestnanec
        End Get
        Set(value As tPamKmen)
            SetPropertyValue(Of tPamKmen)("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' DateTime is a value type, so an unset date holds DateTime.MinValue rather than Nothing.
    ''' </summary>
    Private _DatumNarodenia As DateTime
    Public Property DatumNarodenia As DateTime
        Get
            Return _DatumNarodenia
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("DatumNarodenia", _DatumNarodenia, value)
        End Set
    End Property

    Private _zaciatok As DateTime
    ''' <summary>
    ''' Dátum začiatku prac. pomeru
    ''' </summary>
    ''' <returns></returns>
    Public Property Zaciatok As DateTime
        Get
            Return _zaciatok
        End Get
        Set(value As DateTime)
            SetPropertyValue(Of DateTime)("Zaciatok", _zaciatok, value)
        End Set
    End Property

    ''' <summary>
    ''' Boolean flags such as this one and VynimkaStudent default to False until they are set.
    ''' </summary>
    Private _nepravidelnyPrijem As Boolean
    Public Property NepravidelnyPrijem As Boolean
        Get
            Return _nepravidelnyPrijem
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NepravidelnyPrijem", _nepravidelnyPrijem, value)
        End Set
    End Property

    Private _druhRLFO As tcisDruhRLFO
    ''' <summary>
    ''' Druh RLFO
    ''' </summary>
    ''' <returns></returns>
    Public Property DruhRLFO As tcisDruhRLFO
        Get
            Return _druhRLFO
        End Get
        Set(value As tcisDruhRLFO)
            SetPropertyValue(Of tcisDruhRLFO)("DruhRLFO", _druhRLFO, value)
        End Set
    End Property

    ''' <summary>
    ''' Mesiac and Rok together fix the period of the row. Mesiac is not range-checked here, so
    ''' values outside 1 to 12 are stored as given.
    ''' </summary>
    Private _mesiac As Integer
    ''' <summary>
    ''' Mesiac
    ''' </summary>
    ''' <returns></returns>
    Public Property Mesiac As Integer
        Get
            Return _mesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Mesiac", _mesiac, value)
        End Set
    End Property

    Private _rok As Integer
    ''' <summary>
    ''' Rok
    ''' </summary>
    ''' <returns></returns>
    Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    Private _vynimkaStudent As Boolean
    ''' <summary>
    ''' Výnimka študent
    ''' </summary>
    ''' <returns></returns>
    Public Property VynimkaStudent As Boolean
        Get
            Return _vynimkaStudent
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("VynimkaStudent", _vynimkaStudent, value)
        End Set
    End Property

    ''' <summary>
    ''' The enum field holds the underlying value 0 until a value is set.
    ''' </summary>
    Private _odmenovanieDohody As enumDruhOdmenovaniaDohody
    ''' <summary>
    ''' Druh odmeňovania dohody
    ''' </summary>
    ''' <returns></returns>
    Public Property OdmenovanieDohody As enumDruhOdmenovaniaDohody
        Get
            Return _odmenovanieDohody
        End Get
        Set(value As enumDruhOdmenovaniaDohody)
            SetPropertyValue(Of enumDruhOdmenovaniaDohody)("OdmenovanieDohody", _odmenovanieDohody, value)
        End Set
    End Property

    ''' <summary>
    ''' The minimum wage and the lowest hourly tariff are stored on the row itself, so the limits
    ''' used for that period stay with the row.
    ''' </summary>
    Private _MinimalnaMzda As Decimal
    ''' <summary>
    ''' Výška minimálnej mzdy
    ''' </summary>
    ''' <returns></returns>
    Public Property MinimalnaMzda As Decimal
        Get
            Return _MinimalnaMzda
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("MinimalnaMzda", _MinimalnaMzda, value)
        End Set
    End Property

    Private _MinHodinovaTarifa As Decimal
    ''' <summary>
    ''' Najnižšia možná hodinová tarifná mzda
    ''' </summary>
    ''' <returns></returns>
    Public Property MinHodinovaTarifa As Decimal
        Get
            Return _MinHodinovaTarifa
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("MinHodinovaTarifa", _MinHodinovaTarifa, value)
        End Set
    End Property

    ''' <summary>
    ''' Worked days and worked hours are Decimal, so they allow fractional amounts such as 2.5 days
    ''' or 7.5 hours.
    ''' </summary>
    Private _odpracovaneDni As Decimal
    Public Property OdpracovaneDni As Decimal
        Get
            Return _odpracovaneDni
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("OdpracovaneDni", _odpracovaneDni, value)
        End Set
    End Property

    Private _odpracovaneHodiny As Decimal
    Public Property OdpracovaneHodiny As Decimal
        Get
            Return _odpracovaneHodiny
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("OdpracovaneHodiny", _odpracovaneHodiny, value)
        End Set
    End Property

    ''' <summary>
    ''' Fond, NepodliehaOdvodom and VekStudenta are Decimal and default to 0. Because VekStudenta is
    ''' a Decimal, an age can be stored with a fraction.
    ''' </summary>
    Private _fond As Decimal
    Public Property Fond As Decimal
        Get
            Return _fond
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Fond", _fond, value)
        End Set
    End Property

    Private _nepodliehaOdvodom As Decimal
    Public Property NepodliehaOdvodom As Decimal
        Get
            Return _nepodliehaOdvodom
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NepodliehaOdvodom", _nepodliehaOdvodom, value)
        End Set
    End Property

    Private _vekStudenta As Decimal
    Public Property VekStudenta As Decimal
        Get
            Return _vekStudenta
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VekStudenta", _vekStudenta, value)
        End Set
    End Property

    ''' <summary>
    ''' The reward amount is stored as given; this class does not derive it from hours, days or the
    ''' minimum limits.
    ''' </summary>
    Private _vyskaOdmeny As Decimal
    ''' <summary>
    ''' Výška odmeny
    ''' </summary>
    ''' <returns></returns>
    Public Property VyskaOdmeny As Decimal
        Get
            Return _vyskaOdmeny
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VyskaOdmeny", _vyskaOdmeny, value)
        End Set
    End Property

#Region "LogString"
    ''' <summary>
    ''' These rows supply no text for logging.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return ""
        End Get
    End Property
#End Region

End Class
