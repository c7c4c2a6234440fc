' Shows VE documents in a grid panel with a toolbar combo that filters them by key and two toolbar
' actions. PoInit creates the combo helper, which fills three keyed items and, on each selection,
' takes criteria from the host GridPelvinoVE form and refreshes the grid. EditDoklad returns the
' focused row. The reset action clears the focused document's scan state and scanned quantities,
' then commits. The state-change action opens a modal dialog. Both actions refresh the grid
' afterwards.
Option Compare Text

Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data.Fenrevel
Imports DevExpress.XtraBars

Namespace SelneRix.Win.Fenrevel
Partial Public Class uPanelGridPelvinoVE
    Inherits uPanelGrid

    ''' <summary>
    ''' Supplies the combo's items and turns the chosen item's key into the panel's selection
    ''' criteria.
    ''' </summary>
    Private Class VyberStiahnuteDokladyHelper
        Inherits ToolbarComboHelper

        Private ReadOnly Okno As GridPelvinoVE

        Private Class StiahnuteDokladyItem
            Inherits ToolbarComboItem

            Public Nazov As String = String.Empty

            Public Overrides Function ToString() As String
                Return Nazov
            End Function
        End Class

        Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            ' Okno stays Nothing unless the panel sits on a GridPelvinoVE form, and then
            ' NastavCriteria keeps only the base criteria and does not refresh.
            If TypeOf CType(Panel, Control).FindForm Is GridPelvinoVE Then
                Okno = CType(CType(Panel, Control).FindForm, GridPelvinoVE)
            End If
        End Sub

        Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)
            If Okno Is Nothing Then Exit Sub

            ' Key "N" gives the not-downloaded criteria and "O" the downloaded ones. Any other
            ' key, including "V", falls to all documents.
            Select Case lToolbarComboItem.Kluc.ToString
                Case "N"
                    CriteriaVyber = Okno.CriteriaDokladyNestiahnute
                Case "O"
                    CriteriaVyber = Okno.CriteriaDokladyStiahnute
                Case Else
                    CriteriaVyber = Okno.CriteriaDokladyVsetky
            End Select
            ' Refreshes so the new criteria apply at once instead of on the next reload.
            Panel.RefreshGrid()
        End Sub

        Public Overrides Sub NaplnZoznam()
            MyBase.NaplnZoznam()
            Dim DokladyItem As StiahnuteDokladyItem

            ' These keys must match the cases in NastavCriteria, or a selection falls through to
            ' the all-documents criteria.
            DokladyItem = New StiahnuteDokladyItem With {.Nazov = "Neodoslané do DORRATIX", .Kluc = "N"}
            Zoznam.Add(DokladyItem.Kluc, DokladyItem)

            DokladyItem = New StiahnuteDokladyItem With {.Nazov = "Odoslané do DORRATIX", .Kluc = "O"}
            Zoznam.Add(DokladyItem.Kluc, DokladyItem)

            DokladyItem = New StiahnuteDokladyItem With {.Nazov = "Všetky", .Kluc = "V"}
            Zoznam.Add(DokladyItem.Kluc, DokladyItem)
        End Sub
    End Class

    Private VyberStiahnuteDoklady As VyberStiahnuteDokladyHelper

    Public ReadOnly Property EditDoklad As tDokladVE
        Get
            ' A LINQ data source returns the focused data object. Otherwise the row comes from the
            ' focused view's focused row handle.
            If IsLinqDatasource Then
                Return Data.GetFocusedDataObject(GridView)
            Else
                Return GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
            End If

        End Get
    End Property

    Private Sub uPanelGridPelvinoVE_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

    End Sub

    Public Overrides Sub PoInit()
        If DesignMode Then Exit Sub

        ' The helper is built before the base initialisation runs, and it is skipped in design
        ' mode.
        VyberStiahnuteDoklady = New VyberStiahnuteDokladyHelper(Me, BarEditItemStiahnuteDoklady)

        MyBase.PoInit()
    End Sub

    Private Sub BarButtonItemObnovit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObnovit.ItemClick
        ' Each use of EditDoklad fetches the focused row again rather than caching it.
        If EditDoklad Is Nothing Then Exit Sub

        EditDoklad.StiahnutyScan = False
        EditDoklad.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.Nedefinovany

        For Each PolScan As tPolFS In EditDoklad.Polozky
            PolScan.MnozstvoScan = 0
        Next

        ' Saves the changes through the document's own unit of work before the grid reloads.
        EditDoklad.Uow.CommitChanges()

        RefreshGrid()
    End Sub

    Private Sub BarButtonItemZmenaStavu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenaStavu.ItemClick
        Dim OknoZmenaStavu As New ServisPelvinoPEVE(oAplikaciaWin, Me)
        OknoZmenaStavu.ShowDialog()

        ' Refreshes after the dialog closes, whatever the user did in it.
        RefreshGrid()
    End Sub

End Class
End Namespace
