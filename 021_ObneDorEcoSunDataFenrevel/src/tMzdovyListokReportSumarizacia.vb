' Holds one in-memory summary row for a report: period text, a name, worked time and wage. It is
' NonPersistent and VisibleForReport, so the session passed to the constructor only satisfies the
' base class and nothing is stored.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<NonPersistent, VisibleForReport>
Public Class tMzdovyListokReportSumarizacia
    Inherits EcoSunPersistentBase

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _obdobieARok As String
    Public Property ObdobieARok As String
        Get
            Return _obdobieARok
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(ObdobieARok), _obdobieARok, value)
        End Set
    End Property

    Private _oscMenoPriezvisko As String
    Public Property OscMenoPriezvisko As String
        Get
            Return _oscMenoPriezvisko
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(OscMenoPriezvisko), _oscMenoPriezvisko, value)
        End Set
    End Property

    ''' <summary>
    ''' TimeSpan can exceed 24 hours, so 170 hours is kept as 7.02:00:00 rather than wrapping to a
    ''' time of day.
    ''' </summary>
    Private _odpracovanyCas As TimeSpan
    Public Property OdpracovanyCas As TimeSpan
        Get
            Return _odpracovanyCas
        End Get
        Set(value As TimeSpan)
            SetPropertyValue(NameOf(OdpracovanyCas), _odpracovanyCas, value)
        End Set
    End Property

    ''' <summary>
    ''' Decimal keeps money amounts exact, with no binary rounding.
    ''' </summary>
    Private _mzda As Decimal
    Public Property Mzda As Decimal
        Get
            Return _mzda
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Mzda), _mzda, value)
        End Set
    End Property

#Region "Bez databaze"
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
#End Region

End Class
