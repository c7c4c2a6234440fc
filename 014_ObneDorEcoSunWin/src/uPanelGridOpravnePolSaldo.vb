' Grid panel for tOpravnaPolozkaSaldo rows that applies the saldo background color, hides most
' toolbar items when it loads at run time, and re-evaluates on every focus change whether the
' focused row may be deleted.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base

Public Class uPanelGridOpravnePolSaldo

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub


#Region "Nastavenia"

    Public Overrides Sub SetBarBackgroundColor()

        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorSaldo

    End Sub

#End Region

#Region "Init"

    Public Overrides Sub PoInit()

        MyBase.PoInit()

    End Sub

#End Region

#Region "Schovaj Buttons / tlačítka"

    'schovanie tlačítiek, ktoré nie sú potrebné
    Public Sub SchovajNepotrebneTlacitka()

        ' Setting Never keeps these items hidden whatever their other settings, leaving only the
        ' toolbar actions not listed here.
        BarSubItemDalsie.Visibility = BarItemVisibility.Never
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Never
        BarButtonItemNastavenia.Visibility = BarItemVisibility.Never
        BarButtonItemMail.Visibility = BarItemVisibility.Never
        BarButtonItemFind.Visibility = BarItemVisibility.Never
        BarCheckItemFilter.Visibility = BarItemVisibility.Never
        BarSubItemTlac.Visibility = BarItemVisibility.Never
        BarButtonItemRefresh.Visibility = BarItemVisibility.Never

    End Sub

    Private Sub uPanelGridSaldoPol_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' In the designer the hiding is skipped, so all toolbar items stay editable there.
        If Systemove.IsDesignMode Then Exit Sub

        SchovajNepotrebneTlacitka()

    End Sub

#End Region

    Private Sub uPanelGridOpravnePolSaldo_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles MyBase.FocusedRowChanged

        ' With an empty grid or no focused row, GetRow returns Nothing, so the Else branch
        ' re-enables deletion.
        Dim pol As EcoSun.Data.tOpravnaPolozkaSaldo = GridView.GetRow(GridView.FocusedRowHandle)
        ' A row with Zauctovane set cannot be deleted.
        If pol IsNot Nothing AndAlso pol.Zauctovane Then
            VymazDisabled = True
        Else
            VymazDisabled = False
        End If

    End Sub

End Class
