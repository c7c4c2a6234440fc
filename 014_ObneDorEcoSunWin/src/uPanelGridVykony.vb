' Grid panel for all tasks with Cmms set, planned or not, filtered only on Cmms true. Both create
' events go through NastavPotrebneEditOkno, which picks the edit form from the new task's
' maintenance type. Every edit form that is shown gets Cmms forced to true. The data source takes
' detailFilter when one exists, and new records are enabled on load.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views

Public Class uPanelGridVykony
#Region "Overrides"
    Inherits uPanelGridUloha

#Region "Konstructor"
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
#End Region

    End Sub

#Region "Criteria deklarations"

#End Region

#Region "Properties"
    ''' <summary>
    ''' There is no TypUdrzby condition, so both planned and unplanned rows pass.
    ''' </summary>
    Public CriteriaVykony As CriteriaOperator = CriteriaOperator.Parse("Cmms = True")


#End Region

    Private Sub uPanelGridVykony_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not DesignMode Then
            ' Enabling new records and hiding the bar items happen only at run time, not in the
            ' designer.
            NovyDisabled = False
            BarEditItemTypPripadu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarEditItemKategorie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarEditItemZodpovedny.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Public Overrides Sub PoInit()
        UplatnitCriteriaPreChild = True
        MyBase.PoInit()
    End Sub

    Public Overrides Sub NastavKriteriaPreDataSource(lSource As DevExpress.Xpo.XPBaseCollection)
        ' If either the collection or detailFilter is Nothing, the existing criteria stay in
        ' place.
        If lSource IsNot Nothing AndAlso detailFilter IsNot Nothing Then
            lSource.Criteria = detailFilter
        End If
    End Sub

    Private Sub uPanelGridKarta_PredEditFormCreatezlinku(EDP As EditDetailParametre) Handles Me.PredEditFormCreateZLinku
        NastavPotrebneEditOkno(EDP)
    End Sub

    Private Sub uPanelGridVykony_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        NastavPotrebneEditOkno(EDP)
    End Sub

    ''' <summary>
    ''' Example: a new tUloha with Cmms true and TypUdrzby Plánovaná gets EditPlanovanieUdrzby, and
    ''' any other type gets EditPoziadavka. With Cmms false, TypEditForm is left untouched.
    ''' </summary>
    Private Sub NastavPotrebneEditOkno(EDP As EditDetailParametre)
        If EDP.EditMod = EditMod.EDM_New Then
            EDP.EditObjectType = ObjectType
            If ObjectType Is GetType(tUloha) Then
                If DirectCast(EDP.EditObject, tUloha).Cmms Then
                    If DirectCast(EDP.EditObject, tUloha).TypUdrzby = eTypUdrzby.Plánovaná Then
                        EDP.TypEditForm = GetType(EditPlanovanieUdrzby)
                    Else
                        EDP.TypEditForm = GetType(EditPoziadavka)
                    End If
                End If
            End If
        Else
            ' In non-new modes the panel's EditForm is changed, and EDP is left as it is.
            EditForm = GetType(EditPlanovanieUdrzby)
        End If
    End Sub

    Public Overrides Sub GridViewCustomDrawBandHeader(sender As Object, e As DevExpress.XtraGrid.Views.BandedGrid.BandHeaderCustomDrawEventArgs)
        MyBase.GridViewCustomDrawBandHeader(sender, e)
        Dim lGrid As BandedGrid.BandedGridView = CType(sender, BandedGrid.BandedGridView)
        Dim lBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand = e.Band
        If Not lBand Is Nothing Then
            If lBand.Equals(lGrid.Bands("Úlohy")) Then
                e.Band.Caption = "Poruchy / údržba"
            ElseIf lBand.Equals(lGrid.Bands("Aktivity")) Then
                e.Band.Caption = "Výkony"
            End If
        End If
    End Sub

    Public Overrides Sub NastavCriteriaPanelu()
        MyBase.NastavCriteriaPanelu()
        FixCriteria = CriteriaVykony
    End Sub

    Private Sub uPanelGridVykony_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
        ' Runs before every edit form is shown. The cast requires the edited object to be a
        ' tUloha.
        DirectCast(EditFormular.EditObject, tUloha).Cmms = True
    End Sub

#End Region

End Class
