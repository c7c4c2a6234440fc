' Declares two work tables for printing Intrastat data, a header row and item rows, both persisted
' through XPObjectObneDor. They share Triedenie and eleven data fields with the same names, types
' and column sizes. The header adds PoradiePolozky and holds its items in IntrastatPolozky, marked
' for reports. The item adds warehouse, goods and document numbers, a date, a quantity, two prices
' and PartnerID_ICDPH. Neither class logs anything.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' Both work tables are typed Ciselnik.NevadzaTriedit, while the code lists in the other classes
''' here use VadzaTriedit.
''' </summary>
<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.NevadzaTriedit),
NazovTabulky("Pracovná tabuľka pre tlač hlavičky Intrastat", "Pracovná tabuľka pre tlač hlavičiek Intrastat")>
Public Class tTlacakIntrastatHlavicka
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Triedenie is text without Size, so XPO's default length applies; if rows are ordered by it,
    ''' it compares as text, e.g. '10' before '9'.
    ''' </summary>
    Public Property Triedenie As String
        Get
            Return _triedenie
        End Get
        Set(ByVal value As String)
            ' Each setter goes through SetPropertyValue, which stores the value and raises XPO's
            ' change notice only when it differs from the old one.
            SetPropertyValue(Of String)("Triedenie", _triedenie, value)
        End Set
    End Property
    Private _triedenie As String

    ''' <summary>
    ''' PoradiePolozky is an Integer kept only on the header; the item rows have no counterpart.
    ''' </summary>
    Public Property PoradiePolozky As Integer
        Get
            Return _poradiePolozky
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("PoradiePolozky", _poradiePolozky, value)
        End Set
    End Property
    Private _poradiePolozky As Integer

    ''' <summary>
    ''' The period column holds at most 10 characters.
    ''' </summary>
    <Size(10)>
    Public Property Obdobie As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Obdobie", _obdobie, value)
        End Set
    End Property
    Private _obdobie As String

    ''' <summary>
    ''' Size(8) limits the column to 8 characters; the item table uses the same size.
    ''' </summary>
    <Size(8)>
    Public Property ColnySadzobnik As String
        Get
            Return _colnySadzobnik
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ColnySadzobnik", _colnySadzobnik, value)
        End Set
    End Property
    Private _colnySadzobnik As String

    ''' <summary>
    ''' The movement type is stored as the eTpoh enum, which XPO keeps as its underlying number.
    ''' </summary>
    Public Property TypPohybu As eTpoh
        Get
            Return _typPohybu
        End Get
        Set(ByVal value As eTpoh)
            SetPropertyValue(Of eTpoh)("TypPohybu", _typPohybu, value)
        End Set
    End Property
    Private _typPohybu As eTpoh

    ''' <summary>
    ''' Amounts and weight are Decimal, so values such as 0.1 are held exactly.
    ''' </summary>
    Public Property FakturovanaSuma As Decimal
        Get
            Return _fakturovanaSuma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("FakturovanaSuma", _fakturovanaSuma, value)
        End Set
    End Property
    Private _fakturovanaSuma As Decimal

    Public Property Hmotnost As Decimal
        Get
            Return _hmotnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Hmotnost", _hmotnost, value)
        End Set
    End Property
    Private _hmotnost As Decimal

    ''' <summary>
    ''' This field, Krajina, DruhObchodu and DodaciePodmienky are limited to 3 characters;
    ''' DruhDopravy is limited to 2.
    ''' </summary>
    <Size(3)>
    Public Property ClenskyStat As String
        Get
            Return _clenskyStat
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ClenskyStat", _clenskyStat, value)
        End Set
    End Property
    Private _clenskyStat As String

    ''' <summary>
    ''' Size(1): the region is a single character.
    ''' </summary>
    <Size(1)>
    Public Property Region As String
        Get
            Return _region
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Region", _region, value)
        End Set
    End Property
    Private _region As String

    <Size(3)>
    Public Property Krajina As String
        Get
            Return _krajina
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Krajina", _krajina, value)
        End Set
    End Property
    Private _krajina As String

    <Size(3)>
    Public Property DruhObchodu As String
        Get
            Return _druhObchodu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DruhObchodu", _druhObchodu, value)
        End Set
    End Property
    Private _druhObchodu As String

    <Size(3)>
    Public Property DodaciePodmienky As String
        Get
            Return _dodaciePodmienky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DodaciePodmienky", _dodaciePodmienky, value)
        End Set
    End Property
    Private _dodaciePodmienky As String

    <Size(2)>
    Public Property DruhDopravy As String
        Get
            Return _druhDopravy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DruhDopravy", _druhDopravy, value)
        End Set
    End Property
    Private _druhDopravy As String

    ''' <summary>
    ''' The item list is held by reference: SetPropertyValue reacts only when a different list is
    ''' assigned, so adding or removing items in the same list raises no change notice.
    ''' </summary>
    <VisibleForReport>
    Public Property IntrastatPolozky As List(Of tTlacakIntrastatPolozka)
        Get
            Return _intrastatPolozky
        End Get
        Set(ByVal value As List(Of tTlacakIntrastatPolozka))
            SetPropertyValue(Of List(Of tTlacakIntrastatPolozka))("IntrastatPolozky", _intrastatPolozky, value)
        End Set
    End Property
    Private _intrastatPolozky As List(Of tTlacakIntrastatPolozka)

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Work rows log an empty string, so log entries say nothing about their content.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

''' <summary>
''' The item row repeats the header's shared fields and adds per-line detail; nothing in this class
''' links it back to a header.
''' </summary>
<Aplikacia(Fw.Base.eAplikaciaTyp.EcoSun),
 TypTabulky(TypTabulkyAttribute.Ciselnik.NevadzaTriedit),
 NazovTabulky("Pracovná tabuľka pre tlač položky Intrastat", "Pracovná tabuľka pre tlač položiek Intrastat")>
Public Class tTlacakIntrastatPolozka
    Inherits XPObjectObneDor

    ''' <summary>
    ''' As on the header, Triedenie is unsized text compared as text.
    ''' </summary>
    Public Property Triedenie As String
        Get
            Return _triedenie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Triedenie", _triedenie, value)
        End Set
    End Property
    Private _triedenie As String

    <Size(10)>
    Public Property Obdobie As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Obdobie", _obdobie, value)
        End Set
    End Property
    Private _obdobie As String

    <Size(8)>
    Public Property ColnySadzobnik As String
        Get
            Return _colnySadzobnik
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ColnySadzobnik", _colnySadzobnik, value)
        End Set
    End Property
    Private _colnySadzobnik As String

    ''' <summary>
    ''' The movement type is again stored as the eTpoh number.
    ''' </summary>
    Public Property TypPohybu As eTpoh
        Get
            Return _typPohybu
        End Get
        Set(ByVal value As eTpoh)
            SetPropertyValue(Of eTpoh)("TypPohybu", _typPohybu, value)
        End Set
    End Property
    Private _typPohybu As eTpoh

    Public Property FakturovanaSuma As Decimal
        Get
            Return _fakturovanaSuma
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("FakturovanaSuma", _fakturovanaSuma, value)
        End Set
    End Property
    Private _fakturovanaSuma As Decimal

    Public Property Hmotnost As Decimal
        Get
            Return _hmotnost
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Hmotnost", _hmotnost, value)
        End Set
    End Property
    Private _hmotnost As Decimal

    ''' <summary>
    ''' Size(20) caps CisloSkladu at 20 characters; CisloTovaru and NazovTovaru below have no Size
    ''' and get XPO's default length.
    ''' </summary>
    <Size(20)>
    Public Property CisloSkladu As String
        Get
            Return _cisloSkladu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloSkladu", _cisloSkladu, value)
        End Set
    End Property
    Private _cisloSkladu As String

    Public Property CisloTovaru As String
        Get
            Return _cisloTovaru
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloTovaru", _cisloTovaru, value)
        End Set
    End Property
    Private _cisloTovaru As String

    Public Property NazovTovaru As String
        Get
            Return _nazovTovaru
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("NazovTovaru", _nazovTovaru, value)
        End Set
    End Property
    Private _nazovTovaru As String

    ''' <summary>
    ''' CisloFa and CisloDl are Long numbers, not text, so leading zeros are not kept.
    ''' </summary>
    Public Property CisloFa As Long
        Get
            Return _cisloFa
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("CisloFa", _cisloFa, value)
        End Set
    End Property
    Private _cisloFa As Long

    Public Property CisloDl As Long
        Get
            Return _cisloDl
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("CisloDl", _cisloDl, value)
        End Set
    End Property
    Private _cisloDl As Long

    ''' <summary>
    ''' Datum is a plain Date; a row that never sets it keeps Date.MinValue.
    ''' </summary>
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
        End Set
    End Property
    Private _datum As Date

    ''' <summary>
    ''' Quantity and both prices are Decimal, and nothing in this class checks them against
    ''' FakturovanaSuma.
    ''' </summary>
    Public Property Mnozstvo As Decimal
        Get
            Return _mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("Mnozstvo", _mnozstvo, value)
        End Set
    End Property
    Private _mnozstvo As Decimal

    Public Property CenaBezDph As Decimal
        Get
            Return _cenaBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaBezDph", _cenaBezDph, value)
        End Set
    End Property
    Private _cenaBezDph As Decimal

    ''' <summary>
    ''' CenaON is a second Decimal price beside CenaBezDph; the class sets no rule linking the two.
    ''' </summary>
    Public Property CenaON As Decimal
        Get
            Return _cenaON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaON", _cenaON, value)
        End Set
    End Property
    Private _cenaON As Decimal

    <Size(3)>
    Public Property ClenskyStat As String
        Get
            Return _clenskyStat
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ClenskyStat", _clenskyStat, value)
        End Set
    End Property
    Private _clenskyStat As String

    <Size(1)>
    Public Property Region As String
        Get
            Return _region
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Region", _region, value)
        End Set
    End Property
    Private _region As String

    <Size(3)>
    Public Property Krajina As String
        Get
            Return _krajina
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Krajina", _krajina, value)
        End Set
    End Property
    Private _krajina As String

    <Size(3)>
    Public Property DruhObchodu As String
        Get
            Return _druhObchodu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DruhObchodu", _druhObchodu, value)
        End Set
    End Property
    Private _druhObchodu As String

    <Size(3)>
    Public Property DodaciePodmienky As String
        Get
            Return _dodaciePodmienky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DodaciePodmienky", _dodaciePodmienky, value)
        End Set
    End Property
    Private _dodaciePodmienky As String

    <Size(2)>
    Public Property DruhDopravy As String
        Get
            Return _druhDopravy
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DruhDopravy", _druhDopravy, value)
        End Set
    End Property
    Private _druhDopravy As String

    ''' <summary>
    ''' PartnerID_ICDPH is text without Size, so XPO's default length applies.
    ''' </summary>
    Public Property PartnerID_ICDPH As String
        Get
            Return _partnerID_ICDPH
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("PartnerID_ICDPH", _partnerID_ICDPH, value)
        End Set
    End Property
    Private _partnerID_ICDPH As String

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Same empty log text as the header.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
