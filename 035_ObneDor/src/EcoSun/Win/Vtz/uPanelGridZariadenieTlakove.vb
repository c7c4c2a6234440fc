' Configures a grid panel at run time: the constructor registers four print reports, including the
' rptZoznamVTZ report also registered by the Plynove panel, and tab visibility always uses a fixed
' key.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Namespace EcoSun.Win.Vtz
Public Class uPanelGridZariadenieTlakove

    Public Sub New()
        InitializeComponent()

        ' Returning in design mode keeps the designer from building the ObjektTlace entries.
        If Systemove.IsDesignMode Then
            Return
        End If

        PrintReports.Add("Evid._karta_tlakové", New ObjektTlace("rptEvKartaTlakove", True, False))
        PrintReports.Add("Evid._karta_tlakové_rozšírená", New ObjektTlace("rptEvKartaTlakoveRozsirene", True, False))
        PrintReports.Add("Tlakové_zariadenia_a_prehliadky", New ObjektTlace("rptZariadeniaTlakove_Prehliadky", True, False))
        PrintReports.Add("Zoznam_VTZ", New ObjektTlace("rptZoznamVTZ", True, False))
    End Sub

    ''' <summary>
    ''' Whatever koho holds, the base call gets VtzModulyTlakoveZariadenia.
    ''' </summary>
    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' Pozor musi byt aj vo vsetkych potomkoch aby sa hladal spravny
        MyBase.NastavViditelnostZalozky("VtzModulyTlakoveZariadenia")
    End Sub

End Class
End Namespace
