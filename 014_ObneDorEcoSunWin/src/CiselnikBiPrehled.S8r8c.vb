' Written for the eighth round (r8c) from its only caller, uPanelBiParametreFenrevel2 (parameters of a BI
' overview), which names the overview kinds by another version's list CiselnikBiPrehled.TypInterni and compares
' them with tBiPrehlad.Typ (eBiPrehladTyp). Each member carries the eBiPrehladTyp value of the same overview.
Public NotInheritable Class CiselnikBiPrehled

    Public Enum TypInterni
        ''' <summary>Stock balance overview: eBiPrehladTyp.Oasis4 ("Stav skladu").</summary>
        BiZasobyStavSkladu = ObneDor.EcoSun.Data.eBiPrehladTyp.Oasis4
        ''' <summary>Bank changes overview: this version has no such overview kind, so no tBiPrehlad.Typ equals it.</summary>
        BiBankaEvidenceZmeny = -1
    End Enum

End Class
