' Written from its callers (FM.vb ParagonUhradaFaMulti_SumaCelkom, FM.Verejne.vb): several invoice payments
' collected before they are printed on the BOWA printer as one document.
Public Class UhradaFaMulti
    Public Structure PolozkaUFA
        Public Text As String
        Public Cena As Double
        Public Poznamka As String
    End Structure

    Public ReadOnly Property ID As String
    Public ReadOnly Property Polozky As New List(Of PolozkaUFA)

    Public Sub New(ByVal pID As String)
        _ID = pID
    End Sub

    Public ReadOnly Property SumaCelkom As Double
        Get
            Return Polozky.Sum(Function(p) p.Cena)
        End Get
    End Property

    Public Sub PolozkaPridat(ByVal Text As String, ByVal Cena As Double, ByVal Poznamka As String)
        Polozky.Add(New PolozkaUFA With {.Text = Text, .Cena = Cena, .Poznamka = Poznamka})
    End Sub
End Class
