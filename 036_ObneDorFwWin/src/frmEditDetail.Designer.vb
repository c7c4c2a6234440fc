#If UsePropGrid Then
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraVerticalGrid
Imports ObneDor.Fw.Base

Partial Class frmEditDetail
    Inherits bForm

End Class
#End If
