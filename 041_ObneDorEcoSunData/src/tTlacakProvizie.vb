' Holds one row of data for a printout: identifying fields, dates, several prices, a derived
' percentage and the Provizia amounts that follow from it. Every member is an auto-property with
' no logic, so the code that builds the rows must compute and set all of them, including the
' values whose captions describe formulas. NonPersistentAttribute on the class keeps XPO from
' mapping it to a table. DXDisplayName takes each caption from the EcoSunDataRes resources by key,
' and uses the given text when no resource entry is found.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

''' <summary>
''' Registered for both eFakturacia and eVysledky_Uhrady. It derives from XPObjectObneDor, not
''' XpoEcoSun, yet still takes a UnitOfWorkEcoSun.
''' </summary>
<ObneDor.Fw.Data.TypTabulkyAttribute()> <ObneDor.Fw.Data.AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.eFakturacia)> <ObneDor.Fw.Data.AplikaciaAttribute(ObneDor.Fw.Base.eAplikaciaTyp.eVysledky_Uhrady)> <ObneDor.Fw.Data.NazovTabulkyAttribute("Tlač provízií", "Tlač provízií")> <DevExpress.Xpo.NonPersistentAttribute>
Public Class tTlacakProvizie
    Inherits XPObjectObneDor

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Size(100) only sets XPO length metadata for Nadpis1 to Nadpis3; the class is non-persistent
    ''' and the setters have no logic, so longer strings are not cut.
    ''' </summary>
    <Size(100)>
    Public Property Nadpis1() As String
    <Size(100)>
    Public Property Nadpis2() As String
    <Size(100)>
    Public Property Nadpis3() As String


    <ShowInGridAttribute()> <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "OrgJed", "Organizačná jednotka")>
    Public Property OrgJed() As EcoSun.Data.tOrganizacnaJednotka


    <ShowInGrid()> <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "UhradenaCiastka", "Uhradená čiastka ")>
    Public Property UhradySpolu() As Decimal

    <ShowInGrid()> <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "DatumPoslednejUhrady", "Dátum poslednej úhrady")>
    Public Property DatumPoslednejUhrady() As Date

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "CisloFaktury", "Číslo faktúry")>
    Public Property CisloFaktury() As Int64


    <ShowInGrid()> <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "DatumSplatnosti", "Dátum splatnosti")>
    Public Property DatumSplatnosti() As Date

    <Size(100)>
    Public Property OidOrganizacie() As String

    <Size(150)> <ShowInGrid()> <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "OrganizaciaNazov", "Názov organizácie")>
    Public Property OrganizaciaNazov() As String

    <ShowInGrid()> <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "MenaCZK", "Mena CZK")>
    Public Property MenaCZK() As String

    <ShowInGrid()> <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "KartaCmat", "Číslo skladovej karty")>
    Public Property KartaCmat() As String

    <ShowInGrid()> <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "KartaNazov", "Názov skladovej karty")>
    Public Property KartaNazov() As String

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "Kusy", "Predané množstvo")>
    Public Property Kusy() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "CenaBezDph", "Cena bez dph")>
    Public Property CenaBezDph() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "CenaSDph", "Cena s dph")>
    Public Property CenaSDph() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "CenaZah", "Cena v zahraničnej mene")>
    Public Property CenaZah() As Decimal
    ''' <summary>
    ''' The caption gives the formula cenaBezDph*kusy, but nothing here enforces it; for example,
    ''' CenaBezDph 12.50 and Kusy 4 give 50.00 under that formula.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "CenaFakturovana", "Cena fakturovana -  cenaBezDph*kusy")>
    Public Property CenaFakturovana() As Decimal

    ''' <summary>
    ''' Uses the same caption formula as CenaFakturovana, but is a separate field for rows the
    ''' caption marks as neskladové.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "CenaFakturovanaN", "Cena fakturovana neskladové -  cenaBezDph*kusy")>
    Public Property CenaFakturovanaN() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "Cena4", "Cena 4 cenníková jednotková")>
    Public Property Cena4() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "Cena5", "Cena 5 cenníková jednotková")>
    Public Property Cena5() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "CenaCennik", "Cena  cenníková jednotková")>
    Public Property CenaCennik() As Decimal

    ''' <summary>
    ''' The caption formula is round((CenaCennikova-cenaBezZahr)*100/cenaCennikova,3); for a list
    ''' price of 20 and a price of 17 it gives 3*100/20 = 15.000. The class only stores the result,
    ''' so rounding happens where the value is set.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "VypocitanePercento", "Vypočítané percento round((CenaCennikova-cenaBezZahr)*100/cenaCennikova,3)")>
    Public Property VypocitanePercento() As Decimal

    ''' <summary>
    ''' This is an Integer, unlike the Decimal VypocitanePercento: it holds the percentage assigned
    ''' to the interval the computed value falls into, so 15.000 falling in an interval set to 5
    ''' stores 5.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "ProviziaPercento", "Provizia - percento pre interval, kam spadne VypocitanePercento")>
    Public Property ProviziaPercento() As Integer

    ''' <summary>
    ''' The caption says this text comes from the window for the interval, so it pairs with
    ''' ProviziaPercento.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "ProviziaText", "Provizia - text z okna pre interval")>
    Public Property ProviziaText() As String

    ''' <summary>
    ''' This is a Decimal, unlike ProviziaPercento, so a fractional rate can be stored for the
    ''' in-time case.
    ''' </summary>
    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "ProviziaVsplatnosti", "Provizia - percento pre zaplatené v splatnosti")>
    Public Property ProviziaVsplatnosti() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "ProviziaEURsplatnost", "Provizia - EUR pre zaplatené v splatnosti")>
    Public Property ProviziaEURsplatnost() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "ProviziaEUR", "Provizia - EUR pre zaplatené ")>
    Public Property ProviziaEUR() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "ProviziaEURspolu", "Provizia - EUR spolu ")>
    Public Property ProviziaEURspolu() As Decimal

    <System.ComponentModel.DXDisplayName(GetType(tTlacakProvizie), "EcoSunDataRes", "ProviziaPoradie", "Provizia - Poradie")>
    Public Property ProviziaPoradie() As Integer

    ''' <summary>
    ''' Always empty; the row has no log text of its own.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
