''' <summary>
''' Tests whether an integer equals any given value, scanning in order and stopping at the first
''' match; an empty list yields False.
''' </summary>
Public Module ExtensionsInteger

    ''' <summary>
    ''' Je číslo v zozname možných hodnôt
    ''' </summary>
    <Runtime.CompilerServices.Extension>
    Public Function IsInList(Cislo As Integer, ParamArray MozneHodnoty() As Integer) As Boolean
        Dim Je As Boolean

        For Each MoznaHodnota In MozneHodnoty
            If Cislo = MoznaHodnota Then
                Je = True
                Exit For
            End If
        Next

        Return Je
    End Function

End Module
