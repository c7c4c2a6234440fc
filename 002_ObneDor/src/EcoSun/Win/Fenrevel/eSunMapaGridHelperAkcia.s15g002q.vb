Namespace EcoSun.Win.Fenrevel
    ''' <summary>
    ''' s15g002q: what a map-grid helper's UdalostGridu reports (SunMapaGridHelper.GridUdalost): 1 = uPanelGridRozvozy's
    ''' "all runs" button, on which EditRozvozy lets the user pick another run for the note.
    ''' </summary>
    Public Enum eSunMapaGridHelperAkcia
        btnZmenit = 1
    End Enum
End Namespace
