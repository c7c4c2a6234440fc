' Added by the tech group (session 5) from its caller: 041's Opravnenia.VymazNepouzivaneOpravnenia removes
' agenda rights types that are no longer used (the reverse of VytvorOpravneniaAgenda). The type of that
' application and Id goes, together with the users' and groups' agenda rights that refer to it; the caller
' commits.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public Class Opravnenie

    Public Shared Sub ZmazTypOpravneniaAgenda(uow As UnitOfWorkSun, lAplikacia As Base.eAplikaciaTyp, lId As String)
        Dim typ As tOpravnenieAgendaTyp = uow.FindObject(Of tOpravnenieAgendaTyp)(CriteriaOperator.Parse("Id = ? And Aplikacia = ?", lId, lAplikacia))
        If typ Is Nothing Then Exit Sub
        uow.Delete(New XPCollection(Of tOpravnenieAgenda)(uow, CriteriaOperator.Parse("Typ = ?", typ)))
        uow.Delete(typ)
    End Sub

End Class
