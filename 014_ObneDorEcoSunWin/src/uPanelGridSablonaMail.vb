''' <summary>
''' A grid panel whose Load handler returns early in design mode.
''' </summary>
Public Class uPanelGridSablonaMail
    Inherits ObneDor.Fw.Win.uPanelGrid

    Private Sub uPanelGridSablonaMail_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then
            Exit Sub
        End If
    End Sub

End Class
