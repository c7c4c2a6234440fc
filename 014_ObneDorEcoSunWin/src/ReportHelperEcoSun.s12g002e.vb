Imports ObneDor.Fw.Win

' g002e: 002's print dialogs (TlacakInternyDoklad, TlacakPDF, TlacakPEDL, TlacakODPFV, TlacakVyroba,
' TlacakJednostrannyZapocet) give the helper one button: New ReportHelperEcoSun(Me, eIDTlacitka.PDF).
Partial Public Class ReportHelperEcoSun
    ''' <summary>The helper of one print button (the list of one).</summary>
    Public Sub New(lTlacakBase As TlacakBase, lTlacitko As eIDTlacitka)
        Me.New(lTlacakBase, New eIDTlacitka() {lTlacitko})
    End Sub
End Class
