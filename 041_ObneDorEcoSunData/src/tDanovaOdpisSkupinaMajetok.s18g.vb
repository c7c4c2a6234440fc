' s18g: written from its callers (002 EditSklad binds its editors and lookups by these names): the names of the class's
' persistent properties, as the binding and criteria strings take them.
Partial Public Class tDanovaOdpisSkupinaMajetok

    Public NotInheritable Class FieldNames
        Public Const OdpisovaSkupina As String = NameOf(tDanovaOdpisSkupinaMajetok.OdpisovaSkupina)
        Public Const DobaOdpisovania As String = NameOf(tDanovaOdpisSkupinaMajetok.DobaOdpisovania)
    End Class

End Class
