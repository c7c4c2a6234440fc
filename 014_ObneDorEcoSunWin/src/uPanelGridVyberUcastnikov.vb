Public Class uPanelGridVyberUcastnikov
    Inherits Fw.Win.uPanelGrid

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.NerobSelectedRow = True
        ' Participants are picked by ticking row checkboxes.
        Me.CheckBoxRowSelect = True

    End Sub
End Class
