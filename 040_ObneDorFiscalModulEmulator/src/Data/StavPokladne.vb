' Keeps a serializable running state for a till: a receipt sequence number, a closing counter, and
' two FinancnaStatistika objects, one labelled as the total and one as the current statistics.
' Both counters start at 1 and change only through the two Generuj methods. ToString writes all
' four values as labelled multi-line text.
Imports System.Text

Namespace Data
<Serializable>
Public Class StavPokladne

    Private _poradoveCisloDokladu As UInt32 = 1

    Public ReadOnly Property PoradoveCisloDokladu As UInt32
        Get
            Return _poradoveCisloDokladu
        End Get
    End Property

    Private _cisloUzavierky As UInt32 = 1

    Public ReadOnly Property CisloUzavierky As UInt32
        Get
            Return _cisloUzavierky
        End Get
    End Property


    Private _celkovaFinancnaStatistika As New FinancnaStatistika

    Public ReadOnly Property CelkovaFinancnaStatistika As FinancnaStatistika
        Get
            Return _celkovaFinancnaStatistika
        End Get
    End Property


    Private _financnaStatistika As New FinancnaStatistika

    Public ReadOnly Property FinancnaStatistika As FinancnaStatistika
        Get
            Return _financnaStatistika
        End Get
    End Property


    ''' <summary>
    ''' The counter is incremented before it is returned, so the first call on a fresh instance
    ''' returns 2, not the initial 1.
    ''' </summary>
    Public Function GenerujNovePoradoveCisloDokladu() As UInt32

        _poradoveCisloDokladu += 1

        Return _poradoveCisloDokladu
    End Function

    Public Function GenerujNoveCisloUzavierky() As UInt32

        _cisloUzavierky += 1

        Return _cisloUzavierky
    End Function


    Public Overrides Function ToString() As String

        Dim stav As New StringBuilder

        stav.AppendLine($"Poradové číslo dokladu: {_poradoveCisloDokladu}")
        stav.AppendLine($"Číslo dennej uzavierky: {_cisloUzavierky}{vbNewLine}")

        stav.AppendLine($"Celková štatistika:{vbNewLine}{_celkovaFinancnaStatistika}{vbNewLine}")
        stav.AppendLine($"Aktuálna štatistika:{vbNewLine}{_financnaStatistika}")

        Return stav.ToString
    End Function
End Class
End Namespace
