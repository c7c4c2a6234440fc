''' <summary>
''' Class <c>Stopky</c> je pomoc pre meranie casov programov. Da sa 
''' vynulovat s Reset. Da sa spustit s StartStop a zastavit znova s StartStop. 
''' Casy startov sa zbieraju, dokym sa neresetuju. Udava celkovy cas vsetkych startov.
''' </summary>
Public Class Stopky

#Region "PRIVATE"

    Private Zasobnik As Queue(Of TimeSpan)
    Private Zaciatok As DateTime

#End Region ' PRIVATE

#Region "PUBLIC"

    ''' <summary>
    ''' Vytvori stopky s prazdnym zoznamom nameranych casov.
    ''' </summary> 
    Public Sub New()
        Zasobnik = New Queue(Of TimeSpan)
    End Sub

    ''' <summary>
    ''' Ci stopky prave bezia.
    ''' </summary>
    Public ReadOnly Property Spustene As Boolean
        Get
            Return _Spustene
        End Get
    End Property

    ''' <summary>
    ''' Celkovy cas vsetkych startov vratane prave beziaceho.
    ''' </summary> 
    Public ReadOnly Property CelkovyCas() As TimeSpan
        Get
            Dim CasVKointajneri As TimeSpan
            Dim Cas As TimeSpan

            ' An empty queue sums to zero. The Long tick sum is checked, so an overflow throws
            ' OverflowException.
            CasVKointajneri = New TimeSpan(Zasobnik.Sum(Function(x) x.Ticks))
            Cas = New TimeSpan
            If Spustene Then
                ' The running interval is counted live but stored only by the next StartStop.
                Cas = Now - Zaciatok
            End If
            CelkovyCas = Cas + CasVKointajneri
        End Get
    End Property

    ''' <summary>
    ''' Metoda <c> StartStop </c> meria čas operácie. Prvé volanie spustí meranie, 
    ''' druhé volanie vypočíta čas operácie a pridá ho na koniec zoznamu.
    ''' </summary>
    ''' <remarks> 
    ''' Spustene &lt;- not Spustene.
    ''' </remarks>
    Public Sub StartStop()
        If Not Spustene Then
            Zaciatok = Now
        Else
            Zasobnik.Enqueue(Now - Zaciatok)
        End If
        ' The state flips only after the branch, so the branch still sees the old state.
        _Spustene = Not Spustene
    End Sub

    ''' <summary>
    ''' Vymaže namerané časy.
    ''' </summary>
    Public Sub Reset()
        ' The running state and start time are kept, so a running measurement goes on and is
        ' stored at the next StartStop.
        Zasobnik.Clear()
    End Sub

    ''' <summary>
    ''' Vymaže namerané časy a nastaví počiatočnú hodnotu časovača.
    ''' </summary>
    ''' <param name="pStartovaciaHodnota">
    '''  Počiatočná hodnota časovača.
    ''' </param>
    Public Sub Reset(ByVal pStartovaciaHodnota As TimeSpan)
        Me.Reset()
        ' The start value is stored as one interval and is added to every later total.
        Zasobnik.Enqueue(pStartovaciaHodnota)
    End Sub

    ''' <summary> 
    ''' Zobrazenie hodnoty časovača v rozhraní.
    ''' </summary>
    ''' <returns>Hodnotu časovača v reťazci.</returns>
    Public Overrides Function ToString() As String
        Dim Datum As DateTime

        ' DateTime(ticks) keeps only the time of day, so totals of 24 hours or more drop whole
        ' days: 25 h 3 min shows as 01:03:00. A negative total from Reset(TimeSpan) throws
        ' ArgumentOutOfRangeException here.
        Datum = New DateTime(Me.CelkovyCas.Ticks)
        ToString = Datum.ToString("HH:mm:ss")
    End Function

#End Region ' PUBLIC

#Region " DEFINITION OF VARIABLES, GET/SET PROPERTIES "

    <DebuggerBrowsable(DebuggerBrowsableState.Never)>
    Private _Spustene As Boolean

#End Region ' DEFINITION OF VARIABLES, GET/SET PROPERTIES 

End Class
