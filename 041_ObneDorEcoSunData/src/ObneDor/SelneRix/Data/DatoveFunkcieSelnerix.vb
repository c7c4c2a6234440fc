' Seeds a synthetic chart of accounts. One shared routine builds a single TabulkaCiselnika from
' the given application data and the row type tUcetSyntetika, then feeds it a fixed list of
' four-string rows. Each row gives an account number, a Slovak name, a type code and an English
' name, in the column order set up before the first row. The table must exist before the first
' PridajRiadok call, and the calls then run strictly one after another from class 0 through class
' 9. The routine keeps no state outside its own locals and returns nothing to the caller.
Imports ObneDor.EcoSun.Data
Imports System.Data.Sql
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports DevExpress.Spreadsheet
Imports ObneDor.Fw.Win
Imports System.Data.SqlClient
Imports System.Web
Imports DevExpress.XtraRichEdit.Model
Imports System.Linq
Imports System.Data.Linq
Imports LinqToDB

Namespace Global.ObneDor.EcoSun.Data

    Partial Public Class DatoveFunkcieEcosun


        ''' <summary>
        ''' Fills the synthetic chart of accounts through one TabulkaCiselnika, one row per
        ''' PridajRiadok call. The same lAplikaciaData instance goes to both the table and the new
        ''' UnitOfWorkSelneRix, so both work against the same application data. Rows are listed
        ''' class first, then each group, then that group's accounts. Each account number starts
        ''' with its parent's number, e.g. "0" &gt; "01" &gt; "012". Numbers are not consecutive
        ''' (012–015, then 019), so nothing here derives a number by counting. Every row carries its
        ''' own type value; a child's type is not taken from its parent and often differs from it.
        ''' </summary>
        Public Shared Sub VytvorUcetSyntetika(ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)

            ' Vytvorenie tabuľky účtu syntetiky

            Dim bHlavickaUctu As Boolean = True


            ' Four header names, in the same order as the four strings of every row below:
            ' position 0 goes with Ucet, 1 with Nazov, 2 with Typ and 3 with NazovJazyk1. Each row
            ' is a plain positional list, and nothing here pairs a value with a header name.
            ' Adding or reordering a column therefore means changing this array and every row
            ' array together. For example, {"013", "Softvér", "1", "Software"} reads as Ucet 013,
            ' Nazov Softvér, Typ 1 and NazovJazyk1 Software.
            Dim aPovinneVstupneHeadre() As String = New String() {"Ucet", "Nazov", "Typ", "NazovJazyk1"}
            ' The table is created once, before any row, and every PridajRiadok call below goes to
            ' this one object. GetType(tUcetSyntetika) hands over the row type as a Type value,
            ' not as an instance. bHlavickaUctu is fixed at True and is only passed to this
            ' constructor; nothing else in the method reads it. There is no Try block, so if the
            ' constructor throws, no row is added and the exception goes straight to the caller.
            Dim aTabulkaCiselnika As New ObneDor.Fw.Data.TabulkaCiselnika(lAplikaciaData, bHlavickaUctu,
                 aPovinneVstupneHeadre, GetType(tUcetSyntetika), New UnitOfWorkSelneRix(lAplikaciaData))


            ' Class 0 starts here. Every value in these rows is a string literal, so a leading
            ' zero stays part of the text. The account "012" and the group "12" in class 1 remain
            ' distinct strings here. If the first column were turned into an integer, both would
            ' become 12. The type column is likewise the string "1", not a numeric value.
            aTabulkaCiselnika.PridajRiadok(New String() {"0", "Dlhodobý majetok", "1", "Non-current assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"01", "Dlhodobý nehmotný majetok", "1", "Intangible assets"})
            ' Group 01's accounts use the third digit only to tell siblings apart. Their Slovak
            ' and English names share no wording that the code could use to find the parent. The
            ' only link from 012 to 01 is that the first two characters of the number match.
            aTabulkaCiselnika.PridajRiadok(New String() {"012", "Aktivované náklady na vývoj", "1", "Capitalized development costs"})
            aTabulkaCiselnika.PridajRiadok(New String() {"013", "Softvér", "1", "Software"})
            aTabulkaCiselnika.PridajRiadok(New String() {"014", "Oceniteľné práva", "1", "Valuable rights"})
            aTabulkaCiselnika.PridajRiadok(New String() {"015", "Goodwill", "1", "Goodwill"})
            aTabulkaCiselnika.PridajRiadok(New String() {"019", "Ostatný dlhodobý nehmotný majetok", "1", "Other non-current intangible assets"})
            ' Groups 02 and 03 split tangible assets into depreciable and non-depreciable in their
            ' names. Both group rows and all their accounts carry type "1", the same as class 0
            ' itself. So the type column does not separate these two groups; only the second digit
            ' of the number does.
            aTabulkaCiselnika.PridajRiadok(New String() {"02", "Dlhodobý hmotný majetok - odpisovaný", "1", "Property, plant and equipment – depreciable"})
            aTabulkaCiselnika.PridajRiadok(New String() {"021", "Stavby", "1", "Structures"})
            aTabulkaCiselnika.PridajRiadok(New String() {"022", "Samostatné hnuteľné veci a súbory hnuteľných vecí", "1", "Individual movable assets and sets of movable assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"025", "Pestovateľské celky trvalých porastov", "1", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"026", "Základné stádo a ťažné zvieratá", "1", "Livestock"})
            aTabulkaCiselnika.PridajRiadok(New String() {"029", "Ostatný dlhodobý hmotný majetok", "1", "Other property, plant and equipment"})
            ' Group 03 has just two accounts, 031 and 032. A group with only a few children needs
            ' no special handling here, because each account is simply one more PridajRiadok call
            ' after its group row.
            aTabulkaCiselnika.PridajRiadok(New String() {"03", "Dlhodobý hmotný majetok - neodpisovaný", "1", "Property, plant and equipment – non-depreciable"})
            aTabulkaCiselnika.PridajRiadok(New String() {"031", "Pozemky", "1", "Land"})
            aTabulkaCiselnika.PridajRiadok(New String() {"032", "Umelecké diela a zbierky", "1", "Works of art and collections"})
            ' Accounts 041, 042 and 043 follow the same sequence of wording as groups 01, 02 and
            ' 06: intangible, tangible, financial. The match lies only in the names; the code does
            ' not tie 041 to 01.
            aTabulkaCiselnika.PridajRiadok(New String() {"04", "Obstaranie dlhodobého majetku", "1", "Acquisition of non-current assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"041", "Obstaranie dlhodobého nehmotného majetku", "1", "Acquisition of non-current intangible assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"042", "Obstaranie dlhodobého hmotného majetku", "1", "Acquisition of property, plant and equipment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"043", "Obstaranie dlhodobého finančného majetku", "1", "Acquisition of non-current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"025", "Pestovateľské celky trvalých porastov", "1", ""})
            ' Group 05 repeats the intangible, tangible, financial order of 041–043 in 051, 052
            ' and 053. So the same third digit carries the same kind of asset in both groups. For
            ' example, 042 and 052 both name tangible assets.
            aTabulkaCiselnika.PridajRiadok(New String() {"05", "Poskytnuté preddavky na dlhodobý majetok", "1", "Advance payments made for non-current assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"051", "Poskytnuté preddavky na dlhodobý majetok nehmotný", "1", "Advance payments made for non-current intangible assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"052", "Poskytnuté preddavky na dlhodobý majetok hmotný ", "1", "Advance payments made for property, plant and equipment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"053", "Poskytnuté preddavky na dlhodobý majetok finančný", "1", "Advance payments made for non-current financial assets"})
            ' Group 06 accounts run 061–063, then 065–067 and 069, and every one of them is type
            ' "1", like the whole of class 0 so far. From the first row of the class down to 069,
            ' no type other than "1" has been passed.
            aTabulkaCiselnika.PridajRiadok(New String() {"06", "Dlhodobý finančný majetok", "1", "Non-current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"061", "Podielové cenné papiere a podiely v dcérskej účtovnej jednotke", "1", "Shares and ownership interests in affiliated accounting entities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"062", "Podiel.cenné papiere a podiely v spoločnosti s podstatným vplyvom", "1", "Shares and ownership interests with participating interest in accounting entities with significant interest"})
            aTabulkaCiselnika.PridajRiadok(New String() {"063", "Realizovateľné cenné papiere a podiely", "1", "Other available-for-sale securities and ownership interests"})
            aTabulkaCiselnika.PridajRiadok(New String() {"065", "Dlhové cenné papiere držané do splatnosti", "1", "Debt securities held to maturity"})
            aTabulkaCiselnika.PridajRiadok(New String() {"066", "Pôžičky účtovnej jednotke v rámci podielovej účasti", "1", "Loans to affiliated accounting entities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"067", "Ostatné pôžičky", "1", "Other loans"})
            aTabulkaCiselnika.PridajRiadok(New String() {"069", "Ostatný dlhodobý finančný majetok", "1", "Other non-current financial assets"})
            ' Group 07 is the first row in the whole list whose type is "2". It and every account
            ' under 07, 08 and 09 carry "2", while class 0 itself and groups 01–06 carry "1".
            ' Within class 0 the value changes only at this group boundary: 06 and 069 are "1",
            ' and 07 and 072 are "2".
            aTabulkaCiselnika.PridajRiadok(New String() {"07", "Oprávky k dlhodobému nehmotnému majetku", "2", "Accumulated amortization of intangible assets"})
            ' The last digit of 072–075 and 079 lines up with 012–015 and 019. For example, 073
            ' Oprávky k softvéru pairs with 013 Softvér, and 075 pairs with 015 Goodwill. Nothing
            ' in the code connects the two rows; the pairing exists only in the numbers and names.
            aTabulkaCiselnika.PridajRiadok(New String() {"072", "Oprávky k aktivovaným nákladom na vývoj", "2", "Accumulated amortization of capitalized development costs"})
            aTabulkaCiselnika.PridajRiadok(New String() {"073", "Oprávky k softvéru", "2", "Accumulated amortization of software"})
            aTabulkaCiselnika.PridajRiadok(New String() {"074", "Oprávky k oceniteľným právam", "2", "Accumulated amortization of valuable rights"})
            aTabulkaCiselnika.PridajRiadok(New String() {"075", "Oprávky ku goodwillu", "2", "Accumulated amortization of goodwill"})
            aTabulkaCiselnika.PridajRiadok(New String() {"079", "Oprávky k ostatnému dlhodobému nehmotnému majetku", "2", "Accumulated amortization of other non-current intangible assets"})
            ' Group 08 mirrors group 02 the same way: 081, 082, 085, 086 and 089 match 021, 022,
            ' 025, 026 and 029 digit for digit after the leading zero. So the last digit is the
            ' shared key between an asset account and its accumulated-depreciation account.
            aTabulkaCiselnika.PridajRiadok(New String() {"08", "Oprávky k dlhodobému hmotnému majetku", "2", "Accumulated depreciation of property, plant and equipment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"081", "Oprávky k stavbám", "2", "Accumulated depreciation of structures"})
            aTabulkaCiselnika.PridajRiadok(New String() {"082", "Oprávky k samostatným hnuteľným veciam a k súboru hnuteľných vecí", "2", "Accumulated depreciation of individual movable assets and sets of movable assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"085", "Oprávky k pestovateľským celkom trvalých porastov", "2", "Accumulated depreciation of perennial crops"})
            aTabulkaCiselnika.PridajRiadok(New String() {"086", "Oprávky k základnému stádu a ťažným zvieratám", "2", "Accumulated depreciation of livestock"})
            aTabulkaCiselnika.PridajRiadok(New String() {"089", "Oprávky k ostatnému dlhodobému hmotnému majetku", "2", "Accumulated depreciation of other property, plant and equipment"})
            ' Group 09 has eight accounts, 091 through 098 with no gap, and all of them are type
            ' "2". This is the densest run of consecutive numbers in class 0, unlike the gapped
            ' groups above it.
            aTabulkaCiselnika.PridajRiadok(New String() {"09", "Opravné položky k dlhodobému majetku", "2", "Value adjustments to non-current assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"091", "Opravné položky k dlhodobému nehmotnému majetku", "2", "Value adjustments to non-current intangible assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"092", "Opravné položky k dlhodobému hmotnému majetku", "2", "Value adjustments to property, plant and equipment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"093", "Opravné položky k nedokončenému dlhodobému nehmotnému majetku", "2", "Value adjustments to non-current unfinished intangible assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"094", "Opravné položky k nedokončenému dlhodobému hmotnému majetku", "2", "Value adjustments to property, plant and equipment under construction"})
            aTabulkaCiselnika.PridajRiadok(New String() {"095", "Opravné položky k poskytnutým preddavkom na dlhodobý majetok", "2", "Value adjustments to advance payments made for non-current assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"096", "Opravné položky k dlhodobému finančnému majetku", "2", "Value adjustments to non-current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"097", "Opravné položky k nadobudnutému majetku", "2", "Value adjustments to acquired assets"})
            ' This is the last row of class 0. The next call passes a one-digit number and so
            ' opens class 1. The blank lines between classes are only layout; the row strings
            ' alone mark where each class begins.
            aTabulkaCiselnika.PridajRiadok(New String() {"098", "Oprávky k opravnej položke k nadobudnutému majetku", "2", "Accumulated depreciation of value adjustment to acquired assets"})

            ' Class 1 has the same shape as class 0. The class row and groups 11, 12 and 13 with
            ' all their accounts are type "1", and only the last group, 19, and its accounts
            ' switch to "2". This is another case where the type changes between groups, not
            ' inside one.
            aTabulkaCiselnika.PridajRiadok(New String() {"1", "Zásoby", "1", "Inventory"})
            aTabulkaCiselnika.PridajRiadok(New String() {"11", "Materiál", "1", "Raw Material"})
            aTabulkaCiselnika.PridajRiadok(New String() {"111", "Obstaranie materiálu", "1", "Acquisition of raw material"})
            aTabulkaCiselnika.PridajRiadok(New String() {"112", "Materiál na sklade", "1", "Raw material in store"})
            aTabulkaCiselnika.PridajRiadok(New String() {"119", "Materiál na ceste", "1", "Raw material in transit"})
            ' The English text "Own work capitalized" given here for group 12 appears again for
            ' group 62 and account 620 in class 6. The second and fourth columns are therefore not
            ' unique across rows, and the number in the first column is the only value that tells
            ' such rows apart.
            aTabulkaCiselnika.PridajRiadok(New String() {"12", "Zásoby vlastnej výroby", "1", "Own work capitalized"})
            aTabulkaCiselnika.PridajRiadok(New String() {"121", "Nedokončená výroba", "1", "Work in progress"})
            aTabulkaCiselnika.PridajRiadok(New String() {"122", "Polotovary vlastnej výroby", "1", "Semi-finished products"})
            aTabulkaCiselnika.PridajRiadok(New String() {"123", "Výrobky", "1", "Finished goods"})
            aTabulkaCiselnika.PridajRiadok(New String() {"124", "Zvieratá", "1", "Animals"})
            aTabulkaCiselnika.PridajRiadok(New String() {"13", "Tovar", "1", "Merchandise"})
            aTabulkaCiselnika.PridajRiadok(New String() {"131", "Obstaranie tovaru", "1", "Acquisition of merchandise"})
            aTabulkaCiselnika.PridajRiadok(New String() {"132", "Tovar na sklade a v predajniach", "1", "Merchandise in store and in retail shops"})
            aTabulkaCiselnika.PridajRiadok(New String() {"133", "Nehnuteľnosť na predaj", "1", "Real estate for sale"})
            aTabulkaCiselnika.PridajRiadok(New String() {"139", "Tovar na ceste", "1", "Merchandise in transit"})
            ' The accounts 191–196 pair by name with rows in groups 11–13. For example, 191 k
            ' materiálu goes with 11 Materiál, 192 with 121, 194 with 123, 195 with 124 and 196
            ' with 13. Unlike 07/01 in class 0, the last digit does not carry this pairing, so
            ' here it holds only in the names.
            aTabulkaCiselnika.PridajRiadok(New String() {"19", "Opravné položky k zásobám", "2", "Value adjustments to inventory"})
            aTabulkaCiselnika.PridajRiadok(New String() {"191", "Opravné položky k materiálu", "2", "Value adjustments to raw material"})
            aTabulkaCiselnika.PridajRiadok(New String() {"192", "Opravné položky k nedokončenej výrobe", "2", "Value adjustments to work in progress"})
            aTabulkaCiselnika.PridajRiadok(New String() {"193", "Opravné položky k polotovarom vlastnej výroby", "2", "Value adjustments to semi-finished products"})
            aTabulkaCiselnika.PridajRiadok(New String() {"194", "Opravné položky k výrobkom", "2", "Value adjustments to finished goods"})
            aTabulkaCiselnika.PridajRiadok(New String() {"195", "Opravné položky k zvieratám", "2", "Value adjustments to animals"})
            aTabulkaCiselnika.PridajRiadok(New String() {"196", "Opravné položky k tovaru", "2", "Value adjustments to merchandise"})

            ' In class 2 the class row and every group row, 21 through 29, are type "1". Type "2"
            ' appears only on six accounts: 231, 232, 241, 249, 291 and 293. In this class, then,
            ' the change happens below the group level.
            aTabulkaCiselnika.PridajRiadok(New String() {"2", "Finančné účty", "1", "Financial accounts"})
            aTabulkaCiselnika.PridajRiadok(New String() {"21", "Peniaze", "1", "Cash"})
            aTabulkaCiselnika.PridajRiadok(New String() {"211", "Pokladnica", "1", "Cash on hand"})
            aTabulkaCiselnika.PridajRiadok(New String() {"213", "Ceniny", "1", "Stamps and vouchers"})
            aTabulkaCiselnika.PridajRiadok(New String() {"22", "Účty v bankách", "1", "Bank accounts"})
            aTabulkaCiselnika.PridajRiadok(New String() {"221", "Bankové účty", "1", "Bank accounts"})
            ' Group 23 is type "1", while both of its accounts, 231 and 232, are "2". Here parent
            ' and children differ within one group, unlike class 0, where the change came between
            ' groups. Groups 24 and 29 repeat this with 241/249 and 291/293.
            aTabulkaCiselnika.PridajRiadok(New String() {"23", "Bežné bankové úvery", "1", "Current bank loans"})
            aTabulkaCiselnika.PridajRiadok(New String() {"231", "Krátkodobé bankové úvery", "2", "Short-term bank loans"})
            aTabulkaCiselnika.PridajRiadok(New String() {"232", "Eskontné úvery", "2", "Bill of exchange loans"})
            aTabulkaCiselnika.PridajRiadok(New String() {"24", "Iné krátkodobé finančné výpomoci", "1", "Other short-term financial assistance"})
            aTabulkaCiselnika.PridajRiadok(New String() {"241", "Emitované krátkodobé dlhopisy", "2", "Short-term bonds issued"})
            aTabulkaCiselnika.PridajRiadok(New String() {"249", "Ostatné krátkodobé finančné výpomoci", "2", "Other short-term financial assistance"})
            ' Group 25 has seven accounts, 251–253, 255–257 and 259. All of them keep the group's
            ' type "1", so within class 2 only groups 23, 24 and 29 have children whose type
            ' differs from the group.
            aTabulkaCiselnika.PridajRiadok(New String() {"25", "Krátkodobý finančný majetok", "1", "Current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"251", "Majetkové cenné papiere na obchodovanie", "1", "Equity securities for trading"})
            aTabulkaCiselnika.PridajRiadok(New String() {"252", "Vlastné akcie a vlastné obchodné podiely", "1", "Own shares and own ownership interests"})
            aTabulkaCiselnika.PridajRiadok(New String() {"253", "Dlhové cenné papiere na obchodovanie", "1", "Debt securities for trading"})
            aTabulkaCiselnika.PridajRiadok(New String() {"255", "Vlastné dlhopisy", "1", "Own bonds issued"})
            aTabulkaCiselnika.PridajRiadok(New String() {"256", "Dlhové cenné papiere so splatnosťou do jedného roka držané do splatnosti", "1", "Debt securities due within one year held to maturity"})
            aTabulkaCiselnika.PridajRiadok(New String() {"257", "Ostatné realizovateľné cenné papiere", "1", "Other available-for-sale securities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"259", "Obstaranie krátkodobého finančného majetku", "1", "Acquisition of current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"26", "Prevody medzi finančnými účtami", "1", "Transfers between financial accounts"})
            aTabulkaCiselnika.PridajRiadok(New String() {"261", "Peniaze na ceste", "1", "Cash in transit"})
            ' Group 29 and its account 291 share the same Slovak and English names. The two rows
            ' differ only in the number and the type, "1" against "2". Matching rows by name would
            ' not tell them apart.
            aTabulkaCiselnika.PridajRiadok(New String() {"29", "Opravné položky ku krátkodobému finančnému majetku", "1", "Value adjustments to current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"291", "Opravné položky ku krátkodobému finančnému majetku", "2", "Value adjustments to current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"293", "Opravná položka k dlžným cenným papierom", "2", ""})

            ' Class 3 mixes types the most. The class row and group 31 are type "1", while every
            ' later group row, 32 through 39, is type "2". Their accounts then go either way, so
            ' no group-level rule predicts an account's type here.
            aTabulkaCiselnika.PridajRiadok(New String() {"3", "Zúčtovacie vzťahy", "1", "Debtors and creditors"})
            aTabulkaCiselnika.PridajRiadok(New String() {"31", "Pohľadávky", "1", "Receivables"})
            aTabulkaCiselnika.PridajRiadok(New String() {"311", "Odberatelia", "1", "Customers receivables"})
            aTabulkaCiselnika.PridajRiadok(New String() {"312", "Zmenky na inkaso", "1", "Bills of exchange to be collected"})
            aTabulkaCiselnika.PridajRiadok(New String() {"313", "Pohľadávky za eskontované cenné papiere", "1", "Receivables tor discounted securities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"314", "Poskytnuté preddavky", "1", "Advance payments made"})
            aTabulkaCiselnika.PridajRiadok(New String() {"315", "Ostatné pohľadávky", "1", "Other receivables"})
            ' Account 316 is type "2", although group 31 and its accounts 311–315 are all "1". The
            ' change can come at the last account of a group, not only at a group boundary.
            aTabulkaCiselnika.PridajRiadok(New String() {"316", "Čistá hodnota zákazky", "2", "Net value of contract"})
            ' Group 32 and all six of its accounts, 321–326, are type "2". This is the first whole
            ' group in class 3 where every row is "2", even though the class row above is "1".
            aTabulkaCiselnika.PridajRiadok(New String() {"32", "Záväzky", "2", "Liabilities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"321", "Dodávatelia", "2", "Suppliers"})
            aTabulkaCiselnika.PridajRiadok(New String() {"322", "Zmenky na úhradu", "2", "Bills of exchange to be paid"})
            aTabulkaCiselnika.PridajRiadok(New String() {"323", "Krátkodobé rezervy", "2", "Short-term provisions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"324", "Došlé preddavky", "2", "Advance payments received"})
            aTabulkaCiselnika.PridajRiadok(New String() {"325", "Ostatné záväzky", "2", "Other liabilities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"326", "Nevyfakturované dodávky", "2", "Unbilled supplies"})
            aTabulkaCiselnika.PridajRiadok(New String() {"33", "Zúčtovanie so zamestnancami a orgánmi sociálneho poistenia a zdravotného poistenia", "2", "Receivables from and liabilities to employees and social insurance and health insurance institutions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"331", "Zamestnanci", "2", "Employees"})
            aTabulkaCiselnika.PridajRiadok(New String() {"333", "Ostatné záväzky voči zamestnancom", "2", "Other liabilities to employees"})
            ' Account 335 is type "1" and sits between 333 and 336, which are both "2", inside
            ' group 33, which is also "2". So a type can change in the middle of a group, and the
            ' neighbouring rows give no hint of a row's type.
            aTabulkaCiselnika.PridajRiadok(New String() {"335", "Pohľadávky voči zamestnancom", "1", "Receivables from employees"})
            aTabulkaCiselnika.PridajRiadok(New String() {"336", "Zúčtovanie s orgánmi sociálneho poistenia a zdravotného poistenia", "2", "Due to and from social insurance and health insurance institutions"})
            ' Group 34 and all six of its accounts, 341, 342, 343, 345, 346 and 347, are type "2".
            ' Note the gap at 344: the third digits used here are not a contiguous range.
            aTabulkaCiselnika.PridajRiadok(New String() {"34", "Zúčtovanie daní a dotácií", "2", "Taxes and subsidies"})
            aTabulkaCiselnika.PridajRiadok(New String() {"341", "Daň z príjmov", "2", "Income tax"})
            aTabulkaCiselnika.PridajRiadok(New String() {"342", "Ostatné priame dane", "2", "Other direct taxes"})
            aTabulkaCiselnika.PridajRiadok(New String() {"343", "Daň z pridanej hodnoty", "2", "Value added tax"})
            aTabulkaCiselnika.PridajRiadok(New String() {"345", "Ostatné nepriame dane a poplatky", "2", "Other taxes and fees"})
            aTabulkaCiselnika.PridajRiadok(New String() {"346", "Dotácie zo štátneho rozpočtu", "2", "Subsidies from state budget"})
            aTabulkaCiselnika.PridajRiadok(New String() {"347", "Ostatné dotácie", "2", "Other subsidies"})
            ' Group 35 is type "2", but all five of its accounts, 351, 353, 354, 355 and 358, are
            ' type "1". Here a group row differs from every one of its children, not just some of
            ' them.
            aTabulkaCiselnika.PridajRiadok(New String() {"35", "Pohľadávky voči spoločníkom a združeniu", "2", "Receivables from partners and group"})
            aTabulkaCiselnika.PridajRiadok(New String() {"351", "Pohľadávky v rámci podielovej účasti", "1", "Receivables from affiliated accounting entities and accounting"})
            aTabulkaCiselnika.PridajRiadok(New String() {"353", "Pohľadávky za upísané vlastné imanie", "1", "Unpaid share capital"})
            aTabulkaCiselnika.PridajRiadok(New String() {"354", "Pohľadávky voči spoločníkom a členom pri úhrade straty", "1", "Receivables from partners and members related to cover losses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"355", "Ostatné pohľadávky voči spoločníkom a členom", "1", "Other receivables from partners and members"})
            aTabulkaCiselnika.PridajRiadok(New String() {"358", "Pohľadávky voči účastníkom združenia", "1", "Receivables from participants in an association"})
            ' Group 36 and its accounts 361 and 364–368 are all type "2". The nearby groups 35 and
            ' 36 have similar names but opposite account types, "1" under 35 and "2" under 36.
            aTabulkaCiselnika.PridajRiadok(New String() {"36", "Záväzky voči spoločníkom a združeniu", "2", "Liabilities to partners and group"})
            aTabulkaCiselnika.PridajRiadok(New String() {"361", "Záväzky v rámci podielovej účasi", "2", "Liabilities to affiliated accounting entities and accounting entities within participating interest"})
            aTabulkaCiselnika.PridajRiadok(New String() {"364", "Záväzky voči spoločníkom a členom pri rozdelení zisku", "2", "Profit share liabilities to partners and members"})
            aTabulkaCiselnika.PridajRiadok(New String() {"365", "Ostatné záväzky voči spoločníkom a členom", "2", "Other liabilities to partners and members"})
            aTabulkaCiselnika.PridajRiadok(New String() {"366", "Záväzky voči spoločníkom a členom zo závislej činnosti", "2", "Liabilities to partners and members related to employment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"367", "Záväzky z upísaných nesplatených cenných papierov a vkladov", "2", "Liabilities for unpaid subscribed securities and contributions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"368", "Záväzky voči účastníkom združenia", "2", "Liabilities to participants in an association"})
            ' Group 37 is type "2", and its accounts alternate without a pattern: 371, 375 and 378
            ' are "1", while 372, 373, 374, 376, 377 and 379 are "2". Each value has to be read
            ' from its own row.
            aTabulkaCiselnika.PridajRiadok(New String() {"37", "Iné pohľadávky a záväzky", "2", "Other receivables and other liabilities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"371", "Pohľadávky z predaja podniku", "1", "Receivables related to sale of business"})
            aTabulkaCiselnika.PridajRiadok(New String() {"372", "Záväzky z kúpy podniku", "2", "Liabilities related to purchase of business"})
            aTabulkaCiselnika.PridajRiadok(New String() {"373", "Pohľadávky a záväzky z pevných termínových operácií", "2", "Receivables and liabilities related to forward contracts"})
            aTabulkaCiselnika.PridajRiadok(New String() {"374", "Pohľadávky z nájmu", "2", "Receivables related to leasing"})
            aTabulkaCiselnika.PridajRiadok(New String() {"375", "Pohľadávky z emitovaných dlhopisov", "1", "Receivables for issued bonds"})
            aTabulkaCiselnika.PridajRiadok(New String() {"376", "Nakúpené opcie", "2", "Purchased options"})
            aTabulkaCiselnika.PridajRiadok(New String() {"377", "Predané opcie", "2", "Sold options"})
            aTabulkaCiselnika.PridajRiadok(New String() {"378", "Iné pohľadávky", "1", "Other receivables"})
            aTabulkaCiselnika.PridajRiadok(New String() {"379", "Iné záväzky", "2", "Other liabilities"})
            ' In group 38, accounts 381, 382, 383, 385, 386 and 388 are type "1", while 384, 387
            ' and 389 are "2". The pairs 386/387 and 388/389 differ in name only by the last word,
            ' aktívne or pasívne, and carry "1" and "2" respectively.
            aTabulkaCiselnika.PridajRiadok(New String() {"38", "Časové rozlíšenie nákladov a výnosov", "2", "Accruals/deferrals of expenses and income"})
            aTabulkaCiselnika.PridajRiadok(New String() {"381", "Náklady budúcich období", "1", "Prepaid expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"382", "Komplexné náklady budúcich období", "1", "Complex deferred expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"383", "Výdavky budúcich období", "1", "Accrued expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"384", "Výnosy budúcich období", "2", "Deferred income"})
            aTabulkaCiselnika.PridajRiadok(New String() {"385", "Príjmy budúcich období", "1", "Accrued income"})
            aTabulkaCiselnika.PridajRiadok(New String() {"386", "Kurzové rozdiely aktívne", "1", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"387", "Kurzové rozdiely pasívne", "2", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"388", "Dohadné účty aktívne", "1", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"389", "Dohadné účty pasívne", "2", ""})
            ' Group 39 is type "2". Its account 391 is also "2", but 395 and 398 are "1". That
            ' makes 39 the third group in class 3, after 35 and 37, where most or some children go
            ' against the group's own value.
            aTabulkaCiselnika.PridajRiadok(New String() {"39", "Opravná položka k zúčtovacím vzťahom a vnútorné zúčtovanie", "2", "Value adjustment to receivables and liabilities and internal transactions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"391", "Opravná položka k pohľadávkam", "2", "Value adjustments to receivables"})
            aTabulkaCiselnika.PridajRiadok(New String() {"395", "Vnútorné zúčtovanie", "1", "Internal accounting"})
            aTabulkaCiselnika.PridajRiadok(New String() {"398", "Spojovací účet pri združení", "1", "Linking account for association"})

            ' Class 4 and group 41 are type "1", but all nine accounts 411–419 are "2". Group 41
            ' is the only group row in class 4 with type "1", and it is also the only row in class
            ' 4 besides the class row itself that is not "2".
            aTabulkaCiselnika.PridajRiadok(New String() {"4", "Kapitálové účty a dlhodobé záväzky", "1", "Capital accounts and non-current liabilities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"41", "Základné imanie a kapitálové fondy", "1", "Share capital and capital funds"})
            aTabulkaCiselnika.PridajRiadok(New String() {"411", "Základné imanie", "2", "Share capital"})
            aTabulkaCiselnika.PridajRiadok(New String() {"412", "Emisné ážio", "2", "Share premium"})
            aTabulkaCiselnika.PridajRiadok(New String() {"413", "Ostatné kapitálové fondy", "2", "Other capital funds"})
            aTabulkaCiselnika.PridajRiadok(New String() {"414", "Oceňovacie rozdiely z precenenia majetku a záväzkov", "2", "Differences from revaluation of assets and liabilities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"415", "Oceňovacie rozdiely z kapitálových účastnín", "2", "Investment revaluation reserves"})
            aTabulkaCiselnika.PridajRiadok(New String() {"416", "Oceňovacie rozdiely z precenenia pri zlúčení, splynutí a rozdelení", "2", "Differences from revaluation in the event of a merger, amalgamation into a separate accounting entity or demerger"})
            aTabulkaCiselnika.PridajRiadok(New String() {"417", "Zákonný rezervný fond z kapitálových vkladov", "2", " Legal reserve fund from capital contributions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"418", "Nedeliteľný fond z kapitálových vkladov", "2", "Non-distributable fund from capital contributions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"419", "Zmeny základného imania", "2", "Changes in share capita"})
            ' From group 42 to the end of class 4, every row, group or account, is type "2". The
            ' class has no group 44: numbering goes from 43 straight to 45. So gaps occur at group
            ' level too, not only among accounts.
            aTabulkaCiselnika.PridajRiadok(New String() {"42", "Fondy tvorené zo zisku a prevedené výsledky hospodárenia", "2", "Funds created from profit and transferred net profit/net loss"})
            aTabulkaCiselnika.PridajRiadok(New String() {"421", "Zákonný rezervný fond", "2", "Legal reserve fund"})
            aTabulkaCiselnika.PridajRiadok(New String() {"422", "Nedeliteľný fond", "2", "Non-distributable fund"})
            aTabulkaCiselnika.PridajRiadok(New String() {"423", "Štatuárne fondy", "2", "Statutory funds"})
            aTabulkaCiselnika.PridajRiadok(New String() {"427", "Ostatné fondy", "2", "Other funds"})
            aTabulkaCiselnika.PridajRiadok(New String() {"428", "Nerozdelený zisk minulých období", "2", "Retained earnings from previous years"})
            aTabulkaCiselnika.PridajRiadok(New String() {"429", "Neuhradená strata minulých období", "2", "Accumulated losses from previous years"})
            ' Group 43 has a single account, 431. As with 03, a group with one child is just one
            ' group row followed by one account row.
            aTabulkaCiselnika.PridajRiadok(New String() {"43", "Výsledok hospodárenia", "2", "Net profit/net loss"})
            aTabulkaCiselnika.PridajRiadok(New String() {"431", "Hospodársky výsledok v schvaľovaní", "2", "Net profit/net loss to be approved"})
            aTabulkaCiselnika.PridajRiadok(New String() {"45", "Rezervy", "2", "Provisions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"451", "Rezervy zákonné", "2", "Legal provisions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"454", "Rezerva na kurzové straty", "2", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"459", "Ostatné rezervy", "2", "Other provisions"})
            ' Group 46 and account 461 share the exact name Bankové úvery, both in Slovak and in
            ' English. Rows 48 and 481 likewise share both names. A lookup by name would return
            ' two rows, one two-digit and one three-digit.
            aTabulkaCiselnika.PridajRiadok(New String() {"46", "Bankové úvery", "2", "Bank loans"})
            aTabulkaCiselnika.PridajRiadok(New String() {"461", "Bankové úvery", "2", "Bank loans"})
            ' Group 47 has the largest run in class 4, 471–476 then 478 and 479, with no 477. All
            ' eight accounts are type "2", like the group.
            aTabulkaCiselnika.PridajRiadok(New String() {"47", "Dlhodobé záväzky", "2", "Non-current liabilities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"471", "Dlhodobé záväzky v rámci podielovej účasti", "2", "Non-current liabilities to affiliated accounting entities and accounting entities within participating interest"})
            aTabulkaCiselnika.PridajRiadok(New String() {"472", "Záväzky zo sociálneho fondu", "2", "Social fund"})
            aTabulkaCiselnika.PridajRiadok(New String() {"473", "Emitované dlhpisy", "2", "Bonds issued"})
            aTabulkaCiselnika.PridajRiadok(New String() {"474", "Záväzky z nájmu", "2", "Liabilities related to leasing"})
            aTabulkaCiselnika.PridajRiadok(New String() {"475", "Dlhodobé došlé preddavky", "2", "Long-term advance payments received"})
            aTabulkaCiselnika.PridajRiadok(New String() {"476", "Dlhodobé nevyfakturované dodávky", "2", "Unbilled long-term supplies"})
            aTabulkaCiselnika.PridajRiadok(New String() {"478", "Dlhodobé zmenky na úhradu", "2", "Long-term bills of exchange to be paid"})
            aTabulkaCiselnika.PridajRiadok(New String() {"479", "Ostatné dlhodobé záväzky", "2", "Other non-current liabilities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"48", "Odložený daňový záväzok a odložená daňová pohľadávka", "2", "Deferred tax liability and deferred tax asset"})
            aTabulkaCiselnika.PridajRiadok(New String() {"481", "Odložený daňový záväzok a odložená daňová pohľadávka", "2", "Deferred tax liability and deferred tax asset"})
            ' Group 49 with its single account 491 closes class 4. Both rows are type "2",
            ' matching the pattern that holds from 42 onward.
            aTabulkaCiselnika.PridajRiadok(New String() {"49", "Fyzická osoba - podnikateľ", "2", "Sole trader"})
            aTabulkaCiselnika.PridajRiadok(New String() {"491", "Vlasté imanie fyzickej osoby - podnikateľa", "2", "Equity of sole trader"})

            ' Every row in class 5, from the class row down to 598, carries type "5". Unlike
            ' classes 0–4, this class has no mixing of type values at all.
            aTabulkaCiselnika.PridajRiadok(New String() {"5", "Náklady", "5", "Expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"50", "Spotrebované nákupy", "5", "Consumed purchases"})
            ' Account 500 repeats the name of group 50, and 510, 520, 530 and 560 do the same for
            ' their groups. Class 5 is the first class where a three-digit number ends in zero.
            ' Such a number is an ordinary account row whose parent is the two-digit group, like
            ' 50 for 500.
            aTabulkaCiselnika.PridajRiadok(New String() {"500", "Spotrebované nákupy", "5", "Consumed purchases"})
            aTabulkaCiselnika.PridajRiadok(New String() {"501", "Spotreba materiálu", "5", "Consumed raw materials"})
            aTabulkaCiselnika.PridajRiadok(New String() {"502", "Spotreba energie", "5", "Energy consumption"})
            aTabulkaCiselnika.PridajRiadok(New String() {"503", "Spotreba ostatných neskladovateľných dodávok", "5", "Consumption of other non-inventory supplies"})
            aTabulkaCiselnika.PridajRiadok(New String() {"504", "Predaný tovar", "5", "Merchandise sold"})
            aTabulkaCiselnika.PridajRiadok(New String() {"505", "Tvorba a zúčtovanie opravných položiek k zásobám", "5", "Creation and use or reversal of value adjustments to inventory"})
            aTabulkaCiselnika.PridajRiadok(New String() {"507", "Predaná nehnuteľnosť", "5", "Real estate sold"})
            aTabulkaCiselnika.PridajRiadok(New String() {"51", "Služby", "5", "Services"})
            aTabulkaCiselnika.PridajRiadok(New String() {"510", "Služby", "5", "Services"})
            aTabulkaCiselnika.PridajRiadok(New String() {"511", "Opravy a udržiavanie", "5", "Repair and maintenance"})
            aTabulkaCiselnika.PridajRiadok(New String() {"512", "Cestovné", "5", "Travel expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"513", "Náklady na reprezentáciu", "5", "Entertainment expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"518", "Ostatné služby", "5", "Other services"})
            aTabulkaCiselnika.PridajRiadok(New String() {"52", "Osobné náklady", "5", "Personnel expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"520", "Osobné náklady", "5", "Personnel expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"521", "Mzdové náklady", "5", "Wages and salaries"})
            aTabulkaCiselnika.PridajRiadok(New String() {"522", "Príjmy spoločníkov a členov zo závislej činnosti", "5", "Employment remuneration of partners and members"})
            aTabulkaCiselnika.PridajRiadok(New String() {"523", "Odmeny členom orgánov spoločnosti a družstva", "5", "Remuneration of board members of company or cooperative"})
            aTabulkaCiselnika.PridajRiadok(New String() {"524", "Zákonné sociálne poistenie", "5", "Legal social insurance"})
            aTabulkaCiselnika.PridajRiadok(New String() {"525", "Ostatné sociálne poistenie", "5", "Other social insurance"})
            aTabulkaCiselnika.PridajRiadok(New String() {"526", "Sociálne náklady fyzickej osoby - podnikateľa", "5", "Sole trader's social insurance expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"527", "Zákonné sociálne náklady", "5", "Legal social insurance expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"528", "Ostatné sociálne náklady", "5", "Other social insurance expenses"})
            ' Group 53 has accounts 530, 531, 532 and 538. The jump from 532 to 538 is another gap
            ' in the third digit, with no rows for 533–537.
            aTabulkaCiselnika.PridajRiadok(New String() {"53", "Dane a poplatky", "5", "Taxes and fees"})
            aTabulkaCiselnika.PridajRiadok(New String() {"530", "Dane a poplatky", "5", "Taxes and fees"})
            aTabulkaCiselnika.PridajRiadok(New String() {"531", "Daň z motorových vozidiel", "5", "Tax on motor vehicles"})
            aTabulkaCiselnika.PridajRiadok(New String() {"532", "Daň z nehnuteľnosti", "5", "Real estate tax"})
            aTabulkaCiselnika.PridajRiadok(New String() {"538", "Ostatné dane a poplatky", "5", "Other taxes and fees"})
            ' Account 540 does not repeat the name of group 54: Iné prevádzkové náklady against
            ' Iné náklady na hospodársku činnosť. A zero-ending account therefore does not always
            ' copy its group's name. Groups 55 and 59 have no zero-ending account at all.
            aTabulkaCiselnika.PridajRiadok(New String() {"54", "Iné náklady na hospodársku činnosť", "5", "Other operating expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"540", "Iné prevádzkové náklady", "5", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"541", "Zostatková cena predaného dlhodobého majetku", "5", "Carrying value of non-current intangible assets and property, plant and equipment sold"})
            aTabulkaCiselnika.PridajRiadok(New String() {"542", "Predaný materiál", "5", "Materials sold"})
            aTabulkaCiselnika.PridajRiadok(New String() {"543", "Dary", "5", "Gifts"})
            aTabulkaCiselnika.PridajRiadok(New String() {"544", "Zmluvné pokuty, penále a úroky z omeškania", "5", "Contractual fines, penalties and interest on late payment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"545", "Ostatné pokuty, penále a úroku z omeškania", "5", "Other fines, penalties and interest on late payment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"546", "Odpis nevymožiteľnej pohľadávky", "5", "Write-off of receivables"})
            aTabulkaCiselnika.PridajRiadok(New String() {"547", "Tvorba a zúčtovanie opravných položiek k pohľadávkam", "5", "Creation and use or reversal of valueadjustments to receivables"})
            aTabulkaCiselnika.PridajRiadok(New String() {"548", "Ostatné náklady na hospodársku činnosť", "5", "Other operating expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"549", "Manká a škody", "5", "Shortages and damage"})
            ' Group 55 has accounts 551–555 and 557, with no 550 and no 556. The names of 555 and
            ' 557 match 655 and 657 in class 6 word for word, so only the number and type tell
            ' those pairs apart.
            aTabulkaCiselnika.PridajRiadok(New String() {"55", "Odpisy a opravné položky k dlhodobému majetku", "5", "Depreciation, amortization and value adjustments to non-currentassets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"551", "Odpisy dlhodobého nehmotného a hmotného majetku", "5", "Amortization and depreciation"})
            aTabulkaCiselnika.PridajRiadok(New String() {"552", "Tvorba zákonných rezerv", "5", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"553", "Tvorba a zúčtovanie opravných položiek k dlhodobému majetku", "5", "Creation and use or reversal of value adjustments to non-current assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"554", "Tvorba ostatných rezerv", "5", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"555", "Zúčtovanie komplexných nákladov budúcich období", "5", "Accounting for complex deferred expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"557", "Zúčtovanie oprávky k opravnej položke k nadobudnutému majetku", "5", "Accounting for accumulated depreciation of value adjustment to acquired assets"})
            ' Group 56 has the zero-ending account 560 followed by 561–569 without a gap. Ten
            ' accounts make it the largest group in the method.
            aTabulkaCiselnika.PridajRiadok(New String() {"56", "Finančné náklady", "5", "Financial expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"560", "Finančné náklady", "5", "Financial expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"561", "Predané cenné papiere a podiely", "5", "Securities and shares sold"})
            aTabulkaCiselnika.PridajRiadok(New String() {"562", "Úroky", "5", "Interest"})
            aTabulkaCiselnika.PridajRiadok(New String() {"563", "Kurzové straty", "5", "Exchange rate losses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"564", "Náklady na precenenie cenných papierov", "5", "Loss on revaluation of securities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"565", "Tvorba a zútovanie opravných položiek k finančnému majetku", "5", "Creation and use or reversal of value adjustments to financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"566", "Náklady na krátkodobý finančný majetok", "5", "Expenses related to current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"567", "Náklady na derivátové operácie", "5", "Expenses related to derivative transactions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"568", "Ostatné finančné náklady", "5", "Other financial expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"569", "Manká a škody na finančnom majetku", "5", "Shortages and damage to financial assets"})
            ' Group 59 is the last group of class 5; there are no groups 57 or 58. All of its
            ' accounts, 591–598, are still type "5", like the rest of the class.
            aTabulkaCiselnika.PridajRiadok(New String() {"59", "Dane z príjmov a prevodové účty", "5", "Income taxes and transfer accounts"})
            aTabulkaCiselnika.PridajRiadok(New String() {"591", "Dan z príjm. z bežnej činnosti - splatná", "5", "Income tax - due"})
            aTabulkaCiselnika.PridajRiadok(New String() {"592", "Dan z príjm. z bežnej činnosti - odložená", "5", "Income tax - deferred"})
            aTabulkaCiselnika.PridajRiadok(New String() {"593", "Dan z príjm. z mimoriadnej činnosti - splatná", "5", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"594", "Dan z príjm. z mimoriadnej činnosti - odložená", "5", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"595", "Dodatočné odvody dane z príjmov", "5", "Additional payment of income tax"})
            aTabulkaCiselnika.PridajRiadok(New String() {"596", "Prevod podielov na výsledku hospodárenia spoločníkom", "5", "Transfer of net profit/net loss shares to partners "})
            aTabulkaCiselnika.PridajRiadok(New String() {"597", "Prevod prevádzkových nákladov", "5", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"598", "Prevod finančných nákladov", "5", ""})

            ' Every row in class 6, from the class row to 668, carries type "6". Like class 5,
            ' this class uses a single type value throughout.
            aTabulkaCiselnika.PridajRiadok(New String() {"6", "Výnosy", "6", "Income"})
            aTabulkaCiselnika.PridajRiadok(New String() {"60", "Tržby za vlastné výkony a tovar", "6", "Revenue from own work and merchandise"})
            ' Accounts 600, 620 and 660 repeat their groups' names exactly. Account 610 differs
            ' from group 61 in one word, vnútropodnikových against vnútroorganizačných, and 640
            ' has a different name from group 64. Group 65 has no zero-ending account.
            aTabulkaCiselnika.PridajRiadok(New String() {"600", "Tržby za vlastné výkony a tovar", "6", "Revenue from own work and merchandise"})
            aTabulkaCiselnika.PridajRiadok(New String() {"601", "Tržby za vlastné výrobky", "6", "Revenue from the sale of own products"})
            aTabulkaCiselnika.PridajRiadok(New String() {"602", "Tržby z predaja služieb", "6", "Revenue from the sale of services"})
            aTabulkaCiselnika.PridajRiadok(New String() {"604", "Tržby za tovar", "6", "Revenue from the sale of merchandise"})
            aTabulkaCiselnika.PridajRiadok(New String() {"606", "Výnosy zo zákazky", "6", "Contract revenue"})
            aTabulkaCiselnika.PridajRiadok(New String() {"607", "Výnosy z nehnuteľnosti na predaj", "6", "Revenue from real estate for sale"})
            aTabulkaCiselnika.PridajRiadok(New String() {"61", "Zmeny stavu vnútroorganizačných zásob", "6", "Changes in internal inventory"})
            aTabulkaCiselnika.PridajRiadok(New String() {"610", "Zmeny stavu vnútropodnikových zásob", "6", "Changes in internal inventory"})
            aTabulkaCiselnika.PridajRiadok(New String() {"611", "Zmeny stavu nedokončenej výroby", "6", "Change in work in progress"})
            aTabulkaCiselnika.PridajRiadok(New String() {"612", "Zmeny stavu polotovarov", "6", "Change in semi-finished products"})
            aTabulkaCiselnika.PridajRiadok(New String() {"613", "Zmeny stavu výrobkov", "6", "Change in finished goods"})
            aTabulkaCiselnika.PridajRiadok(New String() {"614", "Zmeny stavu zvierat", "6", "Change in animals"})
            aTabulkaCiselnika.PridajRiadok(New String() {"62", "Aktivácia", "6", "Own work capitalized"})
            aTabulkaCiselnika.PridajRiadok(New String() {"620", "Aktivácia", "6", "Own work capitalized"})
            aTabulkaCiselnika.PridajRiadok(New String() {"621", "Aktivácia materiálu a tovaru", "6", "Materials and merchandise capitalized"})
            aTabulkaCiselnika.PridajRiadok(New String() {"622", "Aktivácia vnútroorganizačných služieb", "6", "Internal services capitalized"})
            aTabulkaCiselnika.PridajRiadok(New String() {"623", "Aktivácia dlhodobého nehmotného majetku", "6", "Intangible assets capitalized"})
            aTabulkaCiselnika.PridajRiadok(New String() {"624", "Aktivácia dlhodobého hmotného majetku", "6", "Property, plant and equipment capitalized"})
            aTabulkaCiselnika.PridajRiadok(New String() {"64", "Iné výnosy z hospodárskej činnosti", "6", "Other operating income"})
            aTabulkaCiselnika.PridajRiadok(New String() {"640", "Ostatné prevádzkové výnosy", "6", "Other operating income"})
            aTabulkaCiselnika.PridajRiadok(New String() {"641", "Tržby z predaja dlhodobého nehmotného a hmotného majetku", "6", "Revenue from sale of non-current intangible assets and property, plant and equipment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"642", "Tržby z predaja materiálu", "6", "Revenue from sale of materials"})
            ' Account 644 has the same Slovak name as 544, and 662 Úroky has the same name as 562.
            ' Each pair differs only in the first digit of the number and in the type, "6" against
            ' "5".
            aTabulkaCiselnika.PridajRiadok(New String() {"644", "Zmluvné pokuty, penále a úroky z omeškania", "6", "Contractual fines, penalties and interest on late payment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"645", "Ostatné pokuty, penále a úroky z omeškania", "6", "Other fines, penalties and interest on late payment"})
            aTabulkaCiselnika.PridajRiadok(New String() {"646", "Výnosy z odpísaných pohľadávok", "6", "Income from written-off receivables"})
            aTabulkaCiselnika.PridajRiadok(New String() {"648", "Ostatné výnosy z hospodárskej činnosti", "6", "Other operating income"})
            ' Group 65's accounts 652, 654, 655 and 657 share their last two digits with 552, 554,
            ' 555 and 557 in group 55. For example, 552 Tvorba zákonných rezerv pairs with 652
            ' Zúčtovanie zákonných rezerv. 659 has no such counterpart, because class 5 has no
            ' 559.
            aTabulkaCiselnika.PridajRiadok(New String() {"65", "Zúčtovanie niektorých položiek z hospodárskej činnosti", "6", "Accounting from certain operating items"})
            aTabulkaCiselnika.PridajRiadok(New String() {"652", "Zúčtovanie zákonných rezerv", "6", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"654", "Zúčtovanie ostatných rezerv", "6", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"655", "Zúčtovanie komplexných nákladov budúcich období", "6", "Use or reversal of complex deferred expenses"})
            aTabulkaCiselnika.PridajRiadok(New String() {"657", "Zúčtovanie oprávky k opravnej položke k nadobudnutému majetku", "6", "Use or reversal of accumulated depreciation of value adjustment to acquired assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"659", "Zúčtovanie opravných položiek", "6", ""})
            ' Group 66, with 660–668, is the last group of class 6. Class 6 has no groups 63, 67,
            ' 68 or 69, so its group numbers go 60, 61, 62, 64, 65, 66.
            aTabulkaCiselnika.PridajRiadok(New String() {"66", "Finančné výnosy", "6", "Financial income"})
            aTabulkaCiselnika.PridajRiadok(New String() {"660", "Finančné výnosy", "6", "Financial income"})
            aTabulkaCiselnika.PridajRiadok(New String() {"661", "Tržby z predaja cenných papierov a podielov", "6", "Revenue from the sale of securities and shares"})
            aTabulkaCiselnika.PridajRiadok(New String() {"662", "Úroky", "6", "Interest"})
            aTabulkaCiselnika.PridajRiadok(New String() {"663", "Kurzové zisky", "6", "Exchange rate gains"})
            aTabulkaCiselnika.PridajRiadok(New String() {"664", "Výnosy z precenenia cenných papierov", "6", "Gain on revaluation of securities"})
            aTabulkaCiselnika.PridajRiadok(New String() {"665", "Výnosy z dlhodobého finančného majetku", "6", "Income from non-current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"666", "Výnosy z krátkodobého finančného majetku", "6", "Income from current financial assets"})
            aTabulkaCiselnika.PridajRiadok(New String() {"667", "Výnosy z derivátových operácií", "6", "Income from derivative transactions"})
            aTabulkaCiselnika.PridajRiadok(New String() {"668", "Ostatné finančné výnosy", "6", "Other financial income"})

            ' Class 7 and its groups 70 and 71 are type "2", but their four accounts are type "8".
            ' Those four rows, 701, 702, 710 and 711, are the only ones in the method with "8".
            ' Across the method the type values used are only 1, 2, 5, 6, 7 and 8.
            aTabulkaCiselnika.PridajRiadok(New String() {"7", "Uzávierkové účty a podsúvahové účty", "2", "Closing accounts and off-balance sheet accounts"})
            aTabulkaCiselnika.PridajRiadok(New String() {"70", "Súvahové uzávierkové účty", "2", "Balance sheet accounts"})
            aTabulkaCiselnika.PridajRiadok(New String() {"701", "Začiatočný účet súvahový", "8", "Opening balance sheet account"})
            aTabulkaCiselnika.PridajRiadok(New String() {"702", "Konečný účet súvahový", "8", "Closing balance sheet account"})
            ' Group 71 holds 710 and 711, so like class 5 it uses a zero-ending account as an
            ' ordinary child row. Both accounts are type "8", unlike group 71 itself.
            aTabulkaCiselnika.PridajRiadok(New String() {"71", "Výsledkový uzávierkový účet", "2", "Profit and loss account"})
            aTabulkaCiselnika.PridajRiadok(New String() {"710", "Účet ziskov a strát", "8", "Profit and loss account"})
            aTabulkaCiselnika.PridajRiadok(New String() {"711", "Začiatočný účet nákladov a výnosov", "8", "Opening expense and income account"})
            ' Groups 75–79 all have the same Slovak name and type "7", and none of them has any
            ' account row. These five rows differ only in their number. Type "7" appears only here
            ' and on the class rows 8 and 9.
            aTabulkaCiselnika.PridajRiadok(New String() {"75", "Podsúvahové účty", "7", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"76", "Podsúvahové účty", "7", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"77", "Podsúvahové účty", "7", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"78", "Podsúvahové účty", "7", ""})
            aTabulkaCiselnika.PridajRiadok(New String() {"79", "Podsúvahové účty", "7", ""})
            ' Classes 8 and 9 are one-digit rows with no group or account rows beneath them. Both
            ' carry the same name and type "7", so again only the number tells them apart.
            aTabulkaCiselnika.PridajRiadok(New String() {"8", "Vnútroorganizačné účtovníctvo", "7", ""})
            ' This is the last row. Nothing after this call uses aTabulkaCiselnika, so whatever
            ' the table does with the rows happens inside the constructor and the PridajRiadok
            ' calls. An exception in any call stops the rows that follow it, while the rows passed
            ' before it have already been handed to the table.
            aTabulkaCiselnika.PridajRiadok(New String() {"9", "Vnútroorganizačné účtovníctvo", "7", ""})

        End Sub

    End Class


End Namespace
