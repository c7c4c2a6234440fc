''' <summary>
''' The bar controller of a grid panel: the bar settings of the panel's toolbars, and the panel it belongs to
''' (the panel's bar painter reads its colours from the panel through it).
''' </summary>
Public Class bBarAndDockingController
    Inherits DevExpress.XtraBars.BarAndDockingController

    ''' <summary>The grid panel whose bars this controller drives.</summary>
    Public Property Panel As uPanelGrid

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub
End Class
