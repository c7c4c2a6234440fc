' Configures a grid panel at run time: the constructor registers three print reports under display
' keys, and tab visibility always uses a fixed key.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadeniePlynove

    Public Sub New()
        InitializeComponent()

        ' In the designer, the constructor stops after InitializeComponent, so no reports are
        ' registered.
        If Systemove.IsDesignMode Then
            Return
        End If

        PrintReports.Add("Evid._karta_plynové", New ObjektTlace("rptEvKartaPlynove", True, False))
        PrintReports.Add("Evid._karta_plynové_rozšírená", New ObjektTlace("rptEvKartaPlynoveRozsirene", True, False))
        PrintReports.Add("Zoznam_VTZ", New ObjektTlace("rptZoznamVTZ", True, False))
    End Sub

    ''' <summary>
    ''' The koho argument is ignored, and the base method always receives this panel's own key.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' Pozor musi byt aj vo vsetkych potomkoch aby sa hladal spravny
        MyBase.NastavViditelnostZalozky("VtzModulyPlynoveZariadenia")
    End Sub
End Class
End Namespace
