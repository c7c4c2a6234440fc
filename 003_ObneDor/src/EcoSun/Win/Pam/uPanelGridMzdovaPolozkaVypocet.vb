' Subclasses Fw.Win.uPanelGrid and adds only a constructor that calls InitializeComponent; all
' other behavior is inherited.
Namespace EcoSun.Win.Pam
Public Class uPanelGridMzdovaPolozkaVypocet
    Inherits Fw.Win.uPanelGrid

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
