' Written from its callers (tDokladFS.8 AktualizaciaHmotnostiKataloguIntrastat): standard receipt movement-type codes
' (tTypPohybu.Kod); each member's number is the code in the program's list (DatoveFunkcieEcosun.9).
Public Enum eTypPohybuPrijmovyStandardny
    Prijem = 100 ' "Príjem externý"
    ObratPredaja = -1 ' no sales-turnover receipt code in this version's list (DatoveFunkcieEcosun.9): matches no Kod
End Enum
