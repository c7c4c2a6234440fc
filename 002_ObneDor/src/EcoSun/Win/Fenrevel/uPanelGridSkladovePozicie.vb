' A grid panel lists storage positions, either as stock position records or as document-line
' position records. It resolves the focused row to a stock position for the movements dialog. It
' opens a bulk position-change dialog for the parent document or its counter-document, and it
' offers an Excel import. On load, the shared application flag Baz decides whether the import
' button is shown. On every focus change, the same flag combined with a non-admin user group
' switches the panel to delete-only editing. Keyboard shortcuts trigger a bar button only when
' that button is visible and enabled.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridSkladovePozicie

    ''' <summary>
    ''' This is recomputed on every read, so the movements handler queries the grid twice.
    ''' </summary>
    Private ReadOnly Property StavKartaPozicia As tKartaStavPozicia
        Get
            Return VratStavKartaPozicia()
        End Get
    End Property

    ''' <summary>
    ''' The row type decides the path: a tPolFsSkladovaPozicia row returns its linked
    ''' KartaStavPozicia, and any other ObjectType returns Nothing. For LINQ sources the Data helper
    ''' supplies the focused object. Otherwise the row is read at the focused handle of the focused
    ''' view, which must be a GridView for the cast to succeed.
    ''' </summary>
    Private Function VratStavKartaPozicia() As tKartaStavPozicia
        Dim lPozicia As tKartaStavPozicia = Nothing

        If ObjectType Is GetType(tKartaStavPozicia) Then
            If IsLinqDatasource Then
                lPozicia = DirectCast(Data.GetFocusedDataObject(GridView), tKartaStavPozicia)
            Else
                lPozicia = CType(GridControl.FocusedView.GetRow(
                    CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tKartaStavPozicia)
            End If
        ElseIf ObjectType Is GetType(tPolFsSkladovaPozicia) Then
            If IsLinqDatasource Then
                lPozicia = DirectCast(Data.GetFocusedDataObject(GridView), tPolFsSkladovaPozicia).KartaStavPozicia
            Else
                lPozicia = CType(GridControl.FocusedView.GetRow(
                    CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tPolFsSkladovaPozicia).KartaStavPozicia
            End If
        End If
        Return lPozicia
    End Function

    Private Sub PozicieHromadnaZmena(ByVal pDoklad As tDokladFs)
        ' The dialog opens only if at least one tPolFs line belongs to a warehouse with multiple
        ' storage positions enabled.
        If pDoklad.Polozky _
            .OfType(Of tPolFs) _
            .Where(Function(pol) pol?.SkladKarta?.Sklad?.ViacnasobneSkladovePozicie) _
            .Any = False Then
            Info.Vystraha("Žiadna položka z dokladu nemá zapnutú evidenciu viacnásobných skladových pozícií!")
            Exit Sub
        End If

        ' The dialog is modal and receives only the document Oid. The parent panel's grid is
        ' refreshed after it closes, if there is a parent panel.
        Dim lForm As New GridSkladovePozicieDoklad(oAplikaciaWin, FindForm(), pDoklad.Oid)
        lForm.ShowDialog()

        ParentPanel?.RefreshGrid()
    End Sub

    Private Sub uPanelGridSarza_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        ' The import button is shown only when the parent is a bXtraForm and its shared data has
        ' Baz set.
        If TypeOf ParentForm Is bXtraForm AndAlso CType(ParentForm, bXtraForm).AplikaciaData.SpolocneAppData.Baz Then
            BarButtonItemImportZExcelu.Visibility = BarItemVisibility.Always
        Else
            BarButtonItemImportZExcelu.Visibility = BarItemVisibility.Never
        End If


    End Sub

    Private Sub uPanelGridSkladovePozicie_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles Me.FocusedRowChanged
        If Not TypeOf ParentForm Is bXtraForm Then Exit Sub

        Dim AppData As AplikaciaData = TryCast(ParentForm, bXtraForm)?.AplikaciaData
        If AppData Is Nothing Then Exit Sub

        ' Lowercasing makes the "admin" check case-insensitive. If the group or login is missing,
        ' the nullable result is Nothing, which If treats as false, so that user keeps normal
        ' editing.
        Dim ocuTen = AppData.SpolocneAppData.Baz AndAlso Not AppData.AktualnyUzivatel?.Skupina?.LoginMeno?.ToLower()?.Contains("admin")
        If ocuTen Then
            ' Nothing in this class resets these flags. Once the restriction is applied, it stays
            ' in force for later focus changes.
            jePrezeraciMod = False
            ZakazEdit = False
            NovyDisabled = True
            OpravaDisabled = True
            VymazDisabled = False
        End If

    End Sub

    Private Sub BarButtonItemPohyby_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPohyby.ItemClick
        If StavKartaPozicia Is Nothing Then Exit Sub
        Dim lPohyby As New GridSkladovePoziciePohyby(oAplikaciaWin, StavKartaPozicia)
        lPohyby.ShowDialog()
    End Sub

    Private Sub BarButtonItemZmenaSarziNaDoklade_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenaPoziciiNaDoklade.ItemClick
        Dim lDoklad As tDokladFs = Nothing

        ' Only a tDokladFs parent qualifies; any other parent leads to the warning.
        If TypeOf ParentObject Is tDokladFs Then
            lDoklad = DirectCast(ParentObject, tDokladFs)
        End If

        If lDoklad Is Nothing Then
            Info.Vystraha("Žiadny doklad s viacnásobnými skladovými pozíciami!")
            Exit Sub
        End If

        PozicieHromadnaZmena(lDoklad)

    End Sub

    Private Sub BarButtonItemZmenaSarziNaProtiDoklade_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmenaPoziciiNaProtiDoklade.ItemClick
        Dim lDoklad As tDokladFs = Nothing

        ' Only tDokladPi and tDokladVi parents have a counter-document here. When that
        ' counter-document is Nothing, the user sees the warning instead.
        If TypeOf ParentObject Is tDokladPi Then
            lDoklad = DirectCast(ParentObject, tDokladPi).Protidoklad
        End If

        If TypeOf ParentObject Is tDokladVi Then
            lDoklad = DirectCast(ParentObject, tDokladVi).Protidoklad
        End If

        If lDoklad Is Nothing Then
            Info.Vystraha("Neexistuje protidoklad so skladovými pozíciami!")
            Exit Sub
        End If

        PozicieHromadnaZmena(lDoklad)

    End Sub

    Private Sub BarButtonItemImportZExcelu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportZExcelu.ItemClick
        ' The importer is bound to the parent object and creates tPolFsSkladovaPozicia rows.
        Dim lFormular = New GridImportXLSNovy(oAplikaciaWin, New ImportXLSObjectOASIS(oAplikaciaWin, ParentObject, GetType(tPolFsSkladovaPozicia)))
        lFormular.ShowDialog()
    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        ' The mapping is Ctrl+F6 for the counter-document change, Ctrl+E for the Excel import and
        ' plain F6 for the document change. Every other modifier combination is deliberately
        ' ignored. The checks mirror the toolbar so that hidden or disabled actions cannot be
        ' reached from the keyboard.
        If Not e.Control And e.Alt And Not e.Shift Then
            'nothing
        ElseIf e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F6
                    If BarButtonItemZmenaPoziciiNaProtiDoklade.Visibility = BarItemVisibility.Always AndAlso BarButtonItemZmenaPoziciiNaProtiDoklade.Enabled Then BarButtonItemZmenaPoziciiNaProtiDoklade.PerformClick()
                Case Keys.E
                    If BarButtonItemImportZExcelu.Visibility = BarItemVisibility.Always AndAlso BarButtonItemImportZExcelu.Enabled Then BarButtonItemImportZExcelu.PerformClick()
            End Select
        ElseIf e.Control And e.Alt And Not e.Shift Then
        ElseIf e.Shift And Not e.Control And Not e.Alt Then
        ElseIf e.Shift And e.Control And Not e.Alt Then
        ElseIf Not e.Shift And Not e.Control And Not e.Alt Then
            Select Case e.KeyCode
                Case Keys.F6
                    If BarButtonItemZmenaPoziciiNaDoklade.Visibility = BarItemVisibility.Always AndAlso BarButtonItemZmenaPoziciiNaDoklade.Enabled Then BarButtonItemZmenaPoziciiNaDoklade.PerformClick()
            End Select
        End If
    End Sub

End Class
End Namespace
