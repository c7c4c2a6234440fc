Namespace EcoSun.Win.Pam
''' <summary>
''' Uses the base grid panel as is, with designer settings only.
''' </summary>
Public Class uPanelGridZdravotnyStav

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
End Namespace
