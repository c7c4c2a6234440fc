Public Module ExtensionsType

    ''' <summary>
    ''' Overí, či entita používa Deferred-Deletion - zmazané záznamy nie sú trvalo
    ''' ale sú len označené ako zmazané na úrovní DB
    ''' </summary>
    ''' <param name="typ"></param>
    ''' <returns></returns>
    <System.Runtime.CompilerServices.Extension()> Public Function PouzivaDeferredDeletion(typ As Type) As Boolean

        If typ Is Nothing Then
            Throw New ArgumentNullException(NameOf(typ))
        End If

        ' Matched by full type name, so no compile-time reference to DevExpress.Xpo is needed.
        ' Inherited attributes are not looked at.
        Const _attributeFullName = "DevExpress.Xpo.DeferredDeletionAttribute"

        For Each attr In typ.GetCustomAttributes(False)
            Dim attrType = attr.GetType()

            If String.Equals(attrType.FullName, _attributeFullName, StringComparison.Ordinal) Then
                Dim enabledProp = attrType.GetProperty("Enabled")
                If enabledProp IsNot Nothing Then
                    Dim value = enabledProp.GetValue(attr, Nothing)
                    If TypeOf value Is Boolean Then Return DirectCast(value, Boolean)
                End If
            End If
        Next

        ' No attribute, or one whose Enabled is not a Boolean, counts as deferred deletion
        ' being on.
        Return True

    End Function

End Module
