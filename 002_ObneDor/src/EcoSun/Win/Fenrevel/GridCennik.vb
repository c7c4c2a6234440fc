' Shows price lists in a master grid with two dependent child grids: one for the partner
' organizations of the focused price list and one for its items. On load, the master grid is bound
' to a server-side tCennik collection through a new unit of work, both child panels are attached
' to it by relation name, and their editing actions are switched off. Each focus change makes the
' child panels re-check their parent, gives the items panel the new price list, and hides the
' partner group for stock-type lists. Rows are tinted pink when an application flag is set.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class GridCennik : Inherits bXtraFormEcoSun

    Public Overrides Property ModulLock As ObneDor.Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.spravaObchodm

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParam As Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParam)
        InitializeComponent()
        UPanelGridCennik.RokVisible = True
    End Sub
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        UPanelGridCennik.RokVisible = True
    End Sub


    Private Sub GridCennik_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.UrobNadpisRot("Cenníky, akcie, letáky", True)


        ' This unit of work is the session for the server-side source; the child panels read their
        ' data through the master panel rather than through a session of their own.
        Dim oUow As New Data.UnitOfWorkEcoSun(AplikaciaData)
        Dim oXPServerCollectionSourceSun As New Fw.Data.XPServerCollectionSourceSun(oUow, GetType(Data.tCennik))

        UPanelGridCennik.InitAsParent(oXPServerCollectionSourceSun, GetType(EditCennik), AplikaciaWin, False, False)

        UPanelGridPartneri.InitAsChildPanel(UPanelGridCennik, "CennikOrganizacie", Nothing, AplikaciaWin, False, False)
        UPanelGridPartneri.NechcemNovyDvojklik = True
        UPanelGridPartneri.NieBaseGridDvojklik = True
        UPanelGridPartneri.OpravaDisabled = True
        UPanelGridPartneri.NechcemEditEnter = True

        ' The application flag chooses which relation of the price list feeds the items grid,
        ' either CennikPolozky or CennikPolozkySM.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Marie Then
            UPanelGridPolozky.InitAsChildPanel(UPanelGridCennik, "CennikPolozky", Nothing, AplikaciaWin, False, False)
        Else
            UPanelGridPolozky.InitAsChildPanel(UPanelGridCennik, "CennikPolozkySM", Nothing, AplikaciaWin, False, False)
        End If

        UPanelGridPolozky.NechcemNovyDvojklik = True
        UPanelGridPolozky.NieBaseGridDvojklik = True
        UPanelGridPolozky.OpravaDisabled = True
        UPanelGridPolozky.VymazDisabled = True
        UPanelGridPolozky.NechcemEditEnter = True
        ' Runs after InitAsChildPanel, once the items panel has been bound to its relation.
        UPanelGridPolozky.InitCenaColumns()


        AddHandler UPanelGridCennik.GridView.RowStyle, AddressOf uPanelGridCennik_RowStyle

    End Sub

    Private Sub GridCennik_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelGridCennik.CennikFocusedRowChanged

        ' buď nieje naplnený lebo je buffer, alebo je to prvé načítanie
        If UPanelGridPolozky.GridView.DataSource IsNot Nothing Then UPanelGridPolozky.SkontrolujParentObject()
        If UPanelGridPartneri.GridView.DataSource IsNot Nothing Then UPanelGridPartneri.SkontrolujParentObject()

        ' The parent checks above still run when no event arguments are passed.
        If e Is Nothing Then Exit Sub


        Dim r As Object = UPanelGridCennik.GridView.GetRow(e.FocusedRowHandle)

        If r IsNot Nothing Then

            If UPanelGridPolozky.GridView.DataSource IsNot Nothing Then
                UPanelGridPolozky.parentCennik = CType(r, tCennik)
                UPanelGridPolozky.ZmenHlavickuStlpca()
            End If

            ' A negative handle, such as a group row, hides the partner group, just as a
            ' stock-type price list does.
            If (e Is Nothing OrElse e.FocusedRowHandle < 0) OrElse CType(r, tCennik).Typ = tCennik.eTypCennika.skladove Then
                LayoutControlGroupPartneri.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                LayoutControlGroupPartneri.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If


        End If
    End Sub

    Private Sub uPanelGridCennik_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs)
        If Me.AplikaciaData.SpolocneAppData.Marie Then
            Dim view As GridView = DirectCast(sender, GridView)
            Dim item = TryCast(view.GetRow(e.RowHandle), tCennik)

            ' Any stops at the first low-margin item, but this check runs each time a row is
            ' styled.
            If item IsNot Nothing AndAlso item.CennikPolozky.Cast(Of tCennikPolozka)().Any(Function(p) p.MaNizkuMarzu) Then
                e.Appearance.BackColor = Color.Pink
            End If
        End If
    End Sub
End Class
End Namespace
