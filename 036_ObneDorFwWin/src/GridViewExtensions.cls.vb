' Visits every persistent object that matches a grid's active filter and passes each one to a
' callback. It loads them from the server in key-ordered pages of MaxLoadedObjectsCount, each page
' in a fresh unit of work. It also returns a grid's selected rows cast to a given type.
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering

Public Module GridViewExtensions
    Public MaxLoadedObjectsCount As Integer = 10000

    Public Sub EachRowInServerCollection(view As GridView, session As UnitOfWorkSun, XpoTyp As Type, AD As AplikaciaData, callback As Action(Of XPObjectObneDor))
        ' The total is counted once with the view's filter, which fixes the number of pages: 25000
        ' matches give pages starting at 0, 10000 and 20000.
        Dim count As Integer = session.Evaluate(XpoTyp, CriteriaOperator.Parse("count"), view.ActiveFilterCriteria)
        Dim xpClass As XPClassInfo = session.GetClassInfo(XpoTyp)
        ' Sorting by the key keeps the Skip/Top paging in a stable order from one page to the
        ' next.
        Dim propSorting As New OperandProperty(xpClass.KeyProperty.Name)
        Dim start As Integer = 0
        Dim coll As XPCollectionSun
        While start < count
            ' Each page gets a new session of the same runtime type built with AD, so that type
            ' needs a constructor taking it; the Using disposes that session once the page is
            ' done.
            Using oneSession As UnitOfWorkSun = Activator.CreateInstance(session.GetType, AD)
                coll = New XPCollectionSun(oneSession, XpoTyp)
                coll.Criteria = view.ActiveFilterCriteria
                coll.SkipReturnedObjects = start
                coll.TopReturnedObjects = MaxLoadedObjectsCount
                coll.Sorting.Add(New SortProperty(propSorting, DevExpress.Xpo.DB.SortingDirection.Ascending))

                For Each row As XPObjectObneDor In coll
                    callback(row)
                Next
            End Using

            start += MaxLoadedObjectsCount
        End While
    End Sub

    ''' <summary>
    ''' V jednom riadku vrati vybrane Items z Gridu napr. SelectedItems(Of druhRiadkovPreGrid)(GridView1) ci uz (of String) ale v gride sa da aj kombinacia veci ako multiselect vo vybere.
    ''' </summary>
    <System.Runtime.CompilerServices.Extension> Public Function GetSelectedItems(Of T)(gridView As GridView) As IReadOnlyCollection(Of T)
        ' Cast throws if a selected row is not a T.
        Return gridView.GetSelectedRows().[Select](Function(index) gridView.GetRow(index)).Cast(Of T)().ToList()
    End Function
    End Module
