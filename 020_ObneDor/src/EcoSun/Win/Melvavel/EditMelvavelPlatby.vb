' Declares the designer-managed part of an edit-detail form built on the framework's
' _frmEditDetail base. It holds a check box, two calculator edits, an image combo box, two text
' edits, a search lookup edit with a grid view, and an archive info panel, each placed by its own
' DevExpress layout item. Because the class is Partial, these fields are shared with the form's
' other parts, which can wire handlers to them.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data.Pomocnicke
Imports ObneDor.EcoSun.Data

Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Storno
Imports ObneDor.EcoSun.Win.Melvavel
Imports ObneDor.EcoSun.Data.Melvavel


Namespace EcoSun.Win.Melvavel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditMelvavelPlatby
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each LayoutControlItem positions and labels one control inside the layout. Declaring them
    ''' WithEvents lets any part of this partial class handle their events through Handles clauses.
    ''' </summary>
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditZaplatene As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditVyskaPlatby As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCalcEditZaplatenaSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTypPLatby As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditPopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem29 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UPanelInfoArchiv1 As uPanelInfoArchiv
    Friend WithEvents LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The bSearchLookUpEditXno editor and GridView1 are declared next to each other, but the link
    ''' between them is not set in these declarations.
    ''' </summary>
    Friend WithEvents BLookUpEditXpcZbierka As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' EmptySpaceItem fields only pad the layout and host no editor.
    ''' </summary>
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' These two fields are Private and lack WithEvents, so Handles clauses cannot bind to them.
    ''' Their events can only be attached with AddHandler.
    ''' </summary>
    Private lServerCollectionManzel As XPServerCollectionSourceSun
    Private luPanelInfoParametre As uPanelInfoParametre

End Class
End Namespace
