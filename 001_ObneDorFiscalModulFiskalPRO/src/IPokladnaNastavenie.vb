''' <summary>
''' Read-only contract exposing two Boolean flags that implementing classes supply.
''' </summary>
Public Interface IPokladnaNastavenie
    ReadOnly Property DphZHora As Boolean
    ReadOnly Property JeMoznyPredajVratneObaly As Boolean
End Interface
