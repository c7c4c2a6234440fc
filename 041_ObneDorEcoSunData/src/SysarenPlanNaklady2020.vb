''' <summary>
''' Builds a custom cost-report definition titled "Plán a náklady od 2020" on top of UctZavierka.
''' The constructor passes the application data to the base and fixes the report code and version.
''' VytvorVykazUctZav lets the base prepare first, fills the inherited Vykaz header, then builds the
''' rows, runs VytvorSucty and finally calls ZapisData. VytvorRiadky creates 28 numbered rows,
''' switching from flag "V" to "F" at row 15. After each row it can attach detail lines that each
''' name an account number and a two-digit code string. The local variable tRiadok always holds the
''' most recently created row, so every detail call attaches to the row created just above it and
''' the order of calls decides which row receives each account.
''' </summary>
Public Class SysarenPlanNaklady2020
    Inherits UctZavierka

    ''' <summary>
    ''' The application data is handed straight to the base constructor. VB requires MyBase.New to
    ''' be the first statement of a derived constructor, so the code and version assignments can
    ''' only come after the base has been constructed.
    ''' </summary>
    Public Sub New(lAplikaciaData As Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        ' The same "PlanNaklady" text is written again to Vykaz.Kod inside VytvorVykazUctZav. The
        ' class therefore carries the code in two places, and a rename has to change both of them
        ' or the instance and its report header will disagree.
        Kod = "PlanNaklady"
        ' Version 1 is repeated on Vykaz.Verzia in VytvorVykazUctZav. Bump both together when the
        ' row layout changes, so the instance and the header it writes keep the same version
        ' number.
        Verzia = 1
    End Sub

    ''' <summary>
    ''' Fixed sequence: base preparation, header fields, rows, sums, then ZapisData. ZapisData comes
    ''' last, so anything it persists already includes every row and detail line that VytvorRiadky
    ''' added during this call. Moving it earlier would run it before those rows exist in this call.
    ''' </summary>
    Public Overrides Sub VytvorVykazUctZav()
        ' The base override runs before any header assignment. That makes the values set below the
        ' final ones this method gives those Vykaz properties, whatever the base may have put
        ' there.
        MyBase.VytvorVykazUctZav()
        ' This caption is free text and is independent of the Kod string used to identify the
        ' report.
        Vykaz.Popis = "Plán a náklady od 2020"
        ' VB date literals between # signs are always read as month/day/year, whatever the
        ' regional settings, so keep that order when editing this value.
        Vykaz.PlatnostOd = #1/1/2014#
        ' The definition type comes from eUctZavTypDefinicie. The rows built below use other enums
        ' of their own (eUctZavVykaz, eUctZavZaradenie) and do not read this value within this
        ' class.
        Vykaz.TypVykazu = eUctZavTypDefinicie.UctZavierka2014m
        ' This matches the Kod set in the constructor and should stay identical to it.
        Vykaz.Kod = "PlanNaklady"
        ' This matches the Verzia set in the constructor. Keep the two version numbers equal.
        Vykaz.Verzia = 1

        ' Both import properties receive the same literal marker string. It is passed as it stands
        ' and is not interpreted anywhere in this class.
        Vykaz.VfpImportSuvaha = "NieImportVFP"
        Vykaz.VfpImportVysledovka = "NieImportVFP"

        ' This enum member is spelled Vlastny with a plain y. The row calls below use Vlastný with
        ' an accent on other enums, and they are separate identifiers, so copying one spelling
        ' into the other enum will not compile.
        Vykaz.DruhVykazu = eDruhVykazu.Vlastny

        ' The rows must exist before VytvorSucty and ZapisData run, because those later steps come
        ' after this one in the same method.
        VytvorRiadky()

        VytvorSucty()

        ' This is the final step, reached only after the header and all 28 rows with their detail
        ' lines have been set up in this call.
        ZapisData()
    End Sub

    Protected Sub VytvorSucty()
    End Sub

    ''' <summary>
    ''' This override fills the report row by row in one long fixed sequence. Each
    ''' VytvorRiadokUctZav call returns a new row into tRiadok, and the VytvorDetailRiadkuUctZav
    ''' calls that follow attach account lines to that row until tRiadok is reassigned. Rows are
    ''' called below by their first argument (1 to 28). In every row that first argument equals the
    ''' third, the fifth and sixth arguments are empty strings, both enums are Vlastný, the last
    ''' argument is False and only the label, description and "V"/"F" flag change.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        ' This holds the current row. Its only job is to carry the row just created into the
        ' detail calls that follow it, so the physical order of the statements is the grouping of
        ' accounts under rows.
        Dim tRiadok As tUctZavDefiniciaRiadok

        ' Row 1, labelled "1.", is a heading for the material block. tRiadok is reassigned on the
        ' very next statement, so this method attaches no detail lines to it. Its flag is "V",
        ' like every row up to 14.
        tRiadok = VytvorRiadokUctZav(1, "1.", 1, "Variabilné náklady na priamy materiál", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)
        ' Row 2, labelled "1.1.", collects the 24 detail lines that follow. They come from
        ' accounts 502010, 502011, 502012 and 502013, grouped by account and ordered by code
        ' string within each account.
        tRiadok = VytvorRiadokUctZav(2, "1.1. ", 2, "Zemný plyn", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)
        ' Every detail call in this method passes eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy,
        ' eUctZavStlpec.Brutto, eUctZavNapocet.Zostatok and 100 unchanged. Only the account
        ' number, the display text and the code string in the seventh position vary. Example: this
        ' line binds account 502010 with code "10" to row 2.
        VytvorDetailRiadkuUctZav(tRiadok, "502010", "Účet 502010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502010", "Účet 502010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502010", "Účet 502010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502010", "Účet 502010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502010", "Účet 502010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502010", "Účet 502010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502010", "Účet 502010, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        ' Account 502010 stops after code "20" with eight codes here: 10 to 16 and 20. Code 17, 18
        ' or 19 is not listed for it in any row of this method.
        VytvorDetailRiadkuUctZav(tRiadok, "502010", "Účet 502010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 502011 repeats exactly the eight code strings used for 502010, so the two
        ' accounts feed row 2 in parallel.
        VytvorDetailRiadkuUctZav(tRiadok, "502011", "Účet 502011, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502011", "Účet 502011, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502011", "Účet 502011, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502011", "Účet 502011, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502011", "Účet 502011, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502011", "Účet 502011, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502011", "Účet 502011, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502011", "Účet 502011, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 502012 contributes only four code strings: 11, 12, 13 and 15. Codes 10, 14, 16
        ' and 20 of this account are not attached to row 2 or to any other row here.
        VytvorDetailRiadkuUctZav(tRiadok, "502012", "Účet 502012, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502012", "Účet 502012, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502012", "Účet 502012, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502012", "Účet 502012, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        ' Account 502013 uses the same four code strings as 502012 (11, 12, 13, 15) and is the
        ' last group attached to row 2.
        VytvorDetailRiadkuUctZav(tRiadok, "502013", "Účet 502013, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502013", "Účet 502013, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502013", "Účet 502013, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502013", "Účet 502013, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)

        ' Row 3, "1.2.", gets no detail lines: the next statement creates row 4 and replaces
        ' tRiadok. The same holds for rows 4 to 7, which are created back to back.
        tRiadok = VytvorRiadokUctZav(3, "1.2. ", 3, "Koks", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)

        ' Row 4, "1.3.", is created without detail lines, like row 3.
        tRiadok = VytvorRiadokUctZav(4, "1.3. ", 4, "Čierne uhlie", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)

        ' Row 5, "1.4.", has no detail lines attached in this method.
        tRiadok = VytvorRiadokUctZav(5, "1.4. ", 5, "Hnedé uhlie", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)

        ' Row 6, "1.5.", likewise receives no detail lines here.
        tRiadok = VytvorRiadokUctZav(6, "1.5. ", 6, "Ľahký vykurovací olej", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)

        ' Row 7, "1.6.", is the last of the five consecutive fuel rows that are created without
        ' any accounts.
        tRiadok = VytvorRiadokUctZav(7, "1.6. ", 7, "Ťažký vykurovací olej", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)

        ' Row 8, "1.7.", is the only fuel row after row 2 that receives accounts. The four calls
        ' that follow attach account 501100 with code strings 10, 14, 20 and 21.
        tRiadok = VytvorRiadokUctZav(8, "1.7. ", 8, "Iný druh paliva", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)
        VytvorDetailRiadkuUctZav(tRiadok, "501100", "Účet 501100, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501100", "Účet 501100, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501100", "Účet 501100, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Code string "21" appears only on this line in the whole method. Every other detail call
        ' uses codes between "01" and "20".
        VytvorDetailRiadkuUctZav(tRiadok, "501100", "Účet 501100, HS 21", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "21", eUctZavNapocet.Zostatok, 100)

        ' Row 9, "1.8.", has no detail lines. Row 10 is created straight after it.
        tRiadok = VytvorRiadokUctZav(9, "1.8. ", 9, "Nakupované teplo (variabilná zložka)", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)

        ' Row 10, labelled "2." with two trailing spaces, differs from row 1. This section heading
        ' receives 20 detail lines of its own, from accounts 502020, 502021 and 502030.
        tRiadok = VytvorRiadokUctZav(10, "2.  ", 10, "Ostatné variabilné náklady", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)
        ' Account 502020 is listed here with codes 10 to 13, 15, 16 and 20. Code "14" of the same
        ' account is attached to row 12 instead, and codes "01" and "05" to row 27. Moving a code
        ' between these rows means removing it here and adding it there.
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 502021 follows the same split as 502020. Codes 10 to 13, 15, 16 and 20 go here,
        ' "14" goes to row 12 and "01" goes to row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 502030 has six codes here (10 to 13, 15, 20). Its code "14" goes to row 13 and
        ' its codes "01" and "05" go to row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' Row 11, "2.1.", collects nine detail lines from accounts 501070, 501080 and 501090.
        tRiadok = VytvorRiadokUctZav(11, "2.1.", 11, "Dopravné náklady", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)
        ' Account 501070 uses codes 03, 10, 14 and 20. These four calls are the only ones for this
        ' account in the method.
        VytvorDetailRiadkuUctZav(tRiadok, "501070", "Účet 501070, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501070", "Účet 501070, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501070", "Účet 501070, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501070", "Účet 501070, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 501080 repeats the 03/10/14/20 set here. The same account also appears in row 24
        ' with code "05", so its code "05" lines are kept apart from these four.
        VytvorDetailRiadkuUctZav(tRiadok, "501080", "Účet 501080, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501080", "Účet 501080, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501080", "Účet 501080, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501080", "Účet 501080, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 501090 contributes only code "03" to this row. Its code "05" line belongs to row
        ' 24.
        VytvorDetailRiadkuUctZav(tRiadok, "501090", "Účet 501090, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)

        ' Row 12, "2.2.", gets exactly two detail lines: code "14" of accounts 502020 and 502021.
        ' The other codes of both accounts are attached to rows 10 and 27.
        tRiadok = VytvorRiadokUctZav(12, "2.2.", 12, "Elektrina", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)

        ' Row 13, "2.3.", receives a single detail line: code "14" of account 502030. Its
        ' remaining codes are listed under rows 10 and 27.
        tRiadok = VytvorRiadokUctZav(13, "2.3.", 13, "Voda", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)

        ' Row 14, "2.4.", is the last row flagged "V". It takes 13 detail lines from accounts
        ' 501050 and 518060.
        tRiadok = VytvorRiadokUctZav(14, "2.4.", 14, "Technologické hmoty", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "V", False)
        ' Account 501050 is listed with nine codes: 03 and 10 to 16 and 20. It does not appear in
        ' any other row.
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501050", "Účet 501050, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 518060 contributes codes 07, 10, 14 and 20. These are the only four calls for
        ' this account in the method.
        VytvorDetailRiadkuUctZav(tRiadok, "518060", "Účet 518060, HS 07", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "07", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518060", "Účet 518060, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518060", "Účet 518060, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518060", "Účet 518060, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' Row 15, labelled "3." with two trailing spaces, is where the flag changes from "V" to
        ' "F". Every row from here to 28 carries "F". Like row 10, this heading row has a detail
        ' line of its own.
        tRiadok = VytvorRiadokUctZav(15, "3.  ", 15, "Fixné náklady", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' Code "04" of account 511010 is the only code of that account bound to row 15. Codes 05,
        ' 10 to 16 and 20 go to row 24, and code "01" goes to row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)

        ' Row 16, "3.1.1", gets no detail lines. No row labelled "3.1." is created between row 15
        ' and this one, so the labels run from "3." straight to "3.1.1".
        tRiadok = VytvorRiadokUctZav(16, "3.1.1", 16, "Nakupované teplo (fixná zložka)", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)

        ' Row 17, "3.1.2", collects 19 detail lines from accounts 548010, 548020 and 548030.
        tRiadok = VytvorRiadokUctZav(17, "3.1.2", 17, "Poistenie majetku", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' Account 548010 contributes 13 codes here: 02, 04 to 07, 10 to 16 and 20. Its code "01"
        ' is bound to row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 06", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "06", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 07", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "07", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 548020 contributes codes 03, 04, 05 and 10 to this row. Its code "01" is listed
        ' under row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "548020", "Účet 548020, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548020", "Účet 548020, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548020", "Účet 548020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548020", "Účet 548020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        ' Account 548030 adds codes 04 and 05 here. Its code "01" is again placed in row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "548030", "Účet 548030, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548030", "Účet 548030, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)

        ' Row 18, "3.1.3", is created without any detail lines. Row 19 follows straight away.
        tRiadok = VytvorRiadokUctZav(18, "3.1.3", 18, "Dane", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)

        ' Row 19, "3.1.4", receives 20 detail lines from accounts 518070, 518080 and 518081.
        tRiadok = VytvorRiadokUctZav(19, "3.1.4", 19, "Nájomné", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' Account 518070 is listed with nine codes: 03, 04, 05, 10 and 12 to 15 and 20. Code "11"
        ' is skipped, and code "01" of this account is attached to row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 518080 contributes codes 01, 06, 07 and 10 to 15. Unlike most accounts, its code
        ' "01" stays in this row, because no other row lists 518080.
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 06", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "06", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 07", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "07", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518080", "Účet 518080, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        ' Account 518081 adds only codes 01 and 20. These are its only calls in the method.
        VytvorDetailRiadkuUctZav(tRiadok, "518081", "Účet 518081, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518081", "Účet 518081, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' Row 20, "3.1.5", gathers 18 detail lines from accounts 511020, 518170 and 518220.
        tRiadok = VytvorRiadokUctZav(20, "3.1.5", 20, "Revízie, zákonné prehliadky a zákonné poplatky", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' Account 511020 is split across three rows. Codes 10 to 16 and 20 go here, codes 02 and
        ' 05 go to row 24, and code "01" goes to row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 518170 repeats the eight-code set 10 to 16 and 20 used just above for 511020.
        VytvorDetailRiadkuUctZav(tRiadok, "518170", "Účet 518170, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518170", "Účet 518170, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518170", "Účet 518170, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518170", "Účet 518170, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518170", "Účet 518170, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518170", "Účet 518170, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518170", "Účet 518170, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518170", "Účet 518170, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 518220 contributes only codes 10 and 20 and closes row 20.
        VytvorDetailRiadkuUctZav(tRiadok, "518220", "Účet 518220, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518220", "Účet 518220, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' Row 21, "3.1.6", takes ten detail lines, all from account 538010. The neighbouring
        ' accounts 538020 to 538050 belong to row 27.
        tRiadok = VytvorRiadokUctZav(21, "3.1.6", 21, "Poplatky za znečistenie", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' The codes for 538010 are 01, 06, 10 to 16 and 20. Here code "01" is attached to this row
        ' instead of row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 06", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "06", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538010", "Účet 538010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)

        ' Row 22, "3.1.7", has exactly one detail line: account 518110 with code "01".
        tRiadok = VytvorRiadokUctZav(22, "3.1.7", 22, "Náklady na overenie účtovnej závierky audítorom", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        VytvorDetailRiadkuUctZav(tRiadok, "518110", "Účet 518110, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' Row 23, "3.1.8", takes 15 detail lines from accounts 551010, 551020, 551030 and 551040.
        ' All four accounts also feed rows 26 or 27 with other codes.
        tRiadok = VytvorRiadokUctZav(23, "3.1.8", 23, "Odpisy hmotného a nehmotného majetku súvisiaceho s výrobou a rozvozom tepla", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' Account 551010 gives codes 10 to 15 and 20 to this row. Codes 04, 05 and 09 go to row
        ' 26, and code "01" goes to row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Accounts 551020 and 551030 each contribute only code "10" here. Their other codes are
        ' attached to rows 26 and 27.
        VytvorDetailRiadkuUctZav(tRiadok, "551020", "Účet 551020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551030", "Účet 551030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        ' Account 551040 gives codes 10 to 15 to this row. Its code "04" goes to row 26.
        VytvorDetailRiadkuUctZav(tRiadok, "551040", "Účet 551040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551040", "Účet 551040, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551040", "Účet 551040, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551040", "Účet 551040, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551040", "Účet 551040, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551040", "Účet 551040, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)

        ' Row 24, "3.1.9", receives 35 detail lines. Most of them pair an account with code "05",
        ' and the 511010 and 511011 groups add their 10 to 16 and 20 codes. Code "05" lines of
        ' several accounts sit only here, while the same accounts' other codes are listed under
        ' rows 11, 27 and others.
        tRiadok = VytvorRiadokUctZav(24, "3.1.9", 24, "Opravy a udržiavanie spolu", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' The first six calls each add code "05" of a different 501xxx account. The codes "01" of
        ' 501010, 501040 and 501060 go to row 27, and the other codes of 501080 and 501090 go to
        ' row 11.
        VytvorDetailRiadkuUctZav(tRiadok, "501010", "Účet 501010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501035", "Účet 501035, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501040", "Účet 501040, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501060", "Účet 501060, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501080", "Účet 501080, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501090", "Účet 501090, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        ' Account 511010 contributes codes 05, 10 to 16 and 20 to this row. Its "04" and "01"
        ' codes are bound to rows 15 and 27.
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 511011 follows the same pattern as 511010, with codes 05, 10 to 16 and 20. Its
        ' code "01" is listed under row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 16", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "16", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Codes "02" and "05" of account 511020 go here. This is the third row that draws from
        ' 511020, after row 20 and before row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        ' The remaining calls of row 24 each add code "05" of accounts 521010, 524010 and 527010
        ' to 527070. For each of these accounts, codes 01, 10, 14 and 20 are bound to row 27.
        VytvorDetailRiadkuUctZav(tRiadok, "521010", "Účet 521010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "524010", "Účet 524010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527010", "Účet 527010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527020", "Účet 527020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527030", "Účet 527030, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527040", "Účet 527040, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527050", "Účet 527050, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527060", "Účet 527060, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527070", "Účet 527070, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)

        ' Row 25, labelled "3.1.10", is the first label with two digits after the last dot. It
        ' collects eight detail lines from accounts 562010 to 562060.
        tRiadok = VytvorRiadokUctZav(25, "3.1.10", 25, "Úroky z investičného úveru", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' Account 562010 adds codes 01, 11 and 12. No other row uses this account.
        VytvorDetailRiadkuUctZav(tRiadok, "562010", "Účet 562010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "562010", "Účet 562010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "562010", "Účet 562010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        ' Account 562020 adds codes 10 and 12. Accounts 562030 and 562040 each add code "10" after
        ' it.
        VytvorDetailRiadkuUctZav(tRiadok, "562020", "Účet 562020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "562020", "Účet 562020, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "562030", "Účet 562030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "562040", "Účet 562040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "562060", "Účet 562060, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)

        ' Row 26, "3.2.", takes six detail lines from accounts 551010, 551030 and 551040, using
        ' codes 04, 05 and 09. Code "09" appears only in this row.
        tRiadok = VytvorRiadokUctZav(26, "3.2.  ", 26, "Odpisy a opravy spoločných zariadení súvisiacich s výrobou a rozvodom tepla  ", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 09", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "09", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551030", "Účet 551030, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551030", "Účet 551030, HS 09", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "09", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551040", "Účet 551040, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)

        ' Row 27, "3.3.", is by far the largest row, with 185 detail lines. Most accounts in the
        ' method that are split across rows send their code "01" here. Accounts that appear in no
        ' other row, such as 502040, 512010 and 518010 to 518150, have every listed code bound
        ' here.
        tRiadok = VytvorRiadokUctZav(27, "3.3.  ", 27, "Regulovaná zložka fixných nákladov", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)
        ' Code "01" of accounts 501010, 501020, 501040 and 501060 starts the row. Only 501020 has
        ' no line in any other row.
        VytvorDetailRiadkuUctZav(tRiadok, "501010", "Účet 501010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501020", "Účet 501020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501040", "Účet 501040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "501060", "Účet 501060, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        ' Account 502020 sends codes 01 and 05 here, and account 502021 sends code 01. Their
        ' remaining codes are in rows 10 and 12.
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502020", "Účet 502020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502021", "Účet 502021, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        ' Account 502030 sends codes 01 and 05 here. Its other codes are spread over rows 10 and
        ' 13.
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502030", "Účet 502030, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        ' Account 502040 appears only in this row, with codes 01 and 10 to 15.
        VytvorDetailRiadkuUctZav(tRiadok, "502040", "Účet 502040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502040", "Účet 502040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502040", "Účet 502040, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502040", "Účet 502040, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502040", "Účet 502040, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502040", "Účet 502040, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "502040", "Účet 502040, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        ' Code "01" of accounts 511010, 511011 and 511020 is collected here. The other codes of
        ' these accounts are split among rows 15, 20 and 24.
        VytvorDetailRiadkuUctZav(tRiadok, "511010", "Účet 511010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511011", "Účet 511011, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "511020", "Účet 511020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        ' Account 512010 appears only here, with codes 01, 02, 03, 05, 08 and 10. Code "08" is not
        ' used anywhere else in the method.
        VytvorDetailRiadkuUctZav(tRiadok, "512010", "Účet 512010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "512010", "Účet 512010, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "512010", "Účet 512010, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "512010", "Účet 512010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "512010", "Účet 512010, HS 08", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "08", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "512010", "Účet 512010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        ' Account 518010 adds ten codes: 01, 03, 04, 10 to 15 and 20.
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518010", "Účet 518010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 518020 adds codes 01, 03, 04, 05, 10 to 14 and 20. Code "15" is not listed for
        ' it.
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518020", "Účet 518020, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 518030 adds codes 01, 03, 04, 10 and 12.
        VytvorDetailRiadkuUctZav(tRiadok, "518030", "Účet 518030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518030", "Účet 518030, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518030", "Účet 518030, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518030", "Účet 518030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518030", "Účet 518030, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        ' Account 518040 adds codes 01, 02 and 03 only.
        VytvorDetailRiadkuUctZav(tRiadok, "518040", "Účet 518040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518040", "Účet 518040, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518040", "Účet 518040, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        ' Account 518050 adds codes 01 to 05, 10, 14 and 20.
        VytvorDetailRiadkuUctZav(tRiadok, "518050", "Účet 518050, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518050", "Účet 518050, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518050", "Účet 518050, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518050", "Účet 518050, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518050", "Účet 518050, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518050", "Účet 518050, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518050", "Účet 518050, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518050", "Účet 518050, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Code "01" of account 518070 is the single line of that account in this row. Its other
        ' nine codes are attached to row 19.
        VytvorDetailRiadkuUctZav(tRiadok, "518070", "Účet 518070, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        ' Account 518090 adds 13 codes: 01 to 05, 07, 10 to 15 and 20.
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 07", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "07", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518090", "Účet 518090, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 518120 adds only code "01". Account 518130 then adds codes 01, 02, 04 and 05.
        VytvorDetailRiadkuUctZav(tRiadok, "518120", "Účet 518120, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518130", "Účet 518130, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518130", "Účet 518130, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518130", "Účet 518130, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518130", "Účet 518130, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        ' Account 518140 adds 13 codes: 01, 03 to 07, 10 to 15 and 20.
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 06", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "06", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 07", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "07", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518140", "Účet 518140, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Accounts 518150 (codes 01 and 05) and 518160 (code 03) are added here before the 52xxxx
        ' groups begin.
        VytvorDetailRiadkuUctZav(tRiadok, "518150", "Účet 518150, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518150", "Účet 518150, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "518160", "Účet 518160, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        ' Accounts 521010 and 524010 each add codes 01, 10, 14 and 20 here. Code "05" of each of
        ' them belongs to row 24.
        VytvorDetailRiadkuUctZav(tRiadok, "521010", "Účet 521010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "521010", "Účet 521010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "521010", "Účet 521010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "521010", "Účet 521010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "524010", "Účet 524010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "524010", "Účet 524010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "524010", "Účet 524010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "524010", "Účet 524010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Accounts 527010 to 527070 each add the same four codes (01, 10, 14, 20), in ascending
        ' account order, four lines per account. Their code "05" lines are in row 24.
        VytvorDetailRiadkuUctZav(tRiadok, "527010", "Účet 527010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527010", "Účet 527010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527010", "Účet 527010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527010", "Účet 527010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527020", "Účet 527020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527020", "Účet 527020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527020", "Účet 527020, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527020", "Účet 527020, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527030", "Účet 527030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527030", "Účet 527030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527030", "Účet 527030, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527030", "Účet 527030, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527040", "Účet 527040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527040", "Účet 527040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527040", "Účet 527040, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527040", "Účet 527040, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527050", "Účet 527050, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527050", "Účet 527050, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527050", "Účet 527050, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527050", "Účet 527050, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527060", "Účet 527060, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527060", "Účet 527060, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527060", "Účet 527060, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527060", "Účet 527060, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527070", "Účet 527070, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527070", "Účet 527070, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527070", "Účet 527070, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "527070", "Účet 527070, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 531010 adds codes 01, 03, 04, 05 and 10.
        VytvorDetailRiadkuUctZav(tRiadok, "531010", "Účet 531010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "531010", "Účet 531010, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "531010", "Účet 531010, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "531010", "Účet 531010, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "531010", "Účet 531010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        ' Account 532010 adds ten codes: 01, 06, 07, 10 to 15 and 20.
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 06", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "06", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 07", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "07", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 13", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "13", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 15", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "15", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "532010", "Účet 532010, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 538020 adds codes 01 to 05, 10, 14 and 20. Unlike 538010, which sits in row 21,
        ' all of its codes are in this row.
        VytvorDetailRiadkuUctZav(tRiadok, "538020", "Účet 538020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538020", "Účet 538020, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538020", "Účet 538020, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538020", "Účet 538020, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538020", "Účet 538020, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538020", "Účet 538020, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538020", "Účet 538020, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538020", "Účet 538020, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 538030 adds codes 01 to 05, 10, 11, 12, 14 and 20.
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 02", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "02", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 04", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "04", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 14", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "14", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538030", "Účet 538030, HS 20", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "20", eUctZavNapocet.Zostatok, 100)
        ' Account 538040 adds codes 01, 03, 05 and 10. Account 538050 follows with code "01" only.
        VytvorDetailRiadkuUctZav(tRiadok, "538040", "Účet 538040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538040", "Účet 538040, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538040", "Účet 538040, HS 05", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "05", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538040", "Účet 538040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "538050", "Účet 538050, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        ' Code "01" of accounts 548010, 548020 and 548030 comes here. Their other codes are in row
        ' 17. Account 548060 appears only in this row.
        VytvorDetailRiadkuUctZav(tRiadok, "548010", "Účet 548010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548020", "Účet 548020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548030", "Účet 548030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "548060", "Účet 548060, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        ' Code "01" of accounts 551010, 551020 and 551030 comes here. Their other codes are in
        ' rows 23 and 26.
        VytvorDetailRiadkuUctZav(tRiadok, "551010", "Účet 551010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551020", "Účet 551020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "551030", "Účet 551030, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        ' The 568xxx accounts close the row: 568010 with codes 01 and 03, 568020 with 01, 568040
        ' with 01 and 10 to 12, and 568060 with 01.
        VytvorDetailRiadkuUctZav(tRiadok, "568010", "Účet 568010, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "568010", "Účet 568010, HS 03", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "03", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "568020", "Účet 568020, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "568040", "Účet 568040, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "568040", "Účet 568040, HS 10", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "10", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "568040", "Účet 568040, HS 11", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "11", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "568040", "Účet 568040, HS 12", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "12", eUctZavNapocet.Zostatok, 100)
        VytvorDetailRiadkuUctZav(tRiadok, "568060", "Účet 568060, HS 01", eFunkcia.Plus, eUplatnitPodlaZnamienka.Vždy, eUctZavStlpec.Brutto, "01", eUctZavNapocet.Zostatok, 100)

        ' Row 28, "3.4.", is the last row created. It is flagged "F" and gets no detail lines,
        ' because the method ends right after it.
        tRiadok = VytvorRiadokUctZav(28, "3.4.  ", 28, "Primeraný zisk", "", "", eUctZavVykaz.Vlastný, eUctZavZaradenie.Vlastný, "F", False)

    End Sub

End Class
