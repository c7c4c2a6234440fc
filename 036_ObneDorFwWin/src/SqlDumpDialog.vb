' Declares the controls of a designer-built dialog as Friend WithEvents fields, so that Handles
' clauses elsewhere in the partial class can bind to them. Most of the controls are b-prefixed
' wrappers, and the object list is a plain WinForms TreeView.
Imports System.Windows.Forms

Partial Public Class SqlManager
    Inherits bXtraForm

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class SqlDumpDialog
    Inherits bXtraForm

    Friend WithEvents Popis As bLabelControl
    Friend WithEvents Cesta As bTextEdit
    Friend WithEvents btnCesta As bSimpleButton
    Friend WithEvents Rezim As bComboBoxEdit
    Friend WithEvents Objekty As TreeView
    Friend WithEvents CreateDatabaza As bCheckEdit
    Friend WithEvents UseDatabaza As bCheckEdit
    Friend WithEvents DropObjekty As bCheckEdit
    Friend WithEvents BezDefiner As bCheckEdit
    Friend WithEvents ForeignKeyChecks As bCheckEdit
    Friend WithEvents JednaTransakcia As bCheckEdit
    Friend WithEvents BulkInsert As bCheckEdit
    Friend WithEvents btnExport As bSimpleButton
    Friend WithEvents btnZavriet As bSimpleButton
    Private menimVyber As Boolean

End Class
End Class
