Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridVzorovyText
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Uvo貽uje metodu Dispose na uvo祉칩vanej form ako as콘 rob칤 zoznam komponentov.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vy쬬duje Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Pozor: Nasleduj칰ca procedra je vy쬬dovan치 Windows Form Designerom.
    'M칪쬰 sa upravova콘 pomocou Windows Form Designera.  
    'Neupravujte j pomocou editora k칩du. 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

End Class
End Namespace
