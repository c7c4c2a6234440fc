Imports DevExpress.Xpo

''' <summary>
''' One statement of an SQL trace as the SQL analysis lists it: the statement text with its
''' parameters, the result line, when it started and ended, its size and the rows it returned.
''' Print forms also take a fresh one as a blank edit object.
''' </summary>
<NazovTabulky("Analýza SQL", "Analýzy SQL")>
<Aplikacia(eAplikaciaTyp.Main)>
Public Class tAnalyzaSql
    Inherits XPObjectObneDor

    Private _Poradie As Integer
    Private _ExecuteSql As String = ""
    Private _ResultSql As String = ""
    Private _DatumExecute As Date
    Private _DatumResult As Date?
    Private _Kbytes As Decimal
    Private _RowCount As Integer

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Property Poradie As Integer
        Get
            Return _Poradie
        End Get
        Set(value As Integer)
            SetPropertyValue("Poradie", _Poradie, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property ExecuteSql As String
        Get
            Return _ExecuteSql
        End Get
        Set(value As String)
            SetPropertyValue("ExecuteSql", _ExecuteSql, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    Public Property ResultSql As String
        Get
            Return _ResultSql
        End Get
        Set(value As String)
            SetPropertyValue("ResultSql", _ResultSql, value)
        End Set
    End Property

    Public Property DatumExecute As Date
        Get
            Return _DatumExecute
        End Get
        Set(value As Date)
            SetPropertyValue("DatumExecute", _DatumExecute, value)
        End Set
    End Property

    ''' <summary>Nothing while the statement has no result line.</summary>
    Public Property DatumResult As Date?
        Get
            Return _DatumResult
        End Get
        Set(value As Date?)
            SetPropertyValue("DatumResult", _DatumResult, value)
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

    ''' <summary>From the start to the result; zero without a result.</summary>
    <NonPersistent>
    Public ReadOnly Property Trvanie As TimeSpan
        Get
            If _DatumResult.HasValue Then Return _DatumResult.Value - _DatumExecute
            Return TimeSpan.Zero
        End Get
    End Property

    <NonPersistent>
    Public ReadOnly Property TrvanieSek As Double
        Get
            Return Trvanie.TotalSeconds
        End Get
    End Property

    <NonPersistent>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return $"{DatumExecute:dd.MM.yyyy HH:mm:ss.fff} {ExecuteSql}"
        End Get
    End Property
End Class
