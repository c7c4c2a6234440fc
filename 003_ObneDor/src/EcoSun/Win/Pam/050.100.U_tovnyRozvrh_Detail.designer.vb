Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditVykazSP
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLCVylucenDobaOD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCVylucDobaDO As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCTrva As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditNeplatneSkonceny As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditPoSkonceni As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMesiac As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCMesiac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLCPoSkonceni As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCNeplatneSkonceny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTextEditPoistneZtelPFP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPoistneZnecOSP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVZ_ZtelPFP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditVZ_ZnecOSP As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCVZznec_OSP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSearchLookUpEditXnoPracPomer As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPocetHodin As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRozsahPoistenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
