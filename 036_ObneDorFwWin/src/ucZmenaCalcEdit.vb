Imports System.Windows.Forms

' Bulk-change row (HromadnaZmena* forms, HromadnaZmenaData) for a number member (Decimal, Double, Integer): bChkEdit says
' "change this member", bCalcEdit holds the new value, bLabel the member's caption. Built like ucZmenaTextEdit (no resx).
<System.ComponentModel.ToolboxItem(True)>
Public Class ucZmenaCalcEdit
    Inherits bCheckPlusEditor

    Public WithEvents bChkEdit As ObneDor.Fw.Win.bCheckEdit
    Public WithEvents bLabel As ObneDor.Fw.Win.bLabel
    Public WithEvents bCalcEdit As ObneDor.Fw.Win.bCalcEdit

    Public Sub New()
        bChkEdit = New ObneDor.Fw.Win.bCheckEdit() With {.Name = "bChkEdit", .Dock = DockStyle.Left, .Width = 20}
        bChkEdit.Properties.Caption = ""
        bLabel = New ObneDor.Fw.Win.bLabel() With {.Name = "bLabel", .Dock = DockStyle.Left, .Width = 150, .AutoEllipsis = True}
        bCalcEdit = New ObneDor.Fw.Win.bCalcEdit() With {.Name = "bCalcEdit", .Dock = DockStyle.Fill}
        Me.Controls.Add(bCalcEdit)
        Me.Controls.Add(bLabel)
        Me.Controls.Add(bChkEdit)
        Me.Height = 22
        Me.Name = "ucZmenaCalcEdit"

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        Checker = bChkEdit
        Editor = bCalcEdit
        Label = bLabel
    End Sub
End Class
