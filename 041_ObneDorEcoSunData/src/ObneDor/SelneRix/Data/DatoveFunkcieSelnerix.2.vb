' Fills the tDruhMajetok code list with a fixed set of rows. Each row carries a Polozka code, a
' KodProdukcie code and a Slovak Nazov, and all rows go through one TabulkaCiselnika built over a
' fresh UnitOfWorkSelneRix. After each PridajRiadok call, the returned row object goes to two
' PridajVazbu calls: one against a collection of tDanovaOdpisSkupinaMajetok and one against a
' collection of tUctovnaOdpisSkupinaMajetok. Both collections are loaded on the table's own uow,
' so new rows and group objects share one unit of work. The value passed to both links is always
' the digit before the hyphen in Polozka, so row 3-15 links with 3. Two rows, 1-38 and 3-27, also
' get Typ set to 1 through PridajEnum.
Imports ObneDor.EcoSun.Data
Imports System.Data.OleDb

Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.SelneRix
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls

Namespace Global.ObneDor.EcoSun.Data
    Partial Public Class DatoveFunkcieEcosun
        ''' <summary>
        ''' Builds the whole list from the given application data. The table helper and its unit of
        ''' work are both created from lAplikaciaData. The routine keeps only locals, so each call
        ''' creates its own TabulkaCiselnika, unit of work and pair of collections, and returns
        ''' nothing.
        ''' </summary>
        Public Shared Sub VytvorDruhMajetok(ByVal lAplikaciaData As AplikaciaData)
            ' The string array sets the value order for every PridajRiadok below: first Polozka,
            ' then KodProdukcie, then Nazov. GetType(tDruhMajetok) is the class passed for the
            ' rows, and the UnitOfWorkSelneRix given last is the object later read back through
            ' lTabulkaCiselnika.uow.
            Dim lTabulkaCiselnika As New TabulkaCiselnika(lAplikaciaData, True, _
                                                          {"Polozka", "KodProdukcie", "Nazov"}, _
                                                          GetType(tDruhMajetok), _
                                                          New UnitOfWorkSelneRix(lAplikaciaData))

            ' Loads tDanovaOdpisSkupinaMajetok objects on the table's uow rather than on a
            ' separate session. PridajVazbu can then pair a new tDruhMajetok row with one of these
            ' objects inside the same unit of work, because XPO does not allow a reference between
            ' objects held by different sessions.
            Dim lXPCollectionDanovaOdpisSkupinaMajetok As New XPCollectionSun(lTabulkaCiselnika.uow, GetType(tDanovaOdpisSkupinaMajetok))
            ' Follows the same pattern for tUctovnaOdpisSkupinaMajetok. Every row below is linked
            ' once against this collection and once against the previous one, with the same group
            ' value in both calls.
            Dim lXPCollectionUctovnaOdpisSkupinaMajetok As New XPCollectionSun(lTabulkaCiselnika.uow, GetType(tUctovnaOdpisSkupinaMajetok))

            ' Holds only the most recently added row. Each pair of PridajVazbu calls reads it
            ' right after its PridajRiadok, so a link call moved below the next PridajRiadok would
            ' attach to the following row instead.
            Dim lRiadok As XPObjectObneDor = Nothing


            ' This is the first row of group 1. Traced through the call, Polozka gets 1-1,
            ' KodProdukcie gets 01.41.10 and Nazov gets the description. The returned object is
            ' stored in lRiadok for the two link calls that follow.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-1", "01.41.10", "Dojnice živé"})
            ' Links the new row against the tDanovaOdpisSkupinaMajetok collection, passing
            ' DanovaSkupina, OdpisovaSkupina, the value 1 and False. For every row in this method,
            ' the value equals the text before the hyphen in Polozka, so any added row should
            ' follow the same rule.
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            ' Makes the same link against the tUctovnaOdpisSkupinaMajetok collection, using
            ' UctovnaSkupina. Every row gets both links with one shared value, so moving a row to
            ' another group means editing both calls, not just one.
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Rows run in text order of Polozka, not numeric order. Rows 1-10 to 1-19 come between
            ' 1-1 and 1-2, because compared character by character "1-1" < "1-10" < "1-2". The
            ' shown code does not depend on this order; it only sets the sequence of PridajRiadok
            ' calls.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-10", "23.44", "Ostatné keramické výrobky na technické účely"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-11", "23.9", "Ostatné nekovové minerálne výrobky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' This row carries code 25.73, and its Nazov names the sub-codes 25.73.5 and 25.73.6
            ' inside the text. Row 2-7 carries the parent 25.7 and names 25.73 among its own
            ' exclusions. The narrower code therefore sits in group 1 while its parent sits in
            ' group 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-12", "25.73", "Nástroje okrem: - 25.73.5 - Formy; formovacie rámy pre zlievarne kovov, formovacie základné, modely na formy - 25.73.6 - ostatné nástroje"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' KodProdukcie is passed as a string, so codes of different depth are kept as written,
            ' with no padding or numeric conversion in this method. Examples are the two-level
            ' 26.2, 26.3 and 26.4 next to the three-part 26.51 on 1-16.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-13", "26.2", "Počítače a periférne zariadenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-14", "26.3", "Komunikačné zariadenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-15", "26.4", "Spotrebná elektronika"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-16", "26.51", "Meracie, testovacie a navigačné zariadenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-17", "26.7", "Optické a fotografické prístroje a zariadenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-17", "29.41.1", "Ručné náradie pneumatické alebo so vstavaným motorom"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-18", "28.23", "Kancelárske stroje a zariadenia okrem počítačov a periférnych zariadení"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-19", "28.24", "Ručné nástroje"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Row 1-2 follows 1-19 because of the text ordering. Its code 01.42.11 groups with the
            ' other live-animal rows 1-1 and 1-3 to 1-6, all of whose codes start with 01.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-2", "01.42.11", "Ostatný hovädzí dobytok a byvoly okrem teliat živé"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Code 28.29.3 is one of the two exclusions named in the Nazov of row 2-22 (28.29).
            ' The narrower code is linked with 1 here while its parent is linked with 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-20", "28.29.3", "Technické a domáce váhy a ostatné prístroje a zariadenia na váženie a meranie"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Both code 28.3 here and 28.93 on the next row are linked with group value 1, like
            ' every other row whose Polozka starts with 1-.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-21", "28.3", "Stroje pre poľnohospodárstvo a lesníctvo"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-22", "28.93", "Stroje na výrobu potravín, nápojov a na spracovanie tabaku"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)


            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-23", "28.94", "Stroje pre textilný, odevný a kožiarsky priemysel"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)


            ' Rows 1-24 to 1-26 split code 29.10 by its third level: 29.10.2, 29.10.3 and 29.10.4
            ' each get their own row. The fourth part, 29.10.5, is row 2-29 and is linked with 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-24", "29.10.2", "Osobné automobily"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)


            ' Code 29.10.3 appears here and again on row 2-28. This Nazov excludes trolleybuses
            ' and electric buses, which 2-28 covers. A search by KodProdukcie alone therefore
            ' finds two rows with different group values, and only Polozka tells them apart.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-25", "29.10.3", "Motorové vozidlá na prepravu desať a viac osôb (autobusy) okrem trolejbusov a elektro-busov"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-26", "29.10.4", "Motorové vozidlá na prepravu nákladu"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' The bicycle row keeps the same link pattern: two PridajVazbu calls on lRiadok, both
            ' with value 1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-27", "30.92", "Bicykle a vozíky pre invalidov"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Code 32.40 carries the exclusion 32.40.4 in its Nazov. That sub-code is row 2-37,
            ' linked with 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-28", "32.40", "Hry a hračky okrem: - 32.40.4 - Ostatné hry"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Row 1-29 is the last two-digit suffix in group 1 before the text ordering moves on
            ' to 1-3.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-29", "32.9", "Výrobky inde nezaradené"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Code 01.43.10 is also the code of row 2-1. The two Nazov texts, both starting with
            ' Len:, split this one code into two rows, so this row links with 1 and 2-1 links with
            ' 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-3", "01.43.10", "Len: ostatné koňovité zvieratá živé"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Row 1-38 is the only group 1 row whose KodProdukcie is a single digit rather than a
            ' dotted code. It is one of just two rows in the method that also get a PridajEnum
            ' call.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-38", "1", "Nehmotný majetok - počítačové systémy"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)
            ' PridajEnum is given the Polozka text 1-38 rather than lRiadok. That text and the
            ' first value in the PridajRiadok array above must therefore be kept equal when either
            ' one is edited. Typ receives 1 here and on 3-27 only; no other row gets a PridajEnum
            ' call from this method.
            lTabulkaCiselnika.PridajEnum("1-38", "Typ", 1)

            ' Rows 1-4 to 1-9 come last in group 1 because of the text ordering. Row 1-38 sorts
            ' before 1-4 for the same reason, since the character 3 comes before 4.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-4", "01.45.1", "Ovce a kozy živé"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Rows 1-4 to 1-6 continue the live-animal codes starting with 01 and link with 1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-5", "01.46.10", "Ošípané živé"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-6", "01.47.13", "Husi živé"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Code 13.92.22 is the exclusion named in row 2-2 (13.9). The narrower code links with
            ' 1 and the broader code with 2. The Nazov is one string holding several items
            ' separated by semicolons.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-7", "13.92.22", "Nepremokavé plachty, ochranné a tieniace plachty; lodné  plachty na člny, na dosky na plachtenie na vode alebo na súši, stany a kempingový tovar"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-8", "22.29", "Ostatné výrobky z plastov"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Row 1-9 closes group 1; the next call starts the rows that pass 2 to both links.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"1-9", "23.19.2", "Technické a ostatné sklo"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "1", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "1", False)

            ' Group 2 starts here. From this row until 2-9, every link passes 2, keeping the value
            ' equal to the Polozka prefix as in group 1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-1", "01.43.10", "Len: kone - živé"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Rows 2-10 to 2-19 follow 2-1 in text order, in the same way 1-10 to 1-19 followed
            ' 1-1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-10", "26.6", "Prístroje na ožarovanie, elektromedicínske a elektroterapeutické prístroje"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-11", "27.11.32", "Generátorové agregáty s piestovým vznetovým motorom s vnútorným spaľovaním"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Traced through the calls, PridajRiadok receives 2-12, 27.2 and the battery
            ' description in column order and returns the new object into lRiadok. The next two
            ' calls link that object using value 2, taken from the character before the hyphen in
            ' 2-12.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-12", "27.2", "Batérie a akumulátory"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-13", "27.3", "Drôty a elektroinštalačné zariadenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-14", "27.4", "Elektrické svietidlá"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-15", "27.5", "Prístroje pre domácnosť"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-16", "27.9", "Ostatné elektrické zariadenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Code 28.11.11 links with 2, while the neighbouring 28.11 codes on rows 3-2, 3-10 and
            ' 3-11 link with 3. Rows under one parent code can therefore end up in different
            ' groups.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-17", "28.11.11", "Závesné lodné motory"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-18", "28.12", "Zariadenia na kvapalný pohon"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-19", "28.13", "Ostatné čerpadlá a kompresory"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Row 2-2 comes after 2-19 in text order. Its Nazov names 13.92.22 as excluded, which
            ' is row 1-7 in group 1; here the exclusion text is written without diacritics.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-2", "13.9", "Ostatné textílie okrem: - 13.92.22 - Nepremokavé plachty, ochranne a tieniace plachty, lodne plachty na clny, na dosky na plachtenie na vode, stany a kempingovy tovar"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-20", "28.22", "Zdvíhacie a manipulačné zariadenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Code 28.25.13 is split out here and linked with 2. Its parent 28.25 appears on rows
            ' 3-13 and 3-6, both linked with 3 and both naming 28.25.13 as excluded.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-21", "28.25.13", "Chladiace a mraziace zariadenia a tepelné čerpadlá okrem typov pre domácnosti"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Code 28.29 lists two exclusions: 28.29.1, which is rows 3-14 and 3-7 linked with 3,
            ' and 28.29.3, which is row 1-20 linked with 1. This one broad code therefore has its
            ' parts spread over three group values.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-22", "28.29", "Ostatné stroje a zariadenia na všeobecné účely inde neuvedené okrem: - 28.29.1 - Plynové generátory, destilačné a filtračné prístroje - 28.29.3 - Technické a domáce váhy a ostatné prístroje a zariadenia na váženie a meranie"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-23", "28.4", "Stroje na tvarovanie kovov a obrábanie"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-24", "28.92", "Stroje pre hlbinnú a povrchovú ťažbu a pre stavebníctvo"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-25", "28.95", "Stroje a prístroje na výrobu papiera a lepenky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-26", "28.96", "Stroje na výrobu plastov a gumy"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-27", "28.99", "Ostatné stroje a prístroje na špeciálne účely inde neuvedené"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' This is the second row for code 29.10.3, paired with 1-25. Here the Len: text limits
            ' it to trolleybuses and electric buses, and the link value is 2 instead of 1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-28", "29.10.3", "Len: trolejbusy a elektrobusy"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Code 29.10.5 completes the 29.10 split begun on rows 1-24 to 1-26.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-29", "29.10.5", "Motorové vozidlá na špeciálne účely"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Row 2-3 has the two-digit division code 15. It sorts after 2-29 because the
            ' character 3 follows 2 in text order.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-3", "15", "Usne a výrobky z usni"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-30", "29.2", "Karosérie motorových vozidiel; prívesy a návesy"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Code 30.20.33 is the exclusion named in row 3-17 (30.2). Here the narrower code is
            ' linked with 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-31", "30.20.33", "Len: vozidlá koľajové banské a lokálky (železnice osobitného určenia)"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-32", "30.91.1", "Motocykle a prívesné vozíky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' The group 2 Polozka values skip 2-33 here, and later 2-41, 2-42 and 2-44 to 2-46.
            ' The numbering is taken as given, and the code does not renumber rows.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-34", "31.0", "Nábytok"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-35", "32.2", "Hudobné nástroje"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-36", "32.3", "Športové výrobky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Code 32.40.4 is the exclusion named in row 1-28 (32.40), so this sub-code links with
            ' 2 while its parent links with 1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-37", "32.40.4", "Ostatné hry"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-38", "32.5", "Lekárske a stomatologické nástroje a potreby"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' The second value for this row is an empty string. The same empty second value
            ' appears on 2-40, on 3-19 to 3-23 and on 4-13 to 4-17. These rows still get both link
            ' calls like every other row.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-39", "", "Technické zhodnotenie nehnuteľnej kultúrnej pamiatky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-4", "16.32.2", "Montované stavby z dreva, ak nie sú samostatnými stavebnými objektmi pripojenými na inžinierske siete"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' The Nazov holds a § reference and a dash-separated list inside one string. All of it
            ' is the single third value passed to PridajRiadok.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-40", "", "Jednotlivé oddeliteľné súčasti zabudované v stavbách určené na samostatné odpisovanie (§22 ods. 15): - rozvody počítačových sietí"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Rows 2-43 and 2-47 come after 2-40 and before 2-5 in text order. Their long Nazov
            ' strings carry their own exclusion lists.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-43", "32.20", "Televízne a rozhlasové vysielače, drôtové tel.a ďalekopisné prístroje okrem: - 32.20.11 - Vysielacie prístroje pre rádiotelefóniu, rádiotelegrafiu, rozhlasové alebo televízne vysielanie -  32.20.12 - Tel. kamery - 32.20.20 - Elektrické prístroje"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-47", "33.4", "Optické nástroje a fotografické zariadenia okrem: - 33.40.22 - Binokulárne, monokulárne dálekohľady a ostatné optické teleskopy, ostatné astronomické prístroje, optické mikroskopy"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-5", "22.23.2", "Montované stavby z plastov, ak nie sú samostatnými stavebnými objektmi pripojenými na inžinierske siete"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Row 2-6 covers radiators and central-heating boilers. Row 4-4 (25.3) excludes
            ' boilers for central hot water in its own text and links with 4.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-6", "25.21", "Radiátory a kotly ústredného kúrenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Code 25.7 excludes 25.71.15, which is row 4-6 linked with 4, and 25.73, which is row
            ' 1-12 linked with 1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-7", "25.7", "Nožiarske výrobky, nástroje a železiarsky tovar okrem:- 25.71.15 - Meče, tesáky, bodáky, kopije a podobné zbrane a ich časti - 25.73 - Nástroje "})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Code 25.9 excludes 25.99.2, which is row 4-7 linked with 4.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-8", "25.9", "Ostatné hotové kovové výrobky okrem: - 25.99.2 - Ostatné výrobky zo základných kovov"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Row 2-9 is the last group 2 row in call order and closes the text-ordered run that
            ' began at 2-1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"2-9", "26.52", "Hodiny a hodinky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "2", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "2", False)

            ' Group 3 starts here, and links from this row to 3-8 pass 3. The Nazov names an
            ' excluded 27.11 sub-code, and generator sets appear separately on row 2-11 linked
            ' with 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-1", "27.1", "Elektrické motory, generátory a transformátory a elektrické rozvodné a ovládacie zariadenia okrem: - 27.11.31 - Generátorové agregáty s piestovým vznetovým motorom s vnútorným spaľovaním"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' Rows 3-10 to 3-19 follow 3-1 in text order, as in the earlier groups.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-10", "28.11.13", "Ostatné piestové vznetové motory s vnútorným spaľovaním"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' Rows 3-11 to 3-15 repeat the KodProdukcie and Nazov of rows 3-4 to 3-8 further down.
            ' Each pair differs only in Polozka, so they are separate PridajRiadok calls that both
            ' link with 3.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-11", "28.11.2", "Turbíny"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-12", "28.21.1", "Pece, horáky a ich časti"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-13", "28.25", "Chladiace a vetracie zariadenia okrem zariadení pre domácnosť a okrem: - 28.25.13 - Chladiace a mraziace zariadenia a tepelné čerpadlá okrem typov pre domácnosti"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-14", "28.29.1", "Plynové generátory, destilačné a filtračné prístroje"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-15", "28.91", "Stroje pre metalurgiu"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-16", "30.11", "Lode a plavidlá"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' Code 30.2 carries the exclusion 30.20.33, which is row 2-31 linked with 2. Row 4-10
            ' carries 30.2 again without the exclusion text and links with 4.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-17", "30.2", "Železničné lokomotívy a vozový park okrem: - 30.20.33 - Vozidlá koľajové banské a lokálky (železnice osobitného určenia)"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' Code 30.4 appears here and on 4-12, and code 30.11 appears on both 3-16 and 4-8. For
            ' these codes, groups 3 and 4 each get a row, and Polozka tells them apart.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-18", "30.4", "Vojenské bojové vozidlá"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' This row has an empty second value. Its Nazov matches the text of 3-26 and 4-13
            ' apart from spacing, and each of those rows links with its own group value.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-19", "", "Pestovateľské celky trvalých porastov s časom plodnosti  dlhším ako tri roky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-2", "28.11.12", "Zážihové spaľovacie lodné motory, ostatné motory"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' Rows 3-20 and 3-21 name the two network types in separate rows with an empty code.
            ' Row 3-27 combines both texts in one row with code 3, and it is the row later marked
            ' through PridajEnum.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-20", "", "2213 KS - Dialkové telekomunikačné siete a vedenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-21", "", "2224 KS - Miestne elektrické a telekomunikačné rozvody a vedenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' The reference /107/ and the § citation are part of the Nazov text. Row 3-28 repeats
            ' the same content with different wording and code 3.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-22", "", "Drobné stavby vymedzené osobitným predpisom107) okrem § 22 ods. 2 písm. b) druhého bodu"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-23", "", "Jednotlivé oddeliteľné súčasti zabudované v stavbách určené na samostatné odpisovanie (§22 ods. 15): - klimatizačné zariadenia - osobné a nákladné výťahy - eskalátory a pohyblivé chodníky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' Rows 3-26 to 3-28 repeat the descriptions of 3-19 to 3-22 but pass 3 as
            ' KodProdukcie. That is the same digit as their group, just as 1-38 passes 1.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-26", "3", "Pestovateľské celky trvalých porastov s časom plodnosti dlhším ako tri roky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-27", "3", "2213 KS - Diaľkové telekomunikačné siete a vedenia 2224 KS - Miestne elektrické a telekomunikačné rozvody a vedenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)
            ' This is the second and last PridajEnum call, again identifying its row by the
            ' Polozka text 3-27 with Typ value 1. It comes after the two link calls, the same
            ' order used for 1-38.
            lTabulkaCiselnika.PridajEnum("3-27", "Typ", 1)


            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-28", "3", "Drobné stavby vymedzené osobitným predpisom /107/ s výnimkou uvedenou v § 22 ods. 2 písm. b) druhom bode"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' Rows 3-3 to 3-8 close group 3 because their single-digit suffixes sort after all the
            ' two-digit suffixes that start with the same character.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-3", "18.11.13", "Ostatné piestové vznetové motory s vnútorným spaľovaním"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-4", "28.11.2", "Turbíny"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-5", "28.21.1", "Pece, horáky a ich časti"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-6", "28.25", "Chladiace a vetracie zariadenia okrem zariadení pre domácnosť a okrem: - 28.25.13 - Chladiace a mraziace zariadenia a tepelné čerpadlá okrem typov pre domácnosti"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-7", "28.29.1", "Plynové generátory, destilačné a filtračné prístroje"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"3-8", "28.91", "Stroje pre metalurgiu"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "3", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "3", False)

            ' Group 4 starts here. Unlike groups 1 to 3, the Polozka suffixes 1 to 17 are called
            ' in numeric order, so 4-10 comes after 4-9. Every link passes 4.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-1", "23.61.20", "Montované budovy z betónu, ak nie sú samostatnými stavebnými objektmi pripojenými na inžinierske siete"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-2", "25.11.10", "Montované budovy z kovov, ak nie sú samostatnými stavebnými objektmi pripojenými na inžinierske siete"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-3", "25.29", "Ostatné nádrže, zásobníky a kontajnery z kovov"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            ' Code 25.3 excludes boilers for central hot water, while row 2-6 (25.21) covers
            ' central-heating radiators and boilers and links with 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-4", "25.3", "Parné kotly okrem kotlov na centrálny ohrev teplej vody"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-5", "25.4", "Zbrane a munícia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            ' Code 25.71.15 here and 25.99.2 on the next row are the exclusions named in rows 2-7
            ' and 2-8. The narrower codes link with 4 while their parents link with 2.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-6", "25.71.15", "Meče,tesáky,bodáky,kopije a podobné zbrane a ich časti"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-7", "25.99.2", "Ostatné výrobky zo základných kovov"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-8", "30.11", "Lode a plavidlá"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-9", "30.12", "Rekreačné a športové člny"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            ' Row 4-10 repeats the code of row 3-17 without its exclusion text. This copy links
            ' with 4.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-10", "30.2", "Železničné lokomotívy a vozový park"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-11", "30.3", "Lietadlá a kozmické lode a podobné zariadenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-12", "30.4", "Vojenské bojové vozidlá"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            ' Rows 4-13 to 4-17 mirror the empty-code rows 3-19 to 3-23 with matching
            ' descriptions, linked with 4 instead of 3.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-13", "", "Pestovateľské celky trvalých porastov s časom plodnosti dlhším ako tri roky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-14", "", "2213 KS - Diaľkové telekomunikačné siete a vedenia"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-15", "", "2224 KS - Miestne elektrické a telekomunikačné  rozvody"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-16", "", "Drobné stavby vymedzené osobitným predpisom /107/ okrem §22 ods. 2 písm. b) druhého bodu"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            ' This is the last group 4 row. Its Nazov mirrors 3-23, with commas added between the
            ' listed items.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"4-17", "", "Jednotlivé oddeliteľné súčasti zabudované v stavbách určené na samostatné odpisovanie (§22 ods. 15) - klimatizačné zariadenia, - osobné a nákladné výťahy, - eskalátory a pohyblivé chodníky"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "4", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "4", False)

            ' Group 5 has two rows whose KodProdukcie values are the single digits 1 and 2. The
            ' Nazov of 5-1 refers to group 6, which is the value passed by the rows that follow.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"5-1", "1", "Budovy okrem kódov uvedených v odpisovej skupine 6"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "5", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "5", False)

            ' The Nazov of row 5-2 refers to groups 2, 4 and 6, and each of those also appears as
            ' a link value elsewhere in this method.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"5-2", "2", "Inžinierske stavby okrem kódov uvedených v odpisových sk. 4 a 6 a okrem jednotlivých oddelených súčastí uvedených v odpisových skupinách 2 a 4"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "5", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "5", False)

            ' Group 6 starts here. Its codes 11, 121, 1220, 126, 127 and 24 are digit strings of
            ' two to four characters without dots, passed as text like every other code.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"6-1", "11", "Bytové budovy", "6"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "6", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "6", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"6-2", "121", "Hotely a podobné budovy"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "6", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "6", False)

            lRiadok = lTabulkaCiselnika.PridajRiadok({"6-3", "1220", "Budovy pre administratívu"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "6", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "6", False)

            ' Row 6-4 links with 6 like the other building rows around it.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"6-4", "126", "Budovy pre kultúru a verejnú zábavu, vzdelávanie a zdra"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "6", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "6", False)

            ' Code 127 names 1271 and 1274 as exclusions inside its Nazov. Neither of those codes
            ' is passed to PridajRiadok anywhere in this method.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"6-5", "127", "Ostatné nebytové budovy okrem /-1271/ - Nebytové poľnohospodárske  /-1274/ - Ostatné budovy inde neuvedené len budovy a kasárne pre hasičov"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "6", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "6", False)

            ' This is the last row and the last pair of links. Value 6 closes the rising sequence
            ' of link values 1 to 6 used across the method.
            lRiadok = lTabulkaCiselnika.PridajRiadok({"6-6", "24", "Ostatné inžinierske stavby"})
            lTabulkaCiselnika.PridajVazbu(lXPCollectionDanovaOdpisSkupinaMajetok, lRiadok, "DanovaSkupina", "OdpisovaSkupina", "6", False)
            lTabulkaCiselnika.PridajVazbu(lXPCollectionUctovnaOdpisSkupinaMajetok, lRiadok, "UctovnaSkupina", "OdpisovaSkupina", "6", False)

        End Sub



    End Class
End Namespace
