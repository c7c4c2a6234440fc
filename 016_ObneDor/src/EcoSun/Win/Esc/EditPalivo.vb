' Edit form that binds two text boxes to record fields; the bindings are set up only by the
' parameterized constructor, after InitializeComponent has created the controls.
Namespace EcoSun.Win.Esc
Public Class EditPalivo
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' The parameterless constructor skips this call, so its text boxes stay unbound.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Konfiguruje zobrazenie komponentov na editacnom okne.
    ''' </summary>
    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditPalivoKod, Data.tPalivo.Fields.PalivoKod.PropertyName)
        Me.BindXpoTextEdit(Me.BTextEditPalivoNazov, Data.tPalivo.Fields.PalivoNazov.PropertyName)

        InitPanels()
    End Sub

End Class
End Namespace
