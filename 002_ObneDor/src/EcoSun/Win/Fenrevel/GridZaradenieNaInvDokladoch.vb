' Lists, in a read-only dialog, the inventory document items (tPolInv) whose stock card matches a
' given card. The caller must use the constructor taking AplikaciaWin, then call
' UkazZaradenieNaInvDokladoch, which loads the items and opens the dialog only when some exist.
' The Load handler binds the grid to that collection, so it must be filled before the dialog is
' shown.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class GridZaradenieNaInvDokladoch
    Inherits bXtraFormEcoSun

    Private Uow As UnitOfWorkEcoSun = Nothing
    Private InvPolozky As XPCollectionSun = Nothing
    Private appWin As AplikaciaWin = Nothing

    Public Sub New()
        ' This call is required by the Designer.
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the Designer.
        InitializeComponent()

        ' Only this constructor creates the unit of work; after the parameterless one, Uow stays
        ' Nothing and UkazZaradenieNaInvDokladoch only warns.
        Uow = New UnitOfWorkEcoSun(lAplikaciaWin.AplikaciaData)
        appWin = lAplikaciaWin

    End Sub

    Private Sub GridZaradenieNaInvDokladoch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UPanelGridInvDoklady.ZapniLenPrezeranie()
        ' InvPolozky is already loaded here, because Load fires from ShowDialog after the
        ' collection is built.
        UPanelGridInvDoklady.InitAsParent(InvPolozky, Nothing, appWin, False, False, Nothing)
    End Sub

    Private Sub BSimpleButtonClose_MouseClick(sender As Object, e As Windows.Forms.MouseEventArgs) Handles BSimpleButtonClose.MouseClick
        Me.Close()
    End Sub

    Public Sub UkazZaradenieNaInvDokladoch(lKarta As tKarta)
        If Uow Is Nothing Then
            Info.Vystraha("Nebolo vytvorené platné spojenie s DB!")
            Exit Sub
        End If

        ' The card's Oid is passed as a parameter to the "?" placeholder.
        InvPolozky = New XPCollectionSun(Uow, GetType(tPolInv), CriteriaOperator.Parse("SkladKarta.Oid = ?", lKarta.Oid))
        Me.Text = Me.Text & " - " & lKarta.KatalogCisloNazov
        UPanelGridInvDoklady.DC_Postfix = "ZPID"
        ' With zero matching items, the form only warns and stays hidden.
        If InvPolozky Is Nothing OrElse InvPolozky.Count = 0 Then
            Info.Vystraha("Táto karta sa nevyskytuje na žiadnom inventúrnom doklade")
            Exit Sub
        End If

        Me.ShowDialog()
    End Sub

    Private Sub NastavGrid()

    End Sub
End Class
End Namespace
