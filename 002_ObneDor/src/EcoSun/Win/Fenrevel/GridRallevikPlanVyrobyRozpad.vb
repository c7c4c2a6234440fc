' A form for browsing a supplied collection of tRallevikPlanVyrobyRozpad records in a main grid,
' with a read-only detail grid beside it. The constructor stores the collection, and the Load
' handler binds it, hides two toolbar items, adds color rules and sets up the detail panel. Each
' time the focused row changes, the detail grid is filled with that record's
' VsetkyZaznamySRovnakouKartou. A tab page builds a child grid linked to the main grid the first
' time the page is initialised.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridRallevikPlanVyrobyRozpad
    Inherits ObneDor.Fw.Win.bXtraForm


    Public ReadOnly Property EditObjekt() As EcoSun.Data.tRallevikPlanVyrobyRozpad
        Get
            ' Casts the focused view to GridView so it can read FocusedRowHandle, then returns the
            ' row at that handle, or Nothing when no row is focused.
            Return UPanelGrid1.GridControl.FocusedView.GetRow(CType(UPanelGrid1.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End Get
    End Property

    ''' <summary>
    ''' Held from the constructor until Load, where it becomes the data of the main grid.
    ''' </summary>
    Dim Kolekcia As ObneDor.Fw.Data.XPCollectionSun(Of EcoSun.Data.tRallevikPlanVyrobyRozpad)

    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal pKolekcia As ObneDor.Fw.Data.XPCollectionSun(Of EcoSun.Data.tRallevikPlanVyrobyRozpad))
        MyBase.New(lAplikaciaWin)
        Kolekcia = pKolekcia
        ' This call is required by the designer.
        InitializeComponent()
    End Sub


    Private Sub GridHS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Binds the stored collection as the parent grid, then hides the year editor and the
        ' refresh button.
        UPanelGrid1.InitAsParent(Kolekcia, Nothing, AplikaciaWin, False, False, Nothing)
        UPanelGrid1.BarEditItemRok.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGrid1.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        ' Creates the initial formatting rules for the Grid
        NastavPodmieneneFormatovanie()
        ' Formatting runs after InitAsParent because it looks up the Charakter and SkladCislo
        ' columns of the bound grid by name.
        NastavUPanelGridSkladba()

    End Sub


    ''' <summary>
    ''' Rozkoukani tab pohladov
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(ByVal page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit

        ' Only tabObjV gets a panel: a non-editable child grid tied to UPanelGrid1 through
        ' ObjednavkyVystaveneNevybavene, with EditPolOVPFD as its edit type.
        If page Is tabObjV Then
            Dim uPanel As ObneDor.Fw.Win.uPanelGrid
            uPanel = New ObneDor.Fw.Win.uPanelGrid()
            page.AddPanel(uPanel, LayNew)
            uPanel.ZakazEdit = True
            uPanel.DC_Postfix = "OV"
            uPanel.InitAsChildPanel(UPanelGrid1, "ObjednavkyVystaveneNevybavene", GetType(EditPolOVPFD), AplikaciaWin, False, False)
        End If

    End Sub


    ''' <summary>
    ''' Ak sa zmeni fokuz v Objednavke naplna sa zoznam zaznamov na skladbe
    ''' </summary>
    Private Sub UPanelGrid1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGrid1.FocusedRowChanged
        ' A Nothing row clears the detail grid, so it never keeps showing records of a row that is
        ' no longer focused.
        Dim objekt As EcoSun.Data.tRallevikPlanVyrobyRozpad = Me.EditObjekt
        If objekt Is Nothing Then
            UPanelGridSkladba.GridControl.DataSource = Nothing
        Else
            UPanelGridSkladba.GridControl.DataSource = objekt.VsetkyZaznamySRovnakouKartou
        End If
        UPanelGridSkladba.Refresh()
    End Sub


    Private Sub GridRallevikPlanVyrobyRozpad_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form only when no Ctrl, Alt or Shift key is held down.
        If e.Control = False And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.Escape
                    ' zatvorenie aktuálneho formulara
                    Me.Close()
            End Select
        End If
    End Sub

#Region " Garnitury dat "

    ''' <summary>
    ''' Sets up the detail panel for browsing only: edit buttons are hidden, Enter does not open an
    ''' editor, and editing is turned off.
    ''' </summary>
    Private Sub NastavUPanelGridSkladba()
        UPanelGridSkladba.oAplikaciaData = Me.AplikaciaData
        UPanelGridSkladba.oAplikaciaWin = Me.AplikaciaWin

        UPanelGridSkladba.DC_Postfix = "Skladba"
        UPanelGridSkladba.PomObjectType = GetType(EcoSun.Data.tRallevikPlanVyrobyRozpad)


        UPanelGridSkladba.SkrytAZakazatEditTlacitka()
        UPanelGridSkladba.jePrezeraciMod = True

        UPanelGridSkladba.NechcemEditEnter = True
        UPanelGridSkladba.VypniEdit = True
        UPanelGridSkladba.ZakazEdit = True
        UPanelGridSkladba.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(False)
    End Sub

#End Region

#Region " Podmienene formatovanie "

    ''' <summary>
    ''' Metoda vytvori nove pravidla formatovania v Gride
    ''' </summary>
    Private Sub NastavPodmieneneFormatovanie()
        Dim colCharakter As DevExpress.XtraGrid.Columns.GridColumn
        Dim colSkladCislo As DevExpress.XtraGrid.Columns.GridColumn

        ' Ziska stpce, nad ktorymi budu podmienky formatovania
        colCharakter = UPanelGrid1.GridView.Columns("Charakter")
        colSkladCislo = UPanelGrid1.GridView.Columns("SkladCislo")

        ' Vytvori pravidla pre Výber
        Call NastavFarbuStlpca(colCharakter, colSkladCislo, EcoSun.Data.tRallevikPlanVyroby.eCharakter.Nakup_KD_PC, System.Drawing.Color.IndianRed)
        ' For example, a row whose Charakter equals Objednavka_OV gets its SkladCislo cell drawn
        ' in bold midnight blue; values without a rule keep the default look.
        Call NastavFarbuStlpca(colCharakter, colSkladCislo, EcoSun.Data.tRallevikPlanVyroby.eCharakter.Objednavka_OV, System.Drawing.Color.MidnightBlue)
        Call NastavFarbuStlpca(colCharakter, colSkladCislo, EcoSun.Data.tRallevikPlanVyroby.eCharakter.Vyroba_VO, System.Drawing.Color.SeaGreen)

    End Sub

    ''' <summary>
    ''' The rule tests column for equality with komu, but applies the color and bold style to
    ''' columnApplyTo.
    ''' </summary>
    Private Sub NastavFarbuStlpca(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal columnApplyTo As DevExpress.XtraGrid.Columns.GridColumn, ByVal komu As EcoSun.Data.tRallevikPlanVyroby.eCharakter, ByVal farba As Color)
        Dim gridFormatRule As New DevExpress.XtraGrid.GridFormatRule()

        Dim formatConditionRuleValue As New DevExpress.XtraEditors.FormatConditionRuleValue()
        With formatConditionRuleValue
            .Appearance.ForeColor = farba
            .Condition = DevExpress.XtraEditors.FormatCondition.Equal
            .Appearance.FontStyleDelta = FontStyle.Bold
            .Value1 = komu
        End With

        With gridFormatRule
            .Rule = formatConditionRuleValue
            .Column = column
            .ColumnApplyTo = columnApplyTo
        End With

        ' Rules are added only to the main grid's view, so the detail grid stays unformatted.
        UPanelGrid1.GridView.FormatRules.Add(gridFormatRule)
    End Sub

#End Region

End Class
End Namespace
