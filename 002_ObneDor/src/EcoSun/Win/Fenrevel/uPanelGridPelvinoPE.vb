' Lists tDokladPE documents in a grid panel and lets the user filter them and change their scan
' state. A toolbar combo helper, built in PoInit, offers two entries whose keys choose the grid
' criteria and then refresh the grid. EditDoklad gives the focused row's document, which the
' toolbar buttons act on or pass to a service dialog, each ending with a grid refresh. Text
' comparison makes the key match in NastavCriteria case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPelvinoPE
    Public ReadOnly Property EditDoklad As tDokladPE
		Get
			' A LINQ source is read through the data helper; otherwise the row comes from the
			' focused view's focused row handle, cast to a grid view.
			If IsLinqDatasource Then
				Return CType(Data.GetFocusedDataObject(GridView), tDokladPE)
			Else
				Return CType(Me.GridControl.FocusedView.GetRow(CType(Me.GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tDokladPE)
            End If
        End Get
    End Property

    Private VyberStiahnuteDoklady As VyberStiahnuteDokladyHelper
    Private Class VyberStiahnuteDokladyHelper : Inherits ToolbarComboHelper
        Public Sub New(
           ByVal lPanel As uPanelGrid,
           ByVal lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)
        End Sub
        Public Overrides Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)
            MyBase.NastavCriteria(lToolbarComboItem)

			' Only key "N" narrows to unchecked documents; "V" and any other key fall through to
			' all documents.
			Select Case lToolbarComboItem.Kluc.ToString()
                Case "N"
                    Me.CriteriaVyber = GridPelvinoPE.CriteriaDokladyNeskontrolovane
                Case Else
                    Me.CriteriaVyber = GridPelvinoPE.CriteriaDokladyVsetky
			End Select

			Me.Panel.RefreshGrid()
		End Sub
		Public Overrides Sub NaplnZoznam()
			MyBase.NaplnZoznam()

            Dim lItem As StiahnuteDokladyItem

			lItem = New StiahnuteDokladyItem
            lItem.Nazov = "Neskontrolované"
            lItem.Kluc = "N"
			Me.Zoznam.Add(lItem.Kluc, lItem)

            lItem = New StiahnuteDokladyItem
            lItem.Nazov = "Všetky"
            lItem.Kluc = "V"
            Me.Zoznam.Add(lItem.Kluc, lItem)
        End Sub

        Private Class StiahnuteDokladyItem : Inherits ToolbarComboItem
            Public Sub New()
                Me.Nazov = String.Empty
            End Sub
            Public Nazov As String
            Public Overrides Function ToString() As String
                Return Me.Nazov
            End Function
        End Class
    End Class

    Private Sub uPanelGridPelvinoPE_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return
    End Sub

    Public Overrides Sub PoInit()
        If Me.DesignMode Then Return

        ' The helper exists before the base initialization runs.
        VyberStiahnuteDoklady = New VyberStiahnuteDokladyHelper(Me, BarEditItemStiahnuteDoklady)

        MyBase.PoInit()
    End Sub

    Private Sub BarButtonItemPriznakSkontrolovane_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPriznakSkontrolovane.ItemClick
        ' With no focused row there is nothing to mark.
        If EditDoklad Is Nothing Then Exit Sub

        EditDoklad.StiahnutyScanStav = tDoklad.eStavStiahnutyScan.StiahnutyScanSkontrolovany

        ' The new state is saved through the document's own unit of work before the grid reloads.
        Me.EditDoklad.Uow.CommitChanges()

        RefreshGrid()
    End Sub

    Private Sub BarButtonItemZmenaStavu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaStavu.ItemClick
        Dim lDlg As ServisPelvinoPEVE = New ServisPelvinoPEVE(oAplikaciaWin, Me)
        lDlg.ShowDialog()
        ' Refreshing after the modal dialog closes shows any changes made in it.
        RefreshGrid()

    End Sub
End Class
End Namespace
