' Added by r5f (session 7) from its caller: 014 HromadnaZmenaEcoSun.VymazOpravneni (operation type 2) removes the
' unused rights at the framework level and then the application's (041 Opravnenia.VymazNepouzivaneOpravnenia, which
' removes agenda rights types no longer used together with the rights referring to them). At the framework level
' an unused right is a user's or group's agenda right that refers to no rights type any more; the caller commits.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class Opravnenie

    Public Shared Sub VymazNepouzivaneOpravnenia(uow As UnitOfWorkSun)
        uow.Delete(New XPCollection(Of tOpravnenieAgenda)(uow, CriteriaOperator.Parse("Typ Is Null")))
    End Sub

End Class
