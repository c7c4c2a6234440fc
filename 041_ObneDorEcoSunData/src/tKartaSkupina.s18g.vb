' s18g: written from its callers (002 EditSklad binds its editors and lookups by these names): the names of the class's
' persistent properties, as the binding and criteria strings take them.
Partial Public Class tKartaSkupina

    Public NotInheritable Class FieldNames
        Public Const Oid As String = NameOf(tKartaSkupina.Oid)
        Public Const Skupina As String = NameOf(tKartaSkupina.Skupina)
    End Class

End Class
