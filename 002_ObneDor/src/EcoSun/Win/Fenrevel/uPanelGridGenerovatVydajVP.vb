' Adds material issue items to a production order from stock cards that the user picks in a
' selection dialog, one new item per selected card, appended to the panel's bound collection. Each
' new item takes the parent object as its order and, when PolozkaVzor is set, copies that
' template's shared fields. In the grid, a digit key opens the cell editor and replays the digit
' into it, while Delete sets the focused cell to zero. The constructor hides the new, edit and
' copy buttons and puts the add-cards button on the main bar.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports Elcomm


Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridGenerovatVydajVP
  Inherits uPanelGrid


  Private Polozky As XPCollectionSun(Of tVyrobaVydajMaterialu)
  ''' <summary>
  ''' Template read only by PridatKarty; when Nothing, new items get just the card and the order.
  ''' </summary>
  Friend PolozkaVzor As tVyrobaVydajMaterialu

  Public Overrides Sub EnterVGride()
    GridView.CloseEditor()
  End Sub

  Private Sub GridControl_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown

    If Not e.Control And Not e.Alt And Not e.Shift Then
      If e.KeyCode = Keys.Delete Then
        e.Handled = True
        ' Delete writes 0 into the cell instead of removing the row; Handled stops the grid's own
        ' handling.
        Me.GridView.SetFocusedValue(0)
      End If
      If (e.KeyValue >= Keys.D0 And e.KeyValue <= Keys.D9) Or
        (e.KeyValue >= Keys.NumPad0 And e.KeyValue <= Keys.NumPad9) Then
        e.Handled = True
        ' BeginInvoke defers opening the editor until this key event has finished, passing the key
        ' code along.
        Me.BeginInvoke(New InvokeEdit(AddressOf ShowEditor), e.KeyValue)
      End If
    End If

  End Sub

  Public Delegate Sub InvokeEdit(ByVal key As Integer)

  Private Sub ShowEditor(ByVal key As Integer)

    'vyber znaku musi byt tu, lebo v keyDown je CloseUp
    Me.GridView.ShowEditor()
    ' Maps the key code to its digit, e.g. NumPad7 − NumPad0 = 7 and D3 − D0 = 3, then sends it as
    ' a keystroke to the open editor.
    Dim Znak As String = (If(key >= Keys.D0 And key <= Keys.D9, key - Keys.D0, key - Keys.NumPad0)).ToString
    SendKeys.Send(Znak)
  End Sub

  Private Sub BarButtonItemPridatKarty_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridatKarty.ItemClick
    PridatKarty()
  End Sub
  Public Sub PridatKarty()
    Dim VysledkyVoliteCoPridat As DialogResult
    ' DataSource must be this collection type, or CType throws.
    Polozky = CType(DataSource, XPCollectionSun(Of tVyrobaVydajMaterialu))
    Dim RowHandles() As Integer
    Dim frm As frmVyberZGridu = New frmVyberZGridu(GetType(ObneDor.EcoSun.Data.tKartaSkladova), Uow,
                 oAplikaciaWin, Nothing, Nothing, 0D)
    frm.Text = "Výber skladových kariet:"
    frm.UPanelGridVyber.BarButtonItemVyber1.Caption = "Vybrať označené"
    VysledkyVoliteCoPridat = frm.ShowDialog

    ' Any result other than OK adds nothing; the dialog is still disposed below.
    If VysledkyVoliteCoPridat <> DialogResult.OK Then

    Else
      RowHandles = frm.UPanelGridVyber.GridView.GetSelectedRows
      If RowHandles IsNot Nothing Then
        For Each RowHandle As Integer In RowHandles
          Dim Karta As tKartaSkladova = CType(frm.UPanelGridVyber.GridView.GetRow(RowHandle), tKartaSkladova)

          Dim NovaPolozka As tVyrobaVydajMaterialu = New tVyrobaVydajMaterialu(Uow)
          NovaPolozka.SkladKarta = Karta
          NovaPolozka.VyrobnyPrikaz = CType(Me.ParentObject, tVyrobnyPrikaz)
          If PolozkaVzor IsNot Nothing Then
            NovaPolozka.VyrobnySklad = PolozkaVzor.VyrobnySklad
            NovaPolozka.Objednavka = PolozkaVzor.Objednavka
            NovaPolozka.SkupinaZostava = PolozkaVzor.SkupinaZostava
            NovaPolozka.Zostava = PolozkaVzor.Zostava
            NovaPolozka.Vykres = PolozkaVzor.Vykres
          End If
          Polozky.Add(NovaPolozka)
        Next
      End If
    End If
    frm.Dispose()

  End Sub

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()
    ' Add any initialization after the InitializeComponent() call.
    If Not Systemove.IsDesignMode Then
      BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
      BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

      PridajPolozkuNaHlavnyBar(BarButtonItemPridatKarty, 4)
    End If
  End Sub

End Class
End Namespace
