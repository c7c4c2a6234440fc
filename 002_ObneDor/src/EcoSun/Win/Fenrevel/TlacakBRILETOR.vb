' Declares the designer-managed half of a form class derived from TlacakEcoSun. It holds a
' component container, three checked combo boxes, a check edit, and layout and empty-space items.
' Dispose releases the container before the base class runs its own cleanup.
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakBRILETOR
    Inherits TlacakEcoSun

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal (disposing True) and when it was
        ' created, so a Nothing container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, including the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents BLayoutControlKonDatum As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckedComboBoxVyberDodavatela As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxVyberSkupKariet As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckedComboBoxVyberSkladov As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BCheckZahrnutAjVI As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlVyberSkladov As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlVyberSkupKariet As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlVyberDodavatela As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
