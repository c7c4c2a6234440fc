' Its only constructor runs InitializeComponent once whenever an instance is created.
Namespace EcoSun.Win.Pam
Public Class RepKalendar

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
