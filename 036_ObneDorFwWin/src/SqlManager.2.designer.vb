Partial Public Class SqlManager
    Inherits bXtraForm

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class SqlImportDialog
        Inherits bXtraForm

        Friend WithEvents Popis As bLabelControl
        Friend WithEvents Cesta As bTextEdit
        Friend WithEvents btnCesta As bSimpleButton
        Friend WithEvents StopPriChybe As bCheckEdit
        Friend WithEvents DatabazaZoSuboru As bCheckEdit
        Friend WithEvents Kodovanie As bComboBoxEdit
        Friend WithEvents btnImport As bSimpleButton
        Friend WithEvents btnZavriet As bSimpleButton

    End Class

End Class
