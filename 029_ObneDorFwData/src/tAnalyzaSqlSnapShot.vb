' Stores one SQL analysis summary as a persistent XPO record. Each property is a plain backing
' field whose setter goes through SetPropertyValue with the property name, so XPO sees the change
' and saves it. None of the values are derived here. The duration is stored as seconds, whereas
' tAnalyzaSql works its duration out from its two dates. LogString names a snapshot by its order
' number and time.
Imports DevExpress.Xpo

''' <summary>
''' A summary of one SQL analysis kept for comparison: the traced text, when it was taken, its
''' order, and the count, size, rows and duration of its statements.
''' </summary>
<NazovTabulky("Snímka analýzy SQL", "Snímky analýzy SQL")>
<Aplikacia(eAplikaciaTyp.Main)>
Public Class tAnalyzaSqlSnapShot
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Starts as an empty string, so a new snapshot's text is never Nothing before it is set.
    ''' </summary>
    Private _TextSql As String = ""
    Private _DatumSnap As Date
    Private _Poradie As Integer
    Private _PocetSQLov As Integer
    Private _Kbytes As Decimal
    Private _RowCount As Integer
    Private _TrvanieSek As Double

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Unlimited size keeps a long traced text from being cut to the default column length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property TextSql As String
        Get
            Return _TextSql
        End Get
        Set(value As String)
            ' The name string must match the property, or the change is reported under another
            ' name.
            SetPropertyValue("TextSql", _TextSql, value)
        End Set
    End Property

    Public Property DatumSnap As Date
        Get
            Return _DatumSnap
        End Get
        Set(value As Date)
            SetPropertyValue("DatumSnap", _DatumSnap, value)
        End Set
    End Property

    Public Property Poradie As Integer
        Get
            Return _Poradie
        End Get
        Set(value As Integer)
            SetPropertyValue("Poradie", _Poradie, value)
        End Set
    End Property

    Public Property PocetSQLov As Integer
        Get
            Return _PocetSQLov
        End Get
        Set(value As Integer)
            SetPropertyValue("PocetSQLov", _PocetSQLov, value)
        End Set
    End Property

    Public Property Kbytes As Decimal
        Get
            Return _Kbytes
        End Get
        Set(value As Decimal)
            SetPropertyValue("Kbytes", _Kbytes, value)
        End Set
    End Property

    Public Property RowCount As Integer
        Get
            Return _RowCount
        End Get
        Set(value As Integer)
            SetPropertyValue("RowCount", _RowCount, value)
        End Set
    End Property

    ''' <summary>
    ''' This is stored as given, so it stays fixed even if the analysed statements change later.
    ''' </summary>
    Public Property TrvanieSek As Double
        Get
            Return _TrvanieSek
        End Get
        Set(value As Double)
            SetPropertyValue("TrvanieSek", _TrvanieSek, value)
        End Set
    End Property

    ''' <summary>
    ''' This is built from the order number and the date to the second, without milliseconds, and
    ''' has no column of its own.
    ''' </summary>
    <NonPersistent>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{Poradie} {DatumSnap:dd.MM.yyyy HH:mm:ss}"
        End Get
    End Property
End Class
