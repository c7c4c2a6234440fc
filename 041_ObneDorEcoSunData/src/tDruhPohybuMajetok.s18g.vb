' s18g: written from its callers (002 EditSklad binds its editors and lookups by these names): the names of the class's
' persistent properties, as the binding and criteria strings take them.
Partial Public Class tDruhPohybuMajetok

    Public NotInheritable Class FieldNames
        Public Const Kod As String = NameOf(tDruhPohybuMajetok.Kod)
        Public Const Nazov As String = NameOf(tDruhPohybuMajetok.Nazov)
    End Class

End Class
