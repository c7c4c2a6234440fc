' Grid panel whose toolbar buttons and Alt-key commands regenerate job overviews or open a
' comparison of them. PoInit builds the year-selection and overview helpers on the panel's Uow,
' and both commands share the overview helper, so PoInit must run before either command.
' Generating asks whether to limit the work to the last year, regenerates, then reloads the grid.
' Showing builds a comparison list and displays it in a modal grid window. A second class fills a
' year combo with an all-years entry plus each accounting year, and filters rows by the chosen
' year's Oid.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Fenrevel
Public Class uPanelGridPrehladSumareFifoWelbenex
    Inherits uPanelGrid


    Private VyberObdobia As VyberObdobiaHelper
    Private prehladZakaziek As PrehladZakaziekHelper

    Public Sub New()
        ' Toto volanie je nevyhnutné pre návrhára.
        InitializeComponent()

        ' Umiestnite sem akékoľvek inicializačné úlohy použiť InitializeComponent().

    End Sub
    Private Sub uPanelGridPrehladyZakaziek_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Returns early in the designer, so the edit buttons are hidden only at run time.
        If DesignMode Then Return
        Me.SkrytAZakazatEditTlacitka()
    End Sub
    Public Overrides Sub PoInit()
        Me.PridajPolozkyNaHlavnyBar(Me.BarFunkcie, 4)

        ' Both helpers are created before MyBase.PoInit runs; the commands below use
        ' prehladZakaziek, which is Nothing until this point.
        VyberObdobia = New VyberObdobiaHelper(Me, BarEditItemVyberRoka)
        prehladZakaziek = New PrehladZakaziekHelper(Uow)

        MyBase.PoInit()
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs)
        ' Returns unless Alt is held without Ctrl: Alt+S passes, while Ctrl+Alt+S and plain S
        ' return.
        If e.Control Or Not e.Alt Then Return
        Select Case e.KeyCode
            Case Keys.S
                GenerujPrehlady()
            Case Keys.Z
                ZobrazPrehladyZakazok()
        End Select
    End Sub
    Private Sub GridView_RowCountChanged() Handles GridView.RowCountChanged
        ' The overview button is enabled only while the grid has at least one row.
        Me.BarButtonItemPrehlady.Enabled = GridView.RowCount > 0
    End Sub

    Private Sub BarButtonItemGP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGP.ItemClick
        GenerujPrehlady()
    End Sub
    Private Sub BarButtonItemPrehlady_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrehlady.ItemClick
        ZobrazPrehladyZakazok()
    End Sub
    Private Sub GenerujPrehlady()
        Dim lSumar = New tSumarKartaZakazkaRok(Uow)
        Dim lZaPosledny As Boolean = Info.Yn("Generovať prehľad len za posledný rok?")

        ' The answer decides whether only the last year is generated; the second argument is
        ' always False here.
        prehladZakaziek.GenerujPrehladyZakaziek(lZaPosledny, False)
        ' The grid is reloaded so it reflects the regenerated data.
        RefreshGrid()
    End Sub
    Private Sub ZobrazPrehladyZakazok()
        Dim lZaPosledny As Boolean
        ' With one year or none the question is skipped, and lZaPosledny keeps its default False.
        If prehladZakaziek.VratPocetRokov(Uow) > 1 Then lZaPosledny = Info.Yn("Zobraziť prehľad zákazok len za posledný rok?")

        Dim lLista = prehladZakaziek.GenerujPorovnanie(lZaPosledny, True)
        Dim lGrid As New GridPorovnanieZakProd(oAplikaciaWin, lLista)
        ' The window is modal, so the panel waits until the comparison window is closed.
        lGrid.ShowDialog()

    End Sub
End Class

Public Class VyberObdobiaHelperFifo
    Inherits ToolbarComboHelper

    Public Sub New(lPanel As uPanelGrid, lBarEditItemVyber As BarEditItem)
        MyBase.New(lPanel, lBarEditItemVyber)
    End Sub
    Public Overrides Sub NastavCriteria(lToolbarComboItem As ToolbarComboItem)
        MyBase.NastavCriteria(lToolbarComboItem)
        ' The filter keeps rows whose RokInfo.Oid equals the chosen item's key, which is passed as
        ' a query parameter rather than joined into the text.
        CriteriaVyber = CriteriaOperator.Parse("RokInfo.Oid = ?", lToolbarComboItem.Kluc)
    End Sub

    Public Overrides Sub NaplnZoznam()
        MyBase.NaplnZoznam()
        ' Years are sorted by Nazov, so the combo order follows the name text.
        Dim lRoky As Object = (From ur In New XPQuery(Of tUctovnyRok)(Panel.Uow) Order By ur.Nazov Select ur).ToList
        Dim lRok As RokItem
        lRok = New RokItem
        lRok.nazov = "(Všetky roky)"
        lRok.Kluc = Guid.Empty
        ' The all-years entry goes first, ahead of the real years, with Guid.Empty as its key.
        Zoznam.Add(lRok.Kluc, lRok)


        ' Items are read as Object, so Nazov and Oid are resolved at run time; each year's Oid
        ' becomes its key, matching the RokInfo.Oid filter above.
        For Each lUctovnyRok As Object In lRoky
            lRok = New RokItem
            lRok.nazov = lUctovnyRok.Nazov
            lRok.Kluc = lUctovnyRok.Oid
            Zoznam.Add(lRok.Kluc, lRok)
        Next
    End Sub

    Private Class RokItem
        Inherits ToolbarComboItem
        Public nazov As String
        Public Sub New()
            MyBase.New()
            nazov = ""
        End Sub
        ''' <summary>
        ''' Returns the year name, so a list that displays items through ToString shows it.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return nazov
        End Function
    End Class
End Class

End Namespace
