' Written from the callers (041 tRozvoz, tPracaZaradenie): a property getter that names the property and
' passes its own backing field; the value it returns is that field.
Partial Public MustInherit Class XPObjectObneDor

    ''' <summary> Hodnota vlastnosti propertyName držaná v poli propertyValueHolder. </summary>
    Protected Overloads Function GetPropertyValue(Of T)(ByVal propertyName As String, ByRef propertyValueHolder As T) As T
        Return propertyValueHolder
    End Function

End Class
