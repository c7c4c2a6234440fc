' A form that lists documents just produced by a generation step, loaded by their Oids into a
' collection in the caller's unit of work. The constructor fills the collection, the Load handler
' binds it to the grid panel and strips the panel down to a view-only list, and every attempt to
' close the form runs the batch check. If documents lack batches, the user must confirm closing
' anyway or the close is cancelled.
Namespace EcoSun.Win.Fenrevel
Public Class VydajkyVyrobaPoGenerovani
    Inherits Fw.Win.bXtraForm

    Private lUow As Fw.Data.UnitOfWorkSun
    Private lAplikaciaWin As Fw.Win.AplikaciaWin
    Private VydajkyData As Fw.Data.XPCollectionSun

    Public Sub New(ByVal vygenerovaneVydajky As List(Of Guid), ByVal uow As Fw.Data.UnitOfWorkSun, ByVal aplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(aplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lUow = uow
        lAplikaciaWin = aplikaciaWin

        'nacitaj vydajky do data...
        VydajkyData = New Fw.Data.XPCollectionSun(lUow, GetType(Data.tDokladPIVI), False)
        ' Each Oid is looked up as both document types, because the collection holds the shared
        ' tDokladPIVI type and a generated Oid may belong to either type.
        For Each lOid In vygenerovaneVydajky
            VydajkyData.Add(lUow.FindObjectByOid(Of Data.tDokladVI)(lOid, False))
            VydajkyData.Add(lUow.FindObjectByOid(Of Data.tDokladPI)(lOid, False))
        Next
    End Sub

    Private Sub VydajkyVyrobaPoGenerovani_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'nastav data...
        UPanelGridDoklVyrobPrikazu1.InitAsParent(VydajkyData, Nothing, AplikaciaWin, False, False, Nothing)
        NastavPanel()
    End Sub

    Private Sub NastavPanel()

        'zmaz buttony po jednom
        UPanelGridDoklVyrobPrikazu1.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        UPanelGridDoklVyrobPrikazu1.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarButtonItemNastavenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarItemMenu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarSubItemDalsie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarButtonItemPohladyUlozitAktualny.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarSubItemZaznam.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        UPanelGridDoklVyrobPrikazu1.BarButtonItemPrezeranie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        'nastav buttony na neaktivne
        UPanelGridDoklVyrobPrikazu1.BarItemMenu.Enabled = False

        ' These panel flags are set alongside the hidden buttons so that double-click and Enter in
        ' the grid do not open editing either.
        UPanelGridDoklVyrobPrikazu1.PozeranieDisabled = True
        UPanelGridDoklVyrobPrikazu1.NechcemNovyDvojklik = True
        UPanelGridDoklVyrobPrikazu1.NieBaseGridDvojklik = True
        UPanelGridDoklVyrobPrikazu1.NechcemEditEnter = True
    End Sub

    ''' <summary>
    ''' Returns False only when the panel reports missing batches and the user declines to close.
    ''' For example, the panel returns False and the user answers No, so the close is cancelled.
    ''' </summary>
    Private Function ValidaciaSarzi() As Boolean
        Dim lValidaciaOk As Boolean = True

        Dim lRetVal As Boolean
        Dim lioCisla As String = String.Empty

        ' lioCisla is passed to the panel and then shown in the message as the document numbers
        ' without batches.
        lRetVal = UPanelGridDoklVyrobPrikazu1.ValidaciaSarzi(lioCisla)
        If lRetVal = False Then
            If Not Fw.Win.Info.Yn({String.Format("Doklady s číslami: {0} nemajú zadané šarže!", lioCisla),
                                   "Spustite funkciu ""Zmena šarží na doklade"", prípadne ""Zmena šarží na protidoklade"".",
                                   "",
                                   "Zatvoriť okno bez doplnenia šarží?"}) Then
                lValidaciaOk = False
            End If
        End If

        Return lValidaciaOk
    End Function

    Private Sub VydajkyVyrobaPoGenerovani_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Every close path, including the window's own close box, goes through this check.
        e.Cancel = Not ValidaciaSarzi()
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        ' Close raises FormClosing, so this button is also subject to the batch check.
        Me.Close()
    End Sub
End Class
End Namespace
