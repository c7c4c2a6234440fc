' Builds a one-off, in-memory summary of a receipt document for printing. The constructor stores
' the purchase-price format string and then calls PripravData. PripravData runs DajPrijemBezON
' over the stock items and DajObstaravacieNaklady over the document's cost entries, then writes
' the results into the properties. PrijemSON is the sum of those results, and HodnotaDokladu is
' copied from the document. The Format* properties turn each number into text with the stored
' format string, so the numbers are computed once and only formatted on each read.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<AplikaciaAttribute(eAplikaciaTyp.SkladyWin)>
<NazovTabulkyAttribute("Pracovná tabuľka pre tlač príjemky", "Pracovná tabuľka pre tlač príjemky")>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.NieJeCiselnik)>
<VisibleForReport>
<NonPersistent>
Public Class tDataPreTlacRekapPrijemky
    Inherits XpoEcoSun

#Region "Declarations"
    ''' <summary>
    ''' Numeric format string passed to Decimal.ToString by every Format* property; when it is
    ''' Nothing or empty, the general format is used.
    ''' </summary>
    Private lZaokruhlenieNakupnychCien As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Values are computed only here, so later changes to pDoklad or its items are not reflected
    ''' unless a new instance is built.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun, ByVal pDoklad As tDokladPE, ByVal pZaokruhlenieNakupnychCien As String)
        MyBase.New(session)
        lZaokruhlenieNakupnychCien = pZaokruhlenieNakupnychCien
        PripravData(pDoklad)
    End Sub
#End Region

#Region "Properties"
    Dim _prijemBezON As Decimal
    Public Property PrijemBezON As Decimal
        Get
            Return _prijemBezON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PrijemBezON), _prijemBezON, value)
        End Set
    End Property

    Dim _prijemSON As Decimal
    Public Property PrijemSON As Decimal
        Get
            Return _prijemSON
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PrijemSON), _prijemSON, value)
        End Set
    End Property

    Dim _oNzDokladu As Decimal
    Public Property ONzDokladu As Decimal
        Get
            Return _oNzDokladu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ONzDokladu), _oNzDokladu, value)
        End Set
    End Property

    Dim _oNzInychDokladov As Decimal
    Public Property ONzInychDokladov As Decimal
        Get
            Return _oNzInychDokladov
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ONzInychDokladov), _oNzInychDokladov, value)
        End Set
    End Property

    Dim _hodnotaDokladu As Decimal
    Public Property HodnotaDokladu As Decimal
        Get
            Return _hodnotaDokladu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(HodnotaDokladu), _hodnotaDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Formatting follows the current culture; for example, 1234.5 with "n2" gives "1,234.50" under
    ''' en-US.
    ''' </summary>
    Public ReadOnly Property FormatPrijemBezON As String
        Get
            Return PrijemBezON.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property

    Public ReadOnly Property FormatPrijemSON As String
        Get
            Return PrijemSON.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property

    Public ReadOnly Property FormatONzDokladu As String
        Get
            Return ONzDokladu.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property

    Public ReadOnly Property FormatONzInychDokladov As String
        Get
            Return ONzInychDokladov.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property

    Public ReadOnly Property FormatHodnotaDokladu As String
        Get
            Return HodnotaDokladu.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Adds CenaBezDph × Prijem for items whose SkladKarta exists and is marked Skladova; items
    ''' without a card or with a non-stock card add nothing. For example, stock items 10 × 3 and 2.5
    ''' × 4 plus one non-stock item give 40.
    ''' </summary>
    Private Function DajPrijemBezON(ByVal pDoklad As tDokladPE) As Decimal
        DajPrijemBezON = 0

        For Each lPolozka As tPolFS In pDoklad.Polozky
            If lPolozka.SkladKarta IsNot Nothing AndAlso lPolozka.SkladKarta.Skladova Then
                DajPrijemBezON += lPolozka.CenaBezDph * lPolozka.Prijem
            End If
        Next

        Return DajPrijemBezON
    End Function

    ''' <summary>
    ''' Splits the ON1 amounts of the document's cost entries into two totals: entries with
    ''' ZPoloziek go to Item1 and all others go to Item2. For entries 5 (ZPoloziek), 2 and 1, the
    ''' result is (5, 3).
    ''' </summary>
    Private Function DajObstaravacieNaklady(ByVal pDoklad As tDokladPE) As Tuple(Of Decimal, Decimal)
        Dim lOnZDokladu As Decimal = 0
        Dim lOnZInychDokladov As Decimal = 0

        For Each lON As tON In pDoklad.ONPolozky
            If lON.ZPoloziek Then
                lOnZDokladu += lON.ON1
            Else
                lOnZInychDokladov += lON.ON1
            End If
        Next

        Return New Tuple(Of Decimal, Decimal)(lOnZDokladu, lOnZInychDokladov)
    End Function

    Private Function DajHodnotuVPredajnychCenach(ByVal pDoklad As tDokladPE) As Decimal
        DajHodnotuVPredajnychCenach = 0

        For Each lPolozka As tPolFS In pDoklad.Polozky
            DajHodnotuVPredajnychCenach += lPolozka.DataPreTlacPrijemky.PredajnaCenaSpolu
        Next
    End Function

    Private Sub PripravData(ByVal pDoklad As tDokladPE)
        Dim lPrijemBezOn As Decimal = DajPrijemBezON(pDoklad)
        Dim lOn As Tuple(Of Decimal, Decimal) = DajObstaravacieNaklady(pDoklad)
        PrijemBezON = lPrijemBezOn
        ONzDokladu = lOn.Item1
        ONzInychDokladov = lOn.Item2
        ' Continuing the examples, 40 + 5 + 3 gives a PrijemSON of 48; the costs are added whole,
        ' with no filtering by item type.
        PrijemSON = lPrijemBezOn + lOn.Item1 + lOn.Item2
        ' Taken from the document's own Zaklad rather than summed from the items, so it can differ
        ' from PrijemBezON, which leaves out non-stock items.
        HodnotaDokladu = pDoklad.Zaklad
    End Sub
#End Region
End Class
