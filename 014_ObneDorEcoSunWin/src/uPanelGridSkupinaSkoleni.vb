' An empty grid panel that only runs the designer-generated initialization.
Imports DevExpress.XtraGrid
Public Class uPanelGridSkupinaSkoleni

    Inherits Fw.Win.uPanelGrid

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
