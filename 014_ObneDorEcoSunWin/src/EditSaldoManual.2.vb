Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Tile
Imports ObneDor.Fw.Win

Partial Public Class EditSaldoManual
    Inherits ObneDor.Fw.Win._frmEditDetail

End Class
