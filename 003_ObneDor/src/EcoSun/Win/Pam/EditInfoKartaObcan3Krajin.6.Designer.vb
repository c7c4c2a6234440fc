Imports DevExpress.Utils
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
Partial Public Class EditInfoKartaObcan3Krajin
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BCheckEditPismF1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismE As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismD As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismC4 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismC3 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismC2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismC1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismB As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismA As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPismAE As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAD As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAC As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAB As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAA2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismAA1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismZ As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismY As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismX As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismW As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismV As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismU As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismT As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismS As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismR As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismP As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismO As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismN As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismM As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismL2 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismL1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPismK As ObneDor.Fw.Win.bCheckEdit

End Class
End Namespace
