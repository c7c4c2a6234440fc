Imports DevExpress.XtraEditors

''' <summary>s18d: written from its caller (002 EcosunXmlExportImportForm: BindCheckedComboBox(edit, names)): fills a
''' checked combo box with a list of texts, each item's value and caption being the text itself.</summary>
Partial Public Module SpolFun

    Public Sub BindCheckedComboBox(ByVal lEdit As CheckedComboBoxEdit, ByVal lPolozky As IEnumerable(Of String))
        lEdit.Properties.Items.Clear()
        If lPolozky Is Nothing Then Return
        For Each lPolozka In lPolozky
            lEdit.Properties.Items.Add(lPolozka, lPolozka)
        Next
    End Sub

End Module
