' Shows production orders in a grid with a toolbar combo that switches between not-sent, sent and
' all documents, and a button that clears the downloaded-scan state of the focused order. PoInit
' creates the combo helper before MyBase.PoInit runs. The helper fills three fixed entries and, on
' a choice, takes the matching criteria from the hosting form and refreshes the panel.
Option Compare Text

Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridVyrobnyPrikazDorraTix

    Private VyberStiahnuteDoklady As VyberStiahnuteDokladyHelper

    ''' <summary>
    ''' Reads the focused row on every access. With a LINQ data source it comes from Data for
    ''' GridView; otherwise it comes from the focused view's focused row handle, and the cast
    ''' requires that view to be a GridView.
    ''' </summary>
    Public ReadOnly Property EditDoklad As tVyrobnyPrikaz
        Get

            If IsLinqDatasource Then

                Return Data.GetFocusedDataObject(GridView)
            Else

                Return GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
            End If

        End Get
    End Property

    Private Sub uPanelGridVyrobnyPrikazDorraTix_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub

    End Sub

    Public Overrides Sub PoInit()
        If DesignMode Then Exit Sub

        VyberStiahnuteDoklady = New VyberStiahnuteDokladyHelper(Me, BarEditItemStiahnuteDoklady)

        MyBase.PoInit()
    End Sub

    Private Sub BarButtonItemObnovit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObnovit.ItemClick
        ' Each use of EditDoklad below reads the focused row again, so with no focused row the
        ' handler does nothing.
        If EditDoklad Is Nothing Then Exit Sub
        EditDoklad.StiahnutyScan = False
        EditDoklad.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.Nedefinovany
        ' The reset is saved through the order's own unit of work before the grid reloads, so the
        ' refreshed rows show the cleared flags.
        EditDoklad.Uow.CommitChanges()
        RefreshGrid()
    End Sub

    Private Class VyberStiahnuteDokladyHelper
        Inherits ToolbarComboHelper

        Private ReadOnly Okno As GridVyrobnyPrikazDorraTix

        Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
            ' Okno stays Nothing when the panel's form is any other type.
            If TypeOf (Panel.FindForm) Is GridVyrobnyPrikazDorraTix Then Me.Okno = CType(Panel.FindForm, GridVyrobnyPrikazDorraTix)
        End Sub

        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)

            ' Okno is set only when the panel sits on a GridVyrobnyPrikazDorraTix form. Elsewhere the
            ' base criteria stay and the grid is not refreshed here.
            If Okno Is Nothing Then Exit Sub

            ' Kluc is compared as a string: "N" selects not-sent and "O" selects sent, while "V"
            ' or any other key falls through to all documents.
            Select Case (lToolbarComboItem.Kluc).ToString
                Case "N"
                    CriteriaVyber = Okno.CriteriaDokladyNestiahnute
                Case "O"
                    CriteriaVyber = Okno.CriteriaDokladyStiahnute
                Case Else
                    CriteriaVyber = Okno.CriteriaDokladyVsetky
            End Select

            Panel.RefreshGrid()
        End Sub

        Public Overrides Sub NaplnZoznam()
            ' The three entries are added after the base fill and are keyed by their Kluc, which
            ' NastavCriteria later matches.
            MyBase.NaplnZoznam()
            Dim Novy As StiahnuteDokladyItem
            Novy = New StiahnuteDokladyItem
            Novy.Nazov = "Neodoslané do DORRATIX"
            Novy.Kluc = "N"
            Zoznam.Add(Novy.Kluc, Novy)
            Novy = New StiahnuteDokladyItem
            Novy.Nazov = "Odoslané do DORRATIX"
            Novy.Kluc = "O"
            Zoznam.Add(Novy.Kluc, Novy)
            Novy = New StiahnuteDokladyItem
            Novy.Nazov = "Všetky"
            Novy.Kluc = "V"
            Zoznam.Add(Novy.Kluc, Novy)
        End Sub

        Private Class StiahnuteDokladyItem
            Inherits ToolbarComboItem

            ''' <summary>
            ''' ToString returns Nazov, so an item with no name set yields an empty string rather
            ''' than Nothing.
            ''' </summary>
            Public Nazov As String = String.Empty

            Public Overrides Function ToString() As String
                Return Nazov
            End Function

        End Class

    End Class


End Class
End Namespace
