' Builds one non-persistent header row for a bank-account movement printout from a bank record and
' a cut-off date. The constructor copies the bank's identifying text fields, resolves the currency
' code through DajKodMeny and computes the opening balance through DajPocStav, which queries bank
' documents in the same session. Item rows of tTlacakPohybBankUctu hold a reference back to an
' instance of this class.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Pracovná tabuľka pre tlač hlavičky pohybov bankových účtov
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pracovna)>
<Aplikacia(eAplikaciaTyp.TlacSpravy)>
<NazovTabulky("Pracovná tabuľka pre tlač hlavičky pohybu bankového účtu", "Pracovná tabuľka pre tlač hlavičky pohybov bankových účtov")>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakHlavickaPohybBankUctu
    Inherits XpoEcoSun

    Private _banka As String
    Private _bankaNazov As String
    Private _iBAN As String
    Private _ucet As String
    Private _mena As String
    Private _pocStav As Decimal

    ''' <summary>
    ''' A Nothing bank is accepted: every text field then stays Nothing, Mena becomes "EUR" and
    ''' PocStav stays 0.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun, pBanka As tBanka, pDatum As DateTime)
        MyBase.New(session)
        Me.Banka = pBanka?.Cislo
        Me.BankaNazov = pBanka?.Nazov
        Me.IBAN = pBanka?.BankaIBAN
        Me.Ucet = pBanka?.Ucet?.Ucet
        Me.Mena = DajKodMeny(pBanka)
        Me.PocStav = DajPocStav(pBanka, pDatum)
    End Sub

    ''' <summary>
    ''' Opening balance as of the start of pDatum: the bank's stored PocStav plus Kredit + Debet of
    ''' every bank document of this bank dated on an earlier day. Both sides are compared by date
    ''' only, so documents dated on pDatum itself are excluded. Debet is added, not subtracted, so
    ''' its stored sign decides the effect; for example PocStav 1000 and one earlier document with
    ''' Kredit 300 and Debet -100 give 1200.
    ''' </summary>
    Private Function DajPocStav(pBanka As tBanka, pDatum As DateTime) As Decimal
        DajPocStav = 0D
        If pBanka Is Nothing Then Exit Function
        DajPocStav = pBanka.PocStav
        ' Documents are matched to the bank by Oid, and the Order By has no effect on the sum.
        Dim dokdlady = From doklad In New XPQuery(Of tBankovyDoklad)(Session)
                       Order By doklad.Datum
                       Where doklad.Banka.Oid = pBanka.Oid AndAlso doklad.Datum.Date < pDatum.Date
        Dim pohyby As Decimal = dokdlady.Sum(Function(x) x.Kredit + x.Debet)
        DajPocStav += pohyby
    End Function

    Private Function DajKodMeny(pBanka As tBanka) As String
        ' Falls back to "EUR" when there is no bank or the bank has no currency; otherwise the
        ' currency's KodMeny is returned as stored.
        If pBanka?.Mena Is Nothing Then Return "EUR"
        Return pBanka?.Mena?.KodMeny
    End Function

    Public Property Banka As String
        Get
            Return _banka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Banka", _banka, value)
        End Set
    End Property

    Public Property BankaNazov As String
        Get
            Return _bankaNazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("BankaNazov", _bankaNazov, value)
        End Set
    End Property

    Public Property IBAN As String
        Get
            Return _iBAN
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("IBAN", _iBAN, value)
        End Set
    End Property

    Public Property Ucet As String
        Get
            Return _ucet
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Ucet", _ucet, value)
        End Set
    End Property

    Public Property Mena As String
        Get
            Return _mena
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Mena", _mena, value)
        End Set
    End Property

    Public Property PocStav As Decimal
        Get
            Return _pocStav
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PocStav", _pocStav, value)
        End Set
    End Property

    ''' <summary>
    ''' Overridden to return an empty string for every header row.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
