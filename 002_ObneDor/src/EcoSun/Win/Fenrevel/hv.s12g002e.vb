' g002e: hv(Of T) is named by GridSarzeDoklad and GridSkladovePozicieDoklad and is in no part. Both wrap each batch or
' position quantity (received or issued, by the document's direction) in one and add them up by Sumar:
' New hv(Of Decimal)(quantity) ... .Sum(Function(x) x.Sumar). So it holds one value, read back as Sumar.
Namespace EcoSun.Win.Fenrevel
    Friend Class hv(Of T)
        Public Sub New(hodnota As T)
            Sumar = hodnota
        End Sub
        ''' <summary>The value given (one quantity to be added up).</summary>
        Public ReadOnly Property Sumar As T
    End Class
End Namespace
