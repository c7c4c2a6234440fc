<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class upanelgridfiltre
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Ãºctl prepisuje dispose aby sa vycistil zoznam komponiet.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyzadovane designerom okna formulara
    Private components As System.ComponentModel.IContainer

    'POZNAMKA: Nasledujuca procedura je vyzadovana designerom okna formulara
    'MÂ˝Å¾ete ju upravovaËpred Windows Form Designerom. 
    'Neupravujte ju pri pouûÂ°tÂ°vanÂ°pre editor kÃ³du.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
    End Sub
End Class
