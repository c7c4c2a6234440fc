Imports DevExpress.XtraTab

''' <summary>
''' Zabezpečuje, aby sa vytvoril ako bXtraTabPage objekt, inak je objekt typu XtraTabPage
''' </summary>
Public class MyTabPageCollection
Inherits XtraTabPageCollection

    Public Sub New(ByVal tabControl As XtraTabControl)
        MyBase.New(tabControl)
    End Sub
    
    ''' <summary>
    ''' Pages created through the collection are bXtraTabPage, which bXtraTabControl casts to
    ''' throughout.
    ''' </summary>
    Protected Overrides Function CreatePage() As XtraTabPage
        Return New bXtraTabPage()
    End Function
    
End Class
