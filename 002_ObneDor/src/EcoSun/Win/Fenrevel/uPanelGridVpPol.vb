' A production-order line grid that colors the component-sufficiency cell red or green by its
' value. When the shared Rallevik flag is set, changing the focused row refreshes the order's
' produced quantities and commits the unit of work. SetRowStyle builds on the base styling and
' adds each condition only once.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridVpPol
  Inherits uPanelGridPol

#Region "Konstruktor"
  Public Sub New()
    ' Toto volanie je vyžadované dizajnérom.
    InitializeComponent()

    ' Pridajte všetky inicializácie za volanie InitializeComponent().
  End Sub
#End Region

#Region "SetRowStyle"
  Public Overrides Sub SetRowStyle()
    MyBase.SetRowStyle()
    Dim sExpresion As String
    ' Formatting the enum as a parameter gives the same text on every call, so
    ' UzJeConditionExpresion can find an existing condition and repeated SetRowStyle calls add no
    ' duplicates.
    sExpresion = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "DostatokKomponentov"), tVyrobnyPrikazPol.eDostatok.Nie).ToString
    If UzJeConditionExpresion(sExpresion) = False Then
      Dim FormatCond As New bStyleFormatConditionStatic
      ' HighPriority lets this back color win over other appearance settings, and ApplyToRow False
      ' keeps it on the one column.
      FormatCond.Appearance.Options.HighPriority = True
      FormatCond.Expression = sExpresion
      FormatCond.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
      FormatCond.Appearance.BackColor = tWfs.Cervena
      FormatCond.Appearance.Options.UseBackColor = True
      FormatCond.ApplyToRow = False
      FormatCond.Column = GridView.Columns("DostatokKomponentov")
      GridView.FormatConditions.Add(FormatCond)
    End If

    ' Mirrors the block above for Áno, with green instead of red.
    sExpresion = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "DostatokKomponentov"), tVyrobnyPrikazPol.eDostatok.Áno).ToString
    If UzJeConditionExpresion(sExpresion) = False Then
      Dim FormatCond As New bStyleFormatConditionStatic
      FormatCond.Appearance.Options.HighPriority = True
      FormatCond.Expression = sExpresion
      FormatCond.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
      FormatCond.Appearance.BackColor = tWfs.Zelena
      FormatCond.Appearance.Options.UseBackColor = True
      FormatCond.ApplyToRow = False
      FormatCond.Column = GridView.Columns("DostatokKomponentov")
      GridView.FormatConditions.Add(FormatCond)
    End If
  End Sub
#End Region

#Region "Tlač"
  Private Sub BarButtonItemPrepocetKomponentov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetKomponentov.ItemClick
    For Each pol As tVyrobnyPrikazPol In EditDoklad.PolozkyBase
    Next
  End Sub
#End Region

  Private Sub uPanelGridVpPol_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
    ' Runs only for Rallevik and exits without saving until both the document and the parent panel
    ' are set.
    If oAplikaciaData.SpolocneAppData.Rallevik Then
      If EditDoklad Is Nothing Then Exit Sub
      If ParentPanel Is Nothing Then Exit Sub

      Dim doklad As tVyrobnyPrikaz = CType(EditDoklad, tVyrobnyPrikaz)
      ' Runs before the commit so the refreshed values are saved in the same unit of work.
      doklad.AktualizujVyrobene()
      Uow.CommitChanges()
    End If
  End Sub

  ''' <summary>
  ''' Returns Nie at the first component whose need exceeds its stock, otherwise Áno, including when
  ''' there are no components. For example, a quantity of 2 with 5 left to make needs 10, so a stock
  ''' of 8 gives Nie. With FixneMnozstvo set, only 2 is needed.
  ''' </summary>
  Private Function SpocitajStavyKomponentov(pol As tVyrobnyPrikazPol) As tVyrobnyPrikazPol.eDostatok
    For Each komp As tKomponentar In pol.SkladKarta.Komponenty
      Dim komponentaMnozstvo As Decimal = komp.Mnozstvo * pol.ZostavaVyrobit
      If komp.FixneMnozstvo Then komponentaMnozstvo = komp.Mnozstvo

      If komponentaMnozstvo > komp.Komponent.Stav Then Return tVyrobnyPrikazPol.eDostatok.Nie
    Next
    Return tVyrobnyPrikazPol.eDostatok.Áno
  End Function

End Class
End Namespace
