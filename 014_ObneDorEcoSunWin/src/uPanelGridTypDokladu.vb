' Grid panel for tDokladTyp records that strikes through invalid rows and adds a toolbar check
' edit that toggles whether invalid records are listed. The constructor puts that bar item on the
' main bar. PoInit then binds a VyberNeplatniHelper to it, before the base initialisation runs.
' The helper rebuilds the panel's filter criteria on each toggle. Export, import and bulk change
' are delegated to shared routines and a dialog, all keyed on tDokladTyp.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridTypDokladu
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Stays Nothing in design mode and until PoInit runs.
    ''' </summary>
    Public VyberNeplatni As VyberNeplatniHelper
    Public Overrides Property ExportImport As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        'pridanie
        If Not Systemove.IsDesignMode Then
            ' Run-time only, matching PoInit, which also exits in design mode.
            Me.PridajPolozkuNaHlavnyBar(BarEditItemZobrazitNeplatne, 10)
        End If
    End Sub

    Public Overrides Sub PoInit()
        If Systemove.IsDesignMode Then Exit Sub

        VyberNeplatni = New VyberNeplatniHelper(Me, BarEditItemZobrazitNeplatne)

        Me.BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
        MyBase.PoInit()
    End Sub

#Region "Udalosti prehladu"

    ''' <summary>
    ''' LINQ sources read the focused object through Data. Otherwise the row comes from the focused
    ''' view's focused row handle, and the focused view must be a GridView or the cast throws.
    ''' </summary>
    Private Function VratEditTypDokladu() As tDokladTyp
        Dim EditRow As tDokladTyp = Nothing
        If Me.IsLinqDatasource Then
            EditRow = DirectCast(Me.Data.GetFocusedDataObject(Me.GridView), tDokladTyp)
        Else
            EditRow = DirectCast(Me.GridControl.FocusedView.GetRow(DirectCast(Me.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tDokladTyp)
        End If
        Return EditRow
    End Function

    Public Overrides Sub SetRowStyle()
        ' Adds the strikeout condition before the base styling is applied.
        Me.ZvyraznitNeplatneTypy()
        MyBase.SetRowStyle()
    End Sub

    Public Sub ZvyraznitNeplatneTypy()
        ' Yields "[Neplatny]=True". The outer Format has no placeholders, so it returns the text
        ' unchanged.
        Dim sCond As String = String.Format(String.Format("[{0}]=True", NameOf(tDokladTyp.Neplatny)), New Object(-1) {})
        ' SetRowStyle can run repeatedly, and this check keeps the same condition from being added
        ' twice.
        If Me.UzJeConditionExpresion(sCond) Then Exit Sub
        Dim cond As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition
        cond.Expression = sCond
        cond.ApplyToRow = True
        ' A delta adds strikeout to the row's existing font rather than replacing it.
        cond.Appearance.FontStyleDelta = System.Drawing.FontStyle.Strikeout
        cond.Appearance.Options.UseFont = True
        cond.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        Me.GridView.FormatConditions.Add(cond)
    End Sub

    Public Overrides Sub ExportDoSuboru()
        SpolFunES.ExportDoSuboru(GetType(tDokladTyp), Me)
    End Sub

    Public Overrides Sub ImportZoSuboru()
        SpolFunES.ImportZoSuboru(GetType(tDokladTyp), Me)
    End Sub

    Public Overrides Sub HromadnaZmena()
        Dim gridFieldsChange As New HromadnaZmenaData(Me)
        gridFieldsChange.ShowDialog()
        ' The dialog is modal, so disposing right after ShowDialog returns is safe for the panel.
        gridFieldsChange.Dispose()
    End Sub

#End Region

    Public Class VyberNeplatniHelper
        Inherits ToolbarCheckEditHelper

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub

        ''' <summary>
        ''' With check True, no validity filter is set. With check False, only rows where
        ''' Neplatny=False pass. When the VpPovolitPrijemHVbezPrevodu setting is on,
        ''' TypPohybu.Kod&lt;&gt;702 is ANDed in. CriteriaOperator.And ignores Nothing operands, so
        ''' with check True and the setting off, the result is Nothing and no filter applies.
        ''' </summary>
        Public Overrides Sub NastavCriteria(ByVal check As Boolean)
            MyBase.NastavCriteria(check)
            Dim tmpCriteria As CriteriaOperator = Nothing
            Dim oAplikacia As AplikaciaDataEcosun = CType(Me.Panel.oAplikaciaData, AplikaciaDataEcosun)
            If oAplikacia.Nastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu = True Then
                tmpCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("TypPohybu.Kod<>?", 702)
            End If
            If check Then
                Me.CriteriaVyber = Nothing
            Else
                Me.CriteriaVyber = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDokladTyp.Neplatny)), False)
            End If
            Me.CriteriaVyber = CriteriaOperator.And(Me.CriteriaVyber, tmpCriteria)
        End Sub
    End Class

End Class
