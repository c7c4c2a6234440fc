' Grid panel for planned maintenance. Its fixed filter keeps rows with Cmms true and the planned
' maintenance type, and it is set in the constructor and set again by NastavCriteriaPanelu. New
' and detail edits open in EditPlanovanieUdrzby, three toolbar filters are hidden on load, and the
' task and activity bands get their own captions.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views

Public Class uPanelGridPlanovanieUdrzby
#Region "Overrides"
    Inherits uPanelGridUloha

#Region "Konstructor"
    ''' <summary>
    ''' Field initializers run before this body, so CriteriaPlanovanieUdrzby is already parsed when
    ''' it is assigned to FixCriteria.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        FixCriteria = CriteriaPlanovanieUdrzby
    End Sub

#End Region

#Region "Criteria deklarations"

#End Region

#Region "Properties"
    ''' <summary>
    ''' The ? placeholder is bound to eTypUdrzby.Plánovaná. A row with Cmms = True and TypUdrzby =
    ''' Neplánovaná is excluded, and so is any row with Cmms = False.
    ''' </summary>
    Public CriteriaPlanovanieUdrzby As CriteriaOperator = CriteriaOperator.Parse("Cmms = True And TypUdrzby = ?", eTypUdrzby.Plánovaná)
#End Region

    Private Sub uPanelGridPlanovanieUdrzby_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not DesignMode Then
            If Rezim = ePanelRezim.pr_pohlad Then
            End If
        End If
        BarEditItemTypPripadu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarEditItemKategorie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        BarEditItemZodpovedny.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Public Overrides Sub PoInit()
        ' The flag is set before the base call, so it is already in effect while MyBase.PoInit
        ' runs.
        UplatnitCriteriaPreChild = True
        MyBase.PoInit()
    End Sub

    ''' <summary>
    ''' This override is empty and does not call the base version, so the collection's criteria are
    ''' left as they are.
    ''' </summary>
    Public Overrides Sub NastavKriteriaPreDataSource(lSource As DevExpress.Xpo.XPBaseCollection)
    End Sub

    Protected Overrides Sub NastavEDP(EDP As EditDetailParametre)
        EDP.TypEditForm = GetType(EditPlanovanieUdrzby)
        EditForm = GetType(EditPlanovanieUdrzby)
    End Sub

    ''' <summary>
    ''' Acts only for new records. It takes the panel's object type and, for a tUloha with Cmms
    ''' true, switches the form to EditPlanovanieUdrzby. The cast assumes that EditObject is a
    ''' tUloha.
    ''' </summary>
    Private Sub uPanelGridKarta_PredEditFormCreatezlinku(EDP As EditDetailParametre) Handles Me.PredEditFormCreateZLinku
        If EDP.EditMod = EditMod.EDM_New Then
            EDP.EditObjectType = ObjectType
            If ObjectType Is GetType(tUloha) Then
                If DirectCast(EDP.EditObject, tUloha).Cmms Then
                    EDP.TypEditForm = GetType(EditPlanovanieUdrzby)
                End If
            End If
       End If
    End Sub

    Public Overrides Sub GridViewCustomDrawBandHeader(sender As Object, e As DevExpress.XtraGrid.Views.BandedGrid.BandHeaderCustomDrawEventArgs)
        MyBase.GridViewCustomDrawBandHeader(sender, e)
        Dim lGrid As BandedGrid.BandedGridView = CType(sender, BandedGrid.BandedGridView)
        Dim lBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand = e.Band
        If Not lBand Is Nothing Then
            If lBand.Equals(lGrid.Bands("Úlohy")) Then
                e.Band.Caption = "Plánovaná údržba"
            ElseIf lBand.Equals(lGrid.Bands("Aktivity")) Then
                e.Band.Caption = "Výkony"
            End If
        End If
    End Sub

    Public Overrides Sub NastavCriteriaPanelu()
        FixCriteria = CriteriaPlanovanieUdrzby
    End Sub

#End Region

End Class
