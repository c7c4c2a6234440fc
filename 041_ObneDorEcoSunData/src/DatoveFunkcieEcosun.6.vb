' Fills the tUcetAnalytika code table with a fixed list of three-digit account codes, and links
' each new row to the tUcetSyntetika record found under the same code. A TabulkaCiselnika works
' over its own UnitOfWorkEcoSun and takes each row as a string array in a fixed column order. One
' XPCollectionSun of tUcetSyntetika, opened on that same unit of work, is the lookup source for
' every link. Control runs straight through a single Shared method as 212 add-row/add-link pairs
' in ascending code order. Each link call depends on the row returned by the call just before it.
Imports DevExpress.Data
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports System.Linq
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.CustomFunctions
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' The method has no branches, loops or return value. Its whole effect lies in what
    ''' PridajRiadok and PridajVazbu do with the 212 literal rows and the 212 link requests they
    ''' receive. The account list lives only in these literals, so adding, removing or renaming an
    ''' account means editing one pair of lines below. The same lAplikaciaData goes both to the
    ''' table object and to the new unit of work.
    ''' </summary>
    Public Shared Sub VytvorUcetAnalytika(ByVal lAplikaciaData As AplikaciaData)
        ' Holds the row returned by the latest PridajRiadok and is overwritten by the next one. At
        ' any moment it refers to one row only, so each PridajVazbu must come directly after the
        ' PridajRiadok it belongs to. If a pair were split or reordered, a link would be applied
        ' to the wrong row.
        Dim lUDaje As XPObjectObneDor = Nothing
        Dim lCiselnikSyntetika As TabulkaCiselnika
        Dim lPrvky As XPCollectionSun
        Dim lStlpce As String()
        ' Passed unchanged as the second constructor argument of TabulkaCiselnika; nothing else in
        ' the method reads it.
        Dim lParentCiselnik As Boolean = True

        ' This array order is the contract for every value array below: position 0 is Ucet, 1 is
        ' Nazov, 2 is Typ and 3 is NazovJazyk1. For example, {"012", "Aktivované náklady na
        ' vývoj", "1", "Capitalized development costs"} puts "012" into Ucet and the English text
        ' into NazovJazyk1. Reordering these names without reordering all 212 value arrays would
        ' put values into the wrong columns. Typ is passed as text such as "1", not as a number.
        lStlpce = {"Ucet", "Nazov", "Typ", "NazovJazyk1"}
        ' The unit of work is created inline and kept by the table object. The rest of the method
        ' reaches it only through lCiselnikSyntetika.uow, so it is the one session used for every
        ' row and link here. The table is built for type tUcetAnalytika with the four columns
        ' named above.
        lCiselnikSyntetika = New TabulkaCiselnika(lAplikaciaData, lParentCiselnik, lStlpce, GetType(tUcetAnalytika), New UnitOfWorkEcoSun(lAplikaciaData))

        ' Opened on lCiselnikSyntetika.uow rather than on a new session. In XPO, a persistent
        ' object referenced by another object must belong to the same session, so the
        ' tUcetSyntetika records used for linking and the new tUcetAnalytika rows share this unit
        ' of work. The collection is built once and passed to all 212 PridajVazbu calls instead of
        ' being rebuilt per row.
        lPrvky = New XPCollectionSun(lCiselnikSyntetika.uow, GetType(tUcetSyntetika))
        ' Each pair names the account code twice: as the Ucet value of the new row and as the code
        ' argument of PridajVazbu. Both copies must change together. If they differ, the row is
        ' stored under one code but linked using the other. In every pair here the two copies
        ' match, so each analytic code is paired with the synthetic code of the same number.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"012", "Aktivované náklady na vývoj", "1", "Capitalized development costs"})
        ' The call receives the shared collection, the row just returned, the literal strings
        ' "Syntetika" and "Ucet", the code and True. In all 212 calls only the code varies; the
        ' other four arguments are identical.
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "012", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"013", "Softvér", "1", "Software"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "013", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"014", "Oceniteľné práva", "1", "Valuable rights"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "014", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"015", "Goodwill", "1", "Goodwill"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "015", True)
        ' 019 ends the 01x block. Numbers inside a block are skipped, for example 016 to 018. The
        ' table therefore holds only the codes written out in this method, and a new code needs
        ' its own pair of lines.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"019", "Ostatný dlhodobý nehmotný majetok", "1", "Other non-current intangible assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "019", True)
        ' Rows 021 to 029 keep Typ "1" like the 01x rows above it. Typ is written per row and is
        ' not derived from the code, so every new row needs its Typ literal set by hand.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"021", "Stavby", "1", "Structures"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "021", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"022", "Samostatné hnuteľné veci a súbory hnuteľných vecí", "1", "Individual movable assets and sets of movable assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "022", True)
        ' 025 is one of seven rows (025, 293, 386, 387, 388, 389 and 454) whose value array passes
        ' an empty string in position 3, NazovJazyk1. Its Ucet, Nazov and Typ are filled like
        ' those of any other row.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"025", "Pestovateľské celky trvalých porastov", "1", ""})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "025", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"026", "Základné stádo a ťažné zvieratá", "1", "Livestock"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "026", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"029", "Ostatný dlhodobý hmotný majetok", "1", "Other property, plant and equipment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "029", True)
        ' 031 and 032 form a two-row block, still with Typ "1".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"031", "Pozemky", "1", "Land"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "031", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"032", "Umelecké diela a zbierky", "1", "Works of art and collections"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "032", True)
        ' 041 to 043 continue with Typ "1". Their link calls differ from the others only in the
        ' code string.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"041", "Obstaranie dlhodobého nehmotného majetku", "1", "Acquisition of non-current intangible assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "041", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"042", "Obstaranie dlhodobého hnotného majetku", "1", "Acquisition of property, plant and equipment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "042", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"043", "Obstaranie dlhodobého finančného majetku", "1", "Acquisition of non-current financial assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "043", True)
        ' 051 to 053 continue with Typ "1". The Nazov strings are passed exactly as written,
        ' character for character.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"051", "Poskytnuté preddavky na dlhodobý majetok nehmotný", "1", "Advance payments made for non-current intangible assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "051", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"052", "Poskytnuté preddavky na dlhodobý majetok hmotný ", "1", "Advance payments made for property, plant and equipment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "052", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"053", "Poskytnuté preddavky na dlhodobý majetok finančný", "1", "Advance payments made for non-current financial assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "053", True)
        ' 061 to 069 are the last rows of the unbroken Typ "1" run that began at 012.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"061", "Podielové cenné papiere a podiely v dcérskej účtovnej jednotke", "1", "Shares and ownership interests in affiliated accounting entities"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "061", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"062", "Podielové cenné papiere a podiely v spoločnosti s podstatným vplyvom", "1", "Shares and ownership interests with participating interest in accounting entities with significant interest"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "062", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"063", "Realizovateľné cenné papiere a podiely", "1", "Other available-for-sale securities and ownership interests"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "063", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"065", "Dlhové cenné papiere držané do splatnosti", "1", "Debt securities held to maturity"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "065", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"066", "Pôžičky účtovnej jednotke v rámci podielovej účasti", "1", "Loans to affiliated accounting entities"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "066", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"067", "Ostatné pôžičky", "1", "Other loans"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "067", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"069", "Ostatný dlhodobý finančný majetok", "1", "Other non-current financial assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "069", True)
        ' At 072 the Typ value changes to "2" and stays "2" through 098. The change comes only
        ' from the literals themselves. An account added anywhere in 072 to 098 must be given its
        ' Typ explicitly; it does not inherit one from its neighbours.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"072", "Oprávky k aktivovaným nákladom na vývoj", "2", "Accumulated amortization of capitalized development costs"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "072", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"073", "Oprávky k softvéru", "2", "Accumulated amortization of software"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "073", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"074", "Oprávky k oceniteľným právam", "2", "Accumulated amortization of valuable rights"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "074", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"075", "Oprávky ku goodwillu", "2", "Accumulated amortization of goodwill"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "075", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"079", "Oprávky k ostatnému dlhodobému nehmotnému majetku", "2", "Accumulated amortization of other non-current intangible assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "079", True)
        ' 081 to 089 continue with Typ "2", in the same ascending order. Inserting a code out of
        ' sequence would still work, as nothing here depends on the order between pairs, only on
        ' the order inside a pair.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"081", "Oprávky k stavbám", "2", "Accumulated depreciation of structures"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "081", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"082", "Oprávky k samostatným hnuteľným veciam a k súboru hnuteľných vecí", "2", "Accumulated depreciation of individual movable assets and sets of movable assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "082", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"085", "Oprávky k pestovateľským celkom trvalých porastov", "2", "Accumulated depreciation of perennial crops"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "085", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"086", "Oprávky k základnému stádu a ťažným zvieratám", "2", "Accumulated depreciation of livestock"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "086", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"089", "Oprávky k ostatnému dlhodobému hmotnému majetku", "2", "Accumulated depreciation of other property, plant and equipment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "089", True)
        ' 091 to 098 complete the Typ "2" run that began at 072, using the same two-line pattern.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"091", "Opravné položky k dlhodobému nehmotnému majetku", "2", "Value adjustments to non-current intangible assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "091", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"092", "Opravné položky k dlhodobému hmotnému majetku", "2", "Value adjustments to property, plant and equipment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "092", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"093", "Opravné položky k nedokončenému dlhodobému nehmotnému majetku", "2", "Value adjustments to non-current unfinished intangible assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "093", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"094", "Opravné položky k nedokončenému dlhodobému hmotnému majetku", "2", "Value adjustments to property, plant and equipment under construction"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "094", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"095", "Opravné položky k poskytnutým preddavkom na dlhodobý majetok", "2", "Value adjustments to advance payments made for non-current assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "095", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"096", "Opravné položky k dlhodobému finančnému majetku", "2", "Value adjustments to non-current financial assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "096", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"097", "Opravné položky k nadobudnutému majetku", "2", "Value adjustments to acquired assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "097", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"098", "Oprávky k opravnej položke k nadobudnutému majetku", "2", "Accumulated depreciation of value adjustment to acquired assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "098", True)
        ' Typ goes back to "1" at 111 and stays "1" for every row from 111 to 139. This shows
        ' again that Typ is set per literal rather than by block.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"111", "Obstaranie materiálu", "1", "Acquisition of raw material"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "111", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"112", "Materiál na sklade", "1", "Raw material in store"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "112", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"119", "Materiál na ceste", "1", "Raw material in transit"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "119", True)
        ' 121 to 124 keep Typ "1" and follow the same pairing.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"121", "Nedokončená výroba", "1", "Work in progress"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "121", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"122", "Polotovary vlastnej výroby", "1", "Semi-finished products"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "122", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"123", "Výrobky", "1", "Finished goods"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "123", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"124", "Zvieratá", "1", "Animals"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "124", True)
        ' 131 to 139 are the last rows of this Typ "1" stretch before 191 switches back to "2".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"131", "Obstaranie tovaru", "1", "Acquisition of merchandise"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "131", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"132", "Tovar na sklade a v predajniach", "1", "Merchandise in store and in retail shops"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "132", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"133", "Nehnuteľnosť na predaj", "1", "Real estate for sale"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "133", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"139", "Tovar na ceste", "1", "Merchandise in transit"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "139", True)
        ' 191 to 196 all use Typ "2". Their English names follow one pattern, "Value adjustments
        ' to …", matching the Slovak "Opravné položky …".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"191", "Opravné položky k materiálu", "2", "Value adjustments to raw material"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "191", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"192", "Opravné položky k nedokončenej výrobe", "2", "Value adjustments to work in progress"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "192", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"193", "Opravné položky k polotovarom vlastnej výroby", "2", "Value adjustments to semi-finished products"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "193", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"194", "Opravné položky k výrobkom", "2", "Value adjustments to finished goods"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "194", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"195", "Opravné položky k zvieratám", "2", "Value adjustments to animals"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "195", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"196", "Opravné položky k tovaru", "2", "Value adjustments to merchandise"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "196", True)
        ' 211, 213 and 221 use Typ "1". The 21x and 22x blocks hold just these three codes.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"211", "Pokladnica", "1", "Cash on hand"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "211", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"213", "Ceniny", "1", "Stamps and vouchers"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "213", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"221", "Bankové účty", "1", "Bank accounts"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "221", True)
        ' 231 to 249 use Typ "2", so the Typ value changes again between 221 and 231.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"231", "Krátkodobé bankové úvery", "2", "Short-term bank loans"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "231", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"232", "Eskontné úvery", "2", "Bill of exchange loans"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "232", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"241", "Emitované krátkodobé dlhopisy", "2", "Short-term bonds issued"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "241", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"249", "Ostatné krátkodobé finančné výpomoci", "2", "Other short-term financial assistance"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "249", True)
        ' 251 to 261 switch back to Typ "1".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"251", "Majetkové cenné papiere na obchodovanie", "1", "Equity securities for trading"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "251", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"252", "Vlastné akcie a vlastné obchodné podiely", "1", "Own shares and own ownership interests"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "252", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"253", "Dlhové cenné papiere na obchodovanie", "1", "Debt securities for trading"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "253", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"255", "Vlastné dlhopisy", "1", "Own bonds issued"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "255", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"261", "Peniaze na ceste", "1", "Cash in transit"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "261", True)
        ' 291 and 293 use Typ "2". 293 also passes an empty string in position 3, NazovJazyk1.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"291", "Opravné položky ku krátkodobému finančnému majetku", "2", "Value adjustments to current financial assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "291", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"293", "Opravná položka k dlžným cenným papierom", "2", ""})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "293", True)
        ' 311 to 316 all use Typ "1".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"311", "Odberatelia", "1", "Customers receivables"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "311", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"312", "Zmenky na inkaso", "1", "Bills of exchange to be collected"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "312", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"313", "Pohľadávky za eskontované cenné papiere", "1", "Receivables tor discounted securities"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "313", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"314", "Poskytnuté preddavky", "1", "Advance payments made"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "314", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"315", "Ostatné pohľadávky", "1", "Other receivables"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "315", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"316", "Čistá hodnota zákazky", "1", "Net value of contract"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "316", True)
        ' 321 to 333 use Typ "2". Code 323 is not among them.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"321", "Dodávatelia", "2", "Suppliers"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "321", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"322", "Zmenky na úhradu", "2", "Bills of exchange to be paid"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "322", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"324", "Došlé preddavky", "2", "Advance payments received"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "324", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"325", "Ostatné záväzky", "2", "Other liabilities"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "325", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"331", "Zamestnanci", "2", "Employees"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "331", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"333", "Ostatné záväzky voči zamestnancom", "2", "Other liabilities to employees"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "333", True)
        ' 335 takes Typ "1" between neighbours 333 and 336, which both take "2". Typ cannot be
        ' worked out from the first two digits of a code; each row's literal decides it.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"335", "Pohľadávky voči zamestnancom", "1", "Receivables from employees"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "335", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"336", "Zúčtovanie s orgánmi sociálneho poistenia a zdravotného poistenia", "2", "Due to and from social insurance and health insurance institutions"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "336", True)
        ' 341 to 347 all use Typ "2". 345 shares its Slovak Nazov with 538 further down, so Nazov
        ' is not unique and only Ucet tells these rows apart.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"341", "Daň z príjmov", "2", "Income tax"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "341", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"342", "Ostatné priame dane", "2", "Other direct taxes"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "342", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"343", "Daň z pridanej hodnoty", "2", "Value added tax"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "343", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"345", "Ostatné dane a poplatky", "2", "Other taxes and fees"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "345", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"346", "Dotácie zo štátneho rozpočtu", "2", "Subsidies from state budget"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "346", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"347", "Ostatné dotácie", "2", "Other subsidies"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "347", True)
        ' 351 to 358 use Typ "1".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"351", "Pohľadávky v rámci podielovej účasti", "1", "Receivables from affiliated accounting entities and accounting entities within participating interest"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "351", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"353", "Pohľadávky za upísané vlastné imanie", "1", "Unpaid share capital"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "353", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"354", "Pohľadávky voči spoločníkom a členom pri úhrade straty", "1", "Receivables from partners and members related to cover losses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "354", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"355", "Ostatné pohľadávky voči spoločníkom a členom", "1", "Other receivables from partners and members"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "355", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"358", "Pohľadávky voči účastníkom združenia", "1", "Receivables from participants in an association"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "358", True)
        ' 361 to 368 use Typ "2", mirroring the 35x block with the other Typ value.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"361", "Záväzky v rámci podielovej účasti", "2", "Liabilities to affiliated accounting entities and accounting entities within participating interest"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "361", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"364", "Záväzky voči spoločníkom a členom pri rozdelení zisku", "2", "Profit share liabilities to partners and members"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "364", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"365", "Ostatné záväzky voči spoločníkom a členom", "2", "Other liabilities to partners and members"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "365", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"366", "Záväzky voči spoločníkom a členom zo závislej činnosti", "2", "Liabilities to partners and members related to employment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "366", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"367", "Záväzky z upísaných nesplatených cenných papierov a vkladov", "2", "Liabilities for unpaid subscribed securities and contributions"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "367", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"368", "Záväzky voči účastníkom združenia", "2", "Liabilities to participants in an association"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "368", True)
        ' 371, 372, 374, 375 and 378 use Typ "1", and 379 uses "2". Within the 37x block the value
        ' changes only at the last code.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"371", "Pohľadávky z predaja podniku", "1", "Receivables related to sale of business"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "371", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"372", "Záväzky z kúpy podniku", "1", "Liabilities related to purchase of business"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "372", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"374", "Pohľadávky z nájmu", "1", "Receivables related to leasing"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "374", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"375", "Pohľadávky z emitovaných dlhopisov", "1", "Receivables for issued bonds"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "375", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"378", "Iné pohľadávky", "1", "Other receivables"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "378", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"379", "Iné záväzky", "2", "Other liabilities"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "379", True)
        ' 381 to 385 alternate: 381, 382 and 383 take "1", 384 takes "2" and 385 takes "1" again.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"381", "Náklady budúcich období", "1", "Prepaid expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "381", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"382", "Komplexné náklady budúcich období", "1", "Complex deferred expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "382", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"383", "Výdavky budúcich období", "1", "Accrued expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "383", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"384", "Výnosy budúcich období", "2", "Deferred income"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "384", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"385", "Príjmy budúcich období", "1", "Accrued income"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "385", True)
        ' 386 to 389 alternate Typ "1", "2", "1", "2". All four pass an empty string in position
        ' 3, NazovJazyk1.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"386", "Kurzové rozdiely aktívne", "1", ""})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "386", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"387", "Kurzové rozdiely pasívne", "2", ""})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "387", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"388", "Dohadné účty aktívne", "1", ""})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "388", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"389", "Dohadné účty pasívne", "2", ""})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "389", True)
        ' 391 takes Typ "2", while 395 and 398 take "1".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"391", "Opravné položky k pohľadávkam", "2", "Value adjustments to receivables"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "391", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"395", "Vnútorné zúčtovanie", "1", "Internal accounting"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "395", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"398", "Spojovací účet pri združení", "1", "Linking account for association"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "398", True)
        ' From 411 to 491, every row uses Typ "2", the longest such run in the list.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"411", "Základné imanie", "2", "Share capital"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "411", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"412", "Emisné ážio", "2", "Share premium"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "412", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"413", "Ostatné kapitálové fondy", "2", "Other capital funds"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "413", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"414", "Oceňovacie rozdiely z precenenia majetku a záväzkov", "2", "Differences from revaluation of assets and liabilities"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "414", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"415", "Oceňovacie rozdiely z kapitálových účastnín", "2", "Investment revaluation reserves"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "415", True)
        ' 421 to 431 continue Typ "2". 428 and 429 are adjacent codes with separate rows and
        ' separate link calls.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"421", "Zákonný rezervný fond", "2", "Legal reserve fund"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "421", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"422", "Nedeliteľný fond", "2", "Non-distributable fund"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "422", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"423", "Štatuárne fondy", "2", "Statutory funds"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "423", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"427", "Ostatné fondy", "2", "Other funds"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "427", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"428", "Nerozdelený zisk minulých období", "2", "Retained earnings from previous years"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "428", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"429", "Neuhradená strata minulých období", "2", "Accumulated losses from previous years"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "429", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"431", "Hospodársky výsledok vo schvaľovacom konaní", "2", "Net profit/net loss to be approved"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "431", True)
        ' 451 to 459 keep Typ "2". 454 passes an empty string in position 3, NazovJazyk1.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"451", "Rezervy zákonné", "2", "Legal provisions"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "451", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"454", "Rezerva na kurzové straty", "2", ""})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "454", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"459", "Ostatné rezervy", "2", "Other provisions"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "459", True)
        ' 461 to 479 keep Typ "2". 471 carries the longest English text in this block; the string
        ' is passed through as is.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"461", "Bankové úvery", "2", "Bank loans"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "461", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"471", "Dlhodobé záväzky v rámci podielovej účasti", "2", "Non-current liabilities to affiliated accounting entities and accounting entities within participating interes"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "471", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"473", "Emitované dlhopisy", "2", "Bonds issued"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "473", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"474", "Záväzky z prenájmu", "2", "Liabilities related to leasing"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "474", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"475", "Dlhodobé došlé preddavky", "2", "Long-term advance payments received"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "475", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"478", "Dlhodobé zmenky na úhradu", "2", "Long-term bills of exchange to be paid"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "478", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"479", "Ostatné dlhodobé záväzky", "2", "Other non-current liabilities"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "479", True)
        ' 491 is the last Typ "2" row before the 5xx block.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"491", "Vlastné imanie fyzickej osoby - podnikateľa", "2", "Equity of sole trader"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "491", True)
        ' From 501 to 596, every row takes Typ "5", the same digit as the first digit of its code;
        ' for example, "501" pairs with "5". This match is only a property of these literals. The
        ' method never computes Typ from Ucet.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"501", "Spotreba materiálu", "5", "Consumed raw materials"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "501", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"502", "Spotreba energie", "5", "Energy consumption"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "502", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"503", "Spotreba ostatných neskladovateľných dodávok", "5", "Consumption of other non-inventory supplies"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "503", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"504", "Predaný tovar", "5", "Merchandise sold"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "504", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"511", "Opravy a udržiavanie", "5", "Repair and maintenance"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "511", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"512", "Cestovné", "5", "Travel expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "512", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"513", "Náklady na reprezentáciu", "5", "Entertainment expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "513", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"518", "Ostatné služby", "5", "Other services"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "518", True)
        ' 521 to 528 continue with Typ "5", one pair per code with no gaps inside 521 to 528.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"521", "Mzdové náklady", "5", "Wages and salaries"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "521", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"522", "Príjmy spoločníkov a členov zo závislej činnosti", "5", "Employment remuneration of partners and members"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "522", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"523", "Odmeny členom orgánov spoločnosti a družstva", "5", "Remuneration of board members of company or cooperative"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "523", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"524", "Zákonné sociálne poistenie", "5", "Legal social insurance"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "524", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"525", "Ostatné sociálne poistenie", "5", "Other social insurance"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "525", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"526", "Sociálne náklady fyzickej osoby - podnikateľa", "5", "Sole trader's social insurance expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "526", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"527", "Zákonné sociálne náklady", "5", "Legal social insurance expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "527", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"528", "Ostatné sociálne náklady", "5", "Other social insurance expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "528", True)
        ' 531, 532 and 538 keep Typ "5". 538 has the same Slovak Nazov as 345, and Ucet is what
        ' separates them.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"531", "Daň z motorových vozidiel", "5", "Tax on motor vehicles"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "531", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"532", "Daň z nehnuteľnosti", "5", "Real estate tax"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "532", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"538", "Ostatné dane a poplatky", "5", "Other taxes and fees"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "538", True)
        ' 541 to 548 keep Typ "5". 544 and 545 have the same Slovak Nazov and English text as 644
        ' and 645 further down. Only Ucet and Typ differ between those pairs of rows.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"541", "Zostatková cena predaného dlhodobého majetku", "5", "Carrying value of non-current intangible assets and property, plant and equipment sold"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "541", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"542", "Predaný materiál", "5", "Materials sold"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "542", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"543", "Dary", "5", "Gifts"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "543", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"544", "Zmluvné pokuty, penále a úroky z omeškania", "5", "Contractual fines, penalties and interest on late payment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "544", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"545", "Ostatné pokuty, penále a úroky z omeškania", "5", "Other fines, penalties and interest on late payment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "545", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"546", "Odpis pohľadávky", "5", "Write-off of receivables"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "546", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"548", "Ostatné náklady na hospodársku činnosť", "5", "Other operating expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "548", True)
        ' 551, 555 and 557 keep Typ "5". 555 and 557 share their Slovak Nazov with 655 and 657,
        ' though the English texts differ.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"551", "Odpisy dlhodobého nehmotného a hmotného majetku", "5", "Amortization and depreciation"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "551", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"555", "Zúčtovanie komplexných nákladov budúcich období", "5", "Accounting for complex deferred expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "555", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"557", "Zúčtovanie oprávky k opravnej položke k nadobudnutému majetku", "5", "Accounting for accumulated depreciation of value adjustment to acquired assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "557", True)
        ' 561 to 568 keep Typ "5". 562 and 662 both carry Nazov "Úroky" and the English
        ' "Interest".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"561", "Predané cenné papiere a podiely", "5", "Securities and shares sold"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "561", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"562", "Úroky", "5", "Interest"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "562", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"563", "Kurzové straty", "5", "Exchange rate losses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "563", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"568", "Ostatné finančné náklady", "5", "Other financial expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "568", True)
        ' 591 to 596 are the last Typ "5" rows.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"591", "Daň z príjmov z bežnej činnosti - splatná", "5", "Income tax - due"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "591", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"592", "Daň z príjmov z bežnej činnosti - odložená", "5", "Income tax - deferred"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "592", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"595", "Dodatočné odvody dane z príjmov", "5", "Additional payment of income tax"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "595", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"596", "Prevod podielov na hospodárskom výsledku spoločníkom", "5", "Transfer of net profit/net loss shares to partners"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "596", True)
        ' From 601 to 668, every row takes Typ "6", again the same digit as the first digit of the
        ' code.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"601", "Tržby za vlastné výrobky", "6", "Revenue from the sale of own products"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "601", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"602", "Tržby z predaja služieb", "6", "Revenue from the sale of services"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "602", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"604", "Tržby za tovar", "6", "Revenue from the sale of merchandise"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "604", True)
        ' 611 to 614 continue Typ "6".
        lUDaje = lCiselnikSyntetika.PridajRiadok({"611", "Zmeny stavu nedokončenej výroby", "6", "Change in work in progress"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "611", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"612", "Zmeny stavu polotovarov", "6", "Change in semi-finished products"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "612", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"613", "Zmeny stavu výrobkov", "6", "Change in finished goods"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "613", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"614", "Zmeny stavu zvierat", "6", "Change in animals"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "614", True)
        ' 621 to 624 continue Typ "6", each linked under its own code.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"621", "Aktivácia materiálu a tovaru", "6", "Materials and merchandise capitalized"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "621", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"622", "Aktivácia vnútroorganizačných služieb", "6", "Internal services capitalized"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "622", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"623", "Aktivácia dlhodobého nehmotného majetku", "6", "Intangible assets capitalized"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "623", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"624", "Aktivácia dlhodobého hmotného majetku", "6", "Property, plant and equipment capitalized"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "624", True)
        ' 641 to 648 continue Typ "6". 644 and 645 repeat the texts of 544 and 545 but get their
        ' own rows and links.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"641", "Tržby z predaja dlhodobého nehmotného a hmotného majetku", "6", "Revenue from sale of non-current intangible assets and property, plant and equipment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "641", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"642", "Tržby z predaja materiálu", "6", "Revenue from sale of materials"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "642", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"644", "Zmluvné pokuty, penále a úroky z omeškania", "6", "Contractual fines, penalties and interest on late payment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "644", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"645", "Ostatné pokuty, penále a úroky z omeškania", "6", "Other fines, penalties and interest on late payment"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "645", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"646", "Výnosy z odpísaných pohľadávok", "6", "Income from written-off receivables"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "646", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"648", "Ostatné výnosy z hospodárskej činnosti", "6", "Other operating income"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "648", True)
        ' 655 and 657 keep Typ "6". Their Slovak Nazov matches 555 and 557, while the English
        ' texts differ from those rows.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"655", "Zúčtovanie komplexných nákladov budúcich období", "6", "Use or reversal of complex deferred expenses"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "655", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"657", "Zúčtovanie oprávky k opravnej položke k nadobudnutému majetku", "6", "Use or reversal of accumulated depreciation of value adjustment to acquired assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "657", True)
        ' 661 to 668 are the last Typ "6" rows.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"661", "Tržby z predaja cenných papierov a podielov", "6", "Revenue from the sale of securities and shares"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "661", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"662", "Úroky", "6", "Interest"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "662", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"663", "Kurzové zisky", "6", "Exchange rate gains"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "663", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"665", "Výnosy z dlhodobého finančného majetku", "6", "Income from non-current financial assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "665", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"666", "Výnosy z krátkodobého finančného majetku", "6", "Income from current financial assets"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "666", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"668", "Ostatné finančné výnosy", "6", "Other financial income"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "668", True)
        ' 701, 702, 710 and 711 take Typ "8", although their codes start with 7. The digit match
        ' seen for the 5xx and 6xx rows does not hold here, which again shows that Typ is never
        ' derived from Ucet.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"701", "Začiatočný účet súvahový", "8", "Opening balance sheet account"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "701", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"702", "Konečný účet súvahový", "8", "Closing balance sheet account"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "702", True)
        lUDaje = lCiselnikSyntetika.PridajRiadok({"710", "Účet ziskov a strát", "8", "Profit and loss account"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "710", True)
        ' This is the last pair. After it the method ends with no further step, and the table
        ' object, the collection and the unit of work created above go out of scope.
        lUDaje = lCiselnikSyntetika.PridajRiadok({"711", "Začiatočný účet nákladov a výnosov", "8", "Opening expense and income account"})
        lCiselnikSyntetika.PridajVazbu(lPrvky, lUDaje, "Syntetika", "Ucet", "711", True)
    End Sub

End Class
