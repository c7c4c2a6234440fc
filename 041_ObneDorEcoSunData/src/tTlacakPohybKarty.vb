' Builds one printed movement row for a stock card from a document line, paired with a header row
' and a balance passed in by the caller. The constructor copies dates, document numbers,
' quantities and prices. It also keeps three format strings that the Format properties later apply
' to turn values into report text. Purchase and sale prices are split by the document's movement
' direction, and VE and VI issues get separate columns.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.PracovnaTabulka)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Pracovná tabuľka pre tlač pohybov na skladovej karte", "Pracovná tabuľka pre tlač pohybov na skladových kartách")>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakPohybKarty
    Inherits XpoEcoSun

    ''' <summary>
    ''' These hold the format strings for Decimal.ToString that the Format properties use. They are
    ''' set once, in the constructor.
    ''' </summary>
    Private _lZaokruhlenieNakupCien As String
    Private _lZaokruhleniePredajCien As String
    Private _lZaokruhlenieMnozstva As String


    Public Sub New(ByVal session As UnitOfWorkEcoSun, ByVal pPolozka As tPolFS, pHlavickaPohybu As tTlacakHlavickaPohybuKarty, ByVal pZostatok As Decimal,
                   ByVal pZaokruhlenieNakupCien As String, ByVal pZaokruhleniePredajCien As String, ByVal pZaokruhlenieMnozstva As String)
        MyBase.New(session)

        Me._lZaokruhlenieNakupCien = pZaokruhlenieNakupCien
        Me._lZaokruhleniePredajCien = pZaokruhleniePredajCien
        Me._lZaokruhlenieMnozstva = pZaokruhlenieMnozstva

        HlavickaPohybu = pHlavickaPohybu
        Datum = pPolozka.DokladFS.Datum
        CisloDL = pPolozka.DokladFS.Cislo.ToString()
        CisloFA = pPolozka.DokladFS.CisloFa.ToString()
        Organizacia = DajNazovOrganizacie(pPolozka)
        Prijem = pPolozka.Prijem
        Vydaj = pPolozka.Vydaj
        ' The balance is taken as given; nothing here adds Prijem or subtracts Vydaj.
        Zostatok = pZostatok

        ' The average price is looked up by the month number of the document date, e.g. a March
        ' date asks for period 3; the year plays no part here.
        PriemernaCena = pPolozka.SkladKarta.Katalog.PriemernaCenaZaObdobie(pPolozka.DokladFS.Datum.Month)

        NakupnaCena = DajNakupnuCenu(pPolozka)
        PredajnaCena = DajPredajnuCenu(pPolozka)
        TypPohybu = pPolozka.DokladFS.Tpoh.ToString()

        ' Only VE and VI movements fill their own issue column. Any other type leaves both at 0,
        ' while Vydaj still holds the quantity.
        Select Case pPolozka.DokladFS.Tpoh
            Case eTpoh.VE
                VydajVE = pPolozka.Vydaj
            Case eTpoh.VI
                VydajVI = pPolozka.Vydaj
        End Select

        ' The EAN comes from the header, not the line, so every row under one header shows the
        ' same code.
        EANPohybu = pHlavickaPohybu.EanKarty
    End Sub


    <Persistent>
    Public Property HlavickaPohybu As tTlacakHlavickaPohybuKarty

    <Persistent>
    Public Property Datum As Date
    <Persistent>
    Public Property CisloDL As String
    <Persistent>
    Public Property CisloFA As String
    <Persistent>
    Public Property Organizacia As String
    <Persistent>
    Public Property Prijem As Decimal
    <Persistent>
    Public Property Vydaj As Decimal


    <Persistent>
    Public Property VydajVE As Decimal


    <Persistent>
    Public Property VydajVI As Decimal
    <Persistent>
    Public Property Zostatok As Decimal

    <Persistent>
    Public Property PriemernaCena As Decimal

    <Persistent>
    Public Property NakupnaCena As Decimal
    <Persistent>
    Public Property PredajnaCena As Decimal
    <Persistent>
    Public Property TypPohybu As String

    <Persistent>
    Public Property EANPohybu As String

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' A zero price prints as an empty string instead of a formatted zero, e.g. 12.5 with format
    ''' "0.00" gives "12.50". Since DajNakupnuCenu returns 0 for non-receipt documents, issue rows
    ''' show a blank purchase price.
    ''' </summary>
    Public ReadOnly Property FormatNakupnaCena As String
        Get
            Dim format As String = String.Empty
            If NakupnaCena <> 0 Then
                format = NakupnaCena.ToString(_lZaokruhlenieNakupCien)
            End If
            Return format
        End Get
    End Property

    Public ReadOnly Property FormatPredajnaCena As String
        Get
            Dim format As String = String.Empty
            If PredajnaCena <> 0 Then
                format = PredajnaCena.ToString(_lZaokruhleniePredajCien)
            End If
            Return format
        End Get
    End Property

    ''' <summary>
    ''' Receipt, issue and balance all share the quantity format, and each prints blank when zero.
    ''' </summary>
    Public ReadOnly Property FormatPrijem As String
        Get
            Dim format As String = String.Empty
            If Prijem <> 0 Then
                format = Prijem.ToString(_lZaokruhlenieMnozstva)
            End If
            Return format
        End Get
    End Property

    Public ReadOnly Property FormatVydaj As String
        Get
            Dim format As String = String.Empty
            If Vydaj <> 0 Then
                format = Vydaj.ToString(_lZaokruhlenieMnozstva)
            End If
            Return format
        End Get
    End Property

    Public ReadOnly Property FormatZostatok As String
        Get
            Dim format As String = String.Empty
            If Zostatok <> 0 Then
                format = Zostatok.ToString(_lZaokruhlenieMnozstva)
            End If
            Return format
        End Get
    End Property

    ''' <summary>
    ''' The net price without VAT counts as the purchase price only when the document is a receipt;
    ''' otherwise the result is 0.
    ''' </summary>
    Private Function DajNakupnuCenu(ByVal pPolozka As tPolFS) As Decimal
        Dim cena As Decimal = 0
        If pPolozka.DokladFS.TpohPrijem Then
            'nákupná cena
            cena = pPolozka.CenaBezDph
        End If
        Return cena
    End Function

    ''' <summary>
    ''' Mirrors DajNakupnuCenu: the same net price counts as the sale price only for issue
    ''' documents.
    ''' </summary>
    Private Function DajPredajnuCenu(ByVal pPolozka As tPolFS) As Decimal
        Dim cena As Decimal = 0
        If pPolozka.DokladFS.TpohVydaj Then
            'predajná cena
            cena = pPolozka.CenaBezDph
        End If
        Return cena
    End Function

    ''' <summary>
    ''' Falls back to the own organization from the global settings when the document has no
    ''' partner, so partnerless documents show that name.
    ''' </summary>
    Private Function DajNazovOrganizacie(ByVal pPolozka As tPolFS) As String
        Dim nazovOrganizacie As String = String.Empty

        If pPolozka.DokladFS.Organizacia Is Nothing Then
            nazovOrganizacie = Me.Uow.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia.Nazov
        Else
            nazovOrganizacie = pPolozka.DokladFS.Organizacia.Nazov
        End If

        Return nazovOrganizacie
    End Function

End Class
