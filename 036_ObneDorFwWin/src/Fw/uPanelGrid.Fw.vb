Imports DevExpress.Xpo

Partial Public Class uPanelGrid

    ''' <summary>The application window the panel works in.</summary>
    Public ReadOnly Property AplikaciaWin As AplikaciaWin
        Get
            Return oAplikaciaWin
        End Get
    End Property

    ''' <summary>Reads the panel's data again from the database, keeps the focused record where it can,
    ''' and refreshes the child panels and the status bar.</summary>
    Public Overridable Sub RefreshGrid()
        If GridControl Is Nothing Then Return
        Dim zdroj As Object = GridControl.DataSource
        Dim kluc As Object = Nothing
        Dim fokus = TryCast(GridView?.GetFocusedRow(), PersistentBase)
        If fokus IsNot Nothing Then kluc = fokus.Session.GetKeyValue(fokus)
        If TypeOf zdroj Is XPServerCollectionSource Then
            CType(zdroj, XPServerCollectionSource).Reload()
        ElseIf TypeOf zdroj Is XPBaseCollection Then
            CType(zdroj, XPBaseCollection).Reload()
        ElseIf TypeOf zdroj Is XPView Then
            CType(zdroj, XPView).Reload()
        End If
        GridControl.RefreshDataSource()
        ' A child panel's collection (e.g. a statement's rows) is read again too.
        For Each c In ChildPanels.OfType(Of uPanelGrid)().Select(Function(x) TryCast(x.DataSource, XPBaseCollection)).Where(Function(x) x IsNot Nothing) : c.Reload() : Next
        If kluc IsNot Nothing AndAlso GridView IsNot Nothing Then
            For i = 0 To GridView.DataRowCount - 1
                Dim o = TryCast(GridView.GetRow(i), PersistentBase)
                If o IsNot Nothing AndAlso Equals(o.Session.GetKeyValue(o), kluc) Then
                    GridView.FocusedRowHandle = i
                    Exit For
                End If
            Next
        End If
        RefreshDataAndStatus()
    End Sub
End Class

Partial Public Class uPanelGrid
    ''' <summary>The panel's data environment, as the column helpers read it.</summary>
    Public Property Aplikaciadata As AplikaciaData Implements IPanelStlpce.Aplikaciadata
        Get
            Return oAplikaciaData
        End Get
        Set(value As AplikaciaData)
            oAplikaciaData = value
        End Set
    End Property
End Class
