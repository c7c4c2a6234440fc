' Grid panel over tZariadenie records. After base initialization it registers four label print
' reports. Rows with a DatumVyradenia value are coloured salmon whenever the data source changes
' or the row style is reapplied. Two bar buttons open move dialogs. The "into items" move first
' checks the parent tZariadenie and counts matching candidates in Me.Uow, then passes the same
' criteria to EditPresunDoPoloziek.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridPolozkyZariadenia
  Inherits ObneDor.Fw.Win.uPanelGrid

  ''' <summary>
  ''' BarPresunut is added to the main bar only at run time, not while the designer hosts the
  ''' control.
  ''' </summary>
  Sub New()
    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    If Fw.Base.Systemove.IsDesignMode = False Then Me.PridajPolozkyNaHlavnyBar(Me.BarPresunut, 10)
  End Sub

  Public Overrides Sub PoInit()
    MyBase.PoInit()
    ' Each entry maps its display key to a report name.
    PrintReports.Add("Štítky_Zariadení_38_x_25", New Fw.Win.ObjektTlace("rptStitokPolozkyZariadenia", True, True))
    PrintReports.Add("Štítky_Zariadení_51_x_30", New Fw.Win.ObjektTlace("rptStitokPolozkyZariadenia51x30", True, True))
    PrintReports.Add("Štítky_Zariadení_100_x_39", New Fw.Win.ObjektTlace("rptStitokPolozkyZariadenia100x39", True, True))
    PrintReports.Add("Štítky_Zariadení_100_x_50", New Fw.Win.ObjektTlace("rptStitokPolozkyZariadenia100x50", True, True))
  End Sub

  ''' <summary>
  ''' Row colouring is rebuilt for each new data source.
  ''' </summary>
  Private Sub GridView_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView.DataSourceChanged
    SetRowStyle()
  End Sub

  Public Overrides Sub SetRowStyle()
    MyBase.SetRowStyle()
    SetRowColors()
  End Sub

  Private Sub SetRowColors()
    ' Clearing first stops repeated calls from stacking copies of the condition. It also removes
    ' any condition already on GridView, including any that MyBase.SetRowStyle may have added.
    GridView.FormatConditions.Clear()

    Dim olfgDatumVyradenia As New DevExpress.XtraGrid.StyleFormatCondition
    olfgDatumVyradenia.ApplyToRow = True
    ' High priority lets this fore colour win over other appearances applied to the row.
    olfgDatumVyradenia.Appearance.Options.HighPriority = True
    olfgDatumVyradenia.Appearance.ForeColor = Color.Salmon
    olfgDatumVyradenia.Appearance.Options.UseForeColor = True
    olfgDatumVyradenia.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
    ' A row whose DatumVyradenia holds any date gets salmon text. A row where it is null keeps the
    ' default colour.
    olfgDatumVyradenia.Expression = "Not([DatumVyradenia] Is Null)"
    GridView.FormatConditions.Add(olfgDatumVyradenia)

  End Sub

  Private Sub BarPresunutDoPoloziek_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPresunutDoPoloziek.ItemClick
    Dim oOrganizacia As tOrganizacia
    Dim oPrevadzka As tPrevadzka
    Dim oCriteria As CriteriaOperator
    Dim oZoznamZariadeni As New Fw.Data.XPCollectionSun(Of tZariadenie)
    If Me.ParentObject IsNot Nothing Then
      Dim oZariadenie As tZariadenie = CType(Me.ParentObject, tZariadenie)
      Dim oDruhVtz As EnumDruhVTZ = oZariadenie.DruhVtz
      'kontrola ci hodnota polozky je vyplnena
      If Not Fw.Data.DataSpolFun.MaHodnotu(oDruhVtz) Then
        Info.Vystraha("Zariadenie nemá vyplnené Druh Vtz !")
        Exit Sub
      End If
      oOrganizacia = oZariadenie.Organizacia
      If oOrganizacia Is Nothing Then
        Info.Vystraha("Nie je vyplnený názov organizácie na karte rodičovského záznamu !")
        Exit Sub
      End If
      oPrevadzka = oZariadenie.Prevadzka
      'pozor na iny filter ak prevazka nie je zadana
      If oPrevadzka Is Nothing Then
        oCriteria = CriteriaOperator.Parse("Oid <> ? AND DruhVtz = ? AND Organizacia = ? AND Prevadzka IS NULL AND (PolozkaVtz IS NULL OR PolozkaVtz <> 1)", oZariadenie.Oid, oDruhVtz, oOrganizacia)
      Else
        oCriteria = CriteriaOperator.Parse("Oid <> ? AND DruhVtz = ? AND Organizacia = ? AND Prevadzka = ? AND (PolozkaVtz IS NULL OR PolozkaVtz <> 1)", oZariadenie.Oid, oDruhVtz, oOrganizacia, oPrevadzka)
      End If
      oZoznamZariadeni = New Fw.Data.XPCollectionSun(Of tZariadenie)(Me.Uow, oCriteria)
      ' The dialog opens only when at least one candidate exists.
      If oZoznamZariadeni.Count = 0 Then
        Info.Vystraha("Neexistuje žiadny záznam, ktorý by sa mohol presunúť do položiek !")
        Exit Sub
      End If
      Dim oEditPresunutDoPoloziek As New EditPresunDoPoloziek(Me.oAplikaciaWin, oZariadenie, oCriteria, Me)
      oEditPresunutDoPoloziek.Show()
    Else
      Info.Vystraha("Nie je vybraná karta rodičovského záznamu, do ktorého sa majú presunúť položky !")
    End If
  End Sub

  Private Sub BarPresunutDoZariadenia_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarPresunutDoZariadenia.ItemClick
    Dim oEditVyberZariadenia As New EditVyberZariadenie(Me.oAplikaciaWin, Me)
    oEditVyberZariadenia.Show()
  End Sub

End Class
End Namespace
