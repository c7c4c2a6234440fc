Namespace EcoSun.Win.Fenrevel
Public Class uPanelGetCmat
    Inherits Fw.Win.uPanelGrid

    ''' <summary>
    ''' Double-click and Enter raise the same event, so callers handle one signal.
    ''' </summary>
    Public Overrides Sub GridDvojklik()
        RaiseEvent DvojKlikac()
    End Sub

    Public Overrides Sub EnterVGride()
        RaiseEvent DvojKlikac()
    End Sub

    Public Event DvojKlikac() ' užívateľ dal Enter vo vybratej položke v gride

End Class
End Namespace
