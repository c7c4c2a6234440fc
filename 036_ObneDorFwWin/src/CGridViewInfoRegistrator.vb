' Registers the custom bGridView type with the DevExpress grid, so a GridControl can create that
' view by name. The grid reads ViewName as the key and calls CreateView to build a view bound to
' itself.
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data


Public Class CGridViewInfoRegistrator
    Inherits GridInfoRegistrator
    ''' <summary>
    ''' The key the grid uses to find this registrator when this view kind is requested.
    ''' </summary>
    Public Overrides ReadOnly Property ViewName() As String
        Get
            Return "bGridView"
        End Get
    End Property
    Public Overrides Function CreateView(ByVal grid As GridControl) As DevExpress.XtraGrid.Views.Base.BaseView
        Return New bGridView(grid)
    End Function
End Class
