' s14 g002l: 002's parameter panel (uPanelGridParameterPolozka) counts a typed collection's items with a condition,
' Parametre.Count(Function(p As tKatalogParameter) ...). In VB the collection's Count property (no parameters) hides
' LINQ's Count extension, so the call did not compile; this overload is that LINQ count, by name on the collection.
Partial Public Class XPCollectionSun(Of T)

    ''' <summary> Počet objektov kolekcie, ktoré spĺňajú podmienku (LINQ Count). </summary>
    Public Overloads Function Count(ByVal predicate As Func(Of T, Boolean)) As Integer
        Return System.Linq.Enumerable.Count(Me, predicate)
    End Function

End Class
