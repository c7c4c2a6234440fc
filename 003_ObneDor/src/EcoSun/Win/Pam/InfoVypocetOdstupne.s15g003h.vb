Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
' s15 g003h: the field names InfoVypocetOdstupne formats into its criteria (another version's ePam* name lists, in no
' part): each member is the record member's own name (tPamPriemeryNaNahradu, tPamPracovnyPomer, tPamMzdove,
' tPamMzdyVypocetPolozky, tDefiniciaMzdovaPolozka), so "{ePamMzdove.PlatnostOd}" gives "PlatnostOd".
Partial Public Class InfoVypocetOdstupne
    Private Enum ePamPriemeryNaNahradu
        Priemer
        PracPomer
        Rok
        Kvartal
        KvartalnaOdmenaCela
    End Enum
    Private Enum ePamPracovnyPomer
        Oid
    End Enum
    Private Enum ePamMzdove
        PamPracovnyPomer
        PlatnostOd
        PlatnostDo
    End Enum
    Private Enum ePamMzdyVypocetPolozky
        Ciastka
        PracovnyPomer
        Rok
        Mesiac
        MzdovaPolozka
    End Enum
    Private Enum ePamMzdovaPolozka
        PriemerPrePPU
    End Enum
End Class
End Namespace
