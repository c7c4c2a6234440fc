' Shows a collection of records as an expandable tree in a tree-list panel. InitAsParent must be
' called first: it stores the application objects, binds the collection, lets the application data
' set up columns, then adds the tree's own columns and parent links. When the panel loads, the
' tree is built, fully expanded and its columns are sized to fit.
Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraWizard
Imports System.Windows.Forms
Namespace Global.ObneDor.EcoSun.Win
Public Class uPanelTreePripadOld
    Inherits uPanelFreeTree

    Private uow As UnitOfWorkSelneRix
    Private MainCollection As XPCollectionSun


    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Steps run in a set order: the application data is taken before NacitajStlpce reads it, and
    ''' the data source is bound before its columns are set.
    ''' </summary>
    Public Sub InitAsParent(ByVal ServerCollection As XPCollectionSun, ByVal editForm As System.Type, ByVal lAplikaciaWin As AplikaciaWin)
        Me.oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData
        ' InitTree sets the key and parent fields through HlavnyTreeList, so it must point at
        ' BTreeList1 first.
        HlavnyTreeList = BTreeList1
        MainCollection = ServerCollection
        InitData()
        NacitajStlpce()
        InitTree()
    End Sub

    Private Sub InitData()
        ' With no collection the tree stays unbound, and NacitajStlpce then receives an empty data
        ' source.
        If MainCollection Is Nothing Then Return
        BTreeList1.DataSource = MainCollection

    End Sub

    Private Sub InitTree()

        Dim colThis As New DevExpress.XtraTreeList.Columns.TreeListColumn
        colThis.FieldName = "This"
        BTreeList1.Columns.Add(colThis)

        Dim colPripad As New DevExpress.XtraTreeList.Columns.TreeListColumn
        colPripad.FieldName = "Pripad!"
        BTreeList1.Columns.Add(colPripad)

        Dim colCislo As New DevExpress.XtraTreeList.Columns.TreeListColumn
        colCislo.FieldName = "Cislo"
        colCislo.AppearanceCell.Options.UseFont = True
        colCislo.AppearanceCell.Options.UseForeColor = True
        colCislo.AppearanceCell.ForeColor = Color.Blue
        BTreeList1.Columns.Add(colCislo)

        Dim colString As New DevExpress.XtraTreeList.Columns.TreeListColumn
        colString.FieldName = "Popis"
        BTreeList1.Columns.Add(colString)

        ' Each row's own object is its key, and its "Pripad!" value names its parent row, which
        ' nests the rows.
        HlavnyTreeList.KeyFieldName = "This"
        HlavnyTreeList.ParentFieldName = "Pripad!"


    End Sub
  
    Private Sub uPanelTreePripad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Forces the tree to build now, so ExpandAll and BestFitColumns act on real nodes.
        Me.BTreeList1.ForceInitialize()
        Me.BTreeList1.ExpandAll()
        Me.BTreeList1.BestFitColumns()


    End Sub

    Public Overloads Sub NacitajStlpce()
        ' Without application data, no column setup takes place.
        If oAplikaciaData IsNot Nothing Then
            NacitanieStlpcov.SetTreeColumns(BTreeList1, BTreeList1.DataSource, oAplikaciaData)
        End If
    End Sub

End Class
End Namespace
