' Builds one non-persistent print row for a single bank document item, tied to a
' tTlacakHlavickaPohybBankUctu header. The constructor copies identifying data from the item and
' splits its signed amount into Kredit or Debet through NaplnCiastku. It also stores a closing
' balance that the caller computes and passes in. Each row holds a reference to its header, so it
' can reach the header's bank data and opening balance.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Pracovná tabuľka pre tlač pohybov bankových účtov
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pracovna)>
<Aplikacia(eAplikaciaTyp.TlacSpravy)>
<NazovTabulky("Pracovná tabuľka pre tlač pohybu bankového účtu", "Pracovná tabuľka pre tlač pohybov bankových účtov")>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakPohybBankUctu
    Inherits XpoEcoSun

    Private _hlavickaPohybu As tTlacakHlavickaPohybBankUctu
    Private _polozka As Integer
    Private _druhDokladu As String
    Private _cisloDokladu As String
    Private _datum As Date
    Private _ucet As String
    Private _kredit As Decimal
    Private _debet As Decimal
    Private _konecnyStav As Decimal
    Private _poznamka As String

    ''' <summary>
    ''' pPolozka is dereferenced directly and must not be Nothing; only DruhDokladu and Ucet use ?.
    ''' and fall back to Nothing. pKonecnyStav is not checked against the amount, so the caller must
    ''' keep the running balance itself, for example a previous 1200 plus an item of -100 giving
    ''' 1100.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun, pHlavickaPohybu As tTlacakHlavickaPohybBankUctu, pPolozka As tBankovyDokladPol, pKonecnyStav As Decimal)
        MyBase.New(session)
        Me.HlavickaPohybu = pHlavickaPohybu
        Me.DruhDokladu = pPolozka.DruhDokladu?.Druh
        ' The document number is turned into text with ToString, whatever its type on the item.
        Me.CisloDokladu = pPolozka.CisloDokladu.ToString
        Me.Datum = pPolozka.Datum
        Me.Ucet = pPolozka.Ucet?.Ucet
        NaplnCiastku(pPolozka)
        Me.KonecnyStav = pKonecnyStav
        Me.Poznamka = pPolozka.Poznamka
        Me.Polozka = pPolozka.Polozka
    End Sub

    Public Property HlavickaPohybu As tTlacakHlavickaPohybBankUctu
        Get
            Return _hlavickaPohybu
        End Get
        Set(value As tTlacakHlavickaPohybBankUctu)
            SetPropertyValue(Of tTlacakHlavickaPohybBankUctu)("HlavickaPohybu", _hlavickaPohybu, value)
        End Set
    End Property

    Public Property Polozka As Integer
        Get
            Return _polozka
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("Polozka", _polozka, value)
        End Set
    End Property

    Public Property DruhDokladu As String
        Get
            Return _druhDokladu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DruhDokladu", _druhDokladu, value)
        End Set
    End Property

    Public Property CisloDokladu As String
        Get
            Return _cisloDokladu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("Datum", _datum, value)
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

    Public Property Kredit As Decimal
        Get
            Return _kredit
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Kredit", _kredit, value)
        End Set
    End Property

    Public Property Debet As Decimal
        Get
            Return _debet
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Debet", _debet, value)
        End Set
    End Property

    Public Property KonecnyStav As Decimal
        Get
            Return _konecnyStav
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("KonecnyStav", _konecnyStav, value)
        End Set
    End Property

    Public Property Poznamka As String
        Get
            Return _poznamka
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Poznamka", _poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Overridden to return an empty string for every item row.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Routes the signed amount into one column and keeps its sign: -120 sets Debet to -120 and
    ''' leaves Kredit at 0, and 250 sets Kredit to 250 and leaves Debet at 0. An amount of 0 leaves
    ''' both at their default of 0. This relies on both fields starting at 0, so a second call on
    ''' the same row would not clear the column set earlier.
    ''' </summary>
    Private Sub NaplnCiastku(pPolozka As tBankovyDokladPol)

        If pPolozka.Ciastka < 0D Then
            Me.Debet = pPolozka.Ciastka
        ElseIf pPolozka.Ciastka > 0D Then
            Me.Kredit = pPolozka.Ciastka
        End If

    End Sub

End Class
