' Written from its callers (FM.2.vb TestTlaciarnePredTlacou): the fiscal module's settings (ObneDor.FiscalModul.Nastavenia)
' with the BOWA driver's switch that skips the printer test before printing.
Public Class Nastavenia
    Inherits ObneDor.FiscalModul.Nastavenia

    ''' <summary>1 skips the cover, paper and error checks before printing.</summary>
    Public Property DisablePrinterTest As Integer = 0
End Class
