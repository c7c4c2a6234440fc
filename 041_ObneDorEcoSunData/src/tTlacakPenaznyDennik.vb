' Holds one line of a cash journal printout as a non-persistent XPO object. The constructor only
' binds the session, and every value is assigned from outside through the properties. Each setter
' goes through SetPropertyValue, which stores the value in its backing field and raises XPO's
' property-change notification when the value differs. Besides the document identity (dates, kind,
' number, text, PohybClenenie, DruhPohybu, Agenda), a line carries Ciastka, the PokladnaO..Z,
' BankaO..Z and PriebeznaO..V columns, a run of S-numbered decimal columns and a report title.
Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Pomocná tabuľka pre tlač peňažného denníka
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Pracovna)>
<Aplikacia(eAplikaciaTyp.PenaznyDennik)>
<NazovTabulky("Pomocná tabuľka pre tlač peňažného denníka", "Pomocná tabuľka pre tlač peňažného denníka")>
<NonPersistent>
Public Class tTlacakPenaznyDennik
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Backing fields keep the .NET defaults until a caller sets them: Date.MinValue for dates, 0
    ''' for numbers and Nothing for text and object references. A report therefore shows those
    ''' values for anything left unset.
    ''' </summary>
    Private _datumPocStavu As Date
    Private _poradCislo As Integer
    Private _datum As Date
    Private _druhDokladu As String
    ''' <summary>
    ''' The document number is held as Long here, while the bank item print row keeps its own
    ''' CisloDokladu as text.
    ''' </summary>
    Private _cisloDokladu As Long
    Private _text As String
    Private _pohybClenenie As tPohybCleneniePenaznyDennik
    Private _druhPohybu As String
    Private _agenda As tAgendaPenaznyDennik
    ''' <summary>
    ''' Ciastka is the line's single amount. The O/P/V/Z and S-numbered columns below are separate
    ''' values filled by the caller, and this class keeps no link between them and Ciastka.
    ''' </summary>
    Private _ciastka As Decimal
    Private _pokladnaO As Decimal
    Private _pokladnaMedzi As Decimal
    Private _pokladnaP As Decimal
    Private _pokladnaV As Decimal
    Private _pokladnaZ As Decimal
    Private _bankaO As Decimal
    Private _bankaMedzi As Decimal
    Private _bankaP As Decimal
    Private _bankaV As Decimal
    Private _bankaZ As Decimal
    Private _priebeznaO As Decimal
    Private _priebeznaP As Decimal
    Private _priebeznaV As Decimal
    Private _s014 As Decimal
    Private _s015 As Decimal
    Private _s016 As Decimal
    Private _s018 As Decimal
    Private _s019 As Decimal
    Private _s020 As Decimal
    Private _s021 As Decimal
    Private _s022 As Decimal
    Private _s023 As Decimal
    Private _s024 As Decimal
    Private _s025 As Decimal
    Private _s026 As Decimal
    Private _s027 As Decimal
    Private _s028 As Decimal
    Private _s029 As Decimal
    Private _s030 As Decimal
    Private _s031 As Decimal
    Private _s032 As Decimal
    Private _nadpisReportu As String

    ''' <summary>
    ''' Nothing is initialised here; the session only ties the object to a unit of work. The
    ''' NonPersistent attribute keeps XPO from mapping the class to a database table.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' DatumPocStavu is a separate date from Datum. Both are stored exactly as given, including any
    ''' time part.
    ''' </summary>
    Public Property DatumPocStavu As Date
        Get
            Return _datumPocStavu
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumPocStavu", _datumPocStavu, value)
        End Set
    End Property

    ''' <summary>
    ''' PoradCislo is not generated by this class, so the numbering of lines depends entirely on
    ''' what the caller assigns.
    ''' </summary>
    Public Property PoradCislo As Integer
        Get
            Return _poradCislo
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PoradCislo", _poradCislo, value)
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

    ''' <summary>
    ''' Text values, including Nothing, are stored without any check or trimming.
    ''' </summary>
    Public Property DruhDokladu As String
        Get
            Return _druhDokladu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DruhDokladu", _druhDokladu, value)
        End Set
    End Property

    Public Property CisloDokladu As Long
        Get
            Return _cisloDokladu
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("CisloDokladu", _cisloDokladu, value)
        End Set
    End Property

    Public Property Text As String
        Get
            Return _text
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Text", _text, value)
        End Set
    End Property

    Public Property PohybClenenie As tPohybCleneniePenaznyDennik
        Get
            Return _pohybClenenie
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(Of tPohybCleneniePenaznyDennik)("PohybClenenie", _pohybClenenie, value)
        End Set
    End Property

    Public Property DruhPohybu As String
        Get
            Return _druhPohybu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("DruhPohybu", _druhPohybu, value)
        End Set
    End Property

    ''' <summary>
    ''' Setting Agenda goes through the same SetPropertyValue path as the plain values, comparing
    ''' the old and new value before notifying.
    ''' </summary>
    Public Property Agenda As tAgendaPenaznyDennik
        Get
            Return _agenda
        End Get
        Set(value As tAgendaPenaznyDennik)
            SetPropertyValue(Of tAgendaPenaznyDennik)("Agenda", _agenda, value)
        End Set
    End Property

    ''' <summary>
    ''' Ciastka is kept exactly as passed in, with no sign normalisation or splitting into separate
    ''' columns.
    ''' </summary>
    Public Property Ciastka As Decimal
        Get
            Return _ciastka
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Ciastka", _ciastka, value)
        End Set
    End Property

    ''' <summary>
    ''' The Pokladna, Banka and Priebezna columns all follow one pattern: a Decimal field, a getter
    ''' that returns it and a setter through SetPropertyValue, with the property name passed as a
    ''' string literal. Renaming a property therefore also means changing that literal, or the
    ''' change notification will carry the old name.
    ''' </summary>
    Public Property PokladnaO As Decimal
        Get
            Return _pokladnaO
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PokladnaO", _pokladnaO, value)
        End Set
    End Property

    Public Property PokladnaP As Decimal
        Get
            Return _pokladnaP
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PokladnaP", _pokladnaP, value)
        End Set
    End Property

    Public Property PokladnaV As Decimal
        Get
            Return _pokladnaV
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PokladnaV", _pokladnaV, value)
        End Set
    End Property

    Public Property PokladnaZ As Decimal
        Get
            Return _pokladnaZ
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PokladnaZ", _pokladnaZ, value)
        End Set
    End Property

    ''' <summary>
    ''' The Banka columns mirror the Pokladna set, with the same four suffixes O, P, V and Z.
    ''' </summary>
    Public Property BankaO As Decimal
        Get
            Return _bankaO
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("BankaO", _bankaO, value)
        End Set
    End Property

    Public Property BankaP As Decimal
        Get
            Return _bankaP
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("BankaP", _bankaP, value)
        End Set
    End Property

    Public Property BankaV As Decimal
        Get
            Return _bankaV
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("BankaV", _bankaV, value)
        End Set
    End Property

    Public Property BankaZ As Decimal
        Get
            Return _bankaZ
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("BankaZ", _bankaZ, value)
        End Set
    End Property

    ''' <summary>
    ''' The Priebezna set has only the suffixes O, P and V.
    ''' </summary>
    Public Property PriebeznaO As Decimal
        Get
            Return _priebeznaO
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PriebeznaO", _priebeznaO, value)
        End Set
    End Property

    Public Property PriebeznaP As Decimal
        Get
            Return _priebeznaP
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PriebeznaP", _priebeznaP, value)
        End Set
    End Property

    Public Property PriebeznaV As Decimal
        Get
            Return _priebeznaV
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PriebeznaV", _priebeznaV, value)
        End Set
    End Property

    ''' <summary>
    ''' The S-numbered columns are plain value holders. Each one is set and read independently, and
    ''' none is derived from another property in this class.
    ''' </summary>
    Public Property S014 As Decimal
        Get
            Return _s014
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S014", _s014, value)
        End Set
    End Property

    Public Property S015 As Decimal
        Get
            Return _s015
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S015", _s015, value)
        End Set
    End Property

    Public Property S016 As Decimal
        Get
            Return _s016
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S016", _s016, value)
        End Set
    End Property

    Public Property S018 As Decimal
        Get
            Return _s018
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S018", _s018, value)
        End Set
    End Property

    Public Property S019 As Decimal
        Get
            Return _s019
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S019", _s019, value)
        End Set
    End Property

    Public Property S020 As Decimal
        Get
            Return _s020
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S020", _s020, value)
        End Set
    End Property

    Public Property S021 As Decimal
        Get
            Return _s021
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S021", _s021, value)
        End Set
    End Property

    Public Property S022 As Decimal
        Get
            Return _s022
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S022", _s022, value)
        End Set
    End Property

    Public Property S023 As Decimal
        Get
            Return _s023
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S023", _s023, value)
        End Set
    End Property

    Public Property S024 As Decimal
        Get
            Return _s024
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S024", _s024, value)
        End Set
    End Property

    Public Property S025 As Decimal
        Get
            Return _s025
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S025", _s025, value)
        End Set
    End Property

    Public Property S026 As Decimal
        Get
            Return _s026
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S026", _s026, value)
        End Set
    End Property

    Public Property S027 As Decimal
        Get
            Return _s027
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S027", _s027, value)
        End Set
    End Property

    Public Property S028 As Decimal
        Get
            Return _s028
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S028", _s028, value)
        End Set
    End Property

    Public Property S029 As Decimal
        Get
            Return _s029
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S029", _s029, value)
        End Set
    End Property

    Public Property S030 As Decimal
        Get
            Return _s030
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S030", _s030, value)
        End Set
    End Property

    Public Property S031 As Decimal
        Get
            Return _s031
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S031", _s031, value)
        End Set
    End Property

    Public Property S032 As Decimal
        Get
            Return _s032
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("S032", _s032, value)
        End Set
    End Property

    ''' <summary>
    ''' The report title is stored on each line object, so it is available from any row the report
    ''' receives.
    ''' </summary>
    Public Property NadpisReportu As String
        Get
            Return _nadpisReportu
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("NadpisReportu", _nadpisReportu, value)
        End Set
    End Property

    ''' <summary>
    ''' Overridden to return an empty string for every line.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
