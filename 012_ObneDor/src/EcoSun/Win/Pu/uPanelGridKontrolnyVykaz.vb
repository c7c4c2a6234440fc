' Shows tKontrolnyVykaz records in a grid and lets the user toggle the focused record's Uzavrety
' flag. It also highlights rows flagged PotrebnyPrepocet and refuses printing while
' Konstanty.PrebiehaNapocetKV is set. Both focus changes and the toggle handler call
' AktualizujMenu, which keeps the toggle button's caption and BarButtonNapocetDPH's enabled state
' in step with the focused row. Toggles are committed through Uow before the grid is refreshed.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pu
Public Class uPanelGridKontrolnyVykaz
    Inherits uPanelGrid

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then Me.jePrezeraciMod = True
    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonNapocetDPH.ItemClick
    End Sub

    Private Sub BarButtonItemUzavriet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUzavriet.ItemClick
        If FocusedObject Is Nothing Then Return
        Dim row As tKontrolnyVykaz = CType(FocusedObject, tKontrolnyVykaz)
        ' An open record with PotrebnyPrepocet set cannot be closed, but a closed record can
        ' always be reopened. For example, Uzavrety False with PotrebnyPrepocet True is refused,
        ' while Uzavrety True is reopened whatever PotrebnyPrepocet holds.
        If Not row.Uzavrety And row.PotrebnyPrepocet Then
            Info.Zakaz("Kontrolny výkaz nie je možné uzavrieť, treba najskôr spustiť nápočet!")
            Return
        End If

        If row.Uzavrety Then
            row.Uzavrety = False
        Else
            row.Uzavrety = True
        End If
        ' The toggle is committed first. Only then are the grid and the menu refreshed to match
        ' the new state.
        Uow.CommitChanges()
        Me.RefreshGrid()
        Me.AktualizujMenu()
    End Sub

    Protected Overrides Sub OnFocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        Me.AktualizujMenu()
    End Sub

    Private Sub AktualizujMenu()
        ' With no focused row, the caption and the button keep whatever state they last had.
        If FocusedObject Is Nothing Then Return
        If CType(FocusedObject, tKontrolnyVykaz).Uzavrety Then
            BarButtonItemUzavriet.Caption = "Odomknúť výkaz"
            BarButtonNapocetDPH.Enabled = False
        Else
            BarButtonItemUzavriet.Caption = "Uzavrieť výkaz"
            BarButtonNapocetDPH.Enabled = True
        End If
    End Sub
    Public Overrides Sub SetRowStyle()
        ' Existing conditions are cleared first, so that repeated calls don't stack duplicate
        ' highlights before the base styling is applied.
        GridView.FormatConditions.Clear()
        Dim fBunkaCislo As New bStyleFormatConditionStatic

        fBunkaCislo.Appearance.Options.HighPriority = True
        fBunkaCislo.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse("[PotrebnyPrepocet] = ? ", True).ToString
        fBunkaCislo.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        fBunkaCislo.Appearance.BackColor = System.Drawing.Color.Yellow
        fBunkaCislo.Appearance.Options.UseBackColor = True
        fBunkaCislo.ApplyToRow = True

        Me.AddFormatCondition(fBunkaCislo)
        MyBase.SetRowStyle()
    End Sub

    Private Sub BarButtonItemSaldo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
    End Sub
    Public Overrides Sub Tlac(cimTlacim As Integer)
        ' While this flag is set, the request is refused and MyBase.Tlac is never reached.
        If Konstanty.PrebiehaNapocetKV Then
            Info.Zakaz("Tlač nie je možná, prebieha nápočet KV")
            Exit Sub
        End If

        MyBase.Tlac(cimTlacim)
    End Sub

End Class

End Namespace
