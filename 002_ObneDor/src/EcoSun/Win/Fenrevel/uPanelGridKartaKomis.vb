' A grid panel built on uPanelGridKarta that adds a VyberDodavatelovKomisHelper tied to
' BarEditItemDodavatel and ANDs the helper's criteria into the grid filter. The helper's selected
' keys and VybranySkladOid feed a modal FormPrehladKomisPredaj, opened from
' BarButtonItemPrehladKomis or Ctrl+R in the grid. PoInit must run before any filtering, because
' DoplnCriteria uses the helper without a null check.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraTreeList
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Pdf


Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridKartaKomis
    Inherits uPanelGridKarta

    Private _vyberDodavatelaHelper As VyberDodavatelovKomisHelper
    Private _loaded As Boolean
    Public ReadOnly Property VyberDodavatela() As VyberDodavatelovKomisHelper
        Get
            Return _vyberDodavatelaHelper
        End Get
    End Property

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        If Not Me.DesignMode Then
            PridajPolozkyNaHlavnyBar(Me.BarFilter, 15)
        End If
        ' Moves the BarButtonItemPrehladKomis link in BarSubItemFunkcieBase to BarButtonItem3's
        ' position; this also runs in design mode.
        SetButtonPositionInMenuFunkcie(Me.BarButtonItem3, Me.BarButtonItemPrehladKomis)
        _loaded = True
    End Sub

    Public Overrides Sub PoInit()
        ' The helper is created before the base initialization runs, so it already exists for
        ' anything that step triggers.
        _vyberDodavatelaHelper = New VyberDodavatelovKomisHelper(Me, Me.BarEditItemDodavatel)
        MyBase.PoInit()
    End Sub

    Protected Overrides Sub DoplnCriteria(ByRef c As CriteriaOperator)
        ' Combines the incoming criteria with the helper's selection, so the grid filter must
        ' satisfy both.
        c = CriteriaOperator.And(c, Me._vyberDodavatelaHelper.CriteriaVyber)
    End Sub

    Public Overrides Sub NastavCriteriaToolbarVyber()
        MyBase.NastavCriteriaToolbarVyber()
    End Sub


    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Only plain Ctrl counts, so Ctrl+Shift+R or Ctrl+Alt+R does nothing here.
        If e.Control AndAlso e.Alt = False AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.R
                    Me.ShowPrehladKomis()
                    Exit Sub
            End Select
        End If
    End Sub

    Private Sub BarButtonItemPrehladKomis_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrehladKomis.ItemClick
        ShowPrehladKomis()
    End Sub

    Private Sub ShowPrehladKomis()
        Dim form As New FormPrehladKomisPredaj(DirectCast(Me.oAplikaciaWin, AplikaciaWinEcoSun), Me.VyberDodavatela.VybraneKluce, Me.VybranySkladOid)
        form.ShowDialog()
    End Sub

    Private Sub SetButtonPositionInMenuFunkcie(lBarItemAfter As DevExpress.XtraBars.BarItem, lBarItemToSet As DevExpress.XtraBars.BarItem)
        Dim subItem = Me.BarSubItemFunkcieBase
        ' If the anchor item is not in the menu, the order is left unchanged.
        Dim afterLink = subItem.ItemLinks.Where(Function(l) l.Item Is lBarItemAfter).Select(Function(l) l).FirstOrDefault
        If afterLink IsNot Nothing Then
            Dim toSetLink = subItem.ItemLinks.Where(Function(l) l.Item Is lBarItemToSet).Select(Function(l) l).FirstOrDefault
            subItem.RemoveLink(toSetLink)
            subItem.InsertItem(afterLink, lBarItemToSet)
        End If
    End Sub

    Public Overrides Sub HromadnaZmena()
        Dim form As New HromadnaZmenaKarta(CType(Me, uPanelGrid))
        form.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        form.Dispose()
    End Sub
End Class
End Namespace
