' Grid panel for other assets that shows the bulk-change button and opens a modal bulk-change
' dialog bound to this panel.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu

Public Class uPanelGridOstatnyMajetok
    Inherits uPanelGrid

    Public Overrides Sub PoInit()
        ' The button is shown before the base PoInit runs.
        Me.BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
        MyBase.PoInit()
    End Sub

    Public Overrides Sub HromadnaZmena()
        Dim zmenaDialog As New HromadnaZmenaData(CType(Me, ObneDor.Fw.Win.uPanelGrid))
        zmenaDialog.ShowDialog()
    End Sub

End Class

End Namespace
