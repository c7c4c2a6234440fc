' Builds the definition of an indirect-method cash-flow statement from a chart of account groups.
' The constructor sets the definition's code and version. VytvorVykazUctZav then fills the
' descriptive properties of the inherited Vykaz, creates every row through VytvorRiadky, calls
' VytvorSucty and finally ZapisData. Each row comes from VytvorRiadokUctZav, and details are
' attached through the returned handle vRodic. A detail either pulls account groups, each with a
' Plus or Mínus function and a napocet mode, or pulls a range of other rows. Ranges refer to the
' third argument of VytvorRiadokUctZav, not to creation order, so several totals name rows that
' are created after them.
Imports ObneDor.Fw.Data
''' <summary>
''' A concrete statement definition on top of UctZavierka. It supplies its own identifiers and
''' descriptive properties, plus the full row layout. Everything else it relies on, such as row
''' storage and saving, comes from the base class.
''' </summary>
Public Class UctZavierka_2021_CashFlow
Inherits UctZavierka

    ''' <summary>
    ''' The application data is handed to the base constructor before anything else. The Kod and
    ''' Verzia set here carry the same values that VytvorVykazUctZav later writes onto Vykaz, so a
    ''' change to one pair needs the same change to the other.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        Kod = "CashFlow2021"
        Verzia = 1
    End Sub

    ''' <summary>
    ''' The order matters. The base call comes first, then the Vykaz properties, then the rows, then
    ''' VytvorSucty, and ZapisData is called last. This way ZapisData sees a definition whose rows
    ''' and details are all present.
    ''' </summary>
    Public Overrides Sub VytvorVykazUctZav()
        ' Because the base call runs first, the assignments below win over anything it may give
        ' the same Vykaz properties.
        MyBase.VytvorVykazUctZav()

        ' The description text names the indirect method and the period from which the definition
        ' applies. It is shown as free text and is not parsed by anything in this code.
        Vykaz.Popis = "Cash flow - nepriama metóda. Definícia platná od 1.1.2021"
        Vykaz.PlatnostOd = New DateTime(2021, 1, 1)
        ' TypVykazu and DruhVykazu are separate properties. The first gets the specific definition
        ' type and the second gets the general cash-flow kind, so both must be set for the
        ' statement to be identified at both levels.
        Vykaz.TypVykazu = eUctZavTypDefinicie.UctZavierka2021CashFlow
        ' These mirror the Kod and Verzia given to the object in the constructor. Keep the two
        ' places equal.
        Vykaz.Kod = "CashFlow2021"
        Vykaz.Verzia = 1
        ' Both import properties receive the same marker string, one for the balance-sheet import
        ' and one for the income-statement import.
        Vykaz.VfpImportSuvaha = "NieImportVFP"
        Vykaz.VfpImportVysledovka = "NieImportVFP"
        Vykaz.DruhVykazu = eDruhVykazu.CashFlow

        ' Rows must exist before anything that reads them runs, which is why VytvorRiadky precedes
        ' VytvorSucty and ZapisData.
        VytvorRiadky()
        VytvorSucty()
        ZapisData()
    End Sub

    Protected Sub VytvorSucty()
    End Sub

    ''' <summary>
    ''' Creates 84 rows, with first arguments 1 to 84 in creation order. The third argument is the
    ''' number that range details use to refer to a row; for example, A.1. is created fifth but is
    ''' numbered 201. Every row passes the same trailing path-like string and False. A row that gets
    ''' no detail call here has nothing attached to it by this method.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        ' Holds the row most recently created. Every detail call below uses it, so a detail call
        ' must come right after the VytvorRiadokUctZav of the row it belongs to. Moving one above
        ' its row would attach it to the previous row instead.
        Dim vRodic As tUctZavDefiniciaRiadok


        ' The section header (904) and the heading row for pre-tax profit (903) get no details.
        ' Their numbers lie outside every range used below, so no total picks them up.
        vRodic = VytvorRiadokUctZav(1, "A.", 904, "Peňažné toky zo základných podnikateľských činností", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(2, "", 903, "Hospodársky výsledok z bežnej činnosti pred zdanením daňou z príjmov právnických osôb", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        ' Row Z (number 3) nets the account groups with the Vždy setting. Reading Plus as add and
        ' Mínus as subtract, group 5 at 800 and group 6 at 1000 give −800 + 1000 = 200, before 591
        ' and 592 are added. Row 3 is later added on its own to the totals numbered 240, 302 and
        ' 303.
        vRodic = VytvorRiadokUctZav(3, "Z", 3, "Zisk/strata", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "5", "Sumarizácia účt.skupiny 5", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "6", "Sumarizácia účt.skupiny 6", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "591", "Sumarizácia účt.skupiny 591", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "592", "Sumarizácia účt.skupiny 591", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Row S uses the same four groups with the signs of 5 and 6 swapped and the Nikdy setting
        ' instead of Vždy. No range in this method includes number 4, so this row feeds no total
        ' here.
        vRodic = VytvorRiadokUctZav(4, "S", 4, "Strata", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "5", "Sumarizácia účt.skupiny 5", eFunkcia.Plus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "6", "Sumarizácia účt.skupiny 6", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "591", "Sumarizácia účt.skupiny 591", eFunkcia.Plus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "592", "Sumarizácia účt.skupiny 591", eFunkcia.Plus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' A.1. (201) adds rows numbered 6 to 18 through one range detail. The range covers A.1.1.
        ' to A.1.13. inclusive. Row-range details pass eUctZavStlpec.Nič and no account text,
        ' unlike account details, which pass Brutto.
        vRodic = VytvorRiadokUctZav(5, "A.1.", 201, "Nepeňažné operácie ovplyvňujúce hospodársky výsledok z bežnej činnosti pred zdanením daňou z príjmov (+/-), (súčet A.1.1. až A.1.13.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 6, 18, "Sumarizácia riadkov A.1.1.(6) až A.1.13(18)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Group 551 is pulled here with Vždy and again in A.1.2. with Nikdy. Each row is evaluated
        ' separately, so the same group can contribute to both.
        vRodic = VytvorRiadokUctZav(6, "A.1.1.", 6, "Odpisy dlhodobého  nehmotného majetku a dlhodobého hmotného majetku", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "551", "Sumarizácia účt.skupiny 551", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' All three groups in A.1.2. use the Nikdy setting, the same one used by row S, while the
        ' neighbouring rows use Vždy.
        vRodic = VytvorRiadokUctZav(7, "A.1.2.", 7, "Zostatková hodnota dlhodobého nehmotného majetku a dlhodobého hmotného majetku účtovaná pri vyradení tohto majetku do nákladov, s výnimkou jeho predaja (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "551", "Účet 551 doplniť analytiku", eFunkcia.Plus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "543", "Účet 543 doplniť analytiku", eFunkcia.Plus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "549", "Účet 549 doplniť analytiku", eFunkcia.Plus, eUplatnitPodlaZnamienka.Nikdy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 557 is added and group 667 is subtracted. With 557 at 120 and 667 at 20, the row
        ' comes to 100.
        vRodic = VytvorRiadokUctZav(8, "A.1.3.", 8, "Odpis opravnej položky k nadobudnutému majetku", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "557", "Sumarizácia účt.skupiny 557", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "667", "Sumarizácia účt.skupiny 667", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' From this row on, many details use the Obraty mode instead of Zostatok. The mode chosen
        ' decides which amount of the group is taken, so switching it changes the row even when
        ' the group and sign stay the same.
        vRodic = VytvorRiadokUctZav(9, "A.1.4.", 9, "Zmena stavu dlhodobých rezerv", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "451", "Sumarizácia účt.skupiny 451", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "323", "Sumarizácia účt.skupiny 323", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' Sixteen groups, all Plus with Obraty: 091 to 098, 191 to 196, 291 and 391. Group 291 is
        ' also pulled in A.2.4., so it reaches the operating totals through both A.1. and A.2.
        vRodic = VytvorRiadokUctZav(10, "A.1.5.", 10, "Zmena stavu opravných položiek", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "091", "Sumarizácia účt.skupiny 091", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "092", "Sumarizácia účt.skupiny 092", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "093", "Sumarizácia účt.skupiny 093", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "094", "Sumarizácia účt.skupiny 094", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "095", "Sumarizácia účt.skupiny 095", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "097", "Sumarizácia účt.skupiny 097", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "098", "Sumarizácia účt.skupiny 098", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "191", "Sumarizácia účt.skupiny 191", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "192", "Sumarizácia účt.skupiny 192", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "193", "Sumarizácia účt.skupiny 193", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "194", "Sumarizácia účt.skupiny 194", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "195", "Sumarizácia účt.skupiny 195", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "196", "Sumarizácia účt.skupiny 196", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "291", "Sumarizácia účt.skupiny 291", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "391", "Sumarizácia účt.skupiny 391", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' The signs differ by group: 381, 382 and 385 are Mínus, while 383 and 384 are Plus. With
        ' 381 at 10 and 383 at 4, the row comes to −10 + 4 = −6.
        vRodic = VytvorRiadokUctZav(11, "A.1.6.", 11, "Zmena stavu položiek časového rozlíšenia nákladov a výnosov (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "381", "Sumarizácia účt.skupiny 381", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "382", "Sumarizácia účt.skupiny 382", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "383", "Sumarizácia účt.skupiny 383", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "384", "Sumarizácia účt.skupiny 384", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "385", "Sumarizácia účt.skupiny 385", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' The two-character prefix "66" is passed, not a three-digit group. The same prefix is
        ' pulled again with Plus in B.12., so a balance of 50 gives −50 here and +50 there.
        vRodic = VytvorRiadokUctZav(12, "A.1.7.", 12, "Dividendy a iné podiely na zisku účtované do výnosov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "66", "Sumarizácia účt.skupiny 66", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 562 is added here and subtracted in A.4. and C.3. Each of those rows reads the
        ' group on its own.
        vRodic = VytvorRiadokUctZav(13, "A.1.8.", 13, "Úroky účtované do nákladov (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "562", "Sumarizácia účt.skupiny 562", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 662 is subtracted here but added in A.3. and B.11. A balance of 30 therefore gives
        ' −30 in this row, +30 in A.3. and +30 in B.11.
        vRodic = VytvorRiadokUctZav(14, "A.1.9.", 14, "Úroky účtované do výnosov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "662", "Sumarizácia účt.skupiny 662", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Rows numbered 15 and 16 count toward A.1. through the 6–18 range. They are also summed
        ' into G. (402) through the 15–16 range, so they contribute to two places.
        vRodic = VytvorRiadokUctZav(15, "A.1.10.", 15, "Kurzový zisk vyčíslený k peňažným prostriedkom a peňažným ekvivalentom ku dňu, ku ktorému sa zostavuje účtovná závierka (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "663", "Sumarizácia účt.skupiny 663", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 563 is added, the mirror of the 663 subtraction in the row above.
        vRodic = VytvorRiadokUctZav(16, "A.1.11.", 16, "Kurzová strata vyčíslený k peňažným prostriedkom a peňažným ekvivalentom ku dňu, ku ktorému sa zostavuje účtovná závierka (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "563", "Sumarizácia účt.skupiny 563", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 641 is added and 541 is subtracted; group 661 is added and 561 is subtracted. With
        ' 641 at 500 and 541 at 300, that pair contributes 200. Groups 641 and 661 are also pulled
        ' by rows in section B.
        vRodic = VytvorRiadokUctZav(17, "A.1.12.", 17, "Výsledok z predaja dlhodobého majetku, s výnimkou majetku, ktorý sa považuje za peňažný ekvivalent (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "641", "Sumarizácia účt.skupiny 641", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "541", "Sumarizácia účt.skupiny 541", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "661", "Sumarizácia účt.skupiny 661", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "561", "Sumarizácia účt.skupiny 561", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' No details are attached, yet the row stays inside the 6–18 range read by A.1.
        vRodic = VytvorRiadokUctZav(18, "A.1.13.", 18, "Ostatné položky nepeňažného charakteru, ktoré ovplyvňujú výsledok hospodárenia, s výnimkou tých, ktoré sa uvádzajú osobitne v iných častiach prehľadu peňažných tokov (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        ' A.2. (202) adds rows numbered 20 to 23 through one range detail.
        vRodic = VytvorRiadokUctZav(19, "A.2.", 202, "Vplyv zmien stavu pracovného kapitálu, ktorým sa na účely tohto opatrenia rozumie rozdiel medzi obežným majetkom a krátkodobými záväzkami s výnimkou položiek obežného majetku, ktoré ", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 20, 23, "Sumarizácia riadkov A.2.1.(20) až A.2.4(23)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Four groups read in Obraty mode. Group 379 is pulled here and again in A.2.2., so its
        ' amount reaches A.2. through both rows.
        vRodic = VytvorRiadokUctZav(20, "A.2.1.", 20, "nemame popis", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "311", "Sumarizácia účt.skupiny 311", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "314", "Sumarizácia účt.skupiny 314", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "315", "Sumarizácia účt.skupiny 315", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "379", "Sumarizácia účt.skupiny 379", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' Seven groups, all Plus with Obraty, including 379, which A.2.1. also uses.
        vRodic = VytvorRiadokUctZav(21, "A.2.2.", 21, "Zmena stavu pohľadávok z prevádzkovej  činnosti", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "321", "Sumarizácia účt.skupiny 321", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "324", "Sumarizácia účt.skupiny 324", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "325", "Sumarizácia účt.skupiny 325", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "379", "Sumarizácia účt.skupiny 379", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "342", "Sumarizácia účt.skupiny 342", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "336", "Sumarizácia účt.skupiny 336", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' Nine inventory groups from 112 to 139, all Plus with Obraty.
        vRodic = VytvorRiadokUctZav(22, "A.2.3.", 22, "Zmena stavu zásob", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "112", "Sumarizácia účt.skupiny 112", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "119", "Sumarizácia účt.skupiny 119", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "121", "Sumarizácia účt.skupiny 121", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "122", "Sumarizácia účt.skupiny 122", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "123", "Sumarizácia účt.skupiny 123", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "124", "Sumarizácia účt.skupiny 124", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "132", "Sumarizácia účt.skupiny 132", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "133", "Sumarizácia účt.skupiny 133", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "139", "Sumarizácia účt.skupiny 139", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' Group 291 is pulled here as well as in A.1.5.
        vRodic = VytvorRiadokUctZav(23, "A.2.4.", 23, "Zmena stavu krátkodobého finančného majetku s výnimkou majetku, ktorý je súčasťou peňažných prostriedkov a peňažných ekvivalentov(-/+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "251", "Sumarizácia účt.skupiny 251", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "252", "Sumarizácia účt.skupiny 252", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "253", "Sumarizácia účt.skupiny 253", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "256", "Sumarizácia účt.skupiny 256", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "257", "Sumarizácia účt.skupiny 257", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "259", "Sumarizácia účt.skupiny 259", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)
        VytvorDetailRiadkuUctZav(vRodic, "291", "Sumarizácia účt.skupiny 291", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' Number 240 lies outside the 201–206 and 201–209 ranges, so this intermediate total is
        ' not pulled into rows 302 or 303. The total is made of two range details: A.1. and A.2.
        ' (201–202), then row Z (3) on its own.
        vRodic = VytvorRiadokUctZav(24, "", 240, "Peňažné toky z prevádzkovej činnosti s výnimkou príjmov a výdavkov, ktoré sa uvádzajú osobitne v iných častiach prehľadu peňažných tokov(+/-), (súčet Z/S + A.1. + A.2.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 201, 202, "Sumarizácia riadkov A.1.(201) až A.2.(202)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Row 3 is included through a single-row range, not an account detail, so its netting of
        ' groups 5 and 6 is reused here rather than recomputed.
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 3, 3, "Sumarizácia riadkov 3-3", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Group 662 is pulled again with Plus, independently of its Mínus use in A.1.9.
        vRodic = VytvorRiadokUctZav(25, "A.3.", 203, "Prijaté úroky, s výnimkou tých, ktoré sa začleňujú do finančných činností (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "662", "Sumarizácia účt.skupiny 662", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 562 is subtracted here, while A.1.8. adds it.
        vRodic = VytvorRiadokUctZav(26, "A.4.", 204, "Výdavky na zaplatené úroky, s výnimkou tých, ktoré sa začleňujú do finančných činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "562", "Sumarizácia účt.skupiny 562", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Four groups added in Zostatok mode: 661, 664, 665 and 666. Group 661 also feeds A.1.12.
        ' and B.6.
        vRodic = VytvorRiadokUctZav(27, "A.5.", 205, "Príjmy z dividend a iných podielov na zisku, s výnimkou tých, ktoré sa začleňujú do invesičných činností (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "661", "Sumarizácia účt.skupiny 661", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "664", "Sumarizácia účt.skupiny 664", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "665", "Sumarizácia účt.skupiny 665", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "666", "Sumarizácia účt.skupiny 666", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 364 is read in MaDat mode here, whereas C.4. reads the same group in Zostatok
        ' mode. The two rows can therefore take different amounts from it.
        vRodic = VytvorRiadokUctZav(28, "A.6.", 206, "Výdavky na zaplatené dividendy a iné podiely na zisku, s výnimkou tých, ktoré sa začleňujú do finančných činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "364", "Sumarizácia účt.skupiny 364", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)

        ' Number 302 is also outside 201–209, so A. (303) does not pick up this subtotal. Its
        ' range 201–206 spans A.1. and A.2. and rows A.3. to A.6.
        vRodic = VytvorRiadokUctZav(29, "", 302, "Peňažné toky z prevádzkových činností (súčet z/s + A.1 až A.6)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 201, 206, "Sumarizácia riadkov A.1.(201) až A.6.(206)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 3, 3, "Sumarizácia riadkov 3-3", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Group 341 in MaDat mode and group 591 in Zostatok mode are both subtracted. B.15. and
        ' C.7. pull 341 again in Zostatok mode.
        vRodic = VytvorRiadokUctZav(30, "A.7.", 207, "Výdavky na daň z príjmov účtovnej jednotky, s výnimkou tých, ktoré sa začleňujú do investičných činností alebo finančných činností (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
        VytvorDetailRiadkuUctZav(vRodic, "591", "Sumarizácia účt.skupiny 591", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' A.8. and A.9. get no details but are numbered 208 and 209, inside the 201–209 range that
        ' A. reads.
        vRodic = VytvorRiadokUctZav(31, "A.8.", 208, "Nemame popis", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        vRodic = VytvorRiadokUctZav(32, "A.9.", 209, "Príjmy výnimočného rozsahu alebo výskytu vzťahujúce sa na prevádzkovú činnosti (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        ' A. (303) adds every row numbered 201 to 209, plus row Z. D. (400) later reads this row
        ' by its number 303.
        vRodic = VytvorRiadokUctZav(33, "A.", 303, "Čisté peňažné toky z prevádzkovej činnosti (+/-), (súčet Z/S + A.1. až A.9.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 201, 209, "Sumarizácia riadkov A.1.(201) až A.9.(209)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 3, 3, "Sumarizácia riadkov 3-3", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' The investing header is numbered 34, just below the 35–51 range that B. sums, so it
        ' stays out of that total.
        vRodic = VytvorRiadokUctZav(34, "", 34, "Peňažné toky investičnej činnosti", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        ' Group 041 is subtracted in MaDat mode and group 051 is added in Obraty mode. The two use
        ' different modes, so each takes a different kind of amount from its group.
        vRodic = VytvorRiadokUctZav(35, "B.1.", 35, "Výdavky na obstaranie dlohodobého nehmotného majetku (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "041", "Sumarizácia účt.skupiny 041", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
        VytvorDetailRiadkuUctZav(vRodic, "051", "Sumarizácia účt.skupiny 051", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' Same pattern as B.1.: 042 is subtracted in MaDat mode and 052 is added in Obraty mode.
        vRodic = VytvorRiadokUctZav(36, "B.2.", 36, "Výdavky na obstaranie dlohodobého hmotného majetku (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "042", "Sumarizácia účt.skupiny 042", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
        VytvorDetailRiadkuUctZav(vRodic, "052", "Sumarizácia účt.skupiny 052", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Obraty, 100)

        ' All five groups are subtracted. Groups 043 and 061 use MaDat mode, while 062, 063 and
        ' 065 use Zostatok mode.
        vRodic = VytvorRiadokUctZav(37, "B.3.", 37, "Výdavky na obstaranie dlhodobých cenných papierov a podielov v iných účtovných jednotkách, s výnimkou cenných papierov, ktoré sa považujú za peňažné ekvivalenty a cenných papierov určených na predaj alebo obchodovanie (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "043", "Sumarizácia účt.skupiny 042", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
        VytvorDetailRiadkuUctZav(vRodic, "061", "Sumarizácia účt.skupiny 061", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
        VytvorDetailRiadkuUctZav(vRodic, "062", "Sumarizácia účt.skupiny 062", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "063", "Sumarizácia účt.skupiny 063", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(vRodic, "065", "Sumarizácia účt.skupiny 065", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' B.4. and B.5. both pull group 641 with the same settings, and both fall in the 35–51
        ' range. The group's amount therefore reaches B. once through each row.
        vRodic = VytvorRiadokUctZav(38, "B.4.", 38, "Príjmy z predaja dlhodobého nehmotného majetku (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "641", "Sumarizácia účt.skupiny 641", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        vRodic = VytvorRiadokUctZav(39, "B.5.", 39, "Príjmy z predaja dlhodobého hmotného majetku (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "641", "Sumarizácia účt.skupiny 641", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 661 is pulled here and also in A.1.12. and A.5.
        vRodic = VytvorRiadokUctZav(40, "B.6.", 40, "Príjmy z predaja dlhodobých cenných papierov a podielov v iných účtovných jednotkách, s výnimkou cenných papierov, ktoré sa považujú za peňažné ekvivalenty a cenných papierov určených na predaj alebo na obchodovanie (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "661", "Sumarizácia účt.skupiny 661", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 479 is subtracted in MaDat mode. Groups 066 and 067 follow.
        vRodic = VytvorRiadokUctZav(41, "B.7.", 41, "Výdavky na dlhodobé pôžičky poskytnuté účtovnou jednotkou inej účtovnej jednotke, ktorá je súčasťou konsolidovaného celku (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "479", "Sumarizácia účt.skupiny 479", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
        ' Groups 066 and 067 each appear twice, once in MaDat mode and once in Dal mode, all with
        ' Mínus. If 066 gives 40 in MaDat mode and 10 in Dal mode, it contributes −40 − 10 = −50
        ' to this row.
        VytvorDetailRiadkuUctZav(vRodic, "066", "Sumarizácia účt.skupiny 066 oproti 221,211", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
        VytvorDetailRiadkuUctZav(vRodic, "067", "Sumarizácia účt.skupiny 066 oproti 221,211", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.MaDat, 100)
        VytvorDetailRiadkuUctZav(vRodic, "066", "Sumarizácia účt.skupiny 066 oproti 221,211", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)
        VytvorDetailRiadkuUctZav(vRodic, "067", "Sumarizácia účt.skupiny 066 oproti 221,211", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Dal, 100)

        ' B.8. to B.10. get no details but lie inside the 35–51 range.
        vRodic = VytvorRiadokUctZav(42, "B.8.", 42, "Príjmy zo splácania dlhodobých pôžičiek poskytnuté účtovnou jednotkou inej účtovnej jednotke, ktorá je súčasťou konsolidovaného celku (-) ", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        vRodic = VytvorRiadokUctZav(43, "B.9.", 43, "Výdavky na dlhodobé pôžičky poskytnutých účtovnou jednotkou s výnimkou pôžičiek poskytnutých účtovnej jednotke, ktorá je súčasťou konsolidovaného celku (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        vRodic = VytvorRiadokUctZav(44, "B.10.", 44, "Príjmy zo splácania pôžičiek poskytnutných účtovnou jednotkou s výnimkou pôžičiek poskytnutých účtovnej jednotke, ktorá je súčasťou konsolidovaného celku (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        ' A third use of group 662 with Plus, alongside A.3.
        vRodic = VytvorRiadokUctZav(45, "B.11.", 45, "Prijaté úroky, s výnimkou tých, ktoré sa začleňujú do prevádzkových činností (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "662", "Sumarizácia účt.skupiny 662", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Prefix "66" is added here, the opposite sign of its use in A.1.7.
        vRodic = VytvorRiadokUctZav(46, "B.12.", 46, "Príjmy z dividend a iných podielov na zisku, s výnimkou tých, ktoré sa začleňujú do prevádzkových činností (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "66", "Sumarizácia účt.skupiny 66x", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' B.13. and B.14. get no details.
        vRodic = VytvorRiadokUctZav(47, "B.13.", 47, "Výdavky súvisiace s derivátmi s výmikou, ak sú určené na predaj alebo na obchodovanie, alebo ak sa tieto výdavky považujú za peňažné toky z fin. činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        vRodic = VytvorRiadokUctZav(48, "B.14.", 48, "Príjmy súvisiace s derivátmi s výminkou, ak sú určené na predaj alebo na obchodovanie, alebo ak sa tieto výdavky považujú za peňažné toky z finannčnej činnnosti (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        ' Group 341 is subtracted in Zostatok mode, unlike the MaDat reading in A.7.
        vRodic = VytvorRiadokUctZav(49, "B.15.", 49, "Výdavky na daň z príjmov účtovnej jednotky, ak je ju možné začleniť do investičných činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' B.16. and B.17. get no details. B.17. is number 51, the upper end of the range B. sums.
        vRodic = VytvorRiadokUctZav(50, "B.16.", 50, "Ostatné príjmy vzťahujúce sa na investičnú činnosť (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        vRodic = VytvorRiadokUctZav(51, "B.17.", 51, "Ostatné výdavky vzťahujúce sa na investičnú činnosť (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        ' B. (304) adds rows numbered 35 to 51, which covers B.1. to B.17. D. later reads this row
        ' by its number.
        vRodic = VytvorRiadokUctZav(52, "B.", 304, "Čisté peňažné toky z investičnej činnosti (súčet B.1. až B.17.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 35, 51, "Sumarizácia riadkov B.1.(35) až B.2.(51)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' The financing header is number 53, outside every range, so no total includes it.
        vRodic = VytvorRiadokUctZav(53, "", 53, "Peňažné toky z finančnej činnosti", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        ' C.1. (211) refers to rows numbered 55 to 62, which are created after it. The reference
        ' works by number, so it names rows that do not yet exist at this call.
        vRodic = VytvorRiadokUctZav(54, "C.1.", 211, "Penažné toky vo vlastnom imaní (súčet C.1.1. až C.1.8.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 55, 62, "Sumarizácia riadkov C.1.1.(55) až C.1.8.(62)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Rows C.1.1. to C.1.8. get no details in this method. C.1. therefore receives nothing
        ' from them here.
        vRodic = VytvorRiadokUctZav(55, "C.1.1.", 55, "Príjmy z upísaných akcií a obchodných podielov (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(56, "C.1.2.", 56, "Príjmy z ďalších vkladov do vlastného imania spoločníkmi alebo fyzickou osobou, ktorá je účtovnou jedntkou (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(57, "C.1.3.", 57, "Prijaté peňažné dary (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(58, "C.1.4.", 58, "Príjmy z úhrady straty spoločníkmi (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(59, "C.1.5.", 59, "Výdavky na obstaranie alebo spätné odkúpenie vlastných akcií a vlastných obchodných podielov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(60, "C.1.6.", 60, "Výdavky spojené so znížením fondov vytvorených účtovnou jednotkou (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(61, "C.1.7.", 61, "Výdavky na vyplatenie podielu na vlastnom imaní spoločníkmi účtovnej jednotky a fyzickou osobou, ktorá je účtovnou jednotkou (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(62, "C.1.8.", 62, "Výdavky z iných dôvodov, ktoré súvisia so znížením vlastného imania (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        ' C.2. (212) is built from eight single-row references instead of one range, so each row
        ' can carry its own sign. Odd positions (64, 66, 68, 70) are Plus and even positions (65,
        ' 67, 69, 71) are Mínus. All eight rows are created after this point.
        vRodic = VytvorRiadokUctZav(63, "C.2.", 212, "Peňažné toky vznikajúce z dlhodobých záväzkov a krátkodobých záväzkou z finančnej činnosti (súčet C.2.1. až C.2.8.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 64, 64, "Sumarizácia riadkov C.2.1.(64)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 65, 65, "Sumarizácia riadkov C.2.2.(65)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 66, 66, "Sumarizácia riadkov C.2.3.(66)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 67, 67, "Sumarizácia riadkov C.2.4.(67)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 68, 68, "Sumarizácia riadkov C.2.5.(68)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 69, 69, "Sumarizácia riadkov C.2.6.(69)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 70, 70, "Sumarizácia riadkov C.2.7.(70)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 71, 71, "Sumarizácia riadkov C.2.8.(71)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Rows 64 to 71 get no details here. The alternating signs in C.2. are what would turn
        ' their amounts into receipts and payments.
        vRodic = VytvorRiadokUctZav(64, "C.2.1.", 64, "Príjmy z emisie dlhových cenných papierov (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(65, "C.2.2.", 65, "Výdavky na úhradu záväzkov z dlhových cenných papierov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(66, "C.2.3.", 66, "Príjmy z úverov a pôžičiek, ktoré poskystla účtovnej jednotke banka, pobočka zahraničnej banky alebo iná fyzická osoba alebo právnická osoba, ak sa vzťahujú na činnosť súvisiacu s jej predmetom podnikania (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(67, "C.2.4.", 67, "Výdavky na splácanie úverov a pôžičiek, ktoré poskytla účtovnej jednotke banka, pobočka zahraničnej banky alebo iná fyzická osoba alebo právnická osoba, ak sa vzťahujú na činnosť súvisiacu s jej predmetom podnikania (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(68, "C.2.5.", 68, "Príjmy z prijatých pôžičiek (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(69, "C.2.6.", 69, "Výdavky na splácanie pôžičiek (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(70, "C.2.7.", 70, "Príjmy z ostatných dlhodobých záväzkov a krátkodobých záväzkov vyplývajúcich z finančnej činnosti účtovnej jednotky, s výnimkou tých, ktoré sa uvádzajú osobitne v inej časti prehľadu peňažných tokov (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        vRodic = VytvorRiadokUctZav(71, "C.2.8.", 71, "Výdavky na splácanie ostatných dlhodobých záväzkov a krátkodobých záväzkov vyplývajúcich z finančnej činnosti účtovnej jednotky, s výnimkou tých, ktoré sa uvádzajú osobitne v inej časti prehľadu penažných tokov (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        ' Group 562 is subtracted in C.3. The C. total then applies Mínus to row 72 as well.
        vRodic = VytvorRiadokUctZav(72, "C.3.", 72, "Výdavky na zaplatené úroky, s výnimkou tých, ktoré sa začleňujú do prevádzkových činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "562", "Sumarizácia účt.skupiny 562", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 364 in Zostatok mode, subtracted. C. again applies Mínus to this row.
        vRodic = VytvorRiadokUctZav(73, "C.4.", 73, "Výdavky na vyplatené dividendy a iné podiely na zisku, s výnimkou tých, ktoré sa začleňujú do prevádzkových činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "364", "Sumarizácia účt.skupiny 364", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' C.5. and C.6. get no details.
        vRodic = VytvorRiadokUctZav(74, "C.5.", 74, "Výdavky na zaplatené úroky, s výnimkou tých, ktoré sa začleňujú do prevádzkových činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        vRodic = VytvorRiadokUctZav(75, "C.6.", 75, "Príjmy súvisiace s derivátmi, s výnimkou, ak sú určené na predaj alebo na obchodovanie, alebo ak sa považujú za peňažné toky z investičnej činnosti (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        ' Group 341 is subtracted in Zostatok mode. C. applies Mínus to row 76 once more.
        vRodic = VytvorRiadokUctZav(76, "C.7.", 76, "Výdavky na daň z príjmov účtovnej jednotky, ak ich možno začleniť do finančných činností (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZav(vRodic, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' C.8. and C.9. get no details. C. applies Mínus to both.
        vRodic = VytvorRiadokUctZav(77, "C.8.", 77, "Výdavky ostatné príjmy vzťahujúce sa na finančnú činnosť (+)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        vRodic = VytvorRiadokUctZav(78, "C.9.", 78, "Ostatném výdavky vzťahujúce sa na finančnú činnosť (-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        ' C. (305) adds C.1. and C.2. through the 211–212 range, then takes each of rows 72 to 78
        ' separately so each can have its own sign.
        vRodic = VytvorRiadokUctZav(79, "C.", 305, "Čisté peňažné toky z finančnej činnosti (súčet C.1. až C.9.)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 211, 212, "Sumarizácia riadkov C.1.(211) až C.2.(212)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Reading Mínus as subtraction, the signs compound. With group 562 at 30, C.3. comes to
        ' −30, and subtracting row 72 here adds 30 to C. The same happens for rows 73 and 76.
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 72, 72, "Sumarizácia riadkov C.3.(72)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 73, 73, "Sumarizácia riadkov C.4.(73)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 74, 74, "Sumarizácia riadkov C.5.(74)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 75, 75, "Sumarizácia riadkov C.6.(75)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 76, 76, "Sumarizácia riadkov C.7.(76)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 77, 77, "Sumarizácia riadkov C.8.(77)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 78, 78, "Sumarizácia riadkov C.9.(78)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' D. (400) adds the three section totals by number: A. (303), B. (304) and C. (305). Each
        ' is a single-row range.
        vRodic = VytvorRiadokUctZav(80, "D.", 400, "Čisté zvýšenie aleb zníženie peňažných prostriedkov (+/-) (súčet A+B+C)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 303, 303, "Sumarizácia riadkov A.(303)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 304, 304, "Sumarizácia riadkov B.(304)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 305, 305, "Sumarizácia riadkov C.(305)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' E. (401) gets no details. It still falls in the 400–402 range that H. reads.
        vRodic = VytvorRiadokUctZav(81, "E.", 401, "Stav peňažných prostriedkov a peňažných ekvivalentov na začiatku účtovného obdobia (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)

        ' F. (500) refers to H. (403) and G. (402), both created below it. The references are by
        ' number, so they name rows that do not yet exist at this call. F. comes out as H. plus G.
        vRodic = VytvorRiadokUctZav(82, "F.", 500, "Stav peňažných prostriedkov a peňažných ekvivalentov na konci účtovného obdobia, upravený o kurzové rozdiely vyčíslené ku dňu, ku ktorému sa zostavuje účtovná závierka (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 403, 403, "Sumarizácia riadkov H.(403)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 402, 402, "Sumarizácia riadkov G.(402)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' G. (402) adds rows numbered 15 and 16, the two exchange-rate rows from A.1.
        vRodic = VytvorRiadokUctZav(83, "G.", 402, "Kurzové rozdiely  vyčíslené k peňažným prostriedkom a peňažným ekvivalentom ku dňu, ku ktorému sa zostavuje účtovná závierka (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 15, 16, "Sumarizácia riadkov A.1.10.(15) a A.1.11.(16)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' H. (403) adds rows numbered 400 to 402, that is D., E. and G. F. then adds G. to this
        ' result again.
        vRodic = VytvorRiadokUctZav(84, "H.", 403, "Zostatok peňažných prostriedkov a peňažných ekvivalentov na konci účtovného obdobia, upravený o kurzové rozdiely vyčíslené ku dňu, ku ktorému sa zostavuje účtovná závierka (+/-)", "", "", eUctZavVykaz.CashFlow, eUctZavZaradenie.CashFlow, "//telo|ucMuj1Suvaha|r02", False)
        VytvorDetailRiadkuUctZavRiadkom(vRodic, 400, 402, "Sumarizácia riadkov D.(400) + E.(401) + G.(402)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
    End Sub

End Class
