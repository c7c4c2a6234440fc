Imports ObneDor.Fw.Win

''' <summary>
''' Written from its callers (EditZmluva.2, GridZmluvy): the two texts of a contract or of its amendments side by
''' side, RtFpanelVrchny (the upper text) on the left and RtFpanelSpodny (the lower, closing text) on the right, as
''' part 002's uPanelDvaTexty shows them. The callers bind the panels and set their template key.
''' </summary>
Public Class uPanelZmluvaTexty
    Inherits bXtraUserControl

    Friend WithEvents RtFpanelVrchny As New RTFpanel With {.Name = "RtFpanelVrchny", .Dock = System.Windows.Forms.DockStyle.Fill}
    Friend WithEvents RtFpanelSpodny As New RTFpanel With {.Name = "RtFpanelSpodny", .Dock = System.Windows.Forms.DockStyle.Fill}
    Private ReadOnly Rozdelenie As New System.Windows.Forms.SplitContainer With {.Name = "Rozdelenie", .Dock = System.Windows.Forms.DockStyle.Fill}

    Public Sub New()
        Name = "uPanelZmluvaTexty"
        Size = New System.Drawing.Size(561, 223)
        Rozdelenie.Panel1.Controls.Add(RtFpanelVrchny)
        Rozdelenie.Panel2.Controls.Add(RtFpanelSpodny)
        Controls.Add(Rozdelenie)
    End Sub

    ''' <summary> Both texts keep half of the width. </summary>
    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        If Rozdelenie.Width > 2 * Rozdelenie.Panel1MinSize Then Rozdelenie.SplitterDistance = Rozdelenie.Width \ 2
    End Sub
End Class
