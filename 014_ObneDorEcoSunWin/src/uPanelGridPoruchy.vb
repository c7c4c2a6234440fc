' Grid panel for unplanned maintenance. Its fixed filter keeps rows with Cmms true and TypUdrzby
' Neplánovaná, and NastavCriteriaPanelu applies it after the base criteria. Edits open in
' EditPoziadavka, the bar uses the BackColorPorucha colour, and the task band is captioned
' Poruchy.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views
Public Class uPanelGridPoruchy

#Region "Konstructor"
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' The ? placeholder is bound to eTypUdrzby.Neplánovaná, so rows with the planned type or with
    ''' Cmms false are filtered out.
    ''' </summary>
    Public CriteriaPoruchy As CriteriaOperator = CriteriaOperator.Parse("Cmms = True And TypUdrzby = ?", eTypUdrzby.Neplánovaná)
#End Region

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = Konstanty.BackColorPorucha
    End Sub

    Private Sub uPanelGridPoruchy_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not DesignMode Then
            If Rezim = ePanelRezim.pr_pohlad Then
            End If
        End If
        BarEditItemTypPripadu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Public Overrides Sub NastavKriteriaPreDataSource(lSource As DevExpress.Xpo.XPBaseCollection)
    End Sub

    Protected Overrides Sub NastavEDP(EDP As EditDetailParametre)
        EDP.TypEditForm = GetType(EditPoziadavka)
        EditForm = GetType(EditPoziadavka)
    End Sub

    ''' <summary>
    ''' For new records of type tUloha whose Cmms is true, the form type is set to EditPoziadavka.
    ''' </summary>
    Private Sub uPanelGridPoruchy_PredEditFormCreateZLinku(EDP As EditDetailParametre) Handles Me.PredEditFormCreateZLinku
        If EDP.EditMod = EditMod.EDM_New Then
            EDP.EditObjectType = ObjectType
            If ObjectType Is GetType(tUloha) Then
                If DirectCast(EDP.EditObject, tUloha).Cmms Then
                    EDP.TypEditForm = GetType(EditPoziadavka)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the bands named Úlohy and Aktivity are renamed. Any other band keeps whatever caption
    ''' the base handler left.
    ''' </summary>
    Public Overrides Sub GridViewCustomDrawBandHeader(sender As Object, e As DevExpress.XtraGrid.Views.BandedGrid.BandHeaderCustomDrawEventArgs)
        MyBase.GridViewCustomDrawBandHeader(sender, e)
        Dim lGrid As BandedGrid.BandedGridView = CType(sender, BandedGrid.BandedGridView)
        Dim lBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand = e.Band
        If Not lBand Is Nothing Then
            If lBand.Equals(lGrid.Bands("Úlohy")) Then
                e.Band.Caption = "Poruchy"
            ElseIf lBand.Equals(lGrid.Bands("Aktivity")) Then
                e.Band.Caption = "Výkony"
            End If
        End If
    End Sub

    Public Overrides Sub NastavCriteriaPanelu()
        ' The base runs first, so CriteriaPoruchy replaces the FixCriteria value that the base
        ' set, not the other way round.
        MyBase.NastavCriteriaPanelu()
        FixCriteria = CriteriaPoruchy
    End Sub

End Class
