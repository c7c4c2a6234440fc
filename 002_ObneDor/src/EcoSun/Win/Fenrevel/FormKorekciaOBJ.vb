' Lets the user correct delivered quantities on the items of one order and then save or discard
' the result. The constructor takes the order's own unit of work, so every change made through the
' grid or the buttons stays in that unit until Save commits it. On load, the item grid is filled
' and its view is stored in _gridView, and the DodaneKorekcia column is then set up.
' CustomRowCellEdit makes that column the only editable one, and the two bulk buttons rewrite
' DodaneKorekcia on every item.
Option Compare Text

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTreeList.Columns
Imports System.Windows.Forms

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormKorekciaOBJ

  ''' <summary>
  ''' The unit of work comes from casting the order to XpoEcoSun, so the order must be of that type
  ''' or the cast fails.
  ''' </summary>
  Sub New(ByVal lAplikaciaWin As AplikaciaWinEcoSun, ByVal lObjednavka As tDokladOPF)
    MyBase.New(lAplikaciaWin)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Me.Icon = SpolFun.GetIconFromBitmap(My.Resources.Resources.list_edit)
    uow = CType(lObjednavka, XpoEcoSun).Uow
    Objednavka = lObjednavka
  End Sub

  Private Objednavka As tDokladOPF = Nothing
  Private WithEvents _repositoryCalcEditDodane As bRepositoryItemCalcEdit = New bRepositoryItemCalcEdit
  Private WithEvents _gridView As GridView
  Private uow As UnitOfWorkEcoSun

  Private Sub FormKorekciaOBJ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    UPanelGridKorekciaPolozky.SchovajToolbar(False)
    UPanelGridKorekciaPolozky.ZakazEdit = True
    UPanelGridKorekciaPolozky.DC_Postfix = "Korekcia"
    UPanelGridKorekciaPolozky.InitAsParent(Objednavka.Polozky, Nothing, AplikaciaWin, False, False, Nothing)
    ' This must be assigned before InitColumnDodaneKorekcia, which reads columns from _gridView,
    ' and assigning it also hooks the CustomRowCellEdit handler.
    _gridView = UPanelGridKorekciaPolozky.GridView
    InitColumnDodaneKorekcia(UPanelGridKorekciaPolozky.GridControl)
    ' When the Baz flag is off, the button that cancels fulfilment is hidden.
    If Not AplikaciaData.SpolocneAppData.Baz Then Me.layZrusitVybavenie.ContentVisible = False
  End Sub

  Private Sub BSimpleButtonSave_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSave.Click
    ' Cancel only closes the form and does not commit, so uncommitted corrections stay in the
    ' shared unit of work.
    uow.CommitChanges()
    Me.Close()
  End Sub

  Private Sub BSimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCancel.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' InitColumnDodaneKorekcia sets AllowEdit to False, and this handler turns it back on for
  ''' DodaneKorekcia each time a cell editor is chosen.
  ''' </summary>
  Private Sub GridView_CustomRowCellEdit(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles _gridView.CustomRowCellEdit
    Select Case e.Column.FieldName
      Case "DodaneKorekcia"
        e.Column.OptionsColumn.AllowIncrementalSearch = False
        e.Column.OptionsColumn.AllowEdit = True
        If e.Column.ColumnEdit IsNot Nothing Then
          e.Column.ColumnEdit.Appearance.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
      Case Else
        e.Column.OptionsColumn.AllowEdit = False
        e.Column.OptionsColumn.AllowIncrementalSearch = True
    End Select
  End Sub

  ''' <summary>
  ''' The repository item is named from the field name with dots replaced, giving
  ''' RICE_DodaneKorekcia. Nothing is set up if the column is absent.
  ''' </summary>
  Private Sub InitColumnDodaneKorekcia(ByVal lGridControl As GridControl)
    If Me.DesignMode Then Exit Sub

    _gridView.OptionsBehavior.Editable = True
    Dim gc As GridColumn = _gridView.Columns("DodaneKorekcia")
    If gc IsNot Nothing Then
      gc.DisplayFormat.FormatType = FormatType.Numeric
      _repositoryCalcEditDodane.Buttons.Clear()
      _repositoryCalcEditDodane.Name = "RICE_" & gc.FieldName.Replace(".", "_")
      _repositoryCalcEditDodane.Appearance.BackColor = Skin.GetFarbaFocusedControl()
      lGridControl.RepositoryItems.Add(_repositoryCalcEditDodane)
      gc.ColumnEdit = _repositoryCalcEditDodane
      gc.OptionsColumn.AllowEdit = False
      gc.OptionsColumn.AllowMove = False
      gc.OptionsColumn.AllowShowHide = False
      gc.AppearanceHeader.FontStyleDelta = FontStyle.Bold
      gc.AppearanceCell.FontStyleDelta = FontStyle.Bold
      gc.AppearanceHeader.Options.UseFont = True
      gc.AppearanceCell.Options.UseFont = True
    End If

  End Sub

  ''' <summary>
  ''' With PotrebneDodat 0, Objednane 10 and DodaneCelkom 4, the correction becomes 6. Otherwise it
  ''' is set to PotrebneDodat.
  ''' </summary>
  Private Sub BSimpleButtonVybavitAll_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVybavitAll.Click
    For Each lPolozka As tPolOPF In Objednavka.Polozky

      If lPolozka.PotrebneDodat = 0 Then
        lPolozka.DodaneKorekcia = lPolozka.Objednane - lPolozka.DodaneCelkom
      Else
        lPolozka.DodaneKorekcia = lPolozka.PotrebneDodat
      End If
    Next
  End Sub

  Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
    Me.LayoutUpgradeReset(sender, e)
  End Sub

  ''' <summary>
  ''' This subtracts from the existing correction rather than replacing it. For example, a
  ''' correction of 0 with DodaneCelkom 4 becomes -4.
  ''' </summary>
  Private Sub BSimpleButtonZrusitVybavenie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusitVybavenie.Click
    For Each lPolozka As tPolOPF In Objednavka.Polozky
      lPolozka.DodaneKorekcia -= lPolozka.DodaneCelkom
    Next
  End Sub
End Class
End Namespace
