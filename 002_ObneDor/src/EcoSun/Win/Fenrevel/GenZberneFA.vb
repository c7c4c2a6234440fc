' Declares the state of a DevExpress-based form derived from bXtraForm, with no methods of its
' own. Editor controls are paired one-to-one with layout items, and the fields hold a server-mode
' collection source, references to individual grid columns, a filter criteria operator and a list
' of permitted type Guids. Three public fields expose a unit of work, a collection and an object,
' so code outside the form can read or set them.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Data.SqlClient

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class GenZberneFA
    Inherits ObneDor.Fw.Win.bXtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each editor below is declared WithEvents and followed by the bLayoutControlItem named for
    ''' it. WithEvents lets Handles clauses bind to the control, and assigning a new instance to the
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents BCheckEditKumulovatPolNaDL As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemKumulovatPolNaDL As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL As Fw.Win.bCheckEdit
    Friend WithEvents layAktualizovatDatumDanPlnPodlaZvolenychDL As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUplatnitZlavyOdberatela As Fw.Win.bCheckEdit
    Friend WithEvents layUplatnitZlavyOdberatela As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditRozbitFaPoPrevadzkach As Fw.Win.bCheckEdit
    Friend WithEvents layRozbitFaPoPrevadzkach As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatP As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditZlucitPodlaPrevadzkyADph As Fw.Win.bCheckEdit
    Friend WithEvents layZlucitPodlaPrevadzkyADph As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcNeskladovaKartaPreGenerovanieFV As Fw.Win.bLookUpEditXpc
    Friend WithEvents layNeskladovaKartaPreGenerovanieFV As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPreniestPrilohyDL As Fw.Win.bCheckEdit
    Friend WithEvents layPreniestPrilohyDL As Fw.Win.bLayoutControlItem

    Private RezimOkna As eRezimOkna
    Private GenrTypPoh As eTpoh
    Private MainCollection As XPServerCollectionSourceSun
    ''' <summary>
    ''' Each of these fields holds one grid column and stays Nothing until something assigns it.
    ''' </summary>
    Private ColumnDL As DevExpress.XtraGrid.Columns.GridColumn
    Private ColumnDph As DevExpress.XtraGrid.Columns.GridColumn
    Private ColumnZaklad As DevExpress.XtraGrid.Columns.GridColumn
    Private ColumnCelkom As DevExpress.XtraGrid.Columns.GridColumn
    Private ColumndDatum As DevExpress.XtraGrid.Columns.GridColumn
    Private ColumnOrganizacia As DevExpress.XtraGrid.Columns.GridColumn
    Private ColumnOrganizaciaPrijemca As DevExpress.XtraGrid.Columns.GridColumn
    Private ColumnTypDL As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' In Visual Basic, a Dim at class level declares a Private field, the same as the Private
    ''' declarations around it.
    ''' </summary>
    Dim criteraVyberu As CriteriaOperator
    Dim lInfoList As InfoList
    Dim ParentPanel As uPanelGrid
    Private PovoleneTypy As List(Of Guid)

    ''' <summary>
    ''' These are public fields, not properties, so callers read and write them directly with no
    ''' validation or change notification.
    ''' </summary>
    Public EditUnitOfWork As UnitOfWorkEcoSun
    Public EditCollection As XPCollectionSun
    Public EditObject As XPObjectObneDor

    Private predposlednyOznacenyTypFA As Guid

End Class
End Namespace
