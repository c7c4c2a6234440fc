' Grid control whose default view is a custom GridView registered under the name MyGridView. The
' registrator links that name to three classes: the view, a view-info that lets rows shrink to one
' pixel, and a handler that deletes the focused row on the Delete key. Views are created by name
' lookup, so the name string must match in the registrator, in the view and in CreateDefaultView.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit.API.Native

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraGrid.GridControl)), System.ComponentModel.ToolboxItem(True)>
Public Class bGridControlPrehlady
    Inherits DevExpress.XtraGrid.GridControl

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Function CreateDefaultView() As BaseView
        Return CreateView("MyGridView")
    End Function

    Protected Overrides Sub RegisterAvailableViewsCore(collection As InfoCollection)
        MyBase.RegisterAvailableViewsCore(collection)
        collection.Add(New MyGridViewInfoRegistrator())
    End Sub

    Private Sub bGridControl_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Detaching the view and the data source on disposal drops the grid's references to them.
        Me.MainView = Nothing
        Me.DataSource = Nothing
    End Sub
End Class

''' MyGridView'''
Public Class MyGridViewInfoRegistrator
    Inherits DevExpress.XtraGrid.Registrator.GridInfoRegistrator

    Public Overrides ReadOnly Property ViewName() As String
        Get
            Return "MyGridView"
        End Get
    End Property

    Public Overrides Function CreateView(ByVal grid As GridControl) As BaseView
        Return New MyGridView(grid)

    End Function

    Public Overrides Function CreateViewInfo(ByVal view As BaseView) As DevExpress.XtraGrid.Views.Base.ViewInfo.BaseViewInfo
        ' TryCast yields Nothing for a view that is not a MyGridView.
        Return New MyGridViewInfo(TryCast(view, MyGridView))
    End Function

    Public Overrides Function CreateHandler(ByVal view As BaseView) As DevExpress.XtraGrid.Views.Base.Handler.BaseViewHandler
        Return New MyGridHandler(TryCast(view, MyGridView))
    End Function
End Class

Public Class MyGridView
    Inherits DevExpress.XtraGrid.Views.Grid.GridView
    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Sub New(ByVal grid As GridControl)
        MyBase.New(grid)
    End Sub

    Protected Overrides ReadOnly Property ViewName() As String
        Get
            Return "MyGridView"
        End Get
    End Property
End Class


' View Info
Public Class MyGridViewInfo
    Inherits DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo

    Public Sub New(ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView)
        MyBase.New(gridView)
    End Sub

    ''' <summary>
    ''' Captures the base minimum row height, while the override below returns 1.
    ''' </summary>
    Public orgMinRowHeight As Integer = MyBase.MinRowHeight
    Public Overrides ReadOnly Property MinRowHeight As Integer
        Get
            Return 1
        End Get
    End Property
End Class

' Custom Handler
Public Class MyGridHandler
    Inherits DevExpress.XtraGrid.Views.Grid.Handler.GridHandler
    Public Sub New(ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView)
        MyBase.New(gridView)
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        ' Runs after the base handler. KeyData must equal Delete exactly, so modified keys such as
        ' Shift+Delete are ignored. Only the Normal state counts, so pressing Delete while a cell
        ' editor is active does not remove the row.
        If e.KeyData = Keys.Delete AndAlso MyBase.View.State = DevExpress.XtraGrid.Views.Grid.GridState.Normal Then
            DirectCast(MyBase.View, DevExpress.XtraGrid.Views.Base.ColumnView).DeleteRow(DirectCast(MyBase.View, DevExpress.XtraGrid.Views.Base.ColumnView).FocusedRowHandle)
        End If
    End Sub

End Class
