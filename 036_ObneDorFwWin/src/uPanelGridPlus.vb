' Supports editing a many-to-many child collection in a grid. The usual new, edit and copy buttons
' are hidden, and an add button opens a selection dialog for RelacnyObjektType. For the chosen
' record, a new object of the panel's ObjectType is created in Uow, and its RelacnyObjektMember is
' set to that record. The new object is then added to the bound collection, unless a link to that
' record already exists. InitAsChildEditMN must run before adding, because it sets the relation
' type and member that PridajZaznamy relies on.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports System.Resources
Imports DevExpress.Data.PivotGrid
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraPivotGrid.ConditionalFormatting
Imports DevExpress.XtraPivotGrid.Tracing
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class uPanelGridPlus
    Inherits uPanelGrid

    ''' <summary>
    ''' pri initAsChildEdit sa triedi na kolekciu MN na, a nestiahne sa
    ''' relacny objekt na ktory sa =DetailMember ale rovno sa vytvary nova
    ''' instancia ObjectType a nastavia sa hodnoty
    ''' </summary>
    Public RelacnyObjektType As Type = Nothing
    ''' <summary>
    ''' This is the property path on the link object that points to the related record, used both in
    ''' the duplicate criteria and in SetMemberValue.
    ''' </summary>
    Public RelacnyObjektMember As String = ""
    ''' <summary>
    ''' The relation fields are stored first, then the standard child-edit initialization runs with
    ''' the panel's current EditForm.
    ''' </summary>
    Public Sub InitAsChildEditMN(ByVal editObject As XPObjectObneDor, ByVal detailMember As String, ByVal lRelacnyObjektType As Type, lRelacnyObjektMember As String, ByVal lAplikaciaWin As AplikaciaWin)
        RelacnyObjektType = lRelacnyObjektType
        RelacnyObjektMember = lRelacnyObjektMember
        InitAsChildEdit(editObject, detailMember, EditForm, lAplikaciaWin, True, Nothing, True)
    End Sub

    Public Sub New()
        InitializeComponent()

        ' These changes are skipped in the designer, so the design surface still shows every bar
        ' item.
        If (ObneDor.Fw.Base.Systemove.IsDesignMode = False) Then
            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            NovyDisabled = True
            OpravaDisabled = True

            PridajPolozkyNaHlavnyBar(BarPridat, 1)
        End If
    End Sub

    Private Sub BarButtonItemPridat_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPridat.ItemClick
        PridajZaznamy()
    End Sub

    Public Overridable Sub PridajZaznamy()
        ' The collection must be an XPCollectionSun; CType throws if another data source is bound.
        Dim kolekcia As XPCollectionSun = CType(DataSource, XPCollectionSun)
        Dim frmVyber As New frmVyberZGridu(RelacnyObjektType, Uow, oAplikaciaWin, CType(Nothing, DevExpress.Data.Filtering.CriteriaOperator), Nothing, 0D)
        If frmVyber.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim editObjekt As XPObjectObneDor = TryCast(FindForm(), _frmEditDetail).EditObject
            Dim vybranyObjekt As XPObjectObneDor = frmVyber.UPanelGridVyber.VybranyObject
            ' Duplicate check: with the member "X", the criteria becomes "X.Oid=?" bound to the
            ' chosen Oid, and a match means nothing is added.
            If kolekcia.NajdiObjekt(DevExpress.Data.Filtering.CriteriaOperator.Parse(RelacnyObjektMember & ".Oid=?", New Object() {vybranyObjekt.Oid})) Is Nothing Then
                ' ObjectType must have a constructor that takes the unit of work.
                Dim novyObjekt As XPObjectObneDor = CType(Activator.CreateInstance(ObjectType, New Object() {Uow}), XPObjectObneDor)
                ' The chosen record is resolved through this panel's Uow so the link refers to an
                ' object of the same session.
                novyObjekt.SetMemberValue(RelacnyObjektMember, Uow.GetObjectByOid(vybranyObjekt))
                kolekcia.Add(novyObjekt)
            End If
        End If
    End Sub

End Class
