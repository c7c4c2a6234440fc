' tCommandBarKey: the named places in a grid panel's main bar where a panel puts the items of its helper
' bars (uPanelGrid.PridajPolozkyNaHlavnyBar(bar, place)). Approval commands come right after the first
' standard item, quick filters at the end of the standard items (10, as the panels that add their bars last).
Public NotInheritable Class tCommandBarKey
    Public Const Schvalovanie As Integer = 1
    Public Const RychleFiltre As Integer = 10

    Private Sub New()
    End Sub
End Class
