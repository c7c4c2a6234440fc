' Grid panel for calibration devices, built on the VTZ device grid. At runtime it registers two
' print reports, fixes the tab-visibility key and shows the base functions submenu after init. Its
' CMMS button marks the chosen devices for maintenance tracking and saves each one separately.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieKalibracia
    Inherits uPanelGridZariadenieVTZ

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Reports are registered only outside the designer.
        If Not Systemove.IsDesignMode Then
            PrintReports.Add("Karta_nezaradené", New ObjektTlace("rptEvKartaKalibracia", True, False))
            PrintReports.Add("Zoznam_VTZ", New ObjektTlace("rptZoznamVTZ", True, False))
        End If

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The koho argument is ignored; the calibration key is always passed.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulyKalibraciaZariadenia")
    End Sub

#Region "TLAČIDLO PRESUN ZARIADENIA DO CMMS"

    Private Sub BarButtonItemPresunutDoCMMS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles buttonPrenosDoCMMS.ItemClick
        Dim selectedIndex As Integer() = GridView.GetSelectedRows()

        ' With no rows selected, only the focused row is changed.
        If selectedIndex.Count = 0 Then
            Dim vhodne As tZariadenie = CType(GridView.GetRow(GridView.FocusedRowHandle), tZariadenie)
            ' Guards against a focused handle that has no row object.
            If vhodne IsNot Nothing Then
                vhodne.SledovatUdrzbu = True
                vhodne.SaveAndCommit()
            End If
        Else
            For Each handle As Integer In selectedIndex
                Dim vhodne As tZariadenie = CType(GridView.GetRow(handle), tZariadenie)
                If vhodne IsNot Nothing Then
                    vhodne.SledovatUdrzbu = True
                    vhodne.SaveAndCommit()
                End If
            Next
        End If
    End Sub
#End Region

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' This runs after MyBase.PoInit, so the base setup cannot leave the submenu hidden.
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
    End Sub
End Class
End Namespace
