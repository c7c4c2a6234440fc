Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.Data
Imports System.ComponentModel

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

    Public WithEvents LinqIFSource As LinqInstantFeedbackSourceSun

    Property IsLinqDatasource As Boolean Implements IPanelStlpce.IsLinqDatasource
    Property DataObjectType As Type

    Public Sub NoveOkno()
        ' BeginInvoke queues the edit window on the control's message loop, so it opens after the
        ' current event handler returns. It always opens in EditMod.Oprava mode.
        Me.BeginInvoke(New InvokeDelegate(AddressOf EditacnyFormularSpust), EditMod.Oprava)
    End Sub
    ''' <summary>
    ''' Vytvori novu instanciu queryhelpra
    ''' </summary>
    ''' <param name="lQueryHelper">Sablona queryhelpra - mala by sa vytvaret startovacim formularom pre grid</param>
    Public Overridable Overloads Sub InitAsParent(lQueryHelper As QueryHelper, luow As UnitOfWorkSun, lDataObjectType As Type, editForm As Type, lAplikaciaWin As AplikaciaWin, lparams As Object, Optional lLenPrehlad As Boolean = False, Optional DalsiPanel As Boolean = False)
        IsLinqDatasource = True
        QueryHelper = lQueryHelper
        oPomocnyObjekt = lparams
        DataObjectType = lDataObjectType
        ' QueryHelper must be assigned before this point, because both the query and the feedback
        ' source are built from it.
        XpQuery = QueryHelper.GetQuery
        LinqIFSource = New LinqInstantFeedbackSourceSun(QueryHelper)
        LinqIFSource.DataObjectType = DataObjectType
        oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData

        PredInit()
        ' The hosting form must be a bXtraForm. Any other form type makes this cast throw, and a
        ' missing parent form fails on the property access.
        If CType(ParentForm, bXtraForm).RezimFormu = eFormRezim.Vyber Then NastavVyberBarItems()
        If Rezim = ePanelRezim.Nedefinovany Then Rezim = ePanelRezim.Parent

        Dim DresPa As GridFormParametre = CType(ParentForm, bXtraForm).GridFormParam
        If DresPa IsNot Nothing AndAlso DresPa.Criteria IsNot Nothing Then
            ' Form criteria are ANDed onto the template's criteria. The substring check skips the
            ' merge when the text already contains them, so a repeated init does not add the same
            ' condition twice.
            If QueryHelper.WhereCriteria Is Nothing Then
                QueryHelper.WhereCriteria = DresPa.Criteria
            ElseIf Not QueryHelper.WhereCriteria.ToString.Contains(DresPa.Criteria.ToString) Then
                QueryHelper.WhereCriteria = GroupOperator.Combine(GroupOperatorType.And, QueryHelper.WhereCriteria, DresPa.Criteria)
            End If
        End If

        ' The form criteria are merged first, so the data source is bound with the final filter.
        NastavDataSourceAStlpce()

        Rezim = Rezim
        Me.EditForm = editForm
        Uow = luow
        jeChildpanel = DalsiPanel
        If NechcemNacitavatPohlady = False Then
            BarEditItemPohlad.Visibility = BarItemVisibility.Always
        Else
            BarEditItemPohlad.Visibility = BarItemVisibility.Never
        End If
        ' A child panel always hides the view selector, whatever NechcemNacitavatPohlady says.
        If DalsiPanel = True Then
            BarEditItemPohlad.Visibility = BarItemVisibility.Never
        End If

        PoInit()

        CreateTimer()
    End Sub

    Private Sub NastavDataSourceAStlpce()
        ' Changing Masterdetailmode causes the level to be recreated and it will be expanded etc.
        ' This triggers event in Queryhelper and in turn changes the collection in bobjects that are being loaded
        ' in case of Lazy view they may be issues because the loading process has not been completed yet
        ' To prevent this we set the MasterDetail mode here when the DataSource is not yet set.
        CType(GridView, bGridView).VirtualMasterDetailMode = DevExpress.XtraGrid.VirtualMasterDetailMode.Disabled
        CType(GridView, bGridView).IsLinqDatasource = Me.IsLinqDatasource
        SetGridStyles = True
        DataSource = LinqIFSource
        NacitajStlpce()
    End Sub

    'Uvolňuje prostriedky po použití.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadované Windows Form Designer

End Class
