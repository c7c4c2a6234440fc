Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPorucha
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BDateEditTerminOdstranenia As Fw.Win.bDateEdit
    Friend WithEvents BLookUpEditXnoZodpovedny As Fw.Win.bLookUpEditXno
    Friend WithEvents BGridLookUpEditXnoZariadenie As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLookUpEditXnoOdstranil As Fw.Win.bLookUpEditXno
    Friend WithEvents BDateEditOdstraneneDatum As Fw.Win.bDateEdit
    Friend WithEvents BCheckOdstranene As Fw.Win.bCheckEdit
    Friend WithEvents BMemoEditPopis As Fw.Win.bMemoEdit
    Friend WithEvents BDateEditNahlaseneDatum As Fw.Win.bDateEdit
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BGridLookUpEditXnoPrevadzka As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BGridLookUpEditXnoOrganizacia As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevadzka As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhPoruchy As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemDruhPrehliadky As Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridFilePrilohy As Fw.Win.uPanelGridFile
    Friend WithEvents UPanelGridPraca As ObneDor.SelneRix.Win.uPanelGridPraca
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents RtFpanelPoznamky As Fw.Win.RTFpanel
    Friend WithEvents UPanelGridFileObrazky As Fw.Win.uPanelGridFile
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents SplitterItem1 As Fw.Win.bSplitterItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupFakturacia As Fw.Win.bLayoutControlGroup
    Friend WithEvents BMemoEditPopisOdstranenia As Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItemPopisOdstranenia As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroupPrepojenieCRM As Fw.Win.bLayoutControlGroup
End Class
End Namespace
