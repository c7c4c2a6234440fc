' Grid panel for tDmvVykaz report records with two actions on the focused row: a recompute that
' fills vehicles into the report, and a lock/unlock toggle. Both actions commit the panel's unit
' of work and then refresh the grid. A locked report cannot be recomputed. The lock button's
' caption follows the focused report's state, updated on each focus change and after each toggle.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class uPanelGridDmvVykaz
    Inherits uPanelGrid

    Public Sub New()
        ' This call is required by the designer.
        Me.InitializeComponent()

        If Not Systemove.IsDesignMode Then
            ' Outside design mode, this panel's BarActions items are added to the host's main bar,
            ' with 5 passed as given.
            Me.PridajPolozkyNaHlavnyBar(Me.BarActions, 5)
        End If
    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonNapocet.ItemClick
        Napocet()
    End Sub

    ''' <summary>
    ''' Both recompute buttons end up here. With no focused row it does nothing, and a locked report
    ''' gets a warning and is left unchanged. Otherwise the commit follows NaplnVozidlaDoVykazu so
    ''' the filled vehicles are saved, and the refresh makes them visible in the grid.
    ''' </summary>
    Private Sub Napocet(Optional kontrola As Boolean=False)
        If FocusedObject Is Nothing Then Return
        Dim vykazi As tDmvVykaz = FocusedObject
        If vykazi.Zamknuty Then
            Fw.Win.Info.Vystraha("Výkaz je zamknutý, nápočet nie je možný!")
            Return
        End If
        vykazi.NaplnVozidlaDoVykazu()
        Uow.CommitChanges()
        Me.RefreshGrid()
    End Sub

    Protected Overrides Sub OnFocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        AktualizujMenu()
    End Sub

    ''' <summary>
    ''' The caption names the action a click will take, so a locked report shows the unlock text.
    ''' With no focused row the previous caption stays.
    ''' </summary>
    Public Sub AktualizujMenu()
        Dim vykaz As tDmvVykaz = Me.FocusedObject
        If vykaz Is Nothing Then Return
        If vykaz.Zamknuty Then
            Me.BarButtonItemZamknutVykaz.Caption = "Odomknúť výkaz"
        else
            Me.BarButtonItemZamknutVykaz.Caption = "Zamknúť výkaz"
        End If
    End Sub

    Public Overrides Sub SetRowStyle()
        'Nic na nastavenie
    End Sub

    Private Sub uPanelGridUctZav_ZmenaGriduZEditFormu(EditForm As Form, PanelGrid As uPanelGrid, EditObject As XPObjectObneDor, EditObjektCommited As Boolean, SaveStatus As eSaveStatus) Handles MyBase.ZmenaGriduZEditFormu
    End Sub

    Private Sub BarButtonItemNapocetKontrola_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNapocetKontrola.ItemClick
        Napocet(True)
    End Sub

    ''' <summary>
    ''' Flips the lock flag, commits it and refreshes, then updates the caption so the button offers
    ''' the opposite action.
    ''' </summary>
    Private Sub BarButtonItemZamknutVykaz_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZamknutVykaz.ItemClick
        If FocusedObject Is Nothing Then Return
        Dim vykaz As tDmvVykaz = Me.FocusedObject
        If vykaz.Zamknuty Then
            vykaz.Zamknuty = False
        Else
            vykaz.Zamknuty = True
        End If
        Me.Uow.CommitChanges()
        Me.RefreshGrid()
        AktualizujMenu()
    End Sub
End Class
End Namespace
