Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Partial Public Class TlacakZoznamPohybovFADL
        ' s17g002pd: for the order print, shows the grid-record choice and fills its items (DajZvolenyVyberZGridu reads its
        ' value); no data binding, since the group is shown again each time (Bind(False) would bind EditValue twice)
        Private Sub ZapniViditelnostMoznostiVyberuZGriduVlastne()
            ExtensionsControl.SetVisibility(layVyberZGridu, True, True)
            BRadioGroupVyberZGridu.Bind(True)
        End Sub
    End Class
End Namespace
