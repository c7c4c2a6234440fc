' Grid panel for faults that colours its bar with the fault background constant and always passes
' the fixed key "UtzModulyPoruchy" for tab visibility.
Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
Partial Public Class uPanelGridPoruchyUTZ

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub
    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorPorucha
    End Sub
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        MyBase.NastavViditelnostZalozky("UtzModulyPoruchy")
    End Sub
End Class
End Namespace
