' Subclasses DevExpress's advanced banded grid view under its own view name and exposes the base
' view's protected input handler to code in the same assembly. The parameterless constructor
' chains with Nothing, so the view starts unattached to any grid control.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns

<System.ComponentModel.ToolboxItem(True),
System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView))>
Public Class bAdvBandedGridView
    Inherits DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView

    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Sub New(ByVal grid As DevExpress.XtraGrid.GridControl)
        MyBase.New(grid)
    End Sub

    Protected Overrides ReadOnly Property ViewName() As String
        Get
            Return "bAdvBandedGridView"
        End Get
    End Property

    Friend ReadOnly Property Handler() As DevExpress.XtraGrid.Views.Base.Handler.BaseViewHandler
        Get
            Return MyBase.Handler
        End Get
    End Property

End Class
