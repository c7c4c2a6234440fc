' Holds report input in memory: a header object with two string parameters and a Data list of row
' objects with numbered, dated, code and text fields. Both classes are marked NonPersistent and
' VisibleForReport, so they take a session only to satisfy the base constructor and are exposed to
' reports rather than stored in tables. Rows are built separately and attached by assigning a list
' to Data; each property setter goes through SetPropertyValue so change notification still works
' on these in-memory objects.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NonPersistent, VisibleForReport>
Public Class tMzdovyListokReportSkenovanePoVP
    Inherits EcoSunPersistentBase

    ''' <summary>
    ''' The session is only passed to the base; no validator or default values are set here.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Parameter1 and Parameter2 are free strings; nothing here limits their content, and either
    ''' may stay Nothing.
    ''' </summary>
    Private _parameter1 As String
    Public Property Parameter1 As String
        Get
            Return _parameter1
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Parameter1), _parameter1, value)
        End Set
    End Property

    Private _parameter2 As String
    Public Property Parameter2 As String
        Get
            Return _parameter2
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Parameter2), _parameter2, value)
        End Set
    End Property

    <NonPersistent, VisibleForReport>
    Public Class tMzdovyListokReportSkenovanePoVPData
        Inherits EcoSunPersistentBase

        Public Sub New(session As UnitOfWorkEcoSun)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Int64 holds values beyond the Integer range, up to about 9.2 quintillion.
        ''' </summary>
        Private _vpCislo As Int64
        Public Property VpCislo As Int64
            Get
                Return _vpCislo
            End Get
            Set(value As Int64)
                SetPropertyValue(NameOf(VpCislo), _vpCislo, value)
            End Set
        End Property

        Private _vpDatum As Date
        Public Property VpDatum As Date
            Get
                Return _vpDatum
            End Get
            Set(value As Date)
                SetPropertyValue(NameOf(VpDatum), _vpDatum, value)
            End Set
        End Property

        Private _vyrobokCislo As String
        Public Property VyrobokCislo As String
            Get
                Return _vyrobokCislo
            End Get
            Set(value As String)
                SetPropertyValue(NameOf(VyrobokCislo), _vyrobokCislo, value)
            End Set
        End Property

        Private _vyrobokNazov As String
        Public Property VyrobokNazov As String
            Get
                Return _vyrobokNazov
            End Get
            Set(value As String)
                SetPropertyValue(NameOf(VyrobokNazov), _vyrobokNazov, value)
            End Set
        End Property

        ''' <summary>
        ''' PracovnikOsc is an Integer, while VyrobokCislo and OperaciaKod are strings and may keep
        ''' leading zeros.
        ''' </summary>
        Private _pracovnikOsc As Integer
        Public Property PracovnikOsc As Integer
            Get
                Return _pracovnikOsc
            End Get
            Set(value As Integer)
                SetPropertyValue(NameOf(PracovnikOsc), _pracovnikOsc, value)
            End Set
        End Property

        Private _operaciaKod As String
        Public Property OperaciaKod As String
            Get
                Return _operaciaKod
            End Get
            Set(value As String)
                SetPropertyValue(NameOf(OperaciaKod), _operaciaKod, value)
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps fractional values such as 10.5 exactly, unlike Double.
        ''' </summary>
        Private _operaciaPorCis As Decimal
        Public Property OperaciaPorCis As Decimal
            Get
                Return _operaciaPorCis
            End Get
            Set(value As Decimal)
                SetPropertyValue(NameOf(OperaciaPorCis), _operaciaPorCis, value)
            End Set
        End Property

        Private _operaciaNazov As String
        Public Property OperaciaNazov As String
            Get
                Return _operaciaNazov
            End Get
            Set(value As String)
                SetPropertyValue(NameOf(OperaciaNazov), _operaciaNazov, value)
            End Set
        End Property

        Private _ukolListDatum As Date
        Public Property UkolListDatum As Date
            Get
                Return _ukolListDatum
            End Get
            Set(value As Date)
                SetPropertyValue(NameOf(UkolListDatum), _ukolListDatum, value)
            End Set
        End Property

        Private _ukolListSerioveCis As String
        Public Property UkolListSerioveCis As String
            Get
                Return _ukolListSerioveCis
            End Get
            Set(value As String)
                SetPropertyValue(NameOf(UkolListSerioveCis), _ukolListSerioveCis, value)
            End Set
        End Property

        ''' <summary>
        ''' UkolListSerioveCis and UkolListSerioveCisNeorezane are set independently; no setter
        ''' derives one from the other.
        ''' </summary>
        Private _ukolListSerioveCisNeorezane As String
        Public Property UkolListSerioveCisNeorezane As String
            Get
                Return _ukolListSerioveCisNeorezane
            End Get
            Set(value As String)
                SetPropertyValue(NameOf(UkolListSerioveCisNeorezane), _ukolListSerioveCisNeorezane, value)
            End Set
        End Property

        Private _ukolListCisloBoxu As String
        Public Property UkolListCisloBoxu As String
            Get
                Return _ukolListCisloBoxu
            End Get
            Set(value As String)
                SetPropertyValue(NameOf(UkolListCisloBoxu), _ukolListCisloBoxu, value)
            End Set
        End Property

#Region "Bez databaze"
        ''' <summary>
        ''' Empty text for every row.
        ''' </summary>
        Public Overrides ReadOnly Property LogString As String
            Get
                Return String.Empty
            End Get
        End Property
#End Region
    End Class

    ''' <summary>
    ''' SetPropertyValue runs only when a list is assigned; adding rows to the list already held
    ''' bypasses it, so a change is signalled only by assigning a different list.
    ''' </summary>
    Private _data As List(Of tMzdovyListokReportSkenovanePoVPData)
    Public Property Data As List(Of tMzdovyListokReportSkenovanePoVPData)
        Get
            Return _data
        End Get
        Set(value As List(Of tMzdovyListokReportSkenovanePoVPData))
            SetPropertyValue(NameOf(Data), _data, value)
        End Set
    End Property


#Region "Bez databaze"
    ''' <summary>
    ''' Empty text for the header as well.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

End Class
