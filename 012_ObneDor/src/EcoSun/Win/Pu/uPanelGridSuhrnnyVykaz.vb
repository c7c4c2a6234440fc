' Grid panel for tSuhrnnyVykaz records, with toolbar buttons that recalculate the focused record
' or toggle its Uzavrety flag. Outside design mode, the constructor adds the panel's action bar to
' the main bar. Both handlers do nothing without a focused record. AktualizujMenu keeps the button
' caption and enabled state matched to the focused record, and runs after focus changes and after
' toggling.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
Public Class uPanelGridSuhrnnyVykaz
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Not Systemove.IsDesignMode Then

            Me.PridajPolozkyNaHlavnyBar(Me.BarActions, 10)

        End If

    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNapocetDPH.ItemClick
        If Me.FocusedObject Is Nothing Then Exit Sub

        Dim xDPH As tSuhrnnyVykaz = CType(Me.FocusedObject, tSuhrnnyVykaz)


        ' A closed summary is refused here, and AktualizujMenu also disables this button for it.
        If xDPH.Uzavrety Then
            Info.Vystraha("Súhrnný výkaz je uzavretý,", "nápočet nie je možný!")
            Exit Sub
        End If

        Dim xJE As SuhrnnyVykazBase = xDPH.Napocet
        ' Progress events go to the application's progress display only while Vypocet runs, and
        ' are detached afterwards.
        AddHandler xJE.Priebeh, AddressOf AplikaciaWin.AktualizujProgress

        xJE.Vypocet()

        Me.RefreshGrid()

        RemoveHandler xJE.Priebeh, AddressOf AplikaciaWin.AktualizujProgress


    End Sub

    Private Sub BarButtonItemUzavriet_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUzavriet.ItemClick
        If Me.FocusedObject Is Nothing Then Exit Sub

        Dim xSvykaz As tSuhrnnyVykaz = CType(Me.FocusedObject, tSuhrnnyVykaz)

        ' An open summary that still needs recalculation cannot be closed, but a closed one can
        ' always be reopened.
        If (Not xSvykaz.Uzavrety) And xSvykaz.PotrebnyPrepocet Then
            Info.Zakaz("Súhrnný výkaz nie je možné uzavrieť, treba najskôr spustiť nápočet!")
            Exit Sub
        End If

        If xSvykaz.Uzavrety Then
            xSvykaz.Uzavrety = False
        Else
            xSvykaz.Uzavrety = True
        End If
        ' The changed flag is committed before the grid and the button captions are refreshed.
        Me.Uow.CommitChanges()

        Me.RefreshGrid()
        Me.AktualizujMenu()
    End Sub

    Protected Overrides Sub OnFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        Me.AktualizujMenu()
    End Sub

    Private Sub AktualizujMenu()
        ' With no focused record, the caption and enabled state stay as they were.
        If Me.FocusedObject Is Nothing Then Exit Sub

        If CType(Me.FocusedObject, tSuhrnnyVykaz).Uzavrety Then
            BarButtonItemUzavriet.Caption = "Odomknúť výkaz"
            BarButtonNapocetDPH.Enabled = False
        Else
            BarButtonItemUzavriet.Caption = "Uzavrieť výkaz"
            BarButtonNapocetDPH.Enabled = True
        End If

    End Sub
End Class

End Namespace
