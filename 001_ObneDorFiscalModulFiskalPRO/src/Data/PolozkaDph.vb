Namespace Data
    ''' <summary>
    ''' VAT buckets of a receipt keyed by VAT index letter. Zaklad, Dph and Spolu give a bucket's
    ''' figures; a letter with no lines gives 0.
    ''' </summary>
    Public Class PolozkaDphDictionary : Inherits Dictionary(Of Char, PolozkaDph)
        Public ReadOnly Property Zaklad(pDphIndex As Char) As Decimal
            Get
                If Not ContainsKey(pDphIndex) Then Return 0
                Return MyBase.Item(pDphIndex).Zaklad
            End Get
        End Property
        Public ReadOnly Property Dph(pDphIndex As Char) As Decimal
            Get
                If Not ContainsKey(pDphIndex) Then Return 0
                Return MyBase.Item(pDphIndex).Dph
            End Get
        End Property
        Public ReadOnly Property Spolu(pDphIndex As Char) As Decimal
            Get
                If Not ContainsKey(pDphIndex) Then Return 0
                Return MyBase.Item(pDphIndex).Spolu
            End Get
        End Property

        Public Overrides Function ToString() As String
            Dim vrat As String = String.Empty
            For Each x In From y In Me Order By y.Key
                vrat = $"{vrat}{x.Key}: {x.Value}{Environment.NewLine}"
            Next
            Return vrat.Trim(Environment.NewLine.ToCharArray)
        End Function
    End Class

    ''' <summary>
    ''' One VAT bucket. Setting Spolu (VAT included) works out Dph and Zaklad from the rate, e.g.
    ''' 123.00 at 23 % gives Dph 23.00 and Zaklad 100.00.
    ''' </summary>
    Public Class PolozkaDph
        Public ReadOnly Property DphPercento As Decimal
        Public ReadOnly Property Zaklad As Decimal
        Public ReadOnly Property Dph As Decimal
        Private _Spolu As Decimal
        Public Property Spolu As Decimal
            Get
                Return _Spolu
            End Get
            Set(value As Decimal)
                _Spolu = value
                _Dph = If(DphPercento = 0, 0D, Math.Sign(value) * Ostatne.Round(Math.Abs(value) * DphPercento / (100 + DphPercento), 2))
                _Zaklad = value - _Dph
            End Set
        End Property

        Public Sub New(pDphPercento As Decimal)
            _DphPercento = pDphPercento
        End Sub

        Public Overrides Function ToString() As String
            Return $"{DphPercento,2:n0}%{Zaklad,12:n2}{Dph,12:n2}{Spolu,16:n2}"
        End Function
    End Class
End Namespace
