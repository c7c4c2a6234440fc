' Written from its callers (tDokladFS.8 AktualizaciaHmotnostiKataloguIntrastat): other movement-type codes (tTypPohybu.Kod).
Public Enum eTypPohybuIny
    VydajnyPrijmovyDopytNaStrediskoVyroby = -1 ' no such code in this version's list (DatoveFunkcieEcosun.9): matches no Kod
End Enum
