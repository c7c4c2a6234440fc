' Lets the user split one document line's amount across several saldo rows in the grid. In
' multi-select mode, selecting a row proposes its Rozdiel as the manual amount and deselecting
' clears it. Each amount is written to the row and kept in VybranyObjectMulti. The amounts are
' then summed with signs, and any entry that would push the sum past the line's amount is cut
' back. The footer total is replaced by that signed sum. The Rozdel bar item and the form's Shown
' event switch splitting on or off through InitRozdel and ZrusRozdel.
Option Compare Text

Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.StyleFormatConditions
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Partial Public Class uPanelGridSaldo
  Inherits uPanelGrid


#Region "Premenne"


#End Region


#Region "Udalosti"


  Private Sub gridView1_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged

    ' The selection drives the manual amount only in multi-select mode; in other modes only the
    ' footer refresh below runs.
    If Rezim = ePanelRezim.UPR_multi_vyber Then

      If FocusedObject IsNot Nothing Then

        Dim riadok As tSaldo = DirectCast(FocusedObject, tSaldo)

        If e.Action = System.ComponentModel.CollectionChangeAction.Add Then

          ' A newly selected row is offered its whole Rozdiel, for example 120.
          ' AktualizujRucneZadanuCiastku may then trim that amount if it overshoots the line's
          ' amount.
          GridView.SetRowCellValue(GridView.FocusedRowHandle, StlpecRucneZadanaCiastka, riadok.Rozdiel)

          AktualizujRucneZadanuCiastku(StlpecRucneZadanaCiastka, riadok.Rozdiel)

        ElseIf e.Action = System.ComponentModel.CollectionChangeAction.Remove Then

          GridView.SetRowCellValue(GridView.FocusedRowHandle, StlpecRucneZadanaCiastka, 0)

          AktualizujRucneZadanuCiastku(StlpecRucneZadanaCiastka, 0)

        End If

      End If

    End If

    If Rozdel Then AktualizujSumarRozdelenia()

  End Sub

  Private Sub AktualizujSumarRozdelenia()

    ' CalcSummary raises CustomSummaryCalculate, where the column total is replaced, and
    ' InvalidateFooter repaints the new value.
    GridView.DataController.CalcSummary()

    GridView.InvalidateFooter()

  End Sub

  Private Sub GridView_RozdelCustomSummaryCalculate(sender As Object, e As CustomSummaryEventArgs) Handles GridView.CustomSummaryCalculate

    Dim gridItem = TryCast(e.Item, GridColumnSummaryItem)

    ' The total is overridden only at the Finalize step of the RucneZadanaCiastka total summary.
    ' The footer therefore shows the signed net sum instead of a plain column sum.
    If Rozdel AndAlso e.IsTotalSummary AndAlso
             e.SummaryProcess = CustomSummaryProcess.Finalize AndAlso
             gridItem IsNot Nothing AndAlso
             gridItem.FieldName = "RucneZadanaCiastka" Then

      e.TotalValue = SumaCiastocnychUhrad()

    End If

  End Sub

  Private Sub GridView_RozdelCellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged

    If Rozdel AndAlso e.Column.FieldName = "RucneZadanaCiastka" Then
      AktualizujSumarRozdelenia()
    End If

  End Sub

  Private Sub RepositoryCalcEditCiastocnaUhrada_Validating(sender As Object, e As CancelEventArgs) Handles RepositoryCalcEditCiastocnaUhrada.Validating
    ' An editor whose value is Nothing converts to 0, which clears the row's amount.
    Dim hodnota As Decimal = Convert.ToDecimal(CType(sender, CalcEdit).EditValue)
    AktualizujRucneZadanuCiastku(sender, hodnota)
  End Sub


  ''' <summary>
  ''' Ziskaj zvyok z ciastkovej uhrady alebo sumu vsetkych ciastkovych uhrad
  ''' </summary>
  Private Sub AktualizujRucneZadanuCiastku(sender As Object, ZadanaHodnota As Decimal)

    ' Works on the focused row. The sender is either the CalcEdit (typed input) or the column
    ' (selection change), and that decides which branch handles an overflow.
    Dim riadok As tSaldo = GridView.GetRow(GridView.FocusedRowHandle)

    ' ak neexistuje zoznam vybranych objektov tak ho musi uzivatel vybrat znova
    If VybranyObjectMulti Is Nothing Then
      ' The collection is created on demand, bound to the row's session.
      VybranyObjectMulti = New XPCollectionSun(riadok.Session, GetType(tSaldo), False)
    Else
      If VybranyObjectMulti.Count > 0 Then

      End If
    End If
    ' The amount is written before summing so that the sum includes this row.
    ZapisCiastku(riadok, ZadanaHodnota)

    Dim sumaCiastocnychUhrad As Decimal = Me.SumaCiastocnychUhrad()

    ' The target is the line's absolute amount, or its foreign-currency amount when Devizova is
    ' set.
    Dim CiastkaPolozky As Decimal = SaldoHelper.DokladPol.CiastkaAbs
    If SaldoHelper.DokladPol.Devizova Then CiastkaPolozky = SaldoHelper.DokladPol.CiastkaCMAbs
    Dim DoplnitDoTejtoSumy As Decimal = CiastkaPolozky - sumaCiastocnychUhrad

    If DoplnitDoTejtoSumy < 0 Then

      ' Example: line amount 100, sum 130 after entering 50 gives (100 - 130) + 50 = 20. That is
      ' the most this row can take without exceeding the line amount.
      ZadanaHodnota = (CiastkaPolozky - sumaCiastocnychUhrad) + ZadanaHodnota

      If TypeOf sender Is CalcEdit Then

        ' With NekontrolovatSumu set, the editor keeps the typed value and no warning appears. The
        ' row still receives the reduced amount at the ZapisCiastku call below.
        If Not NekontrolovatSumu Then
          Vystraha(New String() {"Suma úhrad nesmie presahovať čiastku " & CiastkaPolozky.ToString})
          CType(sender, CalcEdit).EditValue = ZadanaHodnota
        End If

      Else

        GridView.SetRowCellValue(GridView.FocusedRowHandle, StlpecRucneZadanaCiastka, ZadanaHodnota)

        ' A row reduced to nothing is deselected, so that the selection matches the rows that
        ' carry an amount.
        If ZadanaHodnota = 0 Then

          'odznacim riadok ktory nema ciastkovu uhradu
          If GridView.IsRowSelected(GridView.FocusedRowHandle) Then
            GridView.BeginSelection()
            GridView.UnselectRow(GridView.FocusedRowHandle)
            GridView.EndSelection()
          End If

        End If

      End If

      ZapisCiastku(riadok, ZadanaHodnota)

      ' After reducing, the remainder is zero, so the caption reports the whole amount as split.
      ' With NekontrolovatSumu set, the negative remainder is kept and shown.
      If Not NekontrolovatSumu Then DoplnitDoTejtoSumy = 0

    End If

    ' Any row with a nonzero amount is made selected, including rows filled through the editor.
    If ZadanaHodnota <> 0 And Not GridView.IsRowSelected(GridView.FocusedRowHandle) Then
      GridView.BeginSelection()
      GridView.SelectRow(GridView.FocusedRowHandle)
      GridView.EndSelection()
    End If

    If DoplnitDoTejtoSumy <> 0 Then
      RepositoryItemCheckEditRozdel.Caption = String.Format("Rozdeliť na viac úhrad (zostáva {0})", DoplnitDoTejtoSumy)
    Else
      RepositoryItemCheckEditRozdel.Caption = String.Format("Rozdelená celá suma {0}", CiastkaPolozky)
    End If

    AktualizujSumarRozdelenia()

  End Sub


  ''' <summary>
  ''' Zapis ciastku na riadok a do zoznamu ciastkovych uhrad
  ''' </summary>
  Private Sub ZapisCiastku(EditRiadok As tSaldo, Hodnota As Decimal)

    ' The collection holds a row exactly while its amount is nonzero. The Equals scan keeps a row
    ' from being added twice.
    EditRiadok.RucneZadanaCiastka = Hodnota

    Dim zaznamExistuje As Boolean = False
    'pokial zadana hodnota ciastkovej uhrady je iná ako 0 tak skontrolujem ci zaznam je v zozname ak neni tak ho pridam do zoznamu
    If Hodnota <> 0 Then
      For Each zaznam As tSaldo In VybranyObjectMulti
        If zaznam.Equals(EditRiadok) Then zaznamExistuje = True
      Next
      If Not zaznamExistuje Then VybranyObjectMulti.Add(EditRiadok)
      'inak ciastkova uhrada je 0 tak odstranim tento zaznam zo zoznamu
    Else
      VybranyObjectMulti.Remove(EditRiadok)
    End If

  End Sub


  ''' <summary>
  ''' Ziskaj sumu vsetkych ciastkovych uhrad rozdelenia
  ''' </summary>
  Public Function SumaCiastocnychUhrad() As Decimal

    Dim sumaUhrad As Decimal = 0

    ' Returns 0 while no collection exists.
    If VybranyObjectMulti IsNot Nothing Then

      For Each saldoRec As tSaldo In VybranyObjectMulti
        ' A row counts positively when its payment type matches the line's and its Rozdiel is
        ' non-negative, or when the types differ and Rozdiel is negative. Otherwise it is
        ' subtracted. Example: a same-type row at 50 and an other-type row with positive Rozdiel
        ' at 20 give 30.
        If SaldoHelper.DokladPol.TypPlatby = saldoRec.TypPlatby Then
          If saldoRec.Rozdiel < 0 Then
            sumaUhrad -= saldoRec.RucneZadanaCiastka
          Else
            sumaUhrad += saldoRec.RucneZadanaCiastka
          End If
        Else
          If saldoRec.Rozdiel < 0 Then
            sumaUhrad += saldoRec.RucneZadanaCiastka
          Else
            sumaUhrad -= saldoRec.RucneZadanaCiastka
          End If
        End If
      Next

    End If

    Return sumaUhrad

  End Function


  Private Sub BarEditItemRozdel_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemRozdel.EditValueChanged

    If SaldoHelper IsNot Nothing Then
      ' The check state is stored on SaldoHelper, so PForm_Shown can reapply it later.
      SaldoHelper.Rozdel = CBool(BarEditItemRozdel.EditValue)
      If SaldoHelper.Rozdel Then
        InitRozdel()
        Dim DoplnitDoTejtoSumy As Decimal = SaldoHelper.DokladPol.CiastkaAbs - SumaCiastocnychUhrad()
        ' The remainder appears in the caption only when it is nonzero.
        RepositoryItemCheckEditRozdel.Caption = "Rozdeliť na viac úhrad" & If(DoplnitDoTejtoSumy <> 0, String.Format(" (zostáva {0})", DoplnitDoTejtoSumy), String.Empty)
      Else
        ZrusRozdel()
      End If
    End If
  End Sub

  Private Sub PForm_Shown(sender As Object, e As EventArgs) Handles PForm.Shown

    If SaldoHelper IsNot Nothing Then
      ' Applies the stored Rozdel state when the form first appears, so the column and mode match
      ' it.
      If SaldoHelper.Rozdel Then
        InitRozdel()
      Else
        ZrusRozdel()
      End If
    End If

  End Sub

  Private Sub ZrusRozdel()

    ' Turning splitting off hides the amount column, zeroes and clears the collected rows, and
    ' returns to single selection.
    If StlpecRucneZadanaCiastka IsNot Nothing Then StlpecRucneZadanaCiastka.Visible = False

    If VybranyObjectMulti IsNot Nothing Then

      For Each obj As tSaldo In VybranyObjectMulti
        ' Amounts are zeroed before RemoveAll, so the removed objects keep no leftover partial
        ' amounts.
        obj.RucneZadanaCiastka = 0
      Next

      VybranyObjectMulti.RemoveAll()
    End If

    Rezim = ePanelRezim.UPR_vyber

    Me.BarButtonItemVyber1.Caption = "Výber"

    RepositoryItemCheckEditRozdel.Caption = "Rozdeliť na viac úhrad"

  End Sub


  Protected Overrides Sub UkonciFormVyberomMulti()

    ' Finishing a multi-selection goes through the base class's single-selection finish.
    MyBase.KoniecFormuVyberom()

  End Sub

  Private Sub RepositoryCalcEditCiastocnaUhrada_Enter(sender As Object, e As EventArgs) Handles RepositoryCalcEditCiastocnaUhrada.Enter
    ' Records when the editor was entered, for the KeyPress timing check.
    BolRepositoryEnter = Now
  End Sub

  Private Sub RepositoryCalcEditCiastocnaUhrada_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryCalcEditCiastocnaUhrada.EditValueChanged

  End Sub

  Private Sub RepositoryCalcEditCiastocnaUhrada_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RepositoryCalcEditCiastocnaUhrada.KeyPress
    ' Spusti sa po kliknuti na funkcny kláves F2, aby zabránil prepísaniu hodnoty v editačnom stlpci.
    ' Ak je medzi enter udalosťou a touto udalosťou kürzor iba (50 milisekúnd), tak sa scancode prekladá ako stlačenie funkcneho klavesu
    Dim dif As Double = Now.Subtract(BolRepositoryEnter).TotalMilliseconds
    If dif < 50 Then
      ' Setting the timestamp to Nothing makes later differences very large. As a result, only the
      ' first keystroke after entering is swallowed.
      e.Handled = True
      BolRepositoryEnter = Nothing
    End If
  End Sub


#End Region


#Region "Designer"

  <DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' Frees the designer-created components only on an explicit dispose, then lets the base class
    ' finish.
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

#End Region

End Class
