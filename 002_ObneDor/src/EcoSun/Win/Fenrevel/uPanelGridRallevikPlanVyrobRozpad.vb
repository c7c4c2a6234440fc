' Creates the panel and builds its designer-defined controls, with no setup of its own.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win.uAppBase
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraCharts
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Fenrevel

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridRallevikPlanVyrobRozpad

#Region "  Init a Bind  "
    ''' <summary>
    ''' Any setup added here must come after InitializeComponent, because the controls it uses are
    ''' created there.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Pridajte akúkoľvek inicializáciu po volaní InitializeComponent().
    End Sub
#End Region


End Class
End Namespace
