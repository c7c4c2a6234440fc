''' <summary>
''' Written from its callers (041 tDokladFS: the items' batches and storage positions loaded with the items).
''' </summary>
Partial Public Class XPCollectionSun

    ''' <summary> Loads the named properties of all the collection's objects in one go (Session.PreFetch). </summary>
    Public Sub PreFetch(ByVal ParamArray pVlastnosti As String())
        Session.PreFetch(ObjectClassInfo, Me, pVlastnosti)
    End Sub
End Class
