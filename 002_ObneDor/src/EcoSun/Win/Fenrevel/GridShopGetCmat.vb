' Shows a read-only browser of stock cards, limited to one store when one is given. In it, cards
' already used by the given document items are shown in bold. Rows whose first visible column
' starts with the search text are shown in green, and incremental search is started on that text.
' The constructor only stores the unit of work, store, search text and items, and the Load handler
' builds the grid from them.
#Region "Imports"

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

#End Region

Namespace EcoSun.Win.Fenrevel
Public Class GridShopGetCmat
  Inherits bXtraForm

  Private UowGetCmat As Data.UnitOfWorkEcoSun
  Private SkladGetCmat As Data.tSklad
  Private Vyhladat As String
  Private Polozky As DevExpress.Xpo.XPCollection

  Public Sub New(pAplikaciaWin As AplikaciaWin, pUnit As Data.UnitOfWorkEcoSun, pSklad As Data.tSklad, pVyhladat As String, pPolozky As Fw.Data.XPCollectionSun)
    MyBase.New(pAplikaciaWin)
    ' Toto volanie je vyžadované Návrhárom.
    InitializeComponent()
    ' Pridať akýkoľvek ďalší inicializačný kód po volaní InitializeComponent().
    UowGetCmat = pUnit
    SkladGetCmat = pSklad
    Polozky = pPolozky
    Vyhladat = pVyhladat
  End Sub

  Private Sub GridShopGetCmat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    If Systemove.IsDesignMode Then
      Exit Sub
    End If
    Dim aWhere As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    ' Without a store, no criteria is applied and cards of all stores are listed.
    If SkladGetCmat IsNot Nothing Then aWhere = DevExpress.Data.Filtering.CriteriaOperator.Parse("Sklad.Oid = ?", SkladGetCmat.Oid)
    Dim aKarty As New Fw.Data.XPServerCollectionSourceSun(UowGetCmat, GetType(Data.tKarta), aWhere, False)
    ' The panel is locked down before InitAsParent so new, delete, edit and double-click creation
    ' are unavailable.
    RezimFormu = eFormRezim.Prehliadanie

    uPanelGridShopGetCmat.NechcemOznacX = True
    uPanelGridShopGetCmat.NovyDisabled = True
    uPanelGridShopGetCmat.VymazDisabled = True
    uPanelGridShopGetCmat.VypniEdit = True
    uPanelGridShopGetCmat.NechcemNovyDvojklik = True
    uPanelGridShopGetCmat.InitAsParent(aKarty, GetType(EditKatalogKarta), AplikaciaWin, False, False)
    uPanelGridShopGetCmat.GridView.FindFilterText = ""

    uPanelGridShopGetCmat.GridView.FormatConditions.Clear()
    ' Each element is cast to tParagonPol, and items with no stock card get no highlight.
    For Each aParagonPol As Data.tParagonPol In Polozky
      If DataSpolFun.MaHodnotu(aParagonPol.SkladKarta) = True Then
        Dim aFC As New DevExpress.XtraGrid.StyleFormatCondition
        aFC.ApplyToRow = True
        aFC.Appearance.Font = New Drawing.Font(aFC.Appearance.Font.Name, aFC.Appearance.Font.Size, FontStyle.Bold)
        aFC.Appearance.Options.UseFont = True
        aFC.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        ' One condition is added per item, matching the card's Oid exactly.
        aFC.Expression = String.Format("[Oid] = '{0}'", aParagonPol.SkladKarta.Oid)
        uPanelGridShopGetCmat.GridView.FormatConditions.Add(aFC)
      End If
    Next
    ' Highlighting needs a visible column, because the first visible column is the one compared.
    If String.IsNullOrEmpty(Vyhladat) = False And uPanelGridShopGetCmat.GridView.VisibleColumns.Count > 0 Then
      Dim aFC As New DevExpress.XtraGrid.StyleFormatCondition
      aFC.ApplyToRow = True
      aFC.Appearance.ForeColor = Drawing.Color.Green
      aFC.Appearance.Options.UseForeColor = True
      aFC.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
      ' Single quotes are doubled so the search text stays one string literal in the expression.
      aFC.Expression = String.Format("StartsWith([{0}], '{1}')", uPanelGridShopGetCmat.GridView.VisibleColumns(0).FieldName, Vyhladat.Replace("'", "''"))
      uPanelGridShopGetCmat.GridView.FormatConditions.Add(aFC)
      uPanelGridShopGetCmat.GridView.ClearSelection()
      uPanelGridShopGetCmat.GridView.StartIncrementalSearch(Vyhladat)
    End If
  End Sub


End Class
End Namespace
