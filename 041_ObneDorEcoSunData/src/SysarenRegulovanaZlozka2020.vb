' Builds one custom report definition under the code RegulovanaZlozka, version 1, on top of the
' UctZavierka base class, and then stores it. The constructor stamps the code and version.
' VytvorVykazUctZav then runs the steps in a fixed order: it lets the base prepare the report,
' fills the header fields of Vykaz, creates the rows, runs the totals step and finally calls
' ZapisData. Rows come as a heading such as "R.1." followed by numbered sub rows. Only sub rows
' receive ledger account and HS code mappings. Order matters because each detail call attaches to
' whichever row was created last.
Imports ObneDor.Fw.Data
''' <summary>
''' Supplies data only and declares no fields of its own. Vykaz, Kod, Verzia, VytvorRiadokUctZav,
''' VytvorDetailRiadkuUctZav and ZapisData all come from UctZavierka.
''' </summary>
Public Class SysarenRegulovanaZlozka2020
    Inherits UctZavierka

    ''' <summary>
    ''' Passes the application data straight to the base, then sets Kod and Verzia. The same two
    ''' values are set again on Vykaz inside VytvorVykazUctZav, so a change to one pair has to be
    ''' repeated in the other to keep the instance and its report in step.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Kod = "RegulovanaZlozka"
        Verzia = 1
    End Sub
    ''' <summary>
    ''' Builds the whole definition in one pass: header fields, rows with their details, the totals
    ''' step, then storage. Calling it twice on one instance repeats every step, including
    ''' ZapisData.
    ''' </summary>
    Public Overrides Sub VytvorVykazUctZav()
        ' The base call runs before any assignment below. Any value it puts into these Vykaz
        ' fields is therefore replaced by the values set here.
        MyBase.VytvorVykazUctZav()

        Vykaz.Popis = "Regulovaná zložka od 2020"
        ' The validity start and the type on the next line are plain assignments. Nothing in this
        ' class checks them against the description text above.
        Vykaz.PlatnostOd = New Date(2014, 1, 1)
        Vykaz.TypVykazu = eUctZavTypDefinicie.UctZavierka2014m
        ' Repeats the constructor's Kod and Verzia on the report itself. Keeping the two pairs
        ' equal means the instance and the stored definition carry the same identity.
        Vykaz.Kod = "RegulovanaZlozka"
        Vykaz.Verzia = 1
        ' Both VFP import fields get the same literal string. If that marker changes, change both
        ' lines together.
        Vykaz.VfpImportSuvaha = "NieImportVFP"
        Vykaz.VfpImportVysledovka = "NieImportVFP"
        ' Marks the report kind as Vlastny. Every row created below likewise passes the Vlastný
        ' members of eUctZavVykaz and eUctZavZaradenie.
        Vykaz.DruhVykazu = eDruhVykazu.Vlastny


        ' Rows must exist before the totals step and storage. This call creates all 21 rows
        ' together with their account details.
        VytvorRiadky()

        ' Runs after the rows exist. As written it contributes nothing, so no row gets a computed
        ' total from this class.
        VytvorSucty()

        ' Stores the definition. It comes last so that the header fields and every row and detail
        ' are in place when it runs.
        ZapisData()

    End Sub

    ''' <summary>
    ''' Protected step between row creation and storage. Its body is empty, so calling it leaves the
    ''' definition unchanged.
    ''' </summary>
    Protected Sub VytvorSucty()

    End Sub
    ''' <summary>
    ''' Each VytvorRiadokUctZav call adds one row. Its first and third arguments are equal in every
    ''' call and run from 1 to 21. The second argument is the printed label and the fourth is the
    ''' row text. After those come two empty strings, the two Vlastný kinds, the letter R and False.
    ''' Because lRiadok is replaced by each new row, a heading that is immediately followed by its
    ''' first sub row receives no detail lines.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()

        ' Holds the row created most recently, and is the only link between a row and the detail
        ' calls after it. Moving a detail call above a different VytvorRiadokUctZav call changes
        ' which row that detail feeds.
        Dim lRiadok As tUctZavDefiniciaRiadok

        ' 1 
        lRiadok = VytvorRiadokUctZav(1, "R.1.", 1, "Osobné náklady",
                       "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' 1.1 
        lRiadok = VytvorRiadokUctZav(2, "R.1.1. ", 2, "Mzdové náklady",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' These four lines attach to R.1.1., the row just created. Heading R.1. gets nothing
        ' because lRiadok was replaced before any detail call. The account number is passed twice,
        ' once as the code and once inside the description text, and nothing ties the two
        ' together. Editing only the code therefore leaves a stale description. The HS argument is
        ' a two-character string with a leading zero, "01" rather than "1".
        VytvorDetailRiadkuUctZav(lRiadok, "521010", "Účet 521010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        ' Every detail call in this class passes the same eFunkcia.Plus,
        ' eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, eUctZavNapocet.Zostatok and trailing
        ' 100. Only the account, the description and the HS code vary from line to line.
        VytvorDetailRiadkuUctZav(lRiadok, "521010", "Účet 521010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "521010", "Účet 521010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "521010", "Účet 521010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' 1.2 
        lRiadok = VytvorRiadokUctZav(3, "R.1.2. ", 3, "Príjmy spoločníkov a členov zo závislej činnosti",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' 1.3
        lRiadok = VytvorRiadokUctZav(4, "R.1.3. ", 4, "Zákonné sociálne poistenie",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' Row R.1.2. was created above with no details, because lRiadok moved on to R.1.3. before
        ' any detail call. These four lines feed R.1.3. with account 524010 under HS 01, 10, 14
        ' and 20, the same HS set used for 521010.
        VytvorDetailRiadkuUctZav(lRiadok, "524010", "Účet 524010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "524010", "Účet 524010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "524010", "Účet 524010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "524010", "Účet 524010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' 1.4
        lRiadok = VytvorRiadokUctZav(5, "R.1.4. ", 5, "Zákonné sociálne náklady",
                     "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' From here to heading R.2., row R.1.4. collects seven accounts, 527010 to 527070 in steps
        ' of 10. Each account is listed under HS 01, 10, 14 and 20, which gives 7 × 4 = 28 detail
        ' lines on one row.
        VytvorDetailRiadkuUctZav(lRiadok, "527010", "Účet 527010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527010", "Účet 527010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527010", "Účet 527010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527010", "Účet 527010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' Uses the same four HS codes as 527010. A further HS code for this account needs its own
        ' call, since each call maps exactly one account and HS pair.
        VytvorDetailRiadkuUctZav(lRiadok, "527020", "Účet 527020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527020", "Účet 527020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527020", "Účet 527020, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527020", "Účet 527020, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "527030", "Účet 527030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527030", "Účet 527030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527030", "Účet 527030, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527030", "Účet 527030, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "527040", "Účet 527040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527040", "Účet 527040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527040", "Účet 527040, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527040", "Účet 527040, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "527050", "Účet 527050, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527050", "Účet 527050, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527050", "Účet 527050, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527050", "Účet 527050, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "527060", "Účet 527060, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527060", "Účet 527060, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527060", "Účet 527060, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527060", "Účet 527060, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' Last block of R.1.4. The next call creates heading R.2., which ends the run of details
        ' for this row.
        VytvorDetailRiadkuUctZav(lRiadok, "527070", "Účet 527070, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527070", "Účet 527070, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527070", "Účet 527070, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "527070", "Účet 527070, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' 2 
        lRiadok = VytvorRiadokUctZav(6, "R.2. ", 6, "Spotrebné nákupy",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' 2.1 
        lRiadok = VytvorRiadokUctZav(7, "R.2.1. ", 7, "Spotreba materiálu",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' R.2.1. takes each of its accounts only under HS 01. Account 501010 is not listed with
        ' any other HS code anywhere in this class.
        VytvorDetailRiadkuUctZav(lRiadok, "501010", "Účet 501010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "501020", "Účet 501020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "501040", "Účet 501040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "501060", "Účet 501060, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' 511010 and 511011 belong to R.2.1. Their neighbour 511020 is mapped to R.5.1. further
        ' down, so nearby account numbers can feed different rows.
        VytvorDetailRiadkuUctZav(lRiadok, "511010", "Účet 511010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "511011", "Účet 511011, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' 2.2 
        lRiadok = VytvorRiadokUctZav(8, "R.2.2. ", 8, "Spotreba energie",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' R.2.2. keeps a separate HS set for each account. 502020 and 502030 use HS 01 and 05,
        ' 502021 uses HS 01 only, and 502040 uses HS 01 and 10 to 15. That gives 2 + 1 + 2 + 7 =
        ' 12 lines on this row.
        VytvorDetailRiadkuUctZav(lRiadok, "502020", "Účet 502020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502020", "Účet 502020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502021", "Účet 502021, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "502030", "Účet 502030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502030", "Účet 502030, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)

        ' There is no range form, so each HS code from 10 to 15 for account 502040 has its own
        ' line. Extending the range means adding calls.
        VytvorDetailRiadkuUctZav(lRiadok, "502040", "Účet 502040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502040", "Účet 502040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502040", "Účet 502040, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502040", "Účet 502040, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502040", "Účet 502040, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502040", "Účet 502040, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "502040", "Účet 502040, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)


        ' 3 
        lRiadok = VytvorRiadokUctZav(9, "R.3. ", 9, "Služby",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' 3.1 
        lRiadok = VytvorRiadokUctZav(10, "R.3.1.  ", 10, "Cestovné a stravné",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' Heading R.3. has no details. R.3.1. maps only account 512010, under seven HS codes: 01,
        ' 02, 03, 05, 08, 09 and 10. Codes not in this list, such as 04 or 06, are not mapped for
        ' this account anywhere in the class.
        VytvorDetailRiadkuUctZav(lRiadok, "512010", "Účet 512010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "512010", "Účet 512010, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "512010", "Účet 512010, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "512010", "Účet 512010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "512010", "Účet 512010, HS 08", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "08", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "512010", "Účet 512010, HS 09", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "09", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "512010", "Účet 512010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)

        ' 3.2
        lRiadok = VytvorRiadokUctZav(11, "R.3.2.", 11, "Ostatné služby",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' R.3.2. is the largest row. It has twelve 518 accounts with 59 detail lines in total,
        ' from 518010 with nine HS codes down to 518160 with one.
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518010", "Účet 518010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)

        ' 518020 has eleven HS codes, including 05, 09 and 20, which 518010 above does not use.
        ' The lists are kept per account rather than shared.
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 09", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "09", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518020", "Účet 518020, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' 518030 uses a shorter HS set than its neighbours: 01, 03, 04, 10 and 13, five lines.
        VytvorDetailRiadkuUctZav(lRiadok, "518030", "Účet 518030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518030", "Účet 518030, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518030", "Účet 518030, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518030", "Účet 518030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518030", "Účet 518030, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "518040", "Účet 518040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518040", "Účet 518040, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518040", "Účet 518040, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)

        ' 518050 combines the low codes 01 to 05 with 10, 14 and 20, eight lines.
        VytvorDetailRiadkuUctZav(lRiadok, "518050", "Účet 518050, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518050", "Účet 518050, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518050", "Účet 518050, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518050", "Účet 518050, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518050", "Účet 518050, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518050", "Účet 518050, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518050", "Účet 518050, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518050", "Účet 518050, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' 518070, 518090 and 518120 each feed R.3.2. under HS 01 only.
        VytvorDetailRiadkuUctZav(lRiadok, "518070", "Účet 518070, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' Only HS 01 of 518090 goes to this row. The other HS codes of the same account (04, 05,
        ' 07, 10 to 15 and 20) are attached to R.5.1. later. The account is thus split between two
        ' rows by HS code, and no account and HS pair appears under both.
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "518120", "Účet 518120, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "518130", "Účet 518130, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518130", "Účet 518130, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518130", "Účet 518130, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)

        ' 518140 lists thirteen HS codes, the longest list for a single account in this class.
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 06", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "06", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 07", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "07", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518140", "Účet 518140, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "518150", "Účet 518150, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518150", "Účet 518150, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518150", "Účet 518150, HS 09", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "09", eUctZavNapocet.Zostatok, 100)

        ' 518160 is mapped only with HS 03. It is the one account in R.3.2. whose list has no HS
        ' 01 line.
        VytvorDetailRiadkuUctZav(lRiadok, "518160", "Účet 518160, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)

        ' 4 
        lRiadok = VytvorRiadokUctZav(12, "R.4.", 12, "Dane a poplatky",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' 4.1 
        lRiadok = VytvorRiadokUctZav(13, "R.4.1.", 13, "Daň z motorových vozidiel",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' Heading R.4. was created above with no details. These lines feed R.4.1. with account
        ' 531010 under HS 01, 04, 05 and 10.
        VytvorDetailRiadkuUctZav(lRiadok, "531010", "Účet 531010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "531010", "Účet 531010, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "531010", "Účet 531010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "531010", "Účet 531010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)


        ' 4.2
        lRiadok = VytvorRiadokUctZav(14, "R.4.2.", 14, "Daň z nehnuteľnosti",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' R.4.2. maps 532010 under HS 10 to 15 and 20 only. Unlike the R.4.1. account, it has no
        ' HS 01 line.
        VytvorDetailRiadkuUctZav(lRiadok, "532010", "Účet 532010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "532010", "Účet 532010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "532010", "Účet 532010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "532010", "Účet 532010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "532010", "Účet 532010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "532010", "Účet 532010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "532010", "Účet 532010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' 4.3
        lRiadok = VytvorRiadokUctZav(15, "R.4.3.  ", 15, "Ostatné dane a poplatky",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' R.4.3. gathers three accounts with different HS lists: 538020 with six codes, 538030
        ' with four and 538040 with three, thirteen lines in total.
        VytvorDetailRiadkuUctZav(lRiadok, "538020", "Účet 538020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538020", "Účet 538020, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538020", "Účet 538020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538020", "Účet 538020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538020", "Účet 538020, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538020", "Účet 538020, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "538030", "Účet 538030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538030", "Účet 538030, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538030", "Účet 538030, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538030", "Účet 538030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "538040", "Účet 538040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538040", "Účet 538040, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "538040", "Účet 538040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)

        ' 5 
        lRiadok = VytvorRiadokUctZav(16, "R.5.", 16, "Iné prevádzkové náklady",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' 5.1
        lRiadok = VytvorRiadokUctZav(17, "R.5.1.", 17, "Ostatné náklady na hospodársku činnosť",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' Heading R.5. has no details. R.5.1. starts with 511020 under HS 01, while its neighbours
        ' 511010 and 511011 stay in R.2.1.
        VytvorDetailRiadkuUctZav(lRiadok, "511020", "Účet 511020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' These lines complete account 518090 for the HS codes not used in R.3.2. Adding HS 01
        ' here as well would put the same account and HS pair under two rows.
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 07", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "07", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "518090", "Účet 518090, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' 548010, 548020, 548030 and 548060 are each mapped with HS 01 only, and all four feed
        ' R.5.1.
        VytvorDetailRiadkuUctZav(lRiadok, "548010", "Účet 548010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "548020", "Účet 548020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "548030", "Účet 548030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        VytvorDetailRiadkuUctZav(lRiadok, "548060", "Účet 548060, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' 6
        lRiadok = VytvorRiadokUctZav(18, "R.6.", 18, "Odpisy",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' 6.1 
        lRiadok = VytvorRiadokUctZav(19, "R.6.1.", 19, "Hmot. a nehmot.majetok nepriamo súvisiaci s výrobou tepla",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' Heading R.6. has no details. R.6.1. takes 551010, 551020 and 551030, each under HS 01
        ' only.
        VytvorDetailRiadkuUctZav(lRiadok, "551010", "Účet 551010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "551020", "Účet 551020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "551030", "Účet 551030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' 7 
        lRiadok = VytvorRiadokUctZav(20, "R.7.", 20, "Finančné náklady",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)


        ' 7.1
        lRiadok = VytvorRiadokUctZav(21, "R.7.1", 21, "Ostatné finančné náklady",
                      "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "R", False)

        ' Heading R.7. has no details. Its sub row is labelled R.7.1 without the trailing dot the
        ' other labels use. Label strings are passed exactly as written, as are the trailing
        ' spaces in labels such as R.1.1. and R.3.1.
        VytvorDetailRiadkuUctZav(lRiadok, "568010", "Účet 568010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "568020", "Účet 568020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' 568040 is the one account in R.7.1. with more than one HS code, listed under 01, 10, 11
        ' and 12.
        VytvorDetailRiadkuUctZav(lRiadok, "568040", "Účet 568040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "568040", "Účet 568040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "568040", "Účet 568040, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(lRiadok, "568040", "Účet 568040, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)

        ' Final detail of the definition. R.7.1. is the last row created, and nothing after this
        ' call uses lRiadok.
        VytvorDetailRiadkuUctZav(lRiadok, "568060", "Účet 568060, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

    End Sub

End Class
