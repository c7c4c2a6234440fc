Option Strict On
Option Explicit On
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.Summary
Imports ObneDor.Fw.Data.Summary.Calculation
Imports ObneDor.Fw.Data.Summary.Calculation.Types

''' <summary>
''' Objekt s informáciami o predfaktúre pre ktorú sa tlačí supis nevysporiadaných úhradami.
''' </summary>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakSupisNevysporiadanychUhrad_Predfaktura
    Inherits XpoEcoSun

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Public Property Cislo As Decimal

    Public Property Datum As Date

    Public Property Suma As Decimal
    Public Property Uhrady As List(Of tTlacakSupisNevysporiadanychUhrad_Uhrada)

    ''' <summary>
    ''' Celková suma všetkých úhrad predfaktúry
    ''' </summary>
    Public ReadOnly Property PredfakturaUhradySpolu As Decimal
        Get
            ' Nothing converts to 0 for Decimal, so an invoice without a payment list reports
            ' 0 rather than failing.
            If Uhrady Is Nothing Then
                Return Nothing
            End If
            ' Sum over an empty list gives 0, the same as a missing list.
            Return Uhrady.Sum(Function(u) u.Suma)
        End Get
    End Property

    ''' <summary>
    ''' Celková suma všetkých vysporiadaní ku všetkým úhradám predfaktúry.
    ''' </summary>
    Public ReadOnly Property VysporiadanieSpolu As Decimal
        Get
            ' Nothing is 0 for Decimal, so with no payments or no settlements the total stays
            ' 0.
            Dim sucetVysporiadani As Decimal = Nothing
            If Uhrady Is Nothing Then
                Return sucetVysporiadani
            End If
            For Each uhrada In Uhrady
                ' Every payment must have Vysporiadania set, even to an empty list, because a
                ' payment whose list is Nothing makes this loop throw.
                For Each vysporiadanie In uhrada.Vysporiadania
                    sucetVysporiadani += vysporiadanie.Suma
                Next
            Next
            Return sucetVysporiadani
        End Get
    End Property

    ''' <summary>
    ''' Celkový nezostatok predfaktúry
    ''' </summary>
    Public ReadOnly Property ZostatokSpolu As Decimal
        Get
            ' Both totals are recomputed from the lists on every read. For example, payments
            ' of 1000 and 500 with settlements totalling 400 leave a balance of 1500 - 400 =
            ' 1100. The result is negative when settlements exceed payments.
            Return PredfakturaUhradySpolu - VysporiadanieSpolu
        End Get
    End Property
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
''' <summary>
''' Úhrada predfaktúry v supise nevysporiadaných úhrad
''' </summary>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakSupisNevysporiadanychUhrad_Uhrada
    Inherits XpoEcoSun

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Public Property Datum As Date

    Public Property Suma As Decimal

    ''' <summary>
    ''' Vysporiadania úhrady.
    ''' </summary>
    Public Property Vysporiadania As List(Of tTlacakSupisNevysporiadanychUhrad_Vysporiadanie)

    ''' <summary>
    ''' Zostatok úhrady po vysporiadaní s inými predfaktúrami a ich úhradami.
    ''' </summary>
    Public Property Zostatok As Decimal
    Public Property ZostatokDPH As Decimal
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

''' <summary>
''' nepersistentný XpoObject popisujúci vysporiadanie úhrady predfaktúry v supise nevysporiadaných úhrad
''' </summary>
<NonPersistent>
<VisibleForReport>
Public Class tTlacakSupisNevysporiadanychUhrad_Vysporiadanie
    Inherits XpoEcoSun

    ''' <summary>
    ''' Vytvorenie noveho kontextu
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
    Public Property PreddavkovaFakturaOid() As Guid

    Public Property PreddavkovaFakturaCislo() As Long

    Public Property PreddavkovaFakturaSuma As Decimal

    Public Property PreddavkovaFakturaDPH As Decimal

    Public Property Cislo As String

    Public Property Suma As Decimal

    Public Property Dph As Decimal

    Public Property Datum As Date

    Public Property Zostatok As Decimal

    Public Property ZostatokDPH As Decimal

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
