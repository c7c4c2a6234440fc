' Holds in-memory data for a receipt report: one tParagonHeader with period, DKP, seller and
' grouping fields, and two lists of tParagonPomocnyPredavac rows, one per receipt line. Every
' property is a field behind SetPropertyValue, so bound editors and reports are told of changes.
' Nothing here loads or computes the values; the code that fills the report sets them and hands
' the header to the report, which reaches members marked VisibleForReport.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' NonPersistent keeps XPO from mapping a table, so a header exists only in its session and is
''' never saved.
''' </summary>
<NonPersistent>
<VisibleForReportAttribute>
Public Class tParagonHeader
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _obdobie As String
    Public Property Obdobie() As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value and raises change notification, keyed by the
            ' literal name "Obdobie", which must match the property name.
            SetPropertyValue(Of String)("Obdobie", _obdobie, value)
        End Set
    End Property
    Private _DKP As String
    Public Property DKP() As String
        Get
            Return _DKP
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("DKP", _DKP, value)
        End Set
    End Property
    Private _Predavac As String
    Public Property Predavac() As String
        Get
            Return _Predavac
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Predavac", _Predavac, value)
        End Set
    End Property

    ''' <summary>
    ''' Zoznam and DatumDen hold the same row type; only replacing a whole list goes through the
    ''' setter, and adding rows to an existing list raises nothing from this class.
    ''' </summary>
    Private _Zoznam As List(Of tParagonPomocnyPredavac)
    <VisibleForReportAttribute>
    Public Property Zoznam() As List(Of tParagonPomocnyPredavac)
        Get
            Return _Zoznam
        End Get
        Set(ByVal value As List(Of tParagonPomocnyPredavac))
            SetPropertyValue(Of List(Of tParagonPomocnyPredavac))("Zoznam", _Zoznam, value)
        End Set
    End Property
    Private _DatumDen As List(Of tParagonPomocnyPredavac)
    <VisibleForReportAttribute>
    Public Property DatumDen() As List(Of tParagonPomocnyPredavac)
        Get
            Return _DatumDen
        End Get
        Set(ByVal value As List(Of tParagonPomocnyPredavac))
            SetPropertyValue(Of List(Of tParagonPomocnyPredavac))("DatumDen", _DatumDen, value)
        End Set
    End Property

    Private _Zoskupenie As Integer
    Public Property Zoskupenie() As Integer
        Get
            Return _Zoskupenie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Zoskupenie", _Zoskupenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so this header adds no text to change logs.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

''' <summary>
''' One receipt line for the report: receipt number, item name, seller, date text and three price
''' figures.
''' </summary>
Public Class tParagonPomocnyPredavac
    Inherits XpoEcoSun

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Private _cislo As String
    Public Property Cislo() As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Cislo", _cislo, value)
        End Set
    End Property
    ''' <summary>
    ''' CisloParagonu is a Long, unlike the textual Cislo, so numeric sorting works on it.
    ''' </summary>
    Private _CisloParagonu As Long
    Public Property CisloParagonu() As Long
        Get
            Return _CisloParagonu
        End Get
        Set(ByVal value As Long)
            SetPropertyValue(Of Long)("CisloParagonu", _CisloParagonu, value)
        End Set
    End Property
    Private _Nazov As String
    Public Property Nazov() As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property
    Private _Predavac As String
    Public Property Predavac() As String
        Get
            Return _Predavac
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Predavac", _Predavac, value)
        End Set
    End Property
    ''' <summary>
    ''' Datum is stored as text, so any ordering a report applies to it is by characters, not by
    ''' time.
    ''' </summary>
    Private _Datum As String
    Public Property Datum() As String
        Get
            Return _Datum
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Datum", _Datum, value)
        End Set
    End Property

    Private _cenaPredZlavou As Decimal
    Public Property CenaPredZlavou() As Decimal
        Get
            Return _cenaPredZlavou
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaPredZlavou", _cenaPredZlavou, value)
        End Set
    End Property

    ''' <summary>
    ''' CenaPredZlavou, CenaPoZlave and HodnotaZlavy are set independently; nothing here derives one
    ''' from the others.
    ''' </summary>
    Private _cenaPoZlave As Decimal
    Public Property CenaPoZlave() As Decimal
        Get
            Return _cenaPoZlave
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("CenaPoZlave", _cenaPoZlave, value)
        End Set
    End Property

    Private _hodnotaZlavy As Decimal
    Public Property HodnotaZlavy() As Decimal
        Get
            Return _hodnotaZlavy
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("HodnotaZlavy", _hodnotaZlavy, value)
        End Set
    End Property

    ''' <summary>
    ''' Empty string: these rows add no text to change logs.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
