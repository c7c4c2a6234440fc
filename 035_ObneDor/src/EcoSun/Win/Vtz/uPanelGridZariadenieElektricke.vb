' Provides the grid panel for electrical equipment on top of the shared VTZ equipment grid.
' Outside design mode, the constructor registers the print and Snap report templates that the
' print buttons offer. Initialization then adds the revision-report bar items and, when billing is
' enabled globally, the billing items. Every focused-row change is re-raised as ZmenaRiadku. The
' bar buttons open billing selection, open a Snap revision-report dialog listing the registered
' reports, or flag equipment for maintenance tracking.
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit
Imports System.Linq

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieElektricke
    Inherits uPanelGridZariadenieVTZ
    ''' <summary>
    ''' Passes the panel itself rather than a row, so listeners read the newly focused row from its
    ''' grid.
    ''' </summary>
    Public Event ZmenaRiadku(PanelGrid As uPanelGridZariadenieElektricke)

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()

        ' The designer gets none of the bar items or reports, since this setup relies on runtime
        ' application state.
        If systemove.IsDesignMode = False Then


            Me.PridajPolozkyNaHlavnyBar(BarRevizneSpravy, 11)

            ' Keys use underscores in place of spaces; the revision-report dialog turns them back
            ' into spaces for display, so "Zoznam_VTZ" would appear as "Zoznam VTZ".
            PrintReports.Add("Evid._karta_elektro", New ObjektTlace("rptEvKartaElektro", True, False))
            PrintReports.Add("Evid._karta_elektro_rozšírená", New ObjektTlace("rptEvKartaElektroRozsirena", True, False))
            PrintReports.Add("Elektrické_zariadenia_a_prehliadky", New ObjektTlace("rptZariadeniaElektricke_Prehliadky", True, False))
            PrintReports.Add("Zoznam_VTZ", New ObjektTlace("rptZoznamVTZ", True, False))

            ' The Snap list is what BarButtonItemTlacRS shows, both as the dialog's report source
            ' and as its list box entries.
            SnapReports.Add("Revízna_správa_pre_Elektrický_spotrebič_(vzor_1)", New ObjektTlace("snpElektrickeSpotrebice", True, True))
            SnapReports.Add("Revízna_správa_pre_Ručné_náradie_(vzor_1)", New ObjektTlace("snpElektrickeRucneNaradie", True, True))
            SnapReports.Add("Revízna_správa_pre_Elektrický_spotrebič_(vzor_2)", New ObjektTlace("snpElektrickeSpotrebice2", True, True))
            SnapReports.Add("Revízna_správa_pre_Ručné_náradie_(vzor_2)", New ObjektTlace("snpElektrickeRucneNaradie2", True, True))
            SnapReports.Add("Revízna_správa_pre_Elektrický_spotrebič_(vzor_3)", New ObjektTlace("snpElektrickeSpotrebice3", True, True))
            SnapReports.Add("Revízna_správa_pre_Ručné_náradie_(vzor_3)", New ObjektTlace("snpElektrickeRucneNaradie3", True, True))
            SnapReports.Add("Revízna_správa_Elektrických_spotrebičov_a_Ručného_náradia_z_položiek_zariadenia", New ObjektTlace("snpElektrickeSpotrebiceRucneNaradieZPoloziek", True, True))

        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' The billing bar is added only when the global VtzModulyFakturacia setting is on.
        If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzModulyFakturacia = True Then Me.PridajPolozkyNaHlavnyBar(BarZaldera, 10)
    End Sub

    Private Sub uPanelGridZariadenieElektricke_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu

        ' A user with no access to VTZ prices never sees the billing button; otherwise the
        ' VtzModulyFakturacia setting decides.
        If oAplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = ePristup.Ziadny Then
            BarButtonItemFakturacia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            Me.NastavViditelnostTlacidla(BarButtonItemFakturacia, "VtzModulyFakturacia")
        End If


    End Sub

    Private Sub GridView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent ZmenaRiadku(Me)
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        ' The argument is ignored, so this tab's visibility always follows the
        ' electrical-equipment module setting.
        MyBase.NastavViditelnostZalozky("VtzModulyElektrickeZariadenia")
    End Sub

    Private Sub BarButtonItemFakturacia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemFakturacia.ItemClick
        Dim OE As New EditVyberFakturacia(Me.oAplikaciaWin, Me)
        OE.Show()
    End Sub

    Private Sub BarButtonItemTlacRS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacRS.ItemClick
        Dim OE As New EditDetailParametre
        ' The dialog edits a fresh tAnalyzaSql on its own new unit of work, with commit turned
        ' off, and SnapUni then hosts that editor.
        OE.EditObject = New tAnalyzaSql(New UnitOfWorkSun(oAplikaciaWin.AplikaciaData))
        OE.Commit = False
        OE.EditMod = 1
        OE.AplikaciaWin = Me.oAplikaciaWin
        OE.PanelGrid = Me
        Dim OESnap As New SnapUni(OE)
        OESnap.PrintReports = SnapReports
        OESnap.editpanel = Nothing
        OESnap.BarHlavny.Visible = False
        OESnap.ListBoxField.Visible = True
        If Not IsNothing(SnapReports) Then
            For Each reportname In SnapReports
                OESnap.ListBoxField.Items.Add(reportname.Key.Replace("_", " "))
            Next
        End If
        OESnap.ShowDialog()
    End Sub

    Private Sub BarButtonItemPresunDoCMMS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPresunDoCMMS.ItemClick
        Dim selectedRows() As Integer 'Get the selected rows
        selectedRows = GridView.GetSelectedRows()
        Dim Zariadenie As tZariadenie

        ' With no selected rows, only the focused row is flagged. Each row is saved and committed
        ' on its own, so rows handled earlier in the loop stay committed even if a later one
        ' fails.
        If selectedRows.Count = 0 Then
            Zariadenie = GridView.GetRow(GridView.FocusedRowHandle)
            Zariadenie.SledovatUdrzbu = True
            Zariadenie.SaveAndCommit()
        Else
            For Each asOne In selectedRows
                Zariadenie = GridView.GetRow(asOne)
                Zariadenie.SledovatUdrzbu = True
                Zariadenie.SaveAndCommit()
            Next
        End If
    End Sub

End Class
End Namespace
