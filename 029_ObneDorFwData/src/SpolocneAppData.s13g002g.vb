' g002g: written from its one caller (002 uPanelGridVe's EDI item export leaves out list prices and discounts for this
' customer, as for Velvovik's "coop" customers): one more customer flag in the list's form. Nothing sets it yet
' (SpolocneAppDataEcoSun.NastavDaty reads no .dat file for it), so the export keeps its default columns.
Partial Public Class SpolocneAppData

    ''' <summary>
    ''' True ak sa pripojujem na databázu EvnoZa.
    ''' </summary>
    Public EvnoZa As Boolean

End Class
