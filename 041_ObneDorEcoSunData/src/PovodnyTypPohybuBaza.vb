' Written from its callers (tDokladFS.8 OnSaving, Baz branch): movement-type codes (tTypPohybu.Kod) of the Baz setup.
Public Enum PovodnyTypPohybuBaza
    PredajPlatilaPolamanym = -1 ' no such code in this version's list (DatoveFunkcieEcosun.9): matches no Kod
End Enum
