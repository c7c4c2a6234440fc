Partial Public Class bRepositoryItemSearchLookupEditEnterVyber1

    ''' <summary>
    ''' True: hľadaný text sa delí na slová (medzera oddeľuje); False: hľadá sa ako jedna fráza.
    ''' </summary>
    Public Property UseSeparator As Boolean = True

    Public Overrides Sub Assign(item As DevExpress.XtraEditors.Repository.RepositoryItem)
        MyBase.Assign(item)
        Dim zdroj = TryCast(item, bRepositoryItemSearchLookupEditEnterVyber1)
        If zdroj IsNot Nothing Then UseSeparator = zdroj.UseSeparator
    End Sub
End Class
