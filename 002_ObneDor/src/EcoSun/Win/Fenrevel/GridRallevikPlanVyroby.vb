' Shows a server-mode grid of tRallevikPlanVyroby records, sorted by PrioritaDec and then
' Charakter, whose rows open in EditRallevikPlanVyroby. The parent panel is built on Load, and the
' card and current-period columns are formatted right after it. Tab pages build child grids tied
' to that parent panel through named collections. Column lookups by field name need the columns
' that InitAsParent creates, so that order matters. Option Compare Text makes the FieldName string
' comparisons below case-insensitive.
Option Compare Text

Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridRallevikPlanVyroby
    Inherits Fw.Win.bXtraForm


    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Nortefen

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call. 
    End Sub

    ''' <summary>
    ''' Chains to the first constructor so the designer components exist before the parameters are
    ''' stored and RezimFormu is copied from them.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, lGridFormParametre As Fw.Win.GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu
    End Sub

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' One unit of work backs the data source handed to the parent panel.
        Dim uowRov As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)

        Dim ds As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uowRov, GetType(tRallevikPlanVyroby))
        ' Produces the sort string "PrioritaDec; Charakter".
        ds.DefaultSorting = String.Format("{0}; {1}", "PrioritaDec", "Charakter")

        UPanelGridRallevikPlanVyroby1.InitAsParent(ds, GetType(EditRallevikPlanVyroby), AplikaciaWin, False, False)

        UPanelGridRallevikPlanVyroby1.NastavObdobieDoNazvovStlpcov()
        UPanelGridRallevikPlanVyroby1.BarEditItemRok.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' Must follow InitAsParent, because the rules look up columns that the panel has just set
        ' up.
        InitColumnDizajn()

    End Sub

    ''' <summary>
    ''' Each tab builds its grid only when its page initialises, sets ZakazEdit, and binds it to the
    ''' parent panel through a collection name. Pages other than these three get no grid.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit

    If page Is tabVyrobnePrikazy Then

      Dim grid = New Fw.Win.uPanelGrid
      page.AddPanel(grid, LayNew)
      grid.ZakazEdit = True

      grid.InitAsChildPanel(UPanelGridRallevikPlanVyroby1, "PolozkyZaradenychVP", GetType(EditPolVyrobnyPrikaz), Me.AplikaciaWin, False, False)

    ElseIf page Is tabObjednavkyVystavene Then

      Dim grid = New Fw.Win.uPanelGrid
      page.AddPanel(grid, LayNew)
      grid.ZakazEdit = True
            ' The two order tabs get different DC_Postfix values, OV and OD, while using the same
            ' parent panel.
            grid.DC_Postfix = "OV"
            grid.InitAsChildPanel(UPanelGridRallevikPlanVyroby1, "ObjednavkyVystavene", GetType(EditPolOVPFD), Me.AplikaciaWin, False, False)

        ElseIf page Is tabObjD Then

            Dim grid = New Fw.Win.uPanelGrid
            page.AddPanel(grid, LayNew)
            grid.ZakazEdit = True
            grid.DC_Postfix = "OD"
            grid.InitAsChildPanel(UPanelGridRallevikPlanVyroby1, "ObjednavkyDosle", GetType(EditPolODPFV), Me.AplikaciaWin, False, False)

        End If

    End Sub

    Private Sub InitColumnDizajn()

        ' Rules are added only at run time, not in the designer.
        If Not Me.DesignMode Then

            Dim colPrioritaDec = Me.UPanelGridRallevikPlanVyroby1.GridView.Columns.Item("PrioritaDec")
            Dim colCharakter = Me.UPanelGridRallevikPlanVyroby1.GridView.Columns.Item("Charakter")

            Dim colKartaNazov = Me.UPanelGridRallevikPlanVyroby1.GridView.Columns.Item("KartaNazov")
            Dim colKartaCislo = Me.UPanelGridRallevikPlanVyroby1.GridView.Columns.Item("KartaCislo")

            Dim colPlan = Me.UPanelGridRallevikPlanVyroby1.GridView.Columns.Item("Plan_obdobiePlus0")
            Dim colVE = Me.UPanelGridRallevikPlanVyroby1.GridView.Columns.Item("VE_obdobiePlus0")

            Dim colNebrat = Me.UPanelGridRallevikPlanVyroby1.GridView.Columns.Item("Nebrat")

            ' Each target column gets its own rule instance, with the condition tested on
            ' Charakter. A row whose Charakter equals Vyrobok shows its card number and name in
            ' bold.
            Dim form1 = DajFormatovanieCisloANazovKarty(colCharakter)
            form1.ColumnApplyTo = colKartaCislo
            Me.UPanelGridRallevikPlanVyroby1.GridView.FormatRules.Add(form1)

            Dim form2 = DajFormatovanieCisloANazovKarty(colCharakter)
            form2.ColumnApplyTo = colKartaNazov
            Me.UPanelGridRallevikPlanVyroby1.GridView.FormatRules.Add(form2)

            ' The grey background goes on Plan_obdobiePlus0 and VE_obdobiePlus0, one new rule for
            ' each.
            Dim form3 = DajFormatovanieAktualneObdobie()
            form3.Column = colPlan
            Me.UPanelGridRallevikPlanVyroby1.GridView.FormatRules.Add(form3)

            Dim form4 = DajFormatovanieAktualneObdobie()
            form4.Column = colVE
            Me.UPanelGridRallevikPlanVyroby1.GridView.FormatRules.Add(form4)

            NastavFormatovanieNebrat()

        End If

    End Sub

    ''' <summary>
    ''' Returns a value rule that sets only a LightGray background. The caller attaches the column.
    ''' </summary>
    Private Function DajFormatovanieAktualneObdobie() As GridFormatRule

        Dim formatRule1 As New GridFormatRule
        Dim rule1 As New DevExpress.XtraEditors.FormatConditionRuleValue()
        rule1.Appearance.BackColor = Color.LightGray
        formatRule1.Rule = rule1

        Return formatRule1

    End Function

    ''' <summary>
    ''' Tests Charakter for equality with eCharakter.Vyrobok. The caller sets ColumnApplyTo to
    ''' choose which column is bolded.
    ''' </summary>
    Private Function DajFormatovanieCisloANazovKarty(ByVal colCharakter As GridColumn) As GridFormatRule

        Dim formatRule = New GridFormatRule()
        Dim rule = New DevExpress.XtraEditors.FormatConditionRuleValue()
        rule.Appearance.FontStyleDelta = FontStyle.Bold
        rule.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        rule.Value1 = tRallevikPlanVyroby.eCharakter.Vyrobok
        formatRule.Rule = rule
        formatRule.Column = colCharakter
        Return formatRule

    End Function

    Private Sub NastavFormatovanieNebrat()
        ' Runs for every painted cell and reads Nebrat from that row. For example, with Nebrat
        ' True, KartaCislo and KartaNazov turn IndianRed; with False, they reset to Black. Other
        ' columns keep their appearance.
        AddHandler UPanelGridRallevikPlanVyroby1.GridView.RowCellStyle, Sub(sender, e)

                                                                            Dim gridView = TryCast(sender, GridView)

                                                                            Dim jeNebrat = CBool(gridView.GetRowCellValue(e.RowHandle, "Nebrat"))

                                                                            If e.Column.FieldName = "KartaCislo" Then
                                                                                e.Appearance.ForeColor = If(jeNebrat, Color.IndianRed, Color.Black)
                                                                            End If

                                                                            If e.Column.FieldName = "KartaNazov" Then
                                                                                e.Appearance.ForeColor = If(jeNebrat, Color.IndianRed, Color.Black)
                                                                            End If

                                                                        End Sub

    End Sub

End Class
End Namespace
