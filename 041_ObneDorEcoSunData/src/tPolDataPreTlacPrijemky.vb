' Builds a non-persistent row of purchase and selling prices, line totals and margin for one
' tPolFS line, so a receipt report can print them. All values are computed once in the constructor
' through PripravData. The Format properties then render them with the rounding format strings
' passed in, one for purchase and one for selling prices, and with a fixed two-decimal format for
' costs and margin. The selling price is read by property name from the card or its catalog, and
' that name is assembled from the VAT choice and the numeric value of the price level.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Nedefinovany)>
<AplikaciaAttribute(eAplikaciaTyp.EcoSun)>
<NazovTabulkyAttribute("Pracovná tabuľka pre tlač príjemky", "Pracovná tabuľka pre tlač príjemky")>
<NonPersistent>
<VisibleForReport>
Public Class tPolDataPreTlacPrijemky
    Inherits XpoEcoSun

    ''' <summary>
    ''' pZapocitatDph selects prices with or without DPH on both the purchase and the selling side;
    ''' the two format strings are kept for the Format properties.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun, pPolozka As tPolFS, pCenovaHladina As eCenoveHladiny, pZapocitatDph As Boolean, pZapocitatNeskladove As Boolean, pZaokruhlenieNakupnychCien As String, pZaokruhleniePredajnychCien As String)
        MyBase.New(session)

        lZaokruhlenieNakupnychCien = pZaokruhlenieNakupnychCien
        lZaokruhleniePredajnychCien = pZaokruhleniePredajnychCien

        PripravData(pPolozka, pCenovaHladina, pZapocitatDph)
    End Sub
#Region " Properties "
    ''' <summary>
    ''' .NET numeric format strings handed to Decimal.ToString for purchase and selling prices
    ''' respectively.
    ''' </summary>
    Private lZaokruhlenieNakupnychCien As String
    Private lZaokruhleniePredajnychCien As String

    Private _nakupnaCena As Decimal
    Private _nakupnaCenaSpolu As Decimal
    Private _predajnaCena As Decimal
    Private _predajnaCenaSpolu As Decimal
    Private _obstaravacieNaklady As Decimal
    ''' <summary>
    ''' Markup in percent over the purchase price, filled by DajMarzu.
    ''' </summary>
    Private _marza As Decimal

    Public Property NakupnaCena As Decimal
        Get
            Return _nakupnaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NakupnaCena), _nakupnaCena, value)
        End Set
    End Property
    Public Property NakupnaCenaSpolu As Decimal
        Get
            Return _nakupnaCenaSpolu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(NakupnaCenaSpolu), _nakupnaCenaSpolu, value)
        End Set
    End Property
    Public Property PredajnaCena As Decimal
        Get
            Return _predajnaCena
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PredajnaCena), _predajnaCena, value)
        End Set
    End Property
    Public Property PredajnaCenaSpolu As Decimal
        Get
            Return _predajnaCenaSpolu
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(PredajnaCenaSpolu), _predajnaCenaSpolu, value)
        End Set
    End Property
    Public Property ObstaravacieNaklady As Decimal
        Get
            Return _obstaravacieNaklady
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(ObstaravacieNaklady), _obstaravacieNaklady, value)
        End Set
    End Property
    Public Property Marza As Decimal
        Get
            Return _marza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(Marza), _marza, value)
        End Set
    End Property
    Public ReadOnly Property FormatNakupnaCena As String
        Get
            Return NakupnaCena.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property
    Public ReadOnly Property FormatNakupnaCenaSpolu As String
        Get
            Return NakupnaCenaSpolu.ToString(lZaokruhlenieNakupnychCien)
        End Get
    End Property
    Public ReadOnly Property FormatPredajnaCena As String
        Get
            Return PredajnaCena.ToString(lZaokruhleniePredajnychCien)
        End Get
    End Property
    Public ReadOnly Property FormatPredajnaCenaSpolu As String
        Get
            Return PredajnaCenaSpolu.ToString(lZaokruhleniePredajnychCien)
        End Get
    End Property
    Public ReadOnly Property FormatObstaravacieNaklady As String
        Get
            ' n2 gives two decimals with group separators in the current culture, independent of
            ' the rounding strings.
            Return ObstaravacieNaklady.ToString("n2")
        End Get
    End Property
    Public ReadOnly Property FormatMarza As String
        Get
            Return Marza.ToString("n2")
        End Get
    End Property

#End Region
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    ''' <summary>
    ''' Unit purchase price of the line, taken with or without DPH to match the selling side.
    ''' </summary>
    Private Function DajNakupnuCenu(pPolozka As tPolFS, pZapocitatDph As Boolean) As Decimal
        If pZapocitatDph Then
            Return pPolozka.CenaDph
        Else
            Return pPolozka.CenaBezDph
        End If
    End Function
    ''' <summary>
    ''' An empty price name yields 0. When pKarta.Sklad.Neviazany is true, the value is read from
    ''' the card under the name with a Neviazana suffix; otherwise it is read from the catalog under
    ''' the plain name, in both cases through GetMemberValue and converted with CDec.
    ''' </summary>
    Private Function DajPredajnuCenu(pKarta As tKarta, pNazovCeny As String) As Decimal
        Dim lCena As Decimal = 0
        If (Not String.IsNullOrEmpty(pNazovCeny)) Then
            If pKarta.Sklad.Neviazany Then
                lCena = CDec(pKarta.GetMemberValue(pNazovCeny & "Neviazana")) 'V ceniku sa zapisuje na karty skladu
            Else
                lCena = CDec(pKarta.Katalog.GetMemberValue(pNazovCeny))
            End If
        End If
        Return lCena
    End Function
    ''' <summary>
    ''' Assembles, for example, CenaDph2 for prices with DPH at a level whose numeric value is 2, or
    ''' CenaBezDph2 without DPH; if converting the level throws, an empty name is returned, so
    ''' DajPredajnuCenu gives 0.
    ''' </summary>
    Private Function DajNazovCenyPredajnej(pKarta As tKarta, pCenovaHladina As eCenoveHladiny, pZapocitatDph As Boolean) As String
        Dim lCena As String = String.Empty


        lCena += "Cena"
        If pZapocitatDph Then
            lCena += "Dph"
        Else
            lCena += "BezDph"
        End If
        Try
            lCena += CInt(pCenovaHladina).ToString
        Catch ex As Exception
            Return String.Empty
        End Try
        Return lCena
    End Function
    ''' <summary>
    ''' Returns 0 when either price is 0, avoiding a division by zero. Otherwise it gives the markup
    ''' over purchase price in percent: selling 100 and purchase 80 give 100 / 0.8 - 100 = 25.
    ''' </summary>
    Private Function DajMarzu(pPolozka As tPolFS) As Decimal
        Dim lMarza As Decimal = 0

        If NakupnaCena = 0 Or PredajnaCena = 0 Then
            Return 0
        End If

        lMarza = (PredajnaCena / (NakupnaCena / 100)) - 100
        Return lMarza
    End Function
    '------------------------------------------------------------------------------------
    ' PripravData
    '------------------------------------------------------------------------------------
    ''' <summary>
    ''' Pripravi data pre dana polozku
    ''' </summary>
    ''' <param name="pPolozka">Polozka, pre ktoru chceme pripravit data</param>
    ''' <remarks></remarks>
    Private Sub PripravData(pPolozka As tPolFS, pCenovaHladina As eCenoveHladiny, pZapocitatDph As Boolean)
        ' Without a card the selling price stays 0, and so does its total.
        If Not pPolozka.SkladKarta Is Nothing Then
            PredajnaCena = DajPredajnuCenu(pPolozka.SkladKarta, DajNazovCenyPredajnej(pPolozka.SkladKarta, pCenovaHladina, pZapocitatDph))
        End If
        ' Both totals multiply the unit price by the line's Prijem quantity.
        PredajnaCenaSpolu = PredajnaCena * pPolozka.Prijem
        NakupnaCena = DajNakupnuCenu(pPolozka, pZapocitatDph)
        NakupnaCenaSpolu = NakupnaCena * pPolozka.Prijem
        ' Margin is computed last because DajMarzu reads the NakupnaCena and PredajnaCena values
        ' set just above.
        Marza = DajMarzu(pPolozka)
    End Sub
End Class
Public MustInherit Class TypViazanostiCeny
End Class
Public Class NeviazanaCena
End Class
Public Class ViazanaCena
End Class
