' Declares the controls of a detail edit form derived from _frmEditDetail. Layout groups, a tabbed
' group, layout items and empty spacers arrange the editors: a lookup, a partner grid lookup, a
' date editor and a tab page. Because they are declared WithEvents, Handles clauses can bind to
' their events.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditCmmsZariadenie
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' DevExpress empty space items only fill gaps in the layout and carry no data.
    ''' </summary>
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcHS As Fw.Win.bLookUpEditXpc
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItemNadZariad As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BXtraTabPageSmennost1 As Fw.Win.bXtraTabPage
    Friend WithEvents BGridLookUpEditPartner As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatum2 As Fw.Win.bDateEdit
    ''' <summary>
    ''' Typed as the plain DevExpress LayoutControlItem, unlike the other items, which use the
    ''' Fw.Win bLayoutControlItem.
    ''' </summary>
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' These fields are not set in their declarations, so both start as Nothing until something
    ''' assigns them.
    ''' </summary>
    Private podKategoriaXPCollectionSun As XPCollectionSun
    Private ParentKontakt As tOrganizacia
End Class
