''' <summary>
''' Extension helpers over a sequence of data-state check results: MaKriticke is True when any
''' result has Stav = Chyba with Critical severity, and Suhrn joins the Sprava texts of all Chyba
''' results, one "• " line each, so an empty sequence yields an empty string.
''' </summary>
Public Module KontrolaStavuDatExtensions

    <Runtime.CompilerServices.Extension> Public Function MaKriticke(vysledky As IEnumerable(Of KontrolaStavuDatVysledok)) As Boolean
        Return vysledky.Any(Function(v) v.Stav = eKontrolaStav.Chyba AndAlso v.Zavaznost = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical)
    End Function

    <Runtime.CompilerServices.Extension> Public Function Suhrn(vysledky As IEnumerable(Of KontrolaStavuDatVysledok)) As String
        Return String.Join(Environment.NewLine, vysledky.Where(Function(v) v.Stav = eKontrolaStav.Chyba).Select(Function(v) "• " & v.Sprava))
    End Function

End Module
