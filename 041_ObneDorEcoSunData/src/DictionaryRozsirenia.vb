Imports System.Runtime.CompilerServices

' Written from its caller (VypocetTlacakDph.4.vb: pDphDict.GetValueOrNothing(key), "an entry with no
' matching tDph record gets Nothing"): the value stored under a key, or Nothing when there is none.
Public Module DictionaryRozsirenia

    <Extension>
    Public Function GetValueOrNothing(Of TKey, TValue)(ByVal slovnik As Dictionary(Of TKey, TValue), ByVal kluc As TKey) As TValue
        Dim hodnota As TValue = Nothing
        If kluc IsNot Nothing AndAlso slovnik.TryGetValue(kluc, hodnota) Then Return hodnota
        Return Nothing
    End Function

End Module
