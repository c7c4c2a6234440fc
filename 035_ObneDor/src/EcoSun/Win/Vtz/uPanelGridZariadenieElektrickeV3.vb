' Grid panel for electrical equipment, built on the general VTZ equipment grid panel. The
' constructor registers the print and Snap report definitions and adds the revision-report bar,
' but only at runtime. PoInit adds the billing bar when the global setting allows it, and the
' panel-init handler sets the billing button's visibility from the user's price access. Toolbar
' handlers open the billing selection form, open a Snap dialog that lists SnapReports, or mark
' grid rows for maintenance tracking. Each focused-row change is forwarded to listeners through
' ZmenaRiadku.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieElektrickeV3
    Inherits uPanelGridZariadenieVTZV3

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
        
            ' Registration is skipped in design mode, so the designer never fills these
            ' collections. SnapReports later drives the list shown by the revision-report button.
            MyBase.PridajPolozkyNaHlavnyBar(Me.BarRevizneSpravy, 11)
            PrintReports.Add("Evid._karta_elektro", New ObjektTlace("rptEvKartaElektro", True, False))
            PrintReports.Add("Evid._karta_elektro_rozšírená", New ObjektTlace("rptEvKartaElektroRozsirena", True, False))
            PrintReports.Add("Elektrické_zariadenia_a_prehliadky", New ObjektTlace("rptZariadeniaElektricke_Prehliadky", True, False))
            PrintReports.Add("Zoznam_VTZ", New ObjektTlace("rptZoznamVTZ", True, False))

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

        ' The billing bar is added after the base initialization and only when the global
        ' VtzModulyFakturacia setting is True.
        If DirectCast(Me.oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.Global.VtzModulyFakturacia = True Then
            MyBase.PridajPolozkyNaHlavnyBar(Me.BarZaldera, 10)
        End If

    End Sub

    Private Sub uPanelGridZariadenieElektricke_PoInitPanelu(ByVal PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        ' If the user has no access to VTZ prices, the billing button stays hidden regardless of
        ' settings. Otherwise its visibility follows the same VtzModulyFakturacia setting as the
        ' bar.
        If Me.oAplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = 0 Then
            Me.BarButtonItemFakturacia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            MyBase.NastavViditelnostTlacidla(Me.BarButtonItemFakturacia, "VtzModulyFakturacia")
        End If
    End Sub

    ''' <summary>
    ''' Raised with the panel itself on every focused-row change, so subscribers can read the new
    ''' row from it.
    ''' </summary>
    Public Event ZmenaRiadku(ByVal PanelGrid As uPanelGridZariadenieElektrickeV3)

    Private Sub GridView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent ZmenaRiadku(Me)
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The passed key is ignored, and the electrical-equipment module key is always used.
        MyBase.NastavViditelnostZalozky("VtzModulyElektrickeZariadenia")
    End Sub

    Private Sub BarButtonItemFakturacia_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
        Handles BarButtonItemFakturacia.ItemClick
        Dim f As New EditVyberFakturacia(Me.oAplikaciaWin, Me)
        f.Show()
    End Sub

    Private Sub BarButtonItemTlacRS_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacRS.ItemClick
        ' The report runs against a fresh unit of work in SQL-analysis print mode with Commit off,
        ' so the dialog does not save the edited object.
        Dim EditDetailRS As New EditDetailParametre
        EditDetailRS.EditObject = New tAnalyzaSql(New ObneDor.Fw.Data.UnitOfWorkSun(oAplikaciaWin.AplikaciaData))
        EditDetailRS.Commit = False
        EditDetailRS.EditMod = EditMod.TlacPodlaAnalyzySql
        EditDetailRS.AplikaciaWin = Me.oAplikaciaWin
        EditDetailRS.PanelGrid = Me
        Dim SnapEditDetail As New SnapUni(EditDetailRS)
        SnapEditDetail.PrintReports = Me.SnapReports
        SnapEditDetail.editpanel = Nothing
        SnapEditDetail.BarHlavny.Visible = False
        SnapEditDetail.ListBoxField.Visible = True
        If Not IsNothing(Me.SnapReports) Then
            For Each ReportName As KeyValuePair(Of String, ObjektTlace) In Me.SnapReports
                ' Only display names go into the list, with underscores turned into spaces. For
                ' example, "Revízna_správa_pre_Ručné_náradie_(vzor_1)" is shown as "Revízna správa
                ' pre Ručné náradie (vzor 1)".
                SnapEditDetail.ListBoxField.Items.Add(ReportName.Key.Replace("_", " "))
            Next
        End If
        SnapEditDetail.ShowDialog()
    End Sub

    Private Sub BarButtonItemPresunDoCMMS_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPresunDoCMMS.ItemClick
        Dim SelectHandles() As Integer = GridView.GetSelectedRows
        Dim tZariadenie1 As tZariadenie
        ' With no selection, only the focused row is marked. If that handle yields no row, nothing
        ' happens.
        If SelectHandles.Count = 0 Then
            tZariadenie1 = GridView.GetRow(GridView.FocusedRowHandle)
            If tZariadenie1 IsNot Nothing Then
                tZariadenie1.SledovatUdrzbu = True
                tZariadenie1.SaveAndCommit()
            End If
        End If

        ' Each selected row is saved and committed on its own, so rows processed before a failure
        ' stay committed.
        For Each riadok As Integer In SelectHandles
            tZariadenie1 = GridView.GetRow(riadok)
            If tZariadenie1 IsNot Nothing Then
                tZariadenie1.SledovatUdrzbu = True
                tZariadenie1.SaveAndCommit()
            End If
        Next
    End Sub

End Class
End Namespace
