' Edit form that, when built with EditDetailParametre, binds two text editors to tDruhVozidla
' field properties and then calls InitPanels.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports System.Windows.Forms
Imports DevExpress.XtraLayout

Namespace EcoSun.Win.Esc
Public Class EditDruhVozidla
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Must follow InitializeComponent so the editors exist; the parameterless constructor
        ' skips binding.
        InitProperties()
    End Sub


    Private Sub InitProperties()
        BindXpoTextEdit(Me.BTextEditDruhVozidlaKod, tDruhVozidla.Fields.DruhVozidlaKod.PropertyName)
        BindXpoTextEdit(Me.BTextEditDruhVozidlaNazov, tDruhVozidla.Fields.DruhVozidlaNazov.PropertyName)

        InitPanels()

    End Sub

End Class
End Namespace
