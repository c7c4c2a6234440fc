' Written from its callers (tDokladPEValidator): movement-type codes (tTypPohybu.Kod) named where the code reads
' one; each member's number is the code its name carries.
Public Enum eTypPohybu
    VyhradnyZakaznik_114 = 114
    Interny = 425 ' DataSpolfunSelneRix (orders, tDokladOPF): code 425 "Interné objednávky došlé", the only internal order code in DatoveFunkcieEcosun.9
    VydajkaSkladovehoDokladu = 200 ' PeppolExportImport.9 (BT-16 of a tDokladVE): code 200 "Výdaj externý", the plain external stock issue slip in DatoveFunkcieEcosun.9
    ' 014 frmVyvojar.5 (r6vyv): the codes tDokladFS.JeDesiatka (202) and JeUzavierka (204) test
    Desiatky = 202
    Uzavierky = 204
    ' s18h: 002 FormRozrabkaZalletec (the cutting room's internal receipt, tDokladPI): code 152 "Príjem interný - z výroby"
    Rozrabka = 152
End Enum
