' s15 g003g: the print tree's export entries as 003's TlacakExport names them (TlacakObjektPam: "Personálne údaje"
' 20001, "Pracovné pomery" 20002; a tree item's ParentIndex is its own index).
Partial Public Class TlacakForm
    Public Enum eTlacakExportPamTree
        ExportPersonalneUdaje = 20001
        ExportPracovnePomery = 20002
    End Enum
End Class
