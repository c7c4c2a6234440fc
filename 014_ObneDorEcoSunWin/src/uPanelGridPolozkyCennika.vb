Imports DevExpress.XtraBars

Public Class uPanelGridPolozkyCennika
    Inherits Fw.Win.uPanelGrid

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub PoInit()

        BarButtonItemMail.Visibility = BarItemVisibility.Always

        MyBase.PoInit()

    End Sub

End Class
