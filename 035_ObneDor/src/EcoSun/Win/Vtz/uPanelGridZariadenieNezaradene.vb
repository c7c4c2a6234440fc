' Grid panel for unassigned devices, built on the VTZ device grid. At runtime it registers three
' print reports and fixes its tab-visibility key.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieNezaradene
    Inherits uPanelGridZariadenieVTZ
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        If Not Systemove.IsDesignMode Then
            PrintReports.Add("Karta_nezaradené", New ObjektTlace("rptEvKartaNezaradene", True, False))
            PrintReports.Add("Nezaradené_zariadenia_a_prehliadky", New ObjektTlace("rptZariadeniaNezaradene_Prehliadky", True, False))
            PrintReports.Add("Zoznam_VTZ", New ObjektTlace("rptZoznamVTZ", True, False))
        End If

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The koho argument is ignored; the unassigned-devices key is always used.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        MyBase.NastavViditelnostZalozky("VtzModulyNezaradeneZariadenia")
    End Sub

End Class
End Namespace
