' Written from its callers (FM.vb totals, FM.Verejne.vb receipt calls): the receipt being sold on the BOWA
' printer: its ID and the totals per VAT rate (A, B, C, 0) of the lines sent to the printer.
Public Class Paragon
    Public ReadOnly Property ID As String
    Public ReadOnly Property SumaCelkom_A As Double
    Public ReadOnly Property SumaCelkom_B As Double
    Public ReadOnly Property SumaCelkom_C As Double
    Public ReadOnly Property SumaCelkom_0 As Double
    Public ReadOnly Property SumaDPH_A As Double
    Public ReadOnly Property SumaDPH_B As Double
    Public ReadOnly Property SumaDPH_C As Double
    Public ReadOnly Property PolozkyPocet As Integer

    Private ReadOnly _Sadzby As Func(Of Char, Double)

    ''' <summary>pSadzby gives the VAT percentage of a rate letter.</summary>
    Public Sub New(ByVal pID As String, ByVal pSadzby As Func(Of Char, Double))
        _ID = pID
        _Sadzby = pSadzby
    End Sub

    Public ReadOnly Property SumaCelkom As Double
        Get
            Return SumaCelkom_A + SumaCelkom_B + SumaCelkom_C + SumaCelkom_0
        End Get
    End Property

    ''' <summary>Adds a line's price (VAT included; negative for discounts, voids and returns) to its rate.</summary>
    Public Sub PolozkaPridat(ByVal Cena As Double, ByVal DPH As Char)
        _PolozkyPocet += 1
        Dim sadzba As Double = If(_Sadzby Is Nothing, 0, _Sadzby(DPH))
        Dim dan As Double = Math.Round(Cena * sadzba / (100 + sadzba), 2, MidpointRounding.AwayFromZero)
        Select Case Char.ToUpper(DPH)
            Case "A"c : _SumaCelkom_A += Cena : _SumaDPH_A += dan
            Case "B"c : _SumaCelkom_B += Cena : _SumaDPH_B += dan
            Case "C"c : _SumaCelkom_C += Cena : _SumaDPH_C += dan
            Case Else : _SumaCelkom_0 += Cena
        End Select
    End Sub
End Class
