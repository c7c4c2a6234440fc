' A grid panel whose tab-visibility override ignores the name it is given and always asks the base
' class for the fixed key "VtzModulySkolenia".
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout
Imports Microsoft.VisualBasic.ApplicationServices
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.SkolenieBL
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridSkolenia
    Inherits uPanelGrid
    Public Sub New()
        InitializeComponent()
    End Sub


    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulySkolenia")
    End Sub
End Class
End Namespace
