' Grid panel for summary reports of type tOssVykaz, adding menu actions that run a report's
' calculation and lock or unlock it. Both actions work on the grid's focused object. The menu
' caption and enabled state are refreshed from that object's Uzavrety flag whenever focus moves or
' the lock changes.
Imports ObneDor.Fw.System
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Data.ServerovaleData
Imports ObneDor.EcoSun.Data.Pu
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pu
Public Class uPanelGridOssVykaz
    Inherits uPanelGrid

    Public Sub New()

        ' Toto volanie je potrebné pre Návrhára.
        InitializeComponent()

        ' Pridať všetky inicializačné úlohy do volania InitializeComponent().
        If Not Systemove.IsDesignMode Then
            ' menu pridáme tu, aby bolo pred poľom výberu roka
            PridajPolozkyNaHlavnyBar(BarActions, 10)
        End If

    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles BarButtonNapocetDPH.ItemClick
        If FocusedObject Is Nothing Then Exit Sub
        Dim vykaz As tOssVykaz = FocusedObject
        If vykaz.Uzavrety Then Info.Vystraha("Súhrnný výkaz je uzavretý,", "nápočet nie je možný!") : Exit Sub

        Dim napocet As OssVykazBase = vykaz.Napocet

        ' Progress events go to the application's progress display only while the calculation
        ' runs, and are detached afterwards.
        AddHandler napocet.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        napocet.Vypocet()
        RefreshGrid()
        RemoveHandler napocet.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

    Private Sub BarButtonItemUzavriet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUzavriet.ItemClick
        If FocusedObject Is Nothing Then Exit Sub
        Dim vykaz As tOssVykaz = FocusedObject

        ' Closing an unlocked report is refused while it still needs recalculation, but unlocking
        ' a closed report is always allowed.
        If Not vykaz.Uzavrety And vykaz.PotrebnyPrepocet Then Info.Zakaz("Súhrnný výkaz nie je možné uzavrieť, treba najskôr spustiť nápočet!") : Exit Sub

        If vykaz.Uzavrety Then vykaz.Uzavrety = False Else vykaz.Uzavrety = True

        ' Commits the flag change through the unit of work so it is saved before the grid reloads.
        Uow.CommitChanges()
        RefreshGrid()
        AktualizujMenu()
    End Sub

    Protected Overrides Sub OnFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        AktualizujMenu()
    End Sub

    Private Sub AktualizujMenu()
        ' With no focused row, the buttons keep their last caption and enabled state.
        If FocusedObject Is Nothing Then Exit Sub
        If CType(FocusedObject, tOssVykaz).Uzavrety Then
            BarButtonItemUzavriet.Caption = "Odomknúť výkaz"
            BarButtonNapocetDPH.Enabled = False
        Else
            BarButtonItemUzavriet.Caption = "Uzavrieť výkaz"
            BarButtonNapocetDPH.Enabled = True
        End If
    End Sub

End Class
End Namespace
