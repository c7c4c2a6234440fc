Imports System.Runtime.CompilerServices
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s14g002k: uPanelGridVe (SelneRix half) calls the parcel checks as members of the application data
    ''' (l.KontrolaDoruceniaBalika(logger)); 021's DpdServiceExtensions holds them as plain module functions that take
    ''' the application data first (014's background jobs call them so). These forward to them.
    ''' </summary>
    Public Module DpdKontrolaRozsirenia
        <Extension>
        Public Function KontrolaDoruceniaBalika(appData As AplikaciaDataEcosun, myLogger As ILogger) As IReadOnlyCollection(Of tDokladVE)
            Return ObneDor.EcoSun.Data.Fenrevel.DpdServiceExtensions.KontrolaDoruceniaBalika(appData, myLogger)
        End Function

        <Extension>
        Public Function KontrolaPrijatiaObjednavkyEshop(appData As AplikaciaDataEcosun, myLogger As ILogger) As IReadOnlyCollection(Of tDokladODPFV)
            Return ObneDor.EcoSun.Data.Fenrevel.DpdServiceExtensions.KontrolaPrijatiaObjednavkyEshop(appData, myLogger)
        End Function
    End Module
End Namespace
