' Grid panel for lifting equipment built on the general VTZ equipment panel; its constructor
' registers six printable report definitions under display keys, and its override fixes which
' module's tabs are shown.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieZdvihacie
    Inherits uPanelGridZariadenieVTZ
    Public Sub New()
        InitializeComponent()
        ' Registration runs only outside the designer, so design-time instances get no report
        ' entries.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            PrintReports.Add("Evid._karta_zdvíhacie", New ObneDor.Fw.Win.ObjektTlace("rptEvKartaZdvihacie", True, False))
            PrintReports.Add("Evid._karta_zdvíhacie_rozšírená", New ObneDor.Fw.Win.ObjektTlace("rptEvKartaZdvihacieRozsirene", True, False))
            PrintReports.Add("Evid._list_viazacieho_prostriedku_SK", New ObneDor.Fw.Win.ObjektTlace("rptEvListViazaciehoProstriedkuSK", True, False))
            PrintReports.Add("Evid._list_viazacieho_prostriedku_DE", New ObneDor.Fw.Win.ObjektTlace("rptEvListViazaciehoProstriedkuDE", True, False))
            PrintReports.Add("Evid._list_viazacieho_prostriedku_EN", New ObneDor.Fw.Win.ObjektTlace("rptEvListViazaciehoProstriedkuEN", True, False))
            PrintReports.Add("Zoznam_VTZ", New ObneDor.Fw.Win.ObjektTlace("rptZoznamVTZ", True, False))
        End If
    End Sub

    ''' <summary>
    ''' The koho argument is ignored, and the fixed lifting-equipment module key is always passed to
    ''' the base class.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulyZdvihacieZariadenia")
    End Sub

End Class
End Namespace
