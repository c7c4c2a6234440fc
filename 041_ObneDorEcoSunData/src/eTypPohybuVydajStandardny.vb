' Written from its callers (tDokladFS.8 AktualizaciaHmotnostiKataloguIntrastat): standard issue movement-type codes
' (tTypPohybu.Kod); each member's number is the code in the program's list (DatoveFunkcieEcosun.9).
Public Enum eTypPohybuVydajStandardny
    Predaj = 200 ' "Výdaj externý"
    Dobropis = -1 ' no credit-note issue code in this version's list (DatoveFunkcieEcosun.9): matches no Kod
End Enum
