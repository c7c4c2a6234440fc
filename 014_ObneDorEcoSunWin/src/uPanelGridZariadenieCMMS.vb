' Adds equipment-specific behaviour to a grid panel: its bar colour, a bulk-change dialog, three
' print reports, and a button that generates a maintenance plan for the focused record. Grid focus
' and row-count changes are re-raised as the panel's own events, so outside code can follow them.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridZariadenieCMMS

    Public Event ZmenaRiadkovGridu(ByVal sender As Object, ByVal e As EventArgs)
    Public Event ZmenaRiadku(ByVal PanelGrid As uPanelGridZariadenieCMMS)

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = Konstanty.BackColorZariadenie
    End Sub
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always

        PrintReports.Add("CMMS Zariadenia a úkony", New ObjektTlace("rptCMMSZariadeniaUkony", True, True))
        PrintReports.Add("Štítky_Zariadení_38_x_25", New ObjektTlace("rptStitokCRMZariadenia38_x_25", True, True))
        PrintReports.Add("Štítky_Zariadení_A4", New ObjektTlace("rptStitokCRMZariadeniaA4", True, True))
    End Sub

    Overrides Sub HromadnaZmena()
        Dim Zmena As New HromadnaZmenaZariadenie(Me)
        Zmena.ShowDialog()
    End Sub

    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent ZmenaRiadku(Me)
    End Sub


    ''' <summary>
    ''' Passes the grid view's sender and arguments on unchanged.
    ''' </summary>
    Sub VyvolajZmenaRiadkovGridu(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.RowCountChanged
        RaiseEvent ZmenaRiadkovGridu(sender, e)
    End Sub

    Private Sub btnGenerovatPlanUdrzby_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGenerovatPlanUdrzby.ItemClick

        ' With no focused record there is nothing to load, so the handler returns before asking
        ' the user.
        If FocusedObject Is Nothing Then Exit Sub

        If Info.Yn("Vygenerovať plán údržby?") Then

            ' The record is reloaded by its key in a separate unit of work, so the generated
            ' changes stay apart until committed.
            Using Uow As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim Rec As tZariadenie = Uow.GetObjectByOid(Of tZariadenie)(FocusedObject)

                Rec.GenerujPlanovanieUdrzby(Rec.CmmsPlanyUdrzby)

                ' Changes are committed and the grid refreshed only when at least one item was
                ' generated, for example 3 of 5 reports "(3/5)". Otherwise the unit of work is
                ' disposed without a commit.
                If Rec.Vygenerovane > 0 Then
                    Uow.CommitChanges()
                    RefreshGrid()
                    Info.Oznam($"Plán údržby bol úspešne vygenerovaný ({Rec.Vygenerovane}/{Rec.MaVygenerovat})")
                Else
                    Info.Vystraha("Plán údržby nebol vygenerovaný")
                End If
            End Using
        End If
    End Sub

End Class
