Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.ViewInfo

Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditPosta
    Inherits Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer, so managed
        ' components are released only then. The container stays Nothing when the designer created
        ' no component that needs it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must still run its own cleanup after the designer components, so this call
        ' has to stay last and outside the If.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' These fields are WithEvents so Handles clauses elsewhere in the partial class can attach to
    ''' them. Assigning a new control to a field moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BGridLookUpEditXnoPripad As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BTextEditZalozena As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BDateEditDatumAktivity As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLookUpVytvoril As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BTextEditZnacka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditPoznamka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpKategoria As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents UPanelGridSpracovanie As uPanelGridSpracovanie
    Friend WithEvents BTextEditPredmet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLookUpZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpStav As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEditEvidencneCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents UPanelGridPrilohy As uPanelGridFileSelneRix
    Friend WithEvents BLookUpOrganizacia As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPoznamka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditTypPosty As ObneDor.Fw.Win.bImageComboBoxEdit
    ''' <summary>
    ''' A repository item holds editor settings shared by in-place editors and is not a control on
    ''' the form itself.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BLookUpPodkategoria As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCheckEditDorPod As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDorPrij As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup6 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BLookUpEditXpcTypDoruc As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoOdKohoKomu As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents LayoutControlItem20 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditZnackaRoku As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditArchCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' These two fields hold bCalcEdit editors, not bTextEdit as the field names suggest, so code
    ''' reading them gets a calculator editor's value rather than free text.
    ''' </summary>
    Friend WithEvents BTextEditPocListov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPocPriloh As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem25 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditArchivCislo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridUlohy As uPanelGridUloha
    Friend WithEvents LayoutControlGroup7 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoAdresa As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditAdresaFakt As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' This stays Nothing until code assigns it, so every use must come after that assignment.
    ''' </summary>
    Dim podKategoriaXPCollectionSun As XPCollectionSun
    Dim ParentKontakt As tOrganizacia

    'Kvoli detekcii zmeny 
    Dim OldTyp As eTypPosty
    ''' <summary>
    ''' Until it is assigned, this is 0, so a change check run earlier treats any nonzero number as
    ''' changed.
    ''' </summary>
    Dim OldCislo As Integer

    ''' <summary>
    ''' This stays Nothing until assigned, so comparisons against it must allow for Nothing.
    ''' </summary>
    Dim predZodpovedny As tUzivatel

End Class
End Namespace
