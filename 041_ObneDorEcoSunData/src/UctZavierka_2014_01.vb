''' <summary>
''' Builds one complete financial-statement definition, identified by Kod "Pod2014" and Verzia 1, on
''' top of the UctZavierka base class. VytvorVykazUctZav drives the work: it lets the base class
''' prepare Vykaz, stamps the header fields, calls VytvorRiadky to register every balance-sheet and
''' income-statement row with the details that feed it, calls the empty VytvorSucty, and ends with
''' ZapisData. Rows are linked only through the integer codes passed as the third argument of
''' VytvorRiadokUctZav, which the row-range details refer to. Those codes are therefore the shared
''' state that keeps every total consistent.
''' </summary>
Public Class UctZavierka_2014_01
    Inherits UctZavierka

    ''' <summary>
    ''' Hands the application data straight to the base constructor and then sets Kod and Verzia on
    ''' this object. The same two values are written again onto Vykaz in VytvorVykazUctZav, so
    ''' changing one place without the other leaves the object and its statement header disagreeing.
    ''' </summary>
    Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        Kod = "Pod2014"
        Verzia = 1
    End Sub

    ''' <summary>
    ''' Order matters here. The base call runs first because the lines after it write into Vykaz,
    ''' which this method never creates itself. Rows are registered only after the header is filled,
    ''' and ZapisData comes last, so whatever it records sees the finished definition.
    ''' </summary>
    Public Overrides Sub VytvorVykazUctZav()
        MyBase.VytvorVykazUctZav()

        ' Header values are stamped after the base call so they take effect over anything the base
        ' method assigned. PlatnostOd is built with New Date(year, month, day), so the validity
        ' start carries no time-of-day part.
        Vykaz.Popis = "Účtovná závierka podnikateľov platná od 1.1.2014"
        Vykaz.PlatnostOd = New Date(2014, 1, 1)
        ' TypVykazu selects the UctZavierka2014 member of eUctZavTypDefinicie. This is the only
        ' place in this class where that enum member is assigned.
        Vykaz.TypVykazu = eUctZavTypDefinicie.UctZavierka2014
        ' Kod and Verzia repeat the constructor's values ("Pod2014" and 1). Keep both pairs
        ' identical when the template is renumbered.
        Vykaz.Kod = "Pod2014"
        Vykaz.Verzia = 1
        ' Both import settings receive the same literal, so the balance sheet and the income
        ' statement are configured alike in this respect.
        Vykaz.VfpImportSuvaha = "NieImportVFP"
        Vykaz.VfpImportVysledovka = "NieImportVFP"

        ' Rows are built before sums, but VytvorSucty has an empty body. Every total in this
        ' template therefore comes from the row-range details attached inside VytvorRiadky.
        VytvorRiadky()
        VytvorSucty()

        ' Called last, after every row and detail has been registered, so its input is the
        ' complete definition rather than a partial one.
        ZapisData()
    End Sub

    ''' <summary>
    ''' Has an empty body and is declared Protected, not Overrides, so calling it changes nothing.
    ''' Sums are instead attached to their rows in VytvorRiadky through
    ''' VytvorDetailRiadkuUctZavRiadkom.
    ''' </summary>
    Protected Sub VytvorSucty()

    End Sub

    ''' <summary>
    ''' Registers the balance sheet first (rows 1 to 145), then the income statement (rows 1 to 61).
    ''' Each row is followed immediately by its details, because every detail call takes the riadok
    ''' returned by the latest VytvorRiadokUctZav. Two kinds of detail appear.
    ''' VytvorDetailRiadkuUctZav takes an account-group string, sign function, sign rule and column.
    ''' VytvorDetailRiadkuUctZavRiadkom takes a from-to range of row codes. The range bounds match
    ''' the third argument of VytvorRiadokUctZav, not the printed row number.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        ' Arguments in order: row number, printed label prefix, the code that row ranges use to
        ' reach this row, Slovak, English and German captions, statement, classification, a path
        ' string whose last segment repeats the row number (r001), and False, which every row in
        ' this method passes. Row 1 is the asset total, and its code 420 is what row 100's profit
        ' formula starts from.
        Dim riadok As tUctZavDefiniciaRiadok = VytvorRiadokUctZav(1, "", 420, "SPOLU MAJETOK (r.02+33+74)", "TOTAL ASSETS (l.02+33+74)", "Vermögensgegenstände (Z.02+33+74)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r001", False)
        ' The three details add rows 2, 33 and 74 through their codes 330, 410 and 211. Each uses
        ' a one-element range (from equals to), so exactly one row is picked per detail. Every
        ' row-range detail in this method passes eUctZavStlpec.Nič and Zostatok, while account
        ' details name Brutto or Korekcia.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 330, 330, "Sumarizácia riadkov 2(330)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 410, 410, "Sumarizácia riadkov 33(410)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 211, 211, "Sumarizácia riadkov 74(211)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Row 2 carries code 330 rather than 2, so no numeric range over leaf rows can include it
        ' by accident. It adds the codes 219, 218 and 217 of rows 3, 11 and 21, each again as a
        ' single-element range.
        riadok = VytvorRiadokUctZav(2, "A.", 330, "NEOBEŽNÝ MAJETOK (r.03+11+21)", "Non-current assets (l.03+11+21)", "Anlageverögen (Z.03+11+21)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r002", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 219, 219, "Sumarizácia riadkov 3(219)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 218, 218, "Sumarizácia riadkov 11(218)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 217, 217, "Sumarizácia riadkov 21(217)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Subtotal rows such as this one get a code (219) far from their row number. Only leaf
        ' rows keep code equal to number, which is what lets a plain range like 4 to 10 address
        ' them.
        riadok = VytvorRiadokUctZav(3, "A.I.", 219, "DLHODOBÝ NEHMOTNÝ MAJETOK (r.04 až 10)", "Non-current intangibleassets total (l.04 to 10)", "Langfriste immaterielle Vermögensgegenstände Summe (Z.04 bis 10)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r003", False)
        ' The range 4 to 10 covers exactly the seven leaf rows below. A new leaf inserted here
        ' needs a code inside that range to be counted. A new subtotal needs a code outside it, or
        ' its children would be counted twice.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 4, 10, "Sumarizácia riadkov 4 až 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' First leaf row fed directly from accounts. Only the first sibling carries the full
        ' outline prefix (A.I.1.); later siblings show an indented ordinal, and the spaces are
        ' part of the label text.
        riadok = VytvorRiadokUctZav(4, "A.I.1.", 4, "Aktivované náklady na vývoj (012-072)", "Capitalized development costs (012-072)", "Aktivierte Entwicklungskosten (012-072)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r004", False)
        ' Every account detail passes, in order: account group as text, description, sign
        ' function, sign rule, column, an empty string, Zostatok and 100. Across this method only
        ' the group, function, rule and column vary; the last three are the same on every call.
        VytvorDetailRiadkuUctZav(riadok, "012", "Sumarizácia účt.skupiny 012", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        ' The contra group goes to the Korekcia column with eFunkcia.Plus, not Mínus. The
        ' subtraction shown in the caption (012-072) is therefore expressed by the column split,
        ' keeping the Brutto and Korekcia amounts apart in this detail.
        VytvorDetailRiadkuUctZav(riadok, "072", "Sumarizácia účt.skupiny 072", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Same two-detail pattern as row 4: the asset group fills Brutto and its paired contra
        ' group fills Korekcia. Rows 6 to 9 repeat it with their own group pairs.
        riadok = VytvorRiadokUctZav(5, "    2.", 5, "Softvér (013-073)", "Software (013-073)", "Software (013-073)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r005", False)
        VytvorDetailRiadkuUctZav(riadok, "013", "Sumarizácia účt.skupiny 013", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "073", "Sumarizácia účt.skupiny 073", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(6, "    3.", 6, "Oceniteľné práva (014-074)", "Valuable rights (014-074)", "Bewertbare Rechte (014-074)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r006", False)
        VytvorDetailRiadkuUctZav(riadok, "014", "Sumarizácia účt.skupiny 014", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "074", "Sumarizácia účt.skupiny 074", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(7, "    4.", 7, "Goodwill (015-075)", "Goodwill (015-075)", "Goodwill (015-075)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r007", False)
        VytvorDetailRiadkuUctZav(riadok, "015", "Sumarizácia účt.skupiny 015", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "075", "Sumarizácia účt.skupiny 075", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(8, "    5.", 8, "Ostatný dlhodobý nehmotný majetok (019-079)", "Other non-current intengible assets (019-079)", "Sonstige langfristige immaterielle Vermögensgegenstände (019-079)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r008", False)
        VytvorDetailRiadkuUctZav(riadok, "019", "Sumarizácia účt.skupiny 019", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "079", "Sumarizácia účt.skupiny 079", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' The pairing of 041 with 093 is written out explicitly. No numbering rule links a Brutto
        ' group to its Korekcia group, so each pair must be kept in step with its caption by hand.
        riadok = VytvorRiadokUctZav(9, "    6.", 9, "Obstarávaný dlhodobý nehmotný majetok (041-093)", "Acquisition of non-current intangible assets (041-093)", "Langfristige immaterielle Vermögensgegenstände in Anschaffung (041-093)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r009", False)
        VytvorDetailRiadkuUctZav(riadok, "041", "Sumarizácia účt.skupiny 041", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "093", "Sumarizácia účt.skupiny 093", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Only one account group feeds this row and there is no Korekcia detail. Its correction
        ' column receives nothing from this method.
        riadok = VytvorRiadokUctZav(10, "    7.", 10, "Poskytnuté preddavky na dlhodobý nehmotný majetok (051)", "Advance payments made for non-current intangible assets (051)", "Geleistete Anzahlungen auf langfristige immateriellen Vermögensgegenstände (051)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r010", False)
        VytvorDetailRiadkuUctZav(riadok, "051", "Sumarizácia účt.skupiny 051", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 218 links this subtotal into row 2. The range 12 to 20 below reaches rows 12 to 20
        ' because those leaves keep code equal to number.
        riadok = VytvorRiadokUctZav(11, "A.II. ", 218, "DLHODOBÝ HMOTNÝ MAJETOK (r.12 až 20)", "PROPERTY, PLANT and EQUIPMENT - TOTAL (l.12 až 20)", "Suchanlagen Summe (Z.12 bis 20)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r011", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 12, 20, "Sumarizácia riadkov 12 až 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' The land row pairs 031 (Brutto) with 092 (Korekcia), following the caption; as
        ' elsewhere, the contra group is added with Plus into its own column.
        riadok = VytvorRiadokUctZav(12, "A.II.1.", 12, "Pozemky (031-092)", "Land (031-092)", "Grundstücke (031-092)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r012", False)
        VytvorDetailRiadkuUctZav(riadok, "031", "Sumarizácia účt.skupiny 031", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "092", "Sumarizácia účt.skupiny 092", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(13, "     2.", 13, "Stavby (021-081)", "Structures (021-081)", "Bauten (021-081)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r013", False)
        VytvorDetailRiadkuUctZav(riadok, "021", "Sumarizácia účt.skupiny 021", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "081", "Sumarizácia účt.skupiny 081", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(14, "     3.", 14, "Samostatné hnuteľné veci a súbory hnuteľných vecí (022-082)", "Individual movable assets and sets of movable asstes (022-082)", "Selbstständige bewegbare Sachen und Gesamtheiten von bewegbaren Sachen (022-082)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r014", False)
        VytvorDetailRiadkuUctZav(riadok, "022", "Sumarizácia účt.skupiny 022", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "082", "Sumarizácia účt.skupiny 082", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(15, "     4.", 15, "Pestovateľské celky trvalých porastov (025-085)", "Perennial crops (025-085)", "Dauerhafte bepflanzte Bestände (025-085)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r015", False)
        VytvorDetailRiadkuUctZav(riadok, "025", "Sumarizácia účt.skupiny 025", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "085", "Sumarizácia účt.skupiny 085", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(16, "     5.", 16, "Základné stádo a ťažné zvieratá (026-086)", "Livestock (026-086)", "Zucht- und Zugtiere (026-086)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r016", False)
        VytvorDetailRiadkuUctZav(riadok, "026", "Sumarizácia účt.skupiny 026", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "086", "Sumarizácia účt.skupiny 086", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Two Brutto groups, 029 and 023, are added into the same column ahead of the single
        ' contra group 089. The detail order follows the caption (029+023-089).
        riadok = VytvorRiadokUctZav(17, "     6.", 17, "Ostatný dlhodobý hmotný majetok (029+023-089)", "Other property, plant and equipment (029+023-089)", "Sonstige Sachanlagen (029+023-089)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r017", False)
        VytvorDetailRiadkuUctZav(riadok, "029", "Sumarizácia účt.skupiny 029", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "023", "Sumarizácia účt.skupiny 023", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "089", "Sumarizácia účt.skupiny 089", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(18, "     7.", 18, "Obstarávaný dlhodobý hmotný majetok (042-094)", "Acquisition of property, plant and equipment (042-094)", "Sachanlage in Anschaffung (Anlagen in Bau)(042-094)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r018", False)
        VytvorDetailRiadkuUctZav(riadok, "042", "Sumarizácia účt.skupiny 042", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "094", "Sumarizácia účt.skupiny 094", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(19, "     8.", 19, "Poskytnuté preddavky na dlhodobý hmotný majetok (052-095)", "Advance payments made for property, plant and equipments (052-095)", "Geleistete Anzahlungen auf Sachanlagen (052-095)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r019", False)
        VytvorDetailRiadkuUctZav(riadok, "052", "Sumarizácia účt.skupiny 052", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "095", "Sumarizácia účt.skupiny 095", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' The caption shows 097 minus 098. As with the other pairs, 098 is routed to the Korekcia
        ' column with Plus rather than subtracted through eFunkcia.
        riadok = VytvorRiadokUctZav(20, "     9.", 20, "Opravná položka k nadobudnutému majetku (097-098)", "Value adjustment to acquired assets (097-098)", "Korrekturposten zum angeschafften Vermögen (097-098)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r020", False)
        VytvorDetailRiadkuUctZav(riadok, "097", "Sumarizácia účt.skupiny 097", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "098", "Sumarizácia účt.skupiny 098", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Code 217 is referenced by row 2. The range 22 to 32 below includes rows 26, 29 and 30,
        ' which have no details of their own.
        riadok = VytvorRiadokUctZav(21, "A.III.", 217, "DLHODOBÝ FINANČNÝ MAJETOK (r.22 až 32)", "Non-current financial assets total (l.22 to 32)", "Finanzanlagen Summe (Z.22 bis 32)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r021", False)
        ' Rows without details still sit inside this range, so adding feeding details to any of
        ' them later raises this subtotal without touching this line.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 22, 32, "Sumarizácia riadkov 22 až 32", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' The participations row nets 061 against 096 through the Brutto/Korekcia split, the same
        ' mechanism used by the intangible and tangible asset rows.
        riadok = VytvorRiadokUctZav(22, "A.III.1.", 22, "Podielové cenné papiere a podiely v dcérskej účt.jednotke (061-096)", "Shares and ownership interests in affiliated accounting entities (061-096)", "Wertpapiere ung Anteile an verbundenen Buchführungsanheiten (061-096)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r022", False)
        VytvorDetailRiadkuUctZav(riadok, "061", "Sumarizácia účt.skupiny 061", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(23, "      2.", 23, "Podielové cenné papiere a podiely v spoločnosti s podstat.vplyvom (062)", "Shares and ownership interests with particip. interest, exc. affil.accoun.ent.(062)", "Wertpapiere und Anteile mit der Beteiligung außer an verbundenen Buchführungseinheiten(062)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r023", False)
        VytvorDetailRiadkuUctZav(riadok, "062", "Sumarizácia účt.skupiny 062", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Both 063 and 065 go into Brutto with Plus, matching the caption's addition. No
        ' correction group is attached to this row.
        riadok = VytvorRiadokUctZav(24, "      3.", 24, "Ostatné realizovateľné cenné papiere a podiely (063+065)", "Other available-forsalesecurities and ownership interests (063+065)", "Sonstige realiesbare Weertpapiere und Anteile (063+065)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r024", False)
        VytvorDetailRiadkuUctZav(riadok, "063", "Sumarizácia účt.skupiny 063", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "065", "Sumarizácia účt.skupiny 065", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(25, "      4.", 25, "Pôžičky prepojeným účtovným jednotkám (066)", "Loans to affiliated accounting entities (066)", "AusLeihungen an verbundene Buchführungseinheiten (066)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r025", False)
        VytvorDetailRiadkuUctZav(riadok, "066", "Sumarizácia účt.skupiny 066", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Created with captions only and no details, so nothing in this method feeds it. The
        ' riadok value is replaced by the next call without being used, yet the row still holds
        ' code 26 inside row 21's range.
        riadok = VytvorRiadokUctZav(26, "      5.", 26, "Pôžičky v rámci podiel.účasti okrem prepoj.účtov.jedn. ", "Loans within paticip. interests, exc. affil.accoun.entit.", "Ausleihungen im Rahmen der Beteiligung außer an verbundene Buchführungseinheiten", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r026", False)

        riadok = VytvorRiadokUctZav(27, "      6.", 27, "Ostatné pôžičky (067)", "Other loans (067)", "Sonstige Ausleihungen (067)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r027", False)
        VytvorDetailRiadkuUctZav(riadok, "067", "Sumarizácia účt.skupiny 067", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(28, "      7.", 28, "Dlhové cenné papiere a ostatný finančný dlhodobý majetok (069)", "Debt securities and other non-current financial assets (069)", "Schuldverschreibungen und sonstige Finanzanlagen (069)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r028", False)
        VytvorDetailRiadkuUctZav(riadok, "069", "Sumarizácia účt.skupiny 069", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Another caption-only row with no feeding details. Its code 29 lies inside row 21's range
        ' 22 to 32.
        riadok = VytvorRiadokUctZav(29, "      8.", 29, "Pôžičky a ostatný finanč.majetok so zostatkovou splatnosťou max.1rok ", "Loans and other non-current financial assets with remaining maturity of up to 1 year", "Ausleihungen und sonstige Finanzanlagen mit einer Restlaufzeit bus zu einem Jahr", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r029", False)

        ' Caption-only row: no account group is attached in this method.
        riadok = VytvorRiadokUctZav(30, "      9.", 30, "Účty v bankách s viazanosťou nad 1 rok ", "Bank accounts with notice period exceedig one year", "Bankguthaben mit einer Bindungsfrist von mehr als einem Jahr", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r030", False)

        riadok = VytvorRiadokUctZav(31, "     10.", 31, "Obstarávaný dlhodobý finančný majetok (043)", "Acquisition of non-current financial assets (043)", "Finanfanlagen in Anschaffung (043)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r031", False)
        VytvorDetailRiadkuUctZav(riadok, "043", "Sumarizácia účt.skupiny 043", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(32, "     11.", 32, "Poskytnuté preddavky na dlhodob.finanč.majetok (053)", "Advance payments made for non-current financial assets (053)", "Geleistete Anzahlungen auf Finanzanlagen (053)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r032", False)
        VytvorDetailRiadkuUctZav(riadok, "053", "Sumarizácia účt.skupiny 053", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 410 is what row 1 references. The row collects five subtotals by their codes, each
        ' as a one-element range.
        riadok = VytvorRiadokUctZav(33, "B.", 410, "OBEŽNÝ MAJETOK (r.34+41+53+66+71)", "CURRENT ASSETS (l.34+41+53+66+71)", "Umlaufvermögen (Z.34+41+53+66+71)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r033", False)
        ' The descriptions spell both the printed row number and the code, for example "34(216)",
        ' so readers can map the code 216 back to row 34. The range arguments themselves use only
        ' the code.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 216, 216, "Sumarizácia riadkov 34(216) až 34(216)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 320, 320, "Sumarizácia riadkov 41(320) až 41(320)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 310, 310, "Sumarizácia riadkov 53(310) až 53(310)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 213, 213, "Sumarizácia riadkov 66(213) až 66(213)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 212, 212, "Sumarizácia riadkov 71(212) až 71(212)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 216 is referenced by row 33. Its range 35 to 40 reaches six leaf rows, including
        ' row 40, which has no details.
        riadok = VytvorRiadokUctZav(34, "B.I.", 216, "ZÁSOBY (r.35 až 40)", "Inventory total (l.35 to 40)", "Vorräte Summe (Z.35 bis 40)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r034", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 35, 40, "Sumarizácia riadkov 35 až 40", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Three stock groups go into Brutto and 191 into Korekcia, following the caption
        ' (111+112+119-191).
        riadok = VytvorRiadokUctZav(35, "B.I.1.", 35, "Materiál (111+112+119-191)", "Raw material (111+112+119-191)", "Roh-, Hilfs- und Betriebsstoffe (111+112+119-191)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r035", False)
        VytvorDetailRiadkuUctZav(riadok, "111", "Sumarizácia účt.skupiny 111", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "112", "Sumarizácia účt.skupiny 112", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "119", "Sumarizácia účt.skupiny 119", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "191", "Sumarizácia účt.skupiny 191", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Two contra groups, 192 and 193, both go into the Korekcia column of this one row.
        riadok = VytvorRiadokUctZav(36, "    2.", 36, "Nedokončená výroba a polotovary vlastn.výroby (121+122-192-193)", "Work in progress and semi-finished products (121+122-192-193)", "Unfertige Erzuegnisse und Halbfaabrikate (121+122-192-193)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r036", False)
        VytvorDetailRiadkuUctZav(riadok, "121", "Sumarizácia účt.skupiny 121", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "122", "Sumarizácia účt.skupiny 122", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "192", "Sumarizácia účt.skupiny 192", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "193", "Sumarizácia účt.skupiny 193", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(37, "    3.", 37, "Výrobky (123-194)", "Finished goods (123-194)", "Fertige Erzeugnisse (123-194)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r037", False)
        VytvorDetailRiadkuUctZav(riadok, "123", "Sumarizácia účt.skupiny 123", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "194", "Sumarizácia účt.skupiny 194", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(38, "    4.", 38, "Zvieratá (124-195)", "Animals (124-195)", "Tiere (124-195)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r038", False)
        VytvorDetailRiadkuUctZav(riadok, "124", "Sumarizácia účt.skupiny 124", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "195", "Sumarizácia účt.skupiny 195", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Four Brutto groups and one contra group. The Korekcia amount comes from 196 alone.
        riadok = VytvorRiadokUctZav(39, "    5.", 39, "Tovar (131+132+133+139-196)", "Merchandise (131+132+133+139-196)", "Waren (131+132+133+139-196)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r039", False)
        VytvorDetailRiadkuUctZav(riadok, "131", "Sumarizácia účt.skupiny 131", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "132", "Sumarizácia účt.skupiny 132", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "133", "Sumarizácia účt.skupiny 133", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "139", "Sumarizácia účt.skupiny 139", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "196", "Sumarizácia účt.skupiny 196", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row; nothing feeds it here, though it stays within row 34's range 35 to 40.
        riadok = VytvorRiadokUctZav(40, "    6.", 40, "Poskytnuté preddavky na zásoby ", "Advance payments made for inventory", "Geleistete Azahlungen auf Vorräte", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r040", False)

        ' Code 320 is referenced by row 33. This row mixes a coded subtotal with a plain range.
        riadok = VytvorRiadokUctZav(41, "B.II.", 320, "DLHODOBÉ POHĽADÁVKY (r.42+46 až 52)", "NON-CURRENT RECEIVABLES - TOTAL (l.42+46 to 52)", "Langfristige Forderungen Summe (Z.42+46 bis 52)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r041", False)
        ' Row 42 is reached through its code 215, and rows 46 to 52 through a range. Row 42's own
        ' leaves (43 to 45) lie outside 46 to 52, so they are counted once, through 215. For
        ' example, rows 43 to 45 holding 10, 20 and 30 make row 42 equal 60; with rows 46 to 52
        ' summing 40, row 41 becomes 100.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 215, 215, "Sumarizácia riadkov 42(215) až 42(215)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 46, 52, "Sumarizácia riadkov 46 až 52", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 215 is also used by income-statement row 15 further down. Both statements reuse the
        ' same integer codes, so these references rely on the rows also differing in their
        ' eUctZavVykaz value.
        riadok = VytvorRiadokUctZav(42, "B.II.1.", 215, "POHĽADÁVKY Z OBCHODNÉHO STYKU (r.43+44+45)", "Trade receivables total (l.43+44+45)", "Forderungen aus Lieferungen und Leistungen Summe (Z.43+44+45)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r042", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 43, 45, "Sumarizácia riadkov 43 až 45", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Rows 43 to 51 are created with captions only, one per line, and no account details. They
        ' exist so that the ranges 43 to 45 and 46 to 52 have rows to address.
        riadok = VytvorRiadokUctZav(43, "     1.a", 43, "Pohľadávky voči prepojeným účtovným jednotkám", "Trade receivables from affiliated accounting entities", "Forderungen aus Lieferugen und Leistugen gegen verbundene Buchführungseiheiten", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r043", False)
        riadok = VytvorRiadokUctZav(44, "     1.b", 44, "Pohľadávky v rámci podielovej účasti okrem prepojených účt.jednotiek", "Trade receivables within participatinginterests, except for rec.", "Forderungen aus Lieferugen und Leistungen im Rahmen der Beteiligung außer Forderungen", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r044", False)
        riadok = VytvorRiadokUctZav(45, "     1.c", 45, "Ostatné pohľadávky z obchodného styku", "Other trade receivables", "Sonstige Forderungen aus Lieferungen und Leistungen", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r045", False)
        riadok = VytvorRiadokUctZav(46, "     2.", 46, "Čistá hodnota zákazky", "Net value of contract", "Nettowert des Auftrages", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r046", False)
        riadok = VytvorRiadokUctZav(47, "     3.", 47, "Ostatné pohľadávky voči prepojeným účtov.jednotkám", "Other receivables from affiliated accounting entities", "Sonstige Forderungen gegen verbundene Buchfüfrungseinheiten", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r047", False)
        riadok = VytvorRiadokUctZav(48, "     4.", 48, "Ostatné pohľadávky v rámci podielovej účasti okrem prepojených účtov.jednotiek", "Other receivables within particiating interests, except for rec.", "Sonstige Forderungen im Rahmen der Beteiligung außer Forderugen gegen verbundene", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r048", False)
        riadok = VytvorRiadokUctZav(49, "     5.", 49, "Pohľadávky voči spoločníkom, členom a združeniu", "Receivables from participants, members, and association", "Forderungen gegen Gesellschafter, Mitglieder und Vereinigungen", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r049", False)
        riadok = VytvorRiadokUctZav(50, "     6.", 50, "Pohľadávky z derivátových operácií", "Receivables related to derivate transactions", "Forderungen aus Derivatgeschäften", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r050", False)
        riadok = VytvorRiadokUctZav(51, "     7.", 51, "Iné pohľadávky", "Other receivables", "Andere Forderungen", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r051", False)

        ' The asset side takes group 481 only when its balance is negative, as the caption's
        ' "záporná" says. Row 117 takes the same group when positive, so one balance lands on
        ' exactly one side.
        riadok = VytvorRiadokUctZav(52, "     8.", 52, "Odložená daňová pohľadávka (481 záporná)", "Deferred tax asset (481 záporná)", "Latente Steuerforderung (481 záporná)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r052", False)
        ' Mínus combined with AkJeZáporné turns a negative balance into a positive asset amount.
        ' For example, a 481 balance of -500 contributes +500 here, while row 117, which uses
        ' AkJeKladné, ignores it. The reading of Mínus as subtraction follows row 100, which uses
        ' Mínus for the minus terms of its formula.
        VytvorDetailRiadkuUctZav(riadok, "481", "Sumarizácia účt.skupiny 481", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 310 is referenced by row 33. Like row 41, this row combines one coded subtotal with
        ' a range of leaf rows.
        riadok = VytvorRiadokUctZav(53, "B.III.", 310, "KRÁTKODOBÉ POHĽADÁVKY (54+58 až 65)", "CURRENT RECEIVABLES - TOTAL (54+58 to 65)", "Kurzfristige Forderungen Summe (Z.54+58 bis 65)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r053", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 214, 214, "Sumarizácia riadkov 54(214) až 54(214)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Row 54 enters only through its code 214. The range 58 to 65 starts after row 54's own
        ' leaves 55 to 57, so none of them is counted twice.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 58, 65, "Sumarizácia riadkov 58 až 65", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 214 is the link to row 53. Its leaves 55 and 56 have no details, so in this method
        ' only row 57 feeds it.
        riadok = VytvorRiadokUctZav(54, "B.III.1.", 214, "POHĽADÁVKY Z OBCHODNÉHO STYKU (55 až 57)", "Trade receivables total (55 to 57)", "Forderungen aus Lieferungen and Leistungen (55 bis 57)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r054", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 55, 57, "Sumarizácia riadkov 55 až 57", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Caption-only rows; they keep codes 55 and 56 inside the range 55 to 57.
        riadok = VytvorRiadokUctZav(55, "      1.a", 55, "Pohľadávky z obchod.styku voči prepojeným účtov.jednotkám", "Trade receivables from affiliated accounting entities", "Forderungen aus Lieferungen und Leistungen gegen verbundene Buchführungseinheiten ", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r055", False)
        riadok = VytvorRiadokUctZav(56, "      1.b", 56, "Pohľadávky v rámci podielovej účasti okrem prepoj.účtov.jednotiek", "Trade receivables within participating interests, except for rec.", "Forderungen aus Lieferungen und Leistungen im Rahmen der Beteiligung außer F. gegen", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r056", False)

        ' Five receivable groups go into Brutto, and 391 goes into Korekcia with Plus, following
        ' the caption's subtraction.
        riadok = VytvorRiadokUctZav(57, "      1.c", 57, "Ostatné pohľadávky z obchod.styku (311+312+313+314+315-391)", "Other trade receivables (311+312+313+314+315-391)", "Sonstige Forderungen aus Lieferungen ud Leistungen (311+312+313+314+315-391)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r057", False)
        VytvorDetailRiadkuUctZav(riadok, "311", "Sumarizácia účt.skupiny 311", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "312", "Sumarizácia účt.skupiny 312", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "313", "Sumarizácia účt.skupiny 313", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "314", "Sumarizácia účt.skupiny 314", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "315", "Sumarizácia účt.skupiny 315", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "391", "Sumarizácia účt.skupiny 391", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Group 316 is split by sign between this asset row and liabilities row 127. The caption's
        ' "kladná" marks this as the positive half.
        riadok = VytvorRiadokUctZav(58, "      2.", 58, "Čistá hodnota zákazky (316 kladná)", "Net value of contract (316 kladná)", "Nettowert des Auftrages (316 kladná)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r058", False)
        ' AkJeKladné lets the balance in only when positive, and Plus keeps it as is. A 316
        ' balance of +800 adds 800 here, while row 127's AkJeZáporné rule skips it. A balance of
        ' -800 is skipped here instead.
        VytvorDetailRiadkuUctZav(riadok, "316", "Sumarizácia účt.skupiny 316", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' A single group with no sign condition, so the whole balance enters regardless of sign.
        riadok = VytvorRiadokUctZav(59, "      3.", 59, "Ostatné pohľadávky voči účtov.jednotkám (351)", "Other receivables from affiliated accounting entities (351)", "Sonstige Forderungen gegen verbundene Buchführungseinheiten (351)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r059", False)
        VytvorDetailRiadkuUctZav(riadok, "351", "Sumarizácia účt.skupiny 351", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row with no feeding details in this method.
        riadok = VytvorRiadokUctZav(60, "      4.", 60, "Ostatné pohľadávky v rámci podielovej účasti", "Other receivables within participating interests, except for rec. affil. acc. enti.", "Sonstige Forderungen im Rahmen der Beteiligung außer F. gegen ", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r060", False)

        ' Four groups feed this row. The sign rule differs between them even though the caption
        ' lists all four under one "kladné" note.
        riadok = VytvorRiadokUctZav(61, "      5.", 61, "Pohľadávky voči spoločníkom, členom a združeniu (354,355,358,398 kladné)", "Receivables from participiants, members and association (354,355,358,398 kladné)", "Vorderungen gege Gesellschafter, Mitglieder und Vereinigungen (354,355,358,398 kladné)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r061", False)
        ' 354, 355 and 358 use eUplatnitPodlaZnamienka.Vždy, so their balances enter whatever
        ' their sign.
        VytvorDetailRiadkuUctZav(riadok, "354", "Sumarizácia účt.skupiny 354", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "355", "Sumarizácia účt.skupiny 355", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "358", "Sumarizácia účt.skupiny 358", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        ' Only 398 is filtered. It enters when positive, and a negative 398 balance is not picked
        ' up by this row.
        VytvorDetailRiadkuUctZav(riadok, "398", "Sumarizácia účt.skupiny 398", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 336 is split by sign: negative balances come here, and positive ones go to
        ' liabilities row 132.
        riadok = VytvorRiadokUctZav(62, "      6.", 62, "Sociálne poistenie (336)", "Social security (336)", "Forderungen im Rahmen der Sozialversicherung (336)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r062", False)
        ' Mínus with AkJeZáporné makes a negative balance positive. For example, 336 at -120
        ' contributes +120 here, and row 132 ignores it.
        VytvorDetailRiadkuUctZav(riadok, "336", "Sumarizácia účt.skupiny 336", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Six tax groups are listed. Each is split by sign on its own, so this row and row 133
        ' together cover every balance of these groups.
        riadok = VytvorRiadokUctZav(63, "      7.", 63, "Daňové pohľadávky a dotácie (341+342+343+345+346+347)", "Tax assets and subsidies (341+342+343+345+346+347)", "Steuerforderungen und Zuschüsse (341+342+343+345+346+347)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r063", False)
        ' The sign test applies per group, not to their net sum. If 341 holds -200 and 343 holds
        ' +150, this row receives 200 from 341, and row 133 receives 150 from 343; the two are not
        ' offset against each other.
        VytvorDetailRiadkuUctZav(riadok, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "342", "Sumarizácia účt.skupiny 342", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "345", "Sumarizácia účt.skupiny 345", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "346", "Sumarizácia účt.skupiny 346", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "347", "Sumarizácia účt.skupiny 347", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row; it sits inside row 53's range 58 to 65.
        riadok = VytvorRiadokUctZav(64, "      8.", 64, "Pohľadávky z derivátových operácií", "Receivables related to derivate transactions", "Forderungen aus Derivatgeschäften ", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r064", False)

        ' Seven groups feed this row. Only 373 depends on sign, and the others enter
        ' unconditionally.
        riadok = VytvorRiadokUctZav(65, "      9.", 65, "Iné pohľadávky (335,371,373záporné,374,375,376,378)", "Other receivables (335,371,373záporné,374,375,376,378)", "Andere Forderungen (335,371,373záporné,374,375,376,378)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r065", False)
        VytvorDetailRiadkuUctZav(riadok, "335", "Sumarizácia účt.skupiny 335", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "371", "Sumarizácia účt.skupiny 371", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        ' Only the negative part of 373 belongs here, turned positive by Mínus. The positive part
        ' goes to liabilities row 134.
        VytvorDetailRiadkuUctZav(riadok, "373", "Sumarizácia účt.skupiny 373", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "374", "Sumarizácia účt.skupiny 374", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "375", "Sumarizácia účt.skupiny 375", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "376", "Sumarizácia účt.skupiny 376", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "378", "Sumarizácia účt.skupiny 378", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 213 is what row 33 references. Its range 67 to 70 includes row 68, which has no
        ' details.
        riadok = VytvorRiadokUctZav(66, "B.IV.", 213, "KRÁTKODOBÝ FINANČNÝ MAJETOK (r.67 až 70)", "Current financial assets total(l.67 to 70)", "Kutzfristiges Finanzvermögen Summe (Z.67 bis 70)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r066", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 67, 70, "Sumarizácia riadkov 67 až 70", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Four short-term financial groups go into Brutto, and 291 goes into Korekcia as the
        ' contra amount.
        riadok = VytvorRiadokUctZav(67, "B.IV.1.", 67, "Krátkodobý finančný majetok v prepojených účtov.jednotkách (251+253+256+257-291)", "Current financial assets in affiliated accounting entities (251+253+256+257-291)", "Kurzfristigen Finanzvermögen in verbundenen Buchführungeinheiten(251+253+256+257-291)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r067", False)
        VytvorDetailRiadkuUctZav(riadok, "251", "Sumarizácia účt.skupiny 251", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "253", "Sumarizácia účt.skupiny 253", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "256", "Sumarizácia účt.skupiny 256", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "257", "Sumarizácia účt.skupiny 257", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "291", "Sumarizácia účt.skupiny 291", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Korekcia, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row; it holds code 68 within the range 67 to 70.
        riadok = VytvorRiadokUctZav(68, "     2.", 68, "Krátkodobý finančný majetok bez prepojených účtov.jednot. ", "Current financial assets, not including current financial assets ", "Kurzfristige Finanzvermögen ohne K.F. in verbundenen Buchführungeinheiten", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r068", False)

        riadok = VytvorRiadokUctZav(69, "     3.", 69, "Vlastné akcie a vlastné obchodné podiely (252)", "Own shares and own ownership interests (252)", "Eigene Aktien und eigene Geschäftsanteile (252)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r069", False)
        VytvorDetailRiadkuUctZav(riadok, "252", "Sumarizácia účt.skupiny 252", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(70, "     4.", 70, "Obstarávaný krátkodobý finančný majetok (259)", "Acquisition of current financial assets (259)", "Kurzfristige Finanzvermögen in Anschaffung (259)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r070", False)
        VytvorDetailRiadkuUctZav(riadok, "259", "Sumarizácia účt.skupiny 259", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 212 links this row to row 33. It simply adds its two leaf rows.
        riadok = VytvorRiadokUctZav(71, "B.V.", 212, "FINANČNÉ ÚČTY (r.72+73)", "FINANCIAL ACCOUNTS (l.72+73)", "Finanzkonten (Z.72+73)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r071", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 72, 73, "Sumarizácia riadkov 72 až 73", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Row 74 below carries code 211, while the group string "211" here is unrelated. Integer
        ' codes address rows, and strings address account groups.
        riadok = VytvorRiadokUctZav(72, "B.V.1.", 72, "Peniaze (211+213)", "Cash (211+213)", "Geld (211+213)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r072", False)
        VytvorDetailRiadkuUctZav(riadok, "211", "Sumarizácia účt.skupiny 211", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "213", "Sumarizácia účt.skupiny 213", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(73, "    2.", 73, "Účty v bankách (221+261)", "Bank accounts (221+261)", "Bankguthaben (221+261)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r073", False)
        VytvorDetailRiadkuUctZav(riadok, "221", "Sumarizácia účt.skupiny 221", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "261", "Sumarizácia účt.skupiny 261", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 211 is referenced by row 1 as the third asset block. The range 75 to 78 covers two
        ' rows with details and two without.
        riadok = VytvorRiadokUctZav(74, "C.", 211, "ČASOVÉ ROZLÍŠENIE (r.75 až 78)", "ACCRUALS / DEFERRALS total (l.75 to 78)", "Rechnungsabgrenzungsposten (Z.75 bis 78)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r074", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 75, 78, "Sumarizácia riadkov 75 až 78", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Caption-only row within the range 75 to 78; no account group feeds it here.
        riadok = VytvorRiadokUctZav(75, "C.1.", 75, "Náklady budúcich období dlhodobé", "Prepaid expenses long-term", "Aufwendungen künftiger Perioden langfristig", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r075", False)

        riadok = VytvorRiadokUctZav(76, "  2.", 76, "Náklady budúcich období krátkodobé (381+382)", "Prepaid expenses short-term (381+382)", "Aufwendungen künftiger Perioden kurzfristig (381+382)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r076", False)
        VytvorDetailRiadkuUctZav(riadok, "381", "Sumarizácia účt.skupiny 381", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "382", "Sumarizácia účt.skupiny 382", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row; it still occupies code 77 in the range.
        riadok = VytvorRiadokUctZav(77, "  3.", 77, "Príjmy budúcich období dlhodobé", "Accrued income long-term", "Einnahmen künftiger Perioden langfristig", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r077", False)

        riadok = VytvorRiadokUctZav(78, "  4.", 78, "Príjmy budúcich období krátkodobé (385)", "Accrued income short-term (385)", "Einnahmen künftiger Perioden kurzfristig (385)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucPod1Suvaha|r078", False)
        VytvorDetailRiadkuUctZav(riadok, "385", "Sumarizácia účt.skupiny 385", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' The liabilities side starts here, with eUctZavZaradenie.Pasíva instead of Aktíva. Code
        ' 590 is not referenced by any detail in this method.
        riadok = VytvorRiadokUctZav(79, "", 590, "SPOLU VLASTNÉ IMANIE A ZÁVAZKY (r.80+101+141)", "TOTAL EQUITY and LIABILITIES (l.80+101+141)", "EIGENKAPITAL und VERBINDLICKEITEN INGESAMT (Z.80+101+141)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r079", False)
        ' Adds equity (580), liabilities (401) and accruals (201). Because row 80's equity already
        ' contains the balancing profit row 100, this total matches row 1 by construction; see row
        ' 100.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 580, 580, "Sumarizácia riadkov 80(580) až 80(580)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 401, 401, "Sumarizácia riadkov 101(401) až 101(401)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' The description reads "201(141)": the code 201 belongs to row 141, not to a row numbered
        ' 201.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 201, 201, "Sumarizácia riadkov 201(141) až 201(141)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 580 is referenced by row 79. The eight details mix coded subtotals (210, 209, 208,
        ' 207, 206, 500) with rows 85 and 86, whose codes equal their numbers.
        riadok = VytvorRiadokUctZav(80, "A.", 580, "VLASTNÉ IMANIE (r.81+85+86+87+90+93+97+100)", "Equity (l.81+85+86+87+90+93+97+100)", "Eigenkapital (Z.81+85+86+87+90+93+97+100)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r080", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 210, 210, "Sumarizácia riadkov 81(210) až 81(210)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 85, 85, "Sumarizácia riadkov 85 až 85", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 86, 86, "Sumarizácia riadkov 86 až 86", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 209, 209, "Sumarizácia riadkov 87(209) až 87(209)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 208, 208, "Sumarizácia riadkov 90(208) až 90(208)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 207, 207, "Sumarizácia riadkov 93(207) až 93(207)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 206, 206, "Sumarizácia riadkov 97(206) až 97(206)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Code 500 is the profit row 100. Including it is what makes equity absorb the difference
        ' between assets and all other liabilities-side items.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 500, 500, "Sumarizácia riadkov 100(500) až 100(500)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 210 is referenced both by row 80 and, as a subtraction, by row 100.
        riadok = VytvorRiadokUctZav(81, "A.I.", 210, "ZÁKLADNÉ IMANIE (r.82+83+84)", "Share capital total (l.82+83+84)", "Gezeichnetes Kapital Summe (Z.82+83+84)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r081", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 82, 84, "Sumarizácia riadkov 82 až 84", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' 411 and 491 both go into Brutto with Plus, matching the caption's addition.
        riadok = VytvorRiadokUctZav(82, "A.I.1.", 82, "Základné imanie (411+491)", "Share capital (411+491)", "Gezeichnetes Kapital (411+491)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r082", False)
        VytvorDetailRiadkuUctZav(riadok, "411", "Sumarizácia účt.skupiny 411", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "491", "Sumarizácia účt.skupiny 491", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(83, "    2.", 83, "Zmena základného imania (419)", "Change in share capital (419)", "Änderug des Grund-/Stammkapitals (419)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r083", False)
        VytvorDetailRiadkuUctZav(riadok, "419", "Sumarizácia účt.skupiny 419", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Subscribed but unpaid capital reduces this row through the sign function rather than
        ' through a Korekcia column.
        riadok = VytvorRiadokUctZav(84, "    3.", 84, "Pohľadávky za upísané vlastné imanie (-353)", "Unpaid share capital (-353)", "Forderungen aus ausstehenden Einlagen auf das Eigenkapital(-353)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r084", False)
        ' Mínus with Vždy subtracts the whole 353 balance whatever its sign. For example, a 353
        ' balance of 1000 makes row 84 equal -1000, which lowers row 81 by 1000.
        VytvorDetailRiadkuUctZav(riadok, "353", "Sumarizácia účt.skupiny 353", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Leaf row whose code equals its number, which is why rows 80 and 100 can address it
        ' through the plain values 85 and 86.
        riadok = VytvorRiadokUctZav(85, "A.II.", 85, "EMISNÉ ÁŽIO (412)", "Share premium  (412)", "Ausgabeagio (412)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r085", False)
        VytvorDetailRiadkuUctZav(riadok, "412", "Sumarizácia účt.skupiny 412", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(86, "A.III.", 86, "OSTATNÉ KAPITÁLOVÉ FONDY (413)", "Other capital funds (413)", "Sonstige Kapitalrücklagen (413)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r086", False)
        VytvorDetailRiadkuUctZav(riadok, "413", "Sumarizácia účt.skupiny 413", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 209 links this subtotal to rows 80 and 100. Its range 88 to 89 includes row 89,
        ' which has no details.
        riadok = VytvorRiadokUctZav(87, "A.IV.", 209, "ZÁKONNÉ REZERVNÉ FONDY (r.88+89)", "Legal reserve funds (l.88+89)", "Gesetzliche Rücklagen (Z.88+89)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r087", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 88, 89, "Sumarizácia riadkov 88 a 89", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Four fund groups feed Brutto unconditionally, following the caption's addition.
        riadok = VytvorRiadokUctZav(88, "A.IV.1.", 88, "Zákonný rezervný fond a nedeliteľný fond (417+418+421+422)", "Legal reserve fund and non-distributable fund (417+418+421+422)", "Gesetzliche Rücklage ud nicht verteilbare Rücklage (417+418+421+422)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r088", False)
        VytvorDetailRiadkuUctZav(riadok, "417", "Sumarizácia účt.skupiny 417", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "418", "Sumarizácia účt.skupiny 418", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "421", "Sumarizácia účt.skupiny 421", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "422", "Sumarizácia účt.skupiny 422", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row; nothing feeds it here.
        riadok = VytvorRiadokUctZav(89, "     2.", 89, "Rezervný fond na vlastné akcie", "Reserve fund for own shares and own ownership interests", "Rücklage für eigene Aktien und eigene Geschftsanteile", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r089", False)

        ' Code 208 is referenced by rows 80 and 100. The row adds rows 91 and 92.
        riadok = VytvorRiadokUctZav(90, "A.V.", 208, "Ostatné fondy zo zisku (r.91+92)", "Other funds created from profit (l.91+92)", "Sonstige Gewinnrücklagen (Z.91+92)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r090", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 91, 92, "Sumarizácia riadkov 91 a 92", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(91, "A.V.1.", 91, "Štatutárne fondy (423)", "Statutory funds (423)", "Satzungsmäßigen Rücklagen (423)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r091", False)
        VytvorDetailRiadkuUctZav(riadok, "423", "Sumarizácia účt.skupiny 423", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(92, "    2.", 92, "Ostatné fondy (427)", "Other funds (427)", "Sonstige Rücklagen(427)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r092", False)
        VytvorDetailRiadkuUctZav(riadok, "427", "Sumarizácia účt.skupiny 427", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 207 is referenced by rows 80 and 100. Rows 94 to 96 each take one revaluation
        ' group.
        riadok = VytvorRiadokUctZav(93, "A.VI.", 207, "Oceňovacie rozdiely a precenenia (r.94+95+96)", "Differences from revaluation total (l.94+95+96)", "Bewertungsdifferenzen aus der Neubewertung Summe(Z.94+95+96)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r093", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 94, 96, "Sumarizácia riadkov 94 až 96", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(94, "A.VI.1.", 94, "Oceňovacie rozdiely z precenenia majetku a záväzkov (414)", "Differences from revaluation of assets and liabilities (414)", "Bew. aus der Neub. von Vermögensgegenständen u. Verbindlichkeiten (414)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r094", False)
        VytvorDetailRiadkuUctZav(riadok, "414", "Sumarizácia účt.skupiny 414", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(95, "     2.", 95, "Oceňovacie rozdiely z kapitálových účastín (415)", "Investment revaluation reserves (415)", "Bewertungsdifferenzen aus der Beteiligungsneubewertung(415)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r095", False)
        VytvorDetailRiadkuUctZav(riadok, "415", "Sumarizácia účt.skupiny 415", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(96, "     3.", 96, "Oceňovacie rozdiely z precenenia (416)", "Differences from revaluation in the event of a merger, amalgamation into ..(416)", "...bei der Verschmelzung durch Aufnahme, Neugründigung(416)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r096", False)
        VytvorDetailRiadkuUctZav(riadok, "416", "Sumarizácia účt.skupiny 416", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 206 is referenced by rows 80 and 100. The row adds retained profit (row 98) and
        ' accumulated loss (row 99).
        riadok = VytvorRiadokUctZav(97, "A.VII.", 206, "VÝSLEDOK HOSPODÁRENIA MINULÝCH ROKOV (r.98+99)", "NET PROFIT/LOSS of PREVIOUS YEARS (l.98+99)", "Gewinnfortrag/Verlustvortrag(Z.98+99)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r097", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 98, 99, "Sumarizácia riadkov 98 a 99", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Group 431 is split by sign between rows 98 and 99, while 428 and 429 each enter one row
        ' unconditionally.
        riadok = VytvorRiadokUctZav(98, "A.VII.1.", 98, "Nerozdelený zisk minulých rokov (428, 431 kladná)", "Retained earnings from previous years (428, 431 kladná)", "Gewinnfortrag (428, 431 kladná)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r098", False)
        VytvorDetailRiadkuUctZav(riadok, "428", "Sumarizácia účt.skupiny 428", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        ' A positive 431 balance enters here unchanged, and a negative one is skipped.
        VytvorDetailRiadkuUctZav(riadok, "431", "Sumarizácia účt.skupiny 431", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Receives the negative half of 431 together with all of 429.
        riadok = VytvorRiadokUctZav(99, "      2.", 99, "Neuhradená strata minulých rokov (429, 431 záporná)", "Accumulated losses from previous years (429, 431 záporná)", "Verlustvortag (429, 431 záporná)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r099", False)
        VytvorDetailRiadkuUctZav(riadok, "429", "Sumarizácia účt.skupiny 429", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        ' This rule pairs AkJeZáporné with Plus, unlike asset rows 52, 62, 63 and 65, which pair
        ' it with Mínus. The negative sign is therefore kept: a 431 balance of -300 contributes
        ' -300 here and nothing to row 98.
        VytvorDetailRiadkuUctZav(riadok, "431", "Sumarizácia účt.skupiny 431", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Classified as HV rather than Pasíva. Code 500 is what row 80 adds. The row derives
        ' profit as a balancing figure instead of reading a profit account.
        riadok = VytvorRiadokUctZav(100, "A.VIII.", 500, "HOSPODÁRSKY VÝSLEDOK (r.01-81-85-86-87-90-93-97-101-141)", "NET PROFIT/LOSS for the ACCOUNTING PERIOD after tax (r.01-81-85-86-87-90-93-97-101-141)", "Jahresúberschuss/Jahresfehlbetrag nach Steuern (Z.01-81-85-86-87-90-93-97-101-141)", eUctZavVykaz.Súvaha, eUctZavZaradenie.HV, "//telo|ucPod1Suvaha|r100", False)
        ' Starts from the asset total (code 420, row 1). The following details then subtract every
        ' other liabilities-side block.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 420, 420, "Sumarizácia riadkov 01(420)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Each following detail uses Mínus with Vždy, so the referenced row's amount is subtracted
        ' whatever its sign.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 210, 210, "Sumarizácia riadkov 81(210)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' The range 85 to 86 takes both rows 85 and 86 in a single detail, which works because
        ' both keep code equal to number.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 85, 86, "Sumarizácia riadkov 85 až 86", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 209, 209, "Sumarizácia riadkov 87(209)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 208, 208, "Sumarizácia riadkov 90(208)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 207, 207, "Sumarizácia riadkov 93(207)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 206, 206, "Sumarizácia riadkov 97(206)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 401, 401, "Sumarizácia riadkov 101(401)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Worked example: assets 1000, the equity blocks other than profit totalling 600,
        ' liabilities 300 and accruals 50 give 1000-600-300-50 = 50. Row 80 is then 650, and row
        ' 79 is 650+300+50 = 1000, equal to row 1.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 201, 201, "Sumarizácia riadkov 141(201)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 401 is referenced by row 79 and subtracted in row 100. The row adds seven liability
        ' blocks through six details.
        riadok = VytvorRiadokUctZav(101, "B.", 401, "ZÁVAZKY (r.102+118+121+122+136+139+140)", "LIABILITIES (r.102+118+121+122+136+139+140)", "Verbindlichkeit (r.102+118+121+122+136+139+140)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r101", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 220, 220, "Sumarizácia riadkov 102(220)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 204, 204, "Sumarizácia riadkov 118(204)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Row 121 keeps code 121, so a single-element range on its number is enough here.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 121, 121, "Sumarizácia riadkov 121", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 301, 301, "Sumarizácia riadkov 122(301)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 202, 202, "Sumarizácia riadkov 136(202)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Rows 139 and 140 keep codes equal to numbers, so they are taken together as one range.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 139, 140, "Sumarizácia riadkov 139 až 140", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 220 is the link to row 101. As with row 41, one coded subtotal is combined with a
        ' range of leaves.
        riadok = VytvorRiadokUctZav(102, "B.I.", 220, "Dlhodobé záväzky (r.103+107 až 117)", "Non-current liabilities total (r.103+107 až 117)", "Langfristige Verbindlichkeit (r.103+107 až 117)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r102", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 205, 205, "Sumarizácia riadkov 103(205)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' The range 107 to 117 starts after row 103's own leaves 104 to 106, so they are counted
        ' once, through code 205.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 107, 117, "Sumarizácia riadkov 107 až 117", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 205 is referenced only by row 102. Its three leaves have no details in this method.
        riadok = VytvorRiadokUctZav(103, "B.I.1.", 205, "Dlhodobé záväzky z obchodného styku (r.104+105+106)", "Non-current trade liabilities total (r.104+105+106)", "Langfristige Verbindlichkeit aus Lieferungen und Leistungen Summe(r.104+105+106)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r103", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 104, 106, "Sumarizácia riadkov 104 až 106", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Rows 104 to 107 are caption-only. They keep codes inside the ranges 104 to 106 and 107
        ' to 117.
        riadok = VytvorRiadokUctZav(104, "    1.a.", 104, "Záväzky z obchodného styku", "Trade liabilities to affiliated accounting entities", "Verbindlichkeit aus Lieferungen und Leistungen gegenüber verbundene Buchführungseinheiten", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r104", False)
        riadok = VytvorRiadokUctZav(105, "    1.b.", 105, "Záväzky z obchodného styku", "Trade liabilities within participating interests, except for liab. to affi.accou. ent.", "Verb. aus Liefr. und Leist. imRahmen der Beteiligung außser Verb. gegenüber ", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r105", False)
        riadok = VytvorRiadokUctZav(106, "    1.c.", 106, "Ostatné záväzky z obchodného styku", "Other trade liabilities", "Sonstige Verbindlichkeiten aus Lieferungen und Leistungen", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r106", False)
        riadok = VytvorRiadokUctZav(107, "    2.", 107, "Čistá hodnota zákazky", "Net value of contract", "Nettowert des Auftrages", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r107", False)

        ' From row 108 on, each long-term liability row takes one group into Brutto
        ' unconditionally.
        riadok = VytvorRiadokUctZav(108, "    3.", 108, "Ostatné záväzky voči prepojeným účtov.jednotkám (471)", "Other liabilities to affiliated accounting entities (471)", "Sonstige Verbindlichkeiten gegenüber verbundene Buchführungseinheiten(471)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r108", False)
        VytvorDetailRiadkuUctZav(riadok, "471", "Sumarizácia účt.skupiny 471", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(109, "    4.", 109, "Ostatné záväzky (476)", "Other liabilities within participating interests, except affi. accou. enti.(476)", "Sonstige Verb. im Rahmen der Beteiligung außer Verb. gegenüber verb. Buch.(476)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r109", False)
        VytvorDetailRiadkuUctZav(riadok, "476", "Sumarizácia účt.skupiny 476", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(110, "    5.", 110, "Ostatné dlhodobé záväzky (479)", "Other non-current liabilities (479)", "Sonstige langfristige Verbindlichkeiten (479)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r110", False)
        VytvorDetailRiadkuUctZav(riadok, "479", "Sumarizácia účt.skupiny 479", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(111, "    6.", 111, "Dlhodobé prijaté preddavky (475)", "Long-term advance payments received (475)", "Langfristige erhaltene Anzahlungen (475)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r111", False)
        VytvorDetailRiadkuUctZav(riadok, "475", "Sumarizácia účt.skupiny 475", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(112, "    7.", 112, "Dlhodobé zmenky na úhradu (478)", "Long-term bills of exchange to be paid (478)", "Landfristige Wechselverbindlichkeiten (478)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r112", False)
        VytvorDetailRiadkuUctZav(riadok, "478", "Sumarizácia účt.skupiny 478", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Bonds issued are netted against group 255 within this single row, using the sign
        ' function rather than the column split used on the asset side.
        riadok = VytvorRiadokUctZav(113, "    8.", 113, "Vydané dlhopisy (473-255)", "Bonds issued (473-255)", "Ausgegebene Schulscheine (473-255)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r113", False)
        VytvorDetailRiadkuUctZav(riadok, "473", "Sumarizácia účt.skupiny 473", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        ' Mínus with Vždy subtracts the full 255 balance. For example, 473 at 5000 and 255 at 400
        ' make row 113 equal 4600.
        VytvorDetailRiadkuUctZav(riadok, "255", "Sumarizácia účt.skupiny 255", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(114, "    9.", 114, "Záväzky zo sociálneho fondu (472)", "Liabilities related to social fund (472)", "Verbindlichkeiten aus dem Sozialfond (472)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r114", False)
        VytvorDetailRiadkuUctZav(riadok, "472", "Sumarizácia účt.skupiny 472", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(115, "   10.", 115, "Iné dlhodobé záväzky (474)", "Other non-current liabilities (474)", "Andere langfristige Verbindlichkeiten (474)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r115", False)
        VytvorDetailRiadkuUctZav(riadok, "474", "Sumarizácia účt.skupiny 474", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row inside the range 107 to 117.
        riadok = VytvorRiadokUctZav(116, "   11.", 116, "Dlhodobé záväzky z derivátových operácií", "Non-current liabilities related to derivate transactions", "Langfristige Verbindlichkeiten asu Derivatgeschäften", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r116", False)

        ' The liability half of the 481 split made in row 52.
        riadok = VytvorRiadokUctZav(117, "   12.", 117, "Odložený daňový záväzok (481 kladná)", "Deferred tax liability (481 kladná)", "Latente Steuerverbindlichkeit (481 kladná)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r117", False)
        ' Plus with AkJeKladné keeps a positive balance as is. A 481 balance of +700 adds 700
        ' here, and row 52 skips it; a negative balance is taken by row 52 instead.
        VytvorDetailRiadkuUctZav(riadok, "481", "Sumarizácia účt.skupiny 481", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 204 links this row to row 101. Rows 119 and 120 each take a single provisions
        ' group.
        riadok = VytvorRiadokUctZav(118, "B.II.", 204, "DLHODOBÉ REZERVY (r.119+120)", "Long-term provisions (r.119+120)", "Langfristige Rückstellungen (Z.119+120)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r118", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 119, 120, "Sumarizácia riadkov 119 až 120", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(119, "B.II.1.", 119, "Zákonné rezervy (451)", "Legal provisions (451)", "Gesetzliche Rückstellungen (451)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r119", False)
        VytvorDetailRiadkuUctZav(riadok, "451", "Sumarizácia účt.skupiny 451", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(120, "     2.", 120, "Ostatné rezervy (459)", "Other provisions (459)", "Sonstige Rückstellungen (459)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r120", False)
        VytvorDetailRiadkuUctZav(riadok, "459", "Sumarizácia účt.skupiny 459", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code equals number here, which is why row 101 addresses it as 121 to 121.
        riadok = VytvorRiadokUctZav(121, "B.III.", 121, "DLHODOBÉ BANKOVÉ ÚVERY (461)", "Long-term bank loans (461)", "Langfristige Bankkredite (461)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r121", False)
        VytvorDetailRiadkuUctZav(riadok, "461", "Sumarizácia účt.skupiny 461", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 301 is the link to row 101. The pattern of a coded subtotal plus a range repeats
        ' here.
        riadok = VytvorRiadokUctZav(122, "B.IV.", 301, "KRÁTKODOBÉ ZÁVAZKY (r.123+127 až 135)", "Current liabilities total (r.123+127 až 135)", "Kurzfristige Verbindlichkeiten Summe (Z.123+127 až 135)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r122", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 203, 203, "Sumarizácia riadkov 123(203)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Row 123's leaves 124 to 126 lie below 127, so they enter only once, through code 203.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 127, 135, "Sumarizácia riadkov 127 až 135", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 203 is referenced by row 122. Only row 126 among its leaves has account details.
        riadok = VytvorRiadokUctZav(123, "B.IV.1.", 203, "ZÁVAZKY Z OBCHDNÉHO STYKU (r.124 až 126)", "Trade liabilities total (r.124 až 126)", "Verbindlichkeiten aus Lieferung und Leistunge Summe (Z.124 až 126)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r123", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 124, 126, "Sumarizácia riadkov 124 až 126", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Caption-only rows 124 and 125; they keep codes inside 124 to 126.
        riadok = VytvorRiadokUctZav(124, "     1.a.", 124, "Záväzky z ochodného styku voči prepojeným účtov.jednotkám", "Trade liabilities to affiliated accouting entities ", "Verb. aus Lief. u. Leis. gegenüber verbundene Buchführungseinheiten", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r124", False)
        riadok = VytvorRiadokUctZav(125, "     1.b.", 125, "Záväzky z ochodného styku", "Trade liabilities within participial interests, except liab.affil.accou.enti.", "Verb. aus Lief. u. Leis. im Rahme der Beteiligung außer Verb..", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r125", False)

        ' Five payable groups feed Brutto unconditionally.
        riadok = VytvorRiadokUctZav(126, "     1.c.", 126, "Ostatné záväzky z ochodného styku (321+322+324+325+326)", "Other trade liabilities (321+322+324+325+326)", "Sonstige Verbindlichkeiten aus Liefrungen und Leistungen(321+322+324+325+326)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r126", False)
        VytvorDetailRiadkuUctZav(riadok, "321", "Sumarizácia účt.skupiny 321", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "322", "Sumarizácia účt.skupiny 322", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "324", "Sumarizácia účt.skupiny 324", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "325", "Sumarizácia účt.skupiny 325", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "326", "Sumarizácia účt.skupiny 326", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Liability half of the 316 split; row 58 takes the positive half.
        riadok = VytvorRiadokUctZav(127, "     2.", 127, "Čistá hodnota zákazky (316 záporná)", "Net value of contract (316 záporná)", "Nettowert des Auftrages (316 záporná)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r127", False)
        ' Mínus with AkJeZáporné turns the negative balance into a positive liability. For
        ' example, 316 at -800 contributes +800 here, and row 58 skips it.
        VytvorDetailRiadkuUctZav(riadok, "316", "Sumarizácia účt.skupiny 316", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(128, "     3.", 128, "Ostatné záväzky voči prepojeným účtov.jednotkám (361)", "Other liabilities for affiliated accounting entities (361)", "Sonstige Verbindlichkeiten gegenüber verbundene Buchführungseinheiten(361)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r128", False)
        VytvorDetailRiadkuUctZav(riadok, "361", "Sumarizácia účt.skupiny 361", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row within the range 127 to 135.
        riadok = VytvorRiadokUctZav(129, "     4.", 129, "Ostatné záväzky v rámci podielovej účasti", "Other liabilities within participating iterests, except liab.affil.accoun.entit.", "Sonstige Verb. im Rahmen der Beteiligung außer Verb . gegenüber ..", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r129", False)

        ' Five groups, each taken whole, add up to the amounts owed to partners.
        riadok = VytvorRiadokUctZav(130, "     5.", 130, "Záväzky voči spoločníkom a združeniu (364+365+366+367+368)", "Liabilities to partners and association (364+365+366+367+368)", "Verbindlichkeiten gegenüber Gesellschaftern und Vereinigungen (364+365+366+367+368)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r130", False)
        VytvorDetailRiadkuUctZav(riadok, "364", "Sumarizácia účt.skupiny 364", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "365", "Sumarizácia účt.skupiny 365", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "366", "Sumarizácia účt.skupiny 366", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "367", "Sumarizácia účt.skupiny 367", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "368", "Sumarizácia účt.skupiny 368", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Two payroll groups go into Brutto unconditionally.
        riadok = VytvorRiadokUctZav(131, "     6.", 131, "Záväzky voči zamestancom (331, 333)", "Liabilities to employees (331, 333)", "Verbindlichkeiten gegenüber Mitarbeitern (331, 333)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r131", False)
        VytvorDetailRiadkuUctZav(riadok, "331", "Sumarizácia účt.skupiny 331", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "333", "Sumarizácia účt.skupiny 333", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Liability half of the 336 split whose negative half is row 62.
        riadok = VytvorRiadokUctZav(132, "     7.", 132, "Záväzky zo sociálneho poistenia (336 kladná)", "Liabilities related to social security (336 kladná)", "Verbindlichkeiten aus der Sozialversicherung (336 kladná)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r132", False)
        ' Plus with AkJeKladné. For example, 336 at +120 adds 120 here and nothing to row 62.
        VytvorDetailRiadkuUctZav(riadok, "336", "Sumarizácia účt.skupiny 336", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Receives the positive halves of the six tax groups whose negative halves feed row 63.
        riadok = VytvorRiadokUctZav(133, "     8.", 133, "Daňové záväzky a dotácie (341,342,343,345,346,347)", "Tax liabilities and subsidies (341,342,343,345,346,347)", "Steuerverbindlichkeiten und Zuschüsse (341,342,343,345,346,347)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r133", False)
        ' Each group is tested on its own balance. A group that is zero matches neither rule,
        ' assuming AkJeKladné and AkJeZáporné both exclude zero, and so appears in neither row.
        VytvorDetailRiadkuUctZav(riadok, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "342", "Sumarizácia účt.skupiny 342", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "345", "Sumarizácia účt.skupiny 345", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "346", "Sumarizácia účt.skupiny 346", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "347", "Sumarizácia účt.skupiny 347", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Group 373 is split with row 65; 377 has no sign condition.
        riadok = VytvorRiadokUctZav(134, "     9.", 134, "Záväzky z derivátových operácií (373, 377)", "Liabilities related to derivative transactions (373, 377)", "Verbindlichkeiten aus Derivatgeschäften (373, 377)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r134", False)
        ' Positive 373 balances land here unchanged, and negative ones belong to row 65.
        VytvorDetailRiadkuUctZav(riadok, "373", "Sumarizácia účt.skupiny 373", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "377", "Sumarizácia účt.skupiny 377", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Both groups enter whole, whatever their sign.
        riadok = VytvorRiadokUctZav(135, "    10.", 135, "Iné záväzky (372, 379)", "Other liabilities (372, 379)", "Andere Verbindlichkeiten (372, 379)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r135", False)
        VytvorDetailRiadkuUctZav(riadok, "372", "Sumarizácia účt.skupiny 372", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "379", "Sumarizácia účt.skupiny 379", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 202 links this row to row 101. The same integer 202 is later reused as the code of
        ' income-statement row 2.
        riadok = VytvorRiadokUctZav(136, "B.V.", 202, "KRÁTKODOBÉ REZERVY (r.137+138)", "Short-term provisions (l.137+138)", "Kurzfristige Rückstellungen (Z.137+138)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r136", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 137, 138, "Sumarizácia riadkov 137 a 138", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(137, "B.V.1.", 137, "Zákonné rezervy (323)", "Legal provisions (323)", "Gesetzliche Rückstellungen (323)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r137", False)
        VytvorDetailRiadkuUctZav(riadok, "323", "Sumarizácia účt.skupiny 323", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row inside the range 137 to 138.
        riadok = VytvorRiadokUctZav(138, "    2.", 138, "Ostatné rezervy", "Other provisions", "Sonstige Rüchstellungen ", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r138", False)

        ' Row 139 keeps code equal to number and is reached by row 101's range 139 to 140.
        riadok = VytvorRiadokUctZav(139, "B.VI.", 139, "BEŽNÉ BANKOVÉ ÚVERY (231,232)", "Current bank loans (231,232)", "Laufende Bankkredite (231,232)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r139", False)
        VytvorDetailRiadkuUctZav(riadok, "231", "Sumarizácia účt.skupiny 231", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "232", "Sumarizácia účt.skupiny 232", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(140, "B.VII.", 140, "KRÁTKODOBÉ FINANČNÉ VÝPOMOCI (241+249)", "Short-term financial assistance (241+249)", "Kurzfristige Finanzierungshilfen (241+249)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r140", False)
        VytvorDetailRiadkuUctZav(riadok, "241", "Sumarizácia účt.skupiny 241", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "249", "Sumarizácia účt.skupiny 249", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 201 is referenced by rows 79 and 100. Its range covers rows 142 to 145, two of
        ' which have no details.
        riadok = VytvorRiadokUctZav(141, "C.", 201, "ČASOVÉ ROZLÍŠENIE (r.142 až 145)", "ACCRUALS / DEFERRALS total (r.142 až 145)", "Rechnungsabgrenzungsposten Summe (r.142 až 145)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r141", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 142, 145, "Sumarizácia riadkov 142 až 145", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Caption-only row within the range 142 to 145.
        riadok = VytvorRiadokUctZav(142, "C.1.", 142, "Výdavky budúcich období dlhodobé", "Accrued expenses long-term", "Ausgaben künftiger Perioden langfrist", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r142", False)

        ' The caption's "aktiva" note is not reflected in any sign rule. Group 383 enters whole
        ' with Plus and Vždy.
        riadok = VytvorRiadokUctZav(143, "  2.", 143, "Výdavky budúcich období krátkodobé (383 aktiva)", "Accrued expenses short-term (383 aktiva)", "Ausgaben künftiger Perioden kurzfrist (383 aktiva)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r143", False)
        VytvorDetailRiadkuUctZav(riadok, "383", "Sumarizácia účt.skupiny 383", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(144, "  3.", 144, "Výnosy budúcich období dlhodobé", "Deferred income long-term", "Erträge künftiger Perioden langfristig", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r144", False)

        ' As with row 143, group 384 is taken whole regardless of sign.
        riadok = VytvorRiadokUctZav(145, "  4.", 145, "Výnosy budúcich období krátkodobé (384 aktíva)", "Deferred income short-term (384 aktíva)", "Erträge künftiger Perioden kurzfristig (384 aktíva)", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucPod1Suvaha|r145", False)
        VytvorDetailRiadkuUctZav(riadok, "384", "Sumarizácia účt.skupiny 384", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' The income statement starts here, with eUctZavVykaz.Výsledovka, and its numbering
        ' restarts at 1. This row has no details and lies outside row 2's range 3 to 9, so it is
        ' not part of any total in this method.
        riadok = VytvorRiadokUctZav(1, " * ", 1, "Čistý obrat (časť účt. tr.6 podľa zákona)", "Net turnover (part of account class 6 according to the Act)", "Nettoumsatzerlöse (Teil der Kontenklasse 6 gemäß dem Gesetz)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r01", False)

        ' Code 202 is also the code of balance-sheet row 136. Row 27 reaches this row through 202,
        ' so the two statements must stay distinguishable by their eUctZavVykaz value.
        riadok = VytvorRiadokUctZav(2, " ** ", 202, "Výnosy z hodpodárskej činnosti (r.03 až 09)", "Operating income total (l.03 to 09)", "Erträge aus der Wirtschftstätigkeit ingesamt Summe(Z.03 bis 09)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r02", False)
        ' Rows 3 to 9 keep code equal to number, so one range picks up all operating income lines.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 3, 9, "Sumarizácia riadkov 03 až 09", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Every income-statement account detail uses Plus, Vždy and the Brutto column. There are
        ' no sign splits or Korekcia amounts on this statement.
        riadok = VytvorRiadokUctZav(3, "I. ", 3, "Tržby z predaja tovaru (604, 607)", "Revenue from the sale of merchandise (604, 607)", "Umsatzerlöse aus dem Verkauf von Waren (604, 607)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r03", False)
        VytvorDetailRiadkuUctZav(riadok, "604", "Sumarizácia účt.skupiny 604", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "607", "Sumarizácia účt.skupiny 607", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(4, "II. ", 4, "Tržby z predaja vlastných výrobkov (601)", "Revenue from the sale of own products (601)", "Erlöse aus dem Verkauf von eigenem Erzeugnissen (601)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r04", False)
        VytvorDetailRiadkuUctZav(riadok, "601", "Sumarizácia účt.skupiny 601", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(5, "III. ", 5, "Tržby z predaja služieb (602, 606)", "Revenue from the sale of services (602, 606)", "Erlöse aus dem Verkauf von Dienstleistungen (602, 606)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r05", False)
        VytvorDetailRiadkuUctZav(riadok, "602", "Sumarizácia účt.skupiny 602", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "606", "Sumarizácia účt.skupiny 606", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Uses a two-digit group string ("61") where other rows pass three digits. The caption
        ' labels it as a whole account group.
        riadok = VytvorRiadokUctZav(6, "IV. ", 6, "Zmeny stavu vnútroorganizačných zásob (sk.61)", "Changes in internal inventory (account group 61)", "Bestandsveränderung der innerbetrieblichen Vorräte (Kontengruppe 61) ", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r06", False)
        VytvorDetailRiadkuUctZav(riadok, "61", "Sumarizácia účt.skupiny 61", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Another two-digit group string ("62"), passed the same way as the three-digit ones.
        riadok = VytvorRiadokUctZav(7, "V. ", 7, "Aktivácia (sk.62)", "Own work capitalized (account group 62)", "Aktivierte Eigenleistungen (Kontengruppe 62)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r07", False)
        VytvorDetailRiadkuUctZav(riadok, "62", "Sumarizácia účt.skupiny 62", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(8, "VI. ", 8, "Tržby z predaja dlhodobého majetku (641, 642)", "Revenue from the sale of non-current intangible assets (641, 642)", "Erlöse aus dem Verkauf von langfr. immateriellen Vermögensgegenständen(641, 642)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r08", False)
        VytvorDetailRiadkuUctZav(riadok, "641", "Sumarizácia účt.skupiny 641", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "642", "Sumarizácia účt.skupiny 642", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Mixes six three-digit groups with the two-digit groups "68" and "69" in one row.
        riadok = VytvorRiadokUctZav(9, "VII. ", 9, "Ostatné výnosy z hospodárskej činnosti (644,645,646,648,655,657,68,69)", "Other operating income (644,645,646,648,655,657,68,69)", "Sonstige betriebliche Erträge(644,645,646,648,655,657,68,69)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r09", False)
        VytvorDetailRiadkuUctZav(riadok, "644", "Sumarizácia účt.skupiny 644", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "645", "Sumarizácia účt.skupiny 645", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "646", "Sumarizácia účt.skupiny 646", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "648", "Sumarizácia účt.skupiny 648", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "655", "Sumarizácia účt.skupiny 655", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "657", "Sumarizácia účt.skupiny 657", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        ' Two-digit strings sit alongside three-digit ones in the same row, and the call form is
        ' identical for both.
        VytvorDetailRiadkuUctZav(riadok, "68", "Sumarizácia účt.skupiny 68", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "69", "Sumarizácia účt.skupiny 69", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 310 is also used by balance-sheet row 53. Row 27 subtracts this row through that
        ' code.
        riadok = VytvorRiadokUctZav(10, " ** ", 310, "NÁKLADY NA HOSPODÁRSKU ČINNOSŤ (r.11+12+13+14+15+20+21+24+25+26)", "Operating expenses total (l.11+12+13+14+15+20+21+24+25+26)", "Aufwendungen auf die Wirtschftstätigkeiten ingesamt(Z.11+12+13+14+15+20+21+24+25+26)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r10", False)
        ' Rows 11 to 14 are leaves with codes equal to numbers, so they are taken as one range.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 11, 14, "Sumarizácia riadkov 11 až 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Row 15 is reached through code 215, so its leaves 16 to 19 are counted once. Row 20 and
        ' row 21 (code 221) follow as separate details, and rows 24 to 26 form the last range.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 215, 215, "Sumarizácia riadkov 15(215)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 20, 20, "Sumarizácia riadkov 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 221, 221, "Sumarizácia riadkov 21(221)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 24, 26, "Sumarizácia riadkov 24 až 26", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Cost rows feed Brutto with Plus. Costs stay positive here, and the subtraction happens
        ' only in row 27.
        riadok = VytvorRiadokUctZav(11, "A. ", 11, "Náklady vynaložené na obstaranie predaného tovaru (504,507)", "Cost of merchandise sold (504,507)", "Aufwendungen zur Anschffung von verkauften Waren (504,507)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r11", False)
        VytvorDetailRiadkuUctZav(riadok, "504", "Sumarizácia účt.skupiny 504", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "507", "Sumarizácia účt.skupiny 507", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Three consumption groups enter whole.
        riadok = VytvorRiadokUctZav(12, "B. ", 12, "Spotreba materiálu, energie, nesklad. dodávok (501,502,503)", "Consumed raw materials, energy consumption, and other non-investory supplies (501,502,503)", "Materialverbrauch, Energieverbrauch und Verbrauch nicht lagerf.(501,502,503)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r12", False)
        VytvorDetailRiadkuUctZav(riadok, "501", "Sumarizácia účt.skupiny 501", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "502", "Sumarizácia účt.skupiny 502", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "503", "Sumarizácia účt.skupiny 503", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(13, "C. ", 13, "Opravné položky k zásobám (505)", "Value adjustments to inventory (505)", "Wertberichtigungen zu Vorräten (505)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r13", False)
        VytvorDetailRiadkuUctZav(riadok, "505", "Sumarizácia účt.skupiny 505", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' The two-digit string "51" covers services as a whole group, per the caption.
        riadok = VytvorRiadokUctZav(14, "D. ", 14, "Služby (sk.51)", "Services (account group 51)", "Dienstleistungen (Kontengruppe 51)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r14", False)
        VytvorDetailRiadkuUctZav(riadok, "51", "Sumarizácia účt.skupiny 51", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 215 is what row 10 references. The same integer is the code of balance-sheet row
        ' 42.
        riadok = VytvorRiadokUctZav(15, "E. ", 215, "Osobné náklady (r.16 až 19)", "Personal expenses total (l.16 to 19)", "Personalaufwendungen (Z.16 bis 19)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r15", False)
        ' Rows 16 to 19 keep code equal to number and form one range.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 16, 19, "Sumarizácia riadkov 16 až 19", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Two wage groups feed the first personnel-cost leaf.
        riadok = VytvorRiadokUctZav(16, "E.1. ", 16, "Mzdové náklady (521,522)", "Wages and salaries (521,522)", "Löhne und Gehälter (521,522)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r16", False)
        VytvorDetailRiadkuUctZav(riadok, "521", "Sumarizácia účt.skupiny 521", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "522", "Sumarizácia účt.skupiny 522", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(17, "  2. ", 17, "Odmeny členom orgánov spoločnosti a družstva (523)", "Renumeration of board members od company or cooperative (523)", "Vergütungen an Organmitglieder der Gesellschaft u. Genoss.(523)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r17", False)
        VytvorDetailRiadkuUctZav(riadok, "523", "Sumarizácia účt.skupiny 523", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(18, "  3. ", 18, "Náklady na sociálne poistenie (524,525,526)", "Social security expenses (524,525,526)", "Aufwendugen für Sozialversicherug (524,525,526)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r18", False)
        VytvorDetailRiadkuUctZav(riadok, "524", "Sumarizácia účt.skupiny 524", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "525", "Sumarizácia účt.skupiny 525", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "526", "Sumarizácia účt.skupiny 526", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(19, "  4. ", 19, "Sociálne náklady (527,528)", "Social expenses (527,528)", "Sonstige Sozialaufwendungen (527,528)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r19", False)
        VytvorDetailRiadkuUctZav(riadok, "527", "Sumarizácia účt.skupiny 527", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "528", "Sumarizácia účt.skupiny 528", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Taxes and fees come from the two-digit group string "53".
        riadok = VytvorRiadokUctZav(20, "F.", 20, "Dane a poplatky (sk.53)", "Taxes and fees (account grpou 53)", "Steuern und Gebühren ", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r20", False)
        VytvorDetailRiadkuUctZav(riadok, "53", "Sumarizácia účt.skupiny 53", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 221 links this row to row 10. Rows 22 and 23 each take one group.
        riadok = VytvorRiadokUctZav(21, "G.", 221, "Odpisy a opravné položky k dlhodobému majetku (r.22+23)", "Amortization and value adjustments to non-current assets and depreciation (l.22+23)", "Abschreibungen und Wertberichtugen auf langfristige immat. Vermögensgegenstände(Z.22+23)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r21", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 22, 23, "Sumarizácia riadkov 22 a 23", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(22, "G.1.", 22, "Odpisy dlhodobého majetku (551)", "Amortisation of non-current intangible assets and depreciation of property, plant, equip. (551)", "Abschreibungen auf langfristige immat. Vermögensgegenstände(551)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r22", False)
        VytvorDetailRiadkuUctZav(riadok, "551", "Sumarizácia účt.skupiny 551", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(23, "  2.", 23, "Opravné položky k dlhodobého majetku (553)", "Value adjustments to non-current intangible assets and property, plant, equip. (553)", "wertberichtungen auf langfristige immat. Vermögensgegenstände(553)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r23", False)
        VytvorDetailRiadkuUctZav(riadok, "553", "Sumarizácia účt.skupiny 553", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Two groups enter Brutto with Plus, following the caption (541,542).
        riadok = VytvorRiadokUctZav(24, "H.", 24, "Zostatková cena predaného majetku a materiálu (541,542)", "Carrying value of non-current assets sold and raw materials sold (541,542)", "Restbuchwert der verkauften langfristigen Vermögensgegenstände(541,542)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r24", False)
        VytvorDetailRiadkuUctZav(riadok, "541", "Sumarizácia účt.skupiny 541", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "542", "Sumarizácia účt.skupiny 542", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(25, "I.", 25, "Opravné položky k pohľadávkam (547)", "Value adjustments to receivables (547)", "Wertberichtungen zu Forderungen (547)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r25", False)
        VytvorDetailRiadkuUctZav(riadok, "547", "Sumarizácia účt.skupiny 547", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Thirteen entries feed this row. Twelve are three-digit groups and one is the two-digit
        ' "58".
        riadok = VytvorRiadokUctZav(26, "J.", 26, "Ostatné náklady na hospod. činnosť (543,544,545,546,548,549,555,557,58,593,594,597,598)", "Other operating expenses (543,544,545,546,548,549,555,557,58,593,594,597,598)", "Sonstige betriebliche Aufwendungen (543,544,545,546,548,549,555,557,58,593,594,597,598)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r26", False)
        VytvorDetailRiadkuUctZav(riadok, "543", "Sumarizácia účt.skupiny 543", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "544", "Sumarizácia účt.skupiny 544", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "545", "Sumarizácia účt.skupiny 545", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "546", "Sumarizácia účt.skupiny 546", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "548", "Sumarizácia účt.skupiny 548", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "549", "Sumarizácia účt.skupiny 549", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "555", "Sumarizácia účt.skupiny 555", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "557", "Sumarizácia účt.skupiny 557", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        ' The only two-digit group in this row; it is passed like the others.
        VytvorDetailRiadkuUctZav(riadok, "58", "Sumarizácia účt.skupiny 58", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "593", "Sumarizácia účt.skupiny 593", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "594", "Sumarizácia účt.skupiny 594", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "597", "Sumarizácia účt.skupiny 597", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "598", "Sumarizácia účt.skupiny 598", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 327 is referenced by row 56. This row is operating income minus operating expenses.
        riadok = VytvorRiadokUctZav(27, " ***", 327, "Výsledok hospodárenia z hospodárskej činnosti (r.02-10)", "Profit/loss from operations (l.02-10)", "Ergebnis der Geschäftstätigkeit aus der Wirtschaftstätigkeit(Z.02-10)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r27", False)
        ' Takes row 2 through code 202 with Plus.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 202, 202, "Sumarizácia riadkov 2(202)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Subtracts row 10 through code 310. For example, operating income 1200 and operating
        ' expenses 900 give 300.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 310, 310, "Sumarizácia riadkov 10(310)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 228 is not referenced by any other detail in this method, so this row stands
        ' outside every total.
        riadok = VytvorRiadokUctZav(28, "*", 228, "PRIDANÁ HODNOTA (r.03+04+05+06+07-11-12-13-14)", "Added value (l.03+04+05+06+07-11-12-13-14)", "Mehrwert (Z.03+04+05+06+07-11-12-13-14)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r28", False)
        ' Adds rows 3 to 7, the income lines in the caption's formula.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 3, 7, "Sumarizácia riadkov 3 až 7", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Subtracts rows 11 to 14. For example, rows 3 to 7 summing 1000 and rows 11 to 14 summing
        ' 600 give an added value of 400.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 11, 14, "Sumarizácia riadkov 11 až 14", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 329 is referenced by row 55. Rows 30, 42, 43 and 44 are addressed directly, and
        ' rows 31, 35 and 39 through their codes.
        riadok = VytvorRiadokUctZav(29, "**", 329, "VÝNOSY Z FINANČNEJ ČINNOSTI (r.30+31+35+39+42+43+44)", "Income form financial activities - total (r.30+31+35+39+42+43+44)", "Erträge aus der Finanzierugstätigkeit ingesamt (Z.30+31+35+39+42+43+44)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r29", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 30, 30, "Sumarizácia riadkov 30", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 231, 231, "Sumarizácia riadkov 31(231)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 235, 235, "Sumarizácia riadkov 35(235)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 239, 239, "Sumarizácia riadkov 39(239)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Rows 42 to 44 keep code equal to number and are taken as one range.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 42, 44, "Sumarizácia riadkov 42 až 44", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(30, "VIII.", 30, "Tržby z predaja cenných papierov a podielov (661)", "Revenue from the sale of securities and shares (661)", "Erlöse aus dem Verkauf vo Wertpapieren und Anteilen (661)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r30", False)
        VytvorDetailRiadkuUctZav(riadok, "661", "Sumarizácia účt.skupiny 661", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 231 is the link to row 29. Only row 32 among its leaves has account details.
        riadok = VytvorRiadokUctZav(31, "IX.", 231, "Výnosy z dlhodobého finančného majetku (r.32 až 34)", "Income form non-current financial assets total (l.32 to 34)", "Erträge aus Finanzanlagen (Z.32 bis 34)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r31", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 32, 34, "Sumarizácia riadkov 32 až 34", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(32, "IX.1.", 32, "Výnosy z CP od prepojených účtov.jednotiek (665)", "Income form securities and ownership interests in affiliated accounting entities (665)", "Erträge aus Wertpapieren von verbundenen Buchführungseinheiten(665)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r32", False)
        VytvorDetailRiadkuUctZav(riadok, "665", "Sumarizácia účt.skupiny 665", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only rows 33 and 34; they keep codes inside the range 32 to 34.
        riadok = VytvorRiadokUctZav(33, "   2.", 33, "Výnosy z CP okrem prepojených účtov.jednotiek", "Income form securities and ownership interests within particip. interest, exc. income aff.acc.entit.", "Erträde aus Wertpap. in der Beteiligung außer Ertr.", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r33", False)
        riadok = VytvorRiadokUctZav(34, "   3.", 34, "Ostatné výnosy z cenných papierov a podielov", "Other income from secrities and ownership interests", "Sonstige Erträge aus Wertpapieren und Anteilen", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r34", False)

        ' Code 235 is referenced by row 29. Its leaves 36 to 38 include two rows without details.
        riadok = VytvorRiadokUctZav(35, "X.", 235, "Výnosy z krátkodobého finančného majetku (r.36 až 38)", "Income from current financial essets total (l.36 to 38)", "Erträge aus dem kurzfristen Finanzvermögen Summe", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r35", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 36, 38, "Sumarizácia riadkov 36 až 38", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(36, "X.1.", 36, "Výnosy z krátkodobého finančného majetku od prepojených účtov.jednotiek (666)", "Income from current financial essets in affiliated accounting entities (666)", "Erträge aus dem kurzfristen Finanzvermögen von verbund. Buchführungseinheiten  (666)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r36", False)
        VytvorDetailRiadkuUctZav(riadok, "666", "Sumarizácia účt.skupiny 666", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only rows within the range 36 to 38.
        riadok = VytvorRiadokUctZav(37, "  2.", 37, "Výnosy z krátkodobého finančného majetku okrem prepojených účtov.jednotiek", "Income from current financial essets within particip. interest, exc. income aff.acc.entities", "Erträge aus dem kurzfrist.Finazvermög. in der Beteiligung außer", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r37", False)
        riadok = VytvorRiadokUctZav(38, "  3.", 38, "Ostatné výnosy z krátkodobého finančného majetku", "Other income from current financial asets", "Sonstige Erträge aus dem kurzfristen Finanzvermögen", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r38", False)

        ' Code 239 is referenced by row 29. Row 40 has no details, so only row 41 feeds it in this
        ' method.
        riadok = VytvorRiadokUctZav(39, "XI.", 239, "VÝNOSOVÉ ÚROKY (r.40+41)", "Interest income (l.40+41)", "Zinserträge (Z.40+41)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r39", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 40, 41, "Sumarizácia riadkov 40 až 41", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Caption-only row within the range 40 to 41.
        riadok = VytvorRiadokUctZav(40, "XI.1.", 40, "Výnosové úroky od prepojených účtov.jednotiek", "Interest income from affiliated accounting entities", "Zinserträge von verbundenen Buchführugseinheiten ", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r40", False)

        riadok = VytvorRiadokUctZav(41, "   2.", 41, "Ostatné výnosové úroky (662)", "Other interest income (662)", "Sonstige Zinserträge (662)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r41", False)
        VytvorDetailRiadkuUctZav(riadok, "662", "Sumarizácia účt.skupiny 662", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(42, "XII.", 42, "Kurzové zisky (663)", "Exchange rate gains (663)", "Kursgewinne (663)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r42", False)
        VytvorDetailRiadkuUctZav(riadok, "663", "Sumarizácia účt.skupiny 663", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(43, "XIII.", 43, "Výnosy z precenenia cenných papierov a derivát.op. (664,667)", "Gains on revaluation of securities and income from derivate transaction (664,667)", "Erträge aus der Neubewertug von Wertpapieren und aus Derivat.(664,667)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r43", False)
        VytvorDetailRiadkuUctZav(riadok, "664", "Sumarizácia účt.skupiny 664", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "667", "Sumarizácia účt.skupiny 667", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(44, "XIV.", 44, "Ostatné výnosy z finančnej činnosti (668)", "Other income from financial activities (668)", "Sonstige Erträge aus der Finanzierungstätigkeit (668)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r44", False)
        VytvorDetailRiadkuUctZav(riadok, "668", "Sumarizácia účt.skupiny 668", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 345 is the link to row 55. It mirrors row 29 on the cost side.
        riadok = VytvorRiadokUctZav(45, "**", 345, "NÁKLADY NA FINANČNÚ ČINNOSŤ (r.46+47+48+49+52+53+54)", "Expenses related to financial activities - total (l.46+47+48+49+52+53+54)", "Aufwendungen auf Finanzierungstätigkeit insgesamt (Z.46+47+48+49+52+53+54)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r45", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 46, 48, "Sumarizácia riadkov 46 až 48", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Row 49 enters through code 249, so its leaves 50 and 51 are counted once. The ranges 46
        ' to 48 and 52 to 54 skip them.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 249, 249, "Sumarizácia riadkov 49(249)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 52, 54, "Sumarizácia riadkov 52 až 54", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(46, "K.", 46, "Predané cenné papiere a podiely (561)", "Securities and shares sold (561)", "Verkaufte Wertpapiere und Anteile (561)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r46", False)
        VytvorDetailRiadkuUctZav(riadok, "561", "Sumarizácia účt.skupiny 561", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(47, "L.", 47, "Náklady na krátkodobý finančný majetok (566)", "Expenses related to current financial assets (566)", "Aufwendungen auf kurzfristiges Finanzvermögen (566)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r47", False)
        VytvorDetailRiadkuUctZav(riadok, "566", "Sumarizácia účt.skupiny 566", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(48, "M.", 48, "Opravné položky k finančnému majetku (565)", "Value adjustments to financial assets (565)", "Wertberichtungen zum Finanzvermögen (565)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r48", False)
        VytvorDetailRiadkuUctZav(riadok, "565", "Sumarizácia účt.skupiny 565", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 249 is referenced by row 45. It adds rows 50 and 51.
        riadok = VytvorRiadokUctZav(49, "N.", 249, "NÁKLADOVÉ ÚROKY (r.50+51)", "Interest expense (l.50+51)", "Zinsaufwendungen (Z.50+51)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r49", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 50, 51, "Sumarizácia riadkov 50 a 51", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        riadok = VytvorRiadokUctZav(50, "N.1.", 50, "Nákladové úroky na prepojené účtov.jednotky (562)", "Interest expenses related to affiliated accounting antities  (562)", "Zinsaufwendungen für verbundene Buchführungseinheiten(562)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r50", False)
        VytvorDetailRiadkuUctZav(riadok, "562", "Sumarizácia účt.skupiny 562", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Caption-only row within the range 50 to 51.
        riadok = VytvorRiadokUctZav(51, "  2.", 51, "Ostatné nákladové úroky", "Other interest expenses", "Sonstige Zinsaufwendungen ", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r51", False)

        riadok = VytvorRiadokUctZav(52, "O.", 52, "Kurzové straty (563)", "Exchange rate losses (563)", "Kursverluste (563)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r52", False)
        VytvorDetailRiadkuUctZav(riadok, "563", "Sumarizácia účt.skupiny 563", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(53, "P.", 53, "Náklady na precenenie cenných papierov a na der.op. (564,567)", "Loss on revaluation of secutities and expenses related to derivative(564,567)", "Aufwendungen aus die Neubewertug von Wertpapieren, Derivat.(564,567)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r53", False)
        VytvorDetailRiadkuUctZav(riadok, "564", "Sumarizácia účt.skupiny 564", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "567", "Sumarizácia účt.skupiny 567", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(54, "Q.", 54, "Ostatné náklady na finančnú činnosť (568,569)", "Other expenses related to financial activities (568,569)", "Sonstige Aufwendungen auf Finanzierungstätigkeit (568,569)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r54", False)
        VytvorDetailRiadkuUctZav(riadok, "568", "Sumarizácia účt.skupiny 568", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "569", "Sumarizácia účt.skupiny 569", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Code 355 is referenced by row 56. The row is financial income minus financial costs.
        riadok = VytvorRiadokUctZav(55, "***", 355, "VÝSLEDOK HOSPODÁRENIA Z FINANČNEJ ČINNOSTI (r.29-45)", "Profit/loss from financial activities (l.29-45)", "Ergebnis der Geschäftstätigkeit aus Finanzierungstätigkeit(Z.29-45)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r55", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 329, 329, "Sumarizácia riadkov 29(329)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Subtracts row 45 via code 345. For example, financial income 80 and costs 50 give 30.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 345, 345, "Sumarizácia riadkov 45(345)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 356 is the link to row 61. Both details use Plus, because row 27 and row 55 already
        ' carry their own signs.
        riadok = VytvorRiadokUctZav(56, "****", 356, "VÝSLEDOK HOSPODÁRENIA ZA ÚČT. OBDOBIE PRED ZDANENÍM (r.27+55)", "Profit/loss for the accounting period before tax (l.27+55)", "Jahresüberschuss/Jahresfehlbetrag vor Steuern(Z.27+55)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r56", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 327, 327, "Sumarizácia riadkov 27(327)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' For example, an operating result of 300 and a financial result of -20 give 280 before
        ' tax.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 355, 355, "Sumarizácia riadkov 55(355)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Code 257 is referenced by row 61, where it is subtracted.
        riadok = VytvorRiadokUctZav(57, "R.", 257, "Daň z príjmov (r.58+59)", "Income tax (l.58+59)", "Einkommensteuer (Z.58+59)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r57", False)
        VytvorDetailRiadkuUctZavRiadkom(riadok, 58, 59, "Sumarizácia riadkov 58 a 59", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)

        ' Current tax combines groups 591 and 595. Deferred tax (592) is kept apart in row 59.
        riadok = VytvorRiadokUctZav(58, "R.1.", 58, "Daň z príjmov splatná (591, 595)", "Income tax - current (591, 595)", "Einkommnesteuer fällig (591, 595)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r58", False)
        VytvorDetailRiadkuUctZav(riadok, "591", "Sumarizácia účt.skupiny 591", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(riadok, "595", "Sumarizácia účt.skupiny 595", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        riadok = VytvorRiadokUctZav(59, "  2.", 59, "Daň z príjmov odložená (592)", "Income tax - deferrend (592)", "Einkommensteuer latent (592)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r59", False)
        VytvorDetailRiadkuUctZav(riadok, "592", "Sumarizácia účt.skupiny 592", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Row 60 keeps code equal to number, so row 61 subtracts it through a plain 60 to 60
        ' range.
        riadok = VytvorRiadokUctZav(60, "S.", 60, "Prevod podielov na výsledku hospodárenia spoločníkom (596)", "Transfer of net profit/nes loss shares to partners (596)", "Übertrag der Ergebnisanteile an die Gesellchafter(596)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucPod2VykazZS|r60", False)
        VytvorDetailRiadkuUctZav(riadok, "596", "Sumarizácia účt.skupiny 596", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "", eUctZavNapocet.Zostatok, 100)

        ' Classified as HV like balance-sheet row 100, and carries code 990. The caption's formula
        ' is r.56-57-60.
        riadok = VytvorRiadokUctZav(61, "***", 990, "HOSPODÁRSKY VÝSLEDOK ZA ÚČTOVNÉ OBDOBIE PO ZDANENÍ (r.56-57-60)", "Profit/loss for the accounting period after tax (r.56-57-60)", "Jahresüberschuss/Jahresfehlbetrag nach Steuern (Z.56-57-60)", eUctZavVykaz.Výsledovka, eUctZavZaradenie.HV, "//telo|ucPod2VykazZS|r61", False)
        ' Starts from the pre-tax result through code 356.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 356, 356, "Sumarizácia riadkov 56(356)", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' Tax is subtracted with Mínus; it comes from row 57, reached through code 257.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 257, 257, "Sumarizácia riadkov 57(257)", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
        ' For example, a pre-tax result of 1000, tax of 210 and a transfer of 0 give an after-tax
        ' result of 790.
        VytvorDetailRiadkuUctZavRiadkom(riadok, 60, 60, "Sumarizácia riadkov 60", eFunkcia.Mínus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Nič, eUctZavNapocet.Zostatok)
    End Sub

End Class
