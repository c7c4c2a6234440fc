' Outside design mode, the constructor registers two print reports under named keys. The
' tab-visibility override passes a fixed key to the base class.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieDraha

    Public Sub New()

        ' Toto vola Windows Form Designer.
        InitializeComponent()

        ' Pridajte lubovoln칠 inicializa캜n칠 inicializ치cie po vol칤 InitializeComponent().

        If Not Systemove.IsDesignMode Then

            ' Runs only when Systemove.IsDesignMode is false. Each entry is an ObjektTlace built
            ' from a report name and two flags.
            PrintReports.Add("Karta_dráhy", New Fw.Win.ObjektTlace("rptEvKartaDraha", True, False))
            PrintReports.Add("Zoznam_VTZ", New Fw.Win.ObjektTlace("rptZoznamVTZ", True, False))

        End If


    End Sub


    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)

        ' The koho argument is ignored in favor of "VtzModulyDraha".
        MyBase.NastavViditelnostZalozky("VtzModulyDraha")

    End Sub

End Class
End Namespace
