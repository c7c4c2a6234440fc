Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    ''' <summary>The print routine VytlacDokladOznacene runs for each document (SpolFunES.VytlacDokladVE's parameters).</summary>
    Public Delegate Sub VytlacDokladVEDelegate(coTlac As Integer, zKlavesy As eTlacCezKlaves, lupanelgrid As uPanelGrid, EditDoklad As tDokladVE,
                                               CestaPreGenerovaniePDF As String, nanutitEditDokladAjAkZKlavesy As Boolean,
                                               vynutitDefVolbaTlacakZPanelu As Boolean, pDefaultCisloReportu As Integer)

    ''' <summary>
    ''' Prints one report for each selected document of the grid (the focused one when none is selected; the document passed
    ''' when the grid gives none), the key shortcuts' print. In none of uPanelGridVe's files.
    ''' </summary>
    Private Sub VytlacDokladOznacene(tlac As VytlacDokladVEDelegate, coTlac As Integer, zKlavesy As eTlacCezKlaves, lupanelgrid As uPanelGrid,
                                     doklad As tDokladVE, cesta As String, nanutit As Boolean)
        VytlacDokladOznacene(tlac, {coTlac}, {zKlavesy}, {lupanelgrid}, {doklad}, {cesta}, {nanutit})
    End Sub

    ''' <summary>
    ''' Prints several reports for each selected document: report i with the i-th element of every array (all arrays the
    ''' same length), one document after another.
    ''' </summary>
    Private Sub VytlacDokladOznacene(tlac As VytlacDokladVEDelegate, coTlac As Integer(), zKlavesy As eTlacCezKlaves(), lupanelgrid As uPanelGrid(),
                                     doklad As tDokladVE(), cesta As String(), nanutit As Boolean())
        Dim lDoklady As New List(Of tDokladVE)
        For Each o In DajOznacene(eTypVyberu.Aktualny_Zaznam)
            If TypeOf o Is tDokladVE Then lDoklady.Add(DirectCast(o, tDokladVE))
        Next
        If lDoklady.Count = 0 Then lDoklady.Add(Nothing)
        For Each d In lDoklady
            For i As Integer = 0 To coTlac.Length - 1
                tlac(coTlac(i), zKlavesy(i), lupanelgrid(i), If(d, doklad(i)), cesta(i), nanutit(i), False, 132)
            Next
        Next
    End Sub
End Class
End Namespace
