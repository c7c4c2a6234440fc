' A grid panel that lists documents, filters them through a toolbar combo into unpacked, packed or
' all, and lets the user mark the selected documents as packed or open a status-change dialog. The
' nested helper fills the combo with three keyed items. When an item is chosen, the helper takes
' the matching criteria from the hosting GridObvofenBalenie form and refreshes the grid. PoInit
' creates the helper before the base initialization runs. Ctrl+L and the toolbar button lead to
' the same marking action.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridObvofenBalenie
    Inherits ObneDor.Fw.Win.uPanelGrid

#Region "Vyber stiahnute BG doklady"

    Private Class VyberStiahnuteDokladyHelper
        Inherits ToolbarComboHelper

        Private Class StiahnuteDokladyItem
            Inherits ObneDor.Fw.Win.ToolbarComboItem

            Public Nazov As String
            Public Overrides Function ToString() As String
                Return Nazov
            End Function

            Public Sub New()
                MyBase.New()
                Nazov = String.Empty
            End Sub
        End Class

        Private ReadOnly Okno As GridObvofenBalenie

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            ' Okno is set only when the panel sits on a GridObvofenBalenie form; otherwise it
            ' stays Nothing.
            If TypeOf Panel.FindForm Is GridObvofenBalenie Then Okno = Panel.FindForm
        End Sub

        Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            ' Outside a GridObvofenBalenie form only the base criteria apply, and the grid is not
            ' refreshed here.
            If Okno Is Nothing Then Exit Sub
            With lToolbarComboItem
                ' Option Compare Text makes this comparison ignore case, so "n" matches "N". Any
                ' key other than N or Z, including "V", selects all documents.
                Select Case .Kluc.ToString()
                    Case "N" : CriteriaVyber = Okno.CriteriaDokladyNezabalene
                    Case "Z" : CriteriaVyber = Okno.CriteriaDokladyZabalene
                    Case Else : CriteriaVyber = Okno.CriteriaDokladyVsetky
                End Select
            End With
            Panel.RefreshGrid()
        End Sub

        Public Overrides Sub NaplnZoznam()
            ' The base list is filled first. The three items are then added in the order N, Z, V,
            ' each keyed by its own Kluc.
            MyBase.NaplnZoznam()
            Dim lItem As StiahnuteDokladyItem
            lItem = New StiahnuteDokladyItem With {.Nazov = "Nezabalené", .Kluc = "N"}
            Zoznam.Add(lItem.Kluc, lItem)
            lItem = New StiahnuteDokladyItem With {.Nazov = "Zabalené", .Kluc = "Z"}
            Zoznam.Add(lItem.Kluc, lItem)
            lItem = New StiahnuteDokladyItem With {.Nazov = "Všetky", .Kluc = "V"}
            Zoznam.Add(lItem.Kluc, lItem)

        End Sub
    End Class

    Private VyberStiahnuteDoklady As VyberStiahnuteDokladyHelper

#End Region

    Public ReadOnly Property EditDoklad() As tDokladVE
        Get
            ' With a LINQ source the focused object comes from the Data helper. Otherwise the row
            ' is read from the focused view, which is cast to GridView to get its focused row
            ' handle.
            If IsLinqDatasource Then
                Return CType(Data.GetFocusedDataObject(GridView), tDokladVE)
            Else
                Return GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
            End If
        End Get
    End Property

    Private Sub uPanelGridObvofenBalenie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

    End Sub

    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' Only plain Ctrl combinations count, so Ctrl+Shift+L or Ctrl+Alt+L does nothing here.
        If e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode

                Case System.Windows.Forms.Keys.L
                    BarButtonItemZabalene.PerformClick()

                Case Else

            End Select
        End If
    End Sub

    Public Overrides Sub PoInit()
        If Me.DesignMode Then Exit Sub
        ' The helper is built before MyBase.PoInit so it already exists while the base
        ' initialization runs. Design mode skips both.
        VyberStiahnuteDoklady = New VyberStiahnuteDokladyHelper(Me, BarEditItemStiahnuteDoklady)
        MyBase.PoInit()

    End Sub

    Private Sub BarButtonItemZabalene_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZabalene.ItemClick
        Dim xpc = DajOznacene("Označenie dokladov ako zabalené", "Označiť", Nothing, False, False, False, False, eTypVyberu.Standard)
        ' A cancelled or empty selection changes nothing and commits nothing.
        If xpc Is Nothing OrElse xpc.Count = 0 Then Exit Sub
        For Each Doklad As tDokladVE In xpc
            Doklad.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.ZabalenyDL
        Next
        ' All the status changes are committed together, then the grid is refreshed so the current
        ' filter reflects the new state.
        Uow.CommitChanges()
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemZmenaStavu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaStavu.ItemClick

        Dim lForm = New ServisPelvinoPEVE(oAplikaciaWin, Me)
        lForm.ShowDialog()
        ' The grid is refreshed after the dialog closes, whatever the dialog returned.
        RefreshGrid()

    End Sub

End Class
End Namespace
