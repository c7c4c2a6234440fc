Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
' s16g002s: the global settings the price-change window reads (Shared: its nested search classes read FormZmenaCien.NastaveniaOasis; set in the constructor from the application's
' Nastavenia.GlobalOasis; the search helpers and the rounding/price-level checks take them).
Partial Public Class FormZmenaCien
    Private Shared NastaveniaOasis As tNastaveniaOasisGlobal
End Class
End Namespace
