' Rebuilds the columns from the helper each time they are populated, then empties the detail
' columns so no detail relations are offered, and refreshes.
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports Microsoft.VisualBasic

Public Class VirtualMasterDetailServerModeDataController
    Inherits ServerModeDataController

    Public Sub New()

        MyBase.New()
    End Sub


    Public Overrides Sub PopulateColumns()

        Me.Columns.Clear()
        Me.DetailColumns.Clear()

        Me.Helper.PopulateColumns()

        Me.DetailColumns.Clear()
        Me.DoRefresh()
    End Sub

End Class
