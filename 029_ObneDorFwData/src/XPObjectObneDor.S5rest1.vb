' Written from the callers (041 tMesto, tCerpaniePhm and others): a property setter that names the property and passes
' only the new value, the value kept by the persistent object itself (XPO's SetPropertyValue(Of T)(name, value)),
' which the three-argument SetPropertyValue declared here hides by name.
Partial Public MustInherit Class XPObjectObneDor

    ''' <summary> Nastaví hodnotu vlastnosti propertyName, ktorú drží samotný objekt. </summary>
    Protected Function SetPropertyValue(Of T)(ByVal propertyName As String, ByVal newValue As T) As Boolean
        Return MyBase.SetPropertyValue(Of T)(propertyName, newValue)
    End Function

End Class
