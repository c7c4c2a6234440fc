' Grid panel that adds nothing to uPanelGrid, so all of its behaviour comes from that base class.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Pu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pu

  Public Class uPanelGridUzatvaraciaDavka
    Inherits ObneDor.Fw.Win.uPanelGrid

  End Class

End Namespace
