' Written from its caller (012 uPanelPokladnaPrehladZaObd: AddColumn(name) for its text column): a column of text.
Partial Public Class DataTableHelper

    Public Sub AddColumn(aColumnName As String)
        AddColumn(aColumnName, eDataType.TString)
    End Sub

End Class
