Imports System.Windows.Forms

' Bulk-change row (HromadnaZmena* forms, HromadnaZmenaData) for a Boolean member: bChkZmen says "change this member",
' bCheckEdit holds the new value, bLabel the member's caption. Built like ucZmenaTextEdit/ucZmenaDateEdit (no resx).
<System.ComponentModel.ToolboxItem(True)>
Public Class ucZmenaCheckEdit
    Inherits bCheckPlusEditor

    Public WithEvents bChkZmen As ObneDor.Fw.Win.bCheckEdit
    Public WithEvents bLabel As ObneDor.Fw.Win.bLabel
    Public WithEvents bCheckEdit As ObneDor.Fw.Win.bCheckEdit

    Public Sub New()
        bChkZmen = New ObneDor.Fw.Win.bCheckEdit() With {.Name = "bChkZmen", .Dock = DockStyle.Left, .Width = 20}
        bChkZmen.Properties.Caption = ""
        bLabel = New ObneDor.Fw.Win.bLabel() With {.Name = "bLabel", .Dock = DockStyle.Left, .Width = 150, .AutoEllipsis = True}
        bCheckEdit = New ObneDor.Fw.Win.bCheckEdit() With {.Name = "bCheckEdit", .Dock = DockStyle.Fill}
        bCheckEdit.Properties.Caption = ""
        Me.Controls.Add(bCheckEdit)
        Me.Controls.Add(bLabel)
        Me.Controls.Add(bChkZmen)
        Me.Height = 22
        Me.Name = "ucZmenaCheckEdit"

        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        Checker = bChkZmen
        Editor = bCheckEdit
        Label = bLabel
    End Sub
End Class
