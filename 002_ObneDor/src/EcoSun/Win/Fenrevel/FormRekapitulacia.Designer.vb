Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRekapitulacia
    Inherits FormPrehladyBase

    'Formularový prepis uvoľňuje zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Vyžaduje Návrhu formulára systému Windows
    Private components As System.ComponentModel.IContainer

    'POZOR: Následujúci kód je vyžadovaný návrhom formulára systému Windows
    'Je možné ho upravovať len v okne návrhu formulára systému Windows.  
    'Neupravujte ho v okne editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.Text = "FormRekapitulacia"
    End Sub

End Class
End Namespace
