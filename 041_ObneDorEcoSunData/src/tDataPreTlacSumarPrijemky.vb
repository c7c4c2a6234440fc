' Builds an in-memory set of receipt totals for printing: received quantity, purchase and sale
' value, acquisition costs and margin. The constructor keeps three format strings and calls
' PripravData, which fills the properties in order. Marza must come last because DajMarzu reads
' NakupnaCena and PredajnaCena. Every summing helper applies the same filter: items with a
' SkladKarta marked Skladova always count, while others (including items with no card) count only
' when pZapocitatNeskladove is True. DajSumarPredajnejCeny also adds to PredajnaCenaPreMarzu as a
' side effect, so that property is filled by that call.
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
Public Class tDataPreTlacSumarPrijemky
    Inherits XpoEcoSun

#Region "Declarations"
    ''' <summary>
    ''' Quantity format string; the two fields that follow hold the purchase and sale price formats
    ''' used by the Format* properties.
    ''' </summary>
    Private lZaokruhlanieMnozstva As String
    Private lZaokruhlenieNakupnychCien As String
    Private lZaokruhleniePredajnychCien As String
#End Region

#Region "Constructors"
    ''' <summary>
    ''' With pZapocitatNeskladove False, the totals cover only stock items; the flag is used only
    ''' during construction.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun, ByVal pDoklad As tDokladPE, ByVal pZapocitatNeskladove As Boolean, ByVal pZaokruhlanieMnozstva As String, ByVal pZaokruhlenieNakupnychCien As String, ByVal pZaokruhleniePredajnychCien As String)
        MyBase.New(session)
        lZaokruhlanieMnozstva = pZaokruhlanieMnozstva
        lZaokruhlenieNakupnychCien = pZaokruhlenieNakupnychCien
        lZaokruhleniePredajnychCien = pZaokruhleniePredajnychCien
        PripravData(pDoklad, pZapocitatNeskladove)
    End Sub
#End Region

#Region "Properties"
    Dim _mnozstvo As Decimal
    Public Property Mnozstvo As Decimal
        Get
            Return _mnozstvo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Mnozstvo), _mnozstvo, value)
        End Set
    End Property

    Dim _nakupnaCena As Decimal
    Public Property NakupnaCena As Decimal
        Get
            Return _nakupnaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NakupnaCena), _nakupnaCena, value)
        End Set
    End Property

    Dim _predajnaCena As Decimal
    Public Property PredajnaCena As Decimal
        Get
            Return _predajnaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PredajnaCena), _predajnaCena, value)
        End Set
    End Property

    Dim _predajnaCenaPreMarzu As Decimal
    Public Property PredajnaCenaPreMarzu As Decimal
        Get
            Return _predajnaCenaPreMarzu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PredajnaCenaPreMarzu), _predajnaCenaPreMarzu, value)
        End Set
    End Property

    Dim _obstaravacieNaklady As Decimal
    Public Property ObstaravacieNaklady As Decimal
        Get
            Return _obstaravacieNaklady
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ObstaravacieNaklady), _obstaravacieNaklady, value)
        End Set
    End Property

    Dim _marza As Decimal
    Public Property Marza As Decimal
        Get
            Return _marza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Marza), _marza, value)
        End Set
    End Property

    Public ReadOnly Property FormatMnozstvo As String
        Get
            Return Mnozstvo.ToString(lZaokruhlanieMnozstva)
        End Get
    End Property

    Public ReadOnly Property FormatNakupnaCena As String
        Get
            Return NakupnaCena.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property

    Public ReadOnly Property FormatPredajnaCena As String
        Get
            Return PredajnaCena.ToString(lZaokruhleniePredajnychCien)
        End Get
    End Property

    Public ReadOnly Property FormatObstaravacieNaklady As String
        Get
            Return ObstaravacieNaklady.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property

    Public ReadOnly Property FormatMarza As String
        Get
            ' Always uses two decimals, regardless of the format strings passed to the
            ' constructor.
            Return Marza.ToString("n2")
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
    ''' Sums Prijem as entered, without multiplying by Prijem_mj as DajSumarPredajnejCeny does. For
    ''' a stock item of 10 and a non-stock item of 4, the result is 10, or 14 when non-stock items
    ''' are included.
    ''' </summary>
    Private Function DajSumarMnozstva(ByVal pDoklad As tDokladPE, ByVal pZapocitatNeskladove As Boolean) As Decimal
        DajSumarMnozstva = 0

        For Each lPolozka As tPolFS In pDoklad.Polozky
            If lPolozka.SkladKarta IsNot Nothing AndAlso lPolozka.SkladKarta.Skladova Then
                DajSumarMnozstva += lPolozka.Prijem
            Else
                If pZapocitatNeskladove Then
                    DajSumarMnozstva += lPolozka.Prijem
                End If
            End If
        Next

        Return DajSumarMnozstva
    End Function

    ''' <summary>
    ''' Adds each counted item's DataPreTlacPrijemky.NakupnaCenaSpolu, reading it from the item's
    ''' print data rather than from prices on the item itself.
    ''' </summary>
    Private Function DajSumarNakupnejCeny(ByVal pDoklad As tDokladPE, ByVal pZapocitatNeskladove As Boolean) As Decimal
        DajSumarNakupnejCeny = 0

        For Each lPolozka As tPolFS In pDoklad.Polozky
            If lPolozka.SkladKarta IsNot Nothing AndAlso lPolozka.SkladKarta.Skladova Then
                DajSumarNakupnejCeny += lPolozka.DataPreTlacPrijemky.NakupnaCenaSpolu
            Else
                If pZapocitatNeskladove Then
                    DajSumarNakupnejCeny += lPolozka.DataPreTlacPrijemky.NakupnaCenaSpolu
                End If
            End If
        Next

        Return DajSumarNakupnejCeny
    End Function

    ''' <summary>
    ''' Returns through the function-name variable, which VB gives back at End Function even without
    ''' a Return statement. Besides the total sale value, it adds each counted item's sale price per
    ''' unit to PredajnaCenaPreMarzu, so that property ends up as a sum of unit prices, not a value
    ''' total.
    ''' </summary>
    Private Function DajSumarPredajnejCeny(ByVal pDoklad As tDokladPE, ByVal pZapocitatNeskladove As Boolean) As Decimal
        DajSumarPredajnejCeny = 0

        For Each lPolozka As tPolFS In pDoklad.Polozky
            ' The unit count is Prijem × Prijem_mj; for PredajnaCenaSpolu 120, Prijem 10 and
            ' Prijem_mj 2, the unit price is 120 / 20 = 6.
            Dim lMnozstvo As Decimal = lPolozka.Prijem * lPolozka.Prijem_mj

            Dim llPredajnaCenaZaMernuJednotku As Decimal
            ' A zero count gives a unit price of 0 instead of dividing by zero.
            If lMnozstvo = 0 Then
                llPredajnaCenaZaMernuJednotku = 0
            Else
                llPredajnaCenaZaMernuJednotku = lPolozka.DataPreTlacPrijemky.PredajnaCenaSpolu / lMnozstvo
            End If

            If lPolozka.SkladKarta IsNot Nothing AndAlso lPolozka.SkladKarta.Skladova Then
                DajSumarPredajnejCeny += lPolozka.DataPreTlacPrijemky.PredajnaCenaSpolu
                PredajnaCenaPreMarzu += llPredajnaCenaZaMernuJednotku
            Else
                If pZapocitatNeskladove Then
                    DajSumarPredajnejCeny += lPolozka.DataPreTlacPrijemky.PredajnaCenaSpolu
                    PredajnaCenaPreMarzu += llPredajnaCenaZaMernuJednotku
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Sums item-level ON1 under the stock filter, unlike tDataPreTlacRekapPrijemky, which takes
    ''' costs from the document's ONPolozky list.
    ''' </summary>
    Private Function DajObstaravacieNaklady(ByVal pDoklad As tDokladPE, ByVal pZapocitatNeskladove As Boolean) As Decimal
        Dim lON As Decimal = 0

        For Each lPolozka As tPolFS In pDoklad.Polozky
            If lPolozka.SkladKarta IsNot Nothing AndAlso lPolozka.SkladKarta.Skladova Then
                lON += lPolozka.ON1
            Else
                If pZapocitatNeskladove Then
                    lON += lPolozka.ON1
                End If
            End If
        Next

        Return lON
    End Function

    ''' <summary>
    ''' Markup in percent over purchase value: PredajnaCena / (NakupnaCena / 100) − 100. For
    ''' NakupnaCena 80 and PredajnaCena 100, it is 100 / 0.8 − 100 = 25. If either total is 0, it
    ''' returns 0, which also keeps the division from failing; a sale value below the purchase value
    ''' gives a negative result.
    ''' </summary>
    Private Function DajMarzu() As Decimal
        DajMarzu = 0
        If NakupnaCena = 0 Or PredajnaCena = 0 Then Exit Function
        DajMarzu = (PredajnaCena / (NakupnaCena / 100D)) - 100
    End Function

    Private Sub PripravData(ByVal pDoklad As tDokladPE, pZapocitatNeskladove As Boolean)
        Mnozstvo = DajSumarMnozstva(pDoklad, pZapocitatNeskladove)
        NakupnaCena = DajSumarNakupnejCeny(pDoklad, pZapocitatNeskladove)
        PredajnaCena = DajSumarPredajnejCeny(pDoklad, pZapocitatNeskladove)
        ObstaravacieNaklady = DajObstaravacieNaklady(pDoklad, pZapocitatNeskladove)
        Marza = DajMarzu()
    End Sub
#End Region
End Class
