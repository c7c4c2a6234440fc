''' <summary>
''' Defines the micro-entity financial statement layout valid from 1 January 2014. It has a balance
''' sheet (asset rows 1–23, equity and liability rows 24–45) and a profit-and-loss statement (rows
''' 1–38). VytvorVykazUctZav drives the work: it lets the base class run, stamps the header fields
''' on Vykaz, then calls VytvorRiadky, VytvorSucty and ZapisData in that order. VytvorRiadky creates
''' each printed row with an internal number. It then attaches detail lines that either pull
''' account-group balances into a Brutto or Korekcia column, or add and subtract other rows by their
''' internal numbers. Every subtotal and both profit figures are built only from those row
''' references, so the internal numbers tie the layout together.
''' </summary>
Public Class UctZavierka_2014_01m
    Inherits UctZavierka
    ''' <summary>
    ''' Passes the application data to the base class, then sets Kod and Verzia to the same values
    ''' that VytvorVykazUctZav later writes into Vykaz.Kod and Vykaz.Verzia. Change both places
    ''' together so the object and the report it builds carry one identity.
    ''' </summary>
    Public Sub New(lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        MyBase.New(lAplikaciaData)
        Kod = "Mikro2014"
        Verzia = 1
    End Sub

    ''' <summary>
    ''' Builds the whole definition in a fixed order: base setup, header fields, row creation,
    ''' VytvorSucty, then ZapisData. Every row and detail line exists before ZapisData is reached,
    ''' so any new step that adds rows or details belongs before that last call.
    ''' </summary>
    Public Overrides Sub VytvorVykazUctZav()
        ' Runs first, so the header assignments that follow take precedence over any value the
        ' base method gives these same Vykaz properties.
        MyBase.VytvorVykazUctZav()

        ' PlatnostOd is 1 January 2014, and TypVykazu selects the 2014 micro definition type. Kod
        ' and Verzia repeat the values set in the constructor.
        Vykaz.Popis = "Účtovná závierka mikro účtovnej jednotky platná od 1.1.2014"
        Vykaz.PlatnostOd = New Date(2014, 1, 1)
        Vykaz.TypVykazu = eUctZavTypDefinicie.UctZavierka2014m
        Vykaz.Kod = "Mikro2014"
        Vykaz.Verzia = 1

        ' The balance sheet and the profit-and-loss statement get the same literal marker in their
        ' two VFP import fields. These are the only values this class assigns to those fields.
        Vykaz.VfpImportSuvaha = "NieImportVFP"
        Vykaz.VfpImportVysledovka = "NieImportVFP"


        ' Row creation comes before ZapisData, so that call sees the complete set of rows and
        ' details for both statements.
        VytvorRiadky()
        VytvorSucty()
        ZapisData()
    End Sub

    Protected Sub VytvorSucty()

    End Sub

    ''' <summary>
    ''' Creates every row of both statements. Each VytvorRiadokUctZav call takes the printed row
    ''' number, a label, an internal number, the description, two empty strings, the statement, its
    ''' classification and a locator ending in rNN with the printed number. Other rows reference a
    ''' row by its internal number, which often differs from the printed one: printed row 10 is
    ''' internal 9. Each detail call attaches to the row most recently assigned to lRiadok, so a
    ''' detail line must come after its own row and before the next row is created.
    ''' </summary>
    Protected Overrides Sub VytvorRiadky()
        ' Reassigned for every new row; it only serves as the handle that the detail calls below
        ' attach to.
        Dim lRiadok As tUctZavDefiniciaRiadok

#Region "SÚVAHA AKTÍVA"
        ' Top-level asset total, internal number 950. It adds rows 930 and 920, which are created
        ' further down, so a reference here may point to a row defined after it. Balance-sheet row
        ' 33 reads 950 back to derive the profit figure.
        lRiadok = VytvorRiadokUctZav(1, String.Empty, 950, "Spolu majetok (r.02+14)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r01")
        ' VytvorDetailRiadkuUctZavRiadkom takes a from–to range of internal numbers. Passing the
        ' same value twice, as 930 to 930, picks one row. Every detail line in this class,
        ' row-based or account-based, passes eUctZavNapocet.Zostatok.
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 930, 930, "Sumarizácia riadkov 02(930)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 920, 920, "Sumarizácia riadkov 14(920)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        ' Non-current assets (930) = intangible 902 + tangible 903 + financial 904. Each is added
        ' as its own single-row range because the three numbers are not contiguous.
        lRiadok = VytvorRiadokUctZav(2, "A.", 930, "Neobežný majetok (r.03+04+09)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r02")
        ' These three lines mirror the r.03+04+09 in the description; printed rows 03, 04 and 09
        ' carry internal numbers 902, 903 and 904.
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 902, 902, "Sumarizácia riadkov 03(902)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 903, 903, "Sumarizácia riadkov 04(903)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 904, 904, "Sumarizácia riadkov 09(904)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        'Dlhodobý nehmotný majetok
        lRiadok = VytvorRiadokUctZav(3, "A.I.", 902, "Dlhodobý nehmotný majetok (012,013,014,015,019,041,051,072,073,074,075,079,091,093)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r03")

        ' VytvorDetailRiadkuUctZav maps an account-group string onto the current row. The optional
        ' sign condition is left out here, and the column argument chooses Brutto or Korekcia.
        ' Groups 012 to 051 go to Brutto.
        VytvorDetailRiadkuUctZav(lRiadok, "012", "Sumarizácia účt.skupiny 012", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "013", "Sumarizácia účt.skupiny 013", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "014", "Sumarizácia účt.skupiny 014", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "015", "Sumarizácia účt.skupiny 015", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "019", "Sumarizácia účt.skupiny 019", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "041", "Sumarizácia účt.skupiny 041", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "051", "Sumarizácia účt.skupiny 051", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        ' Groups 072 to 093 go to the Korekcia column of this same row, so one row carries both
        ' the gross amount and its correction side by side.
        VytvorDetailRiadkuUctZav(lRiadok, "072", "Sumarizácia účt.skupiny 072", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "073", "Sumarizácia účt.skupiny 073", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "074", "Sumarizácia účt.skupiny 074", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "075", "Sumarizácia účt.skupiny 075", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "079", "Sumarizácia účt.skupiny 079", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "091", "Sumarizácia účt.skupiny 091", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "093", "Sumarizácia účt.skupiny 093", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        'Dlhodobý hmotný majetok
        lRiadok = VytvorRiadokUctZav(4, "A.II. ", 903, "Dlhodobý hmotný majetok (r.05 až 08)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r04")
        ' Tangible assets (903) sum internal 5 to 8, which happen to match printed rows 5 to 8.
        ' Other ranges below are shifted, so check the third argument of the target rows, not
        ' their printed numbers, when editing a range.
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 5, 8, "Sumarizácia riadkov 05 až 08", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(5, "A.II.1.", 5, "Pozemky a stavby (021,031,081)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r05")

        ' Leaf rows take their amounts straight from account groups: 021 and 031 land in Brutto
        ' and 081 in Korekcia.
        VytvorDetailRiadkuUctZav(lRiadok, "021", "Sumarizácia účt.skupiny 021", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "031", "Sumarizácia účt.skupiny 031", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "081", "Sumarizácia účt.skupiny 081", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        ' Labels keep their leading spaces exactly as given. Sub-items after the first in a
        ' section carry only a short number such as 2. instead of the full outline code.
        lRiadok = VytvorRiadokUctZav(6, "     2.", 6, "Samostatné hnuteľné veci a súbory hnuteľných vecí (022,082)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r06")
        VytvorDetailRiadkuUctZav(lRiadok, "022", "Sumarizácia účt.skupiny 022", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "082", "Sumarizácia účt.skupiny 082", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(7, "     3.", 7, "Ostatný dlhodobý hmotný majetok (025,026,029,032,042,052,085,086,089,092,094,095)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r07")
        ' Groups 025 to 052 go to Brutto, and the 08x and 09x groups that follow go to Korekcia.
        ' The split matches the intangible row above.
        VytvorDetailRiadkuUctZav(lRiadok, "025", "Sumarizácia účt.skupiny 025", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "026", "Sumarizácia účt.skupiny 026", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "029", "Sumarizácia účt.skupiny 029", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "032", "Sumarizácia účt.skupiny 032", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "042", "Sumarizácia účt.skupiny 042", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "052", "Sumarizácia účt.skupiny 052", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "085", "Sumarizácia účt.skupiny 085", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "086", "Sumarizácia účt.skupiny 086", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "089", "Sumarizácia účt.skupiny 089", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "092", "Sumarizácia účt.skupiny 092", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "094", "Sumarizácia účt.skupiny 094", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "095", "Sumarizácia účt.skupiny 095", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(8, "     4.", 8, "Opravná položka k nadobudnutému majetku (097,098)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r08")
        ' Row 8 pairs 097 in Brutto with 098 in Korekcia.
        VytvorDetailRiadkuUctZav(lRiadok, "097", "Sumarizácia účt.skupiny 097", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "098", "Sumarizácia účt.skupiny 098", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        'Dlhodobý finančný majetok 
        lRiadok = VytvorRiadokUctZav(9, "A.III.", 904, "Dlhodobý finančný majetok (r.10 až 13)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r09")
        ' Financial assets (904) sum internal 9 to 12, which are printed rows 10 to 13 as '10(09)
        ' až 13(12)' records. From here on, internal numbers trail printed numbers.
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 9, 12, "Sumarizácia riadkov 10(09) až 13(12)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        lRiadok = VytvorRiadokUctZav(10, "A.III.1.", 9, "Podielové cenné papiere (061,062,063)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r10")
        ' Three groups, all in Brutto; this row has no Korekcia source.
        VytvorDetailRiadkuUctZav(lRiadok, "061", "Sumarizácia účt.skupiny 061", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "062", "Sumarizácia účt.skupiny 062", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "063", "Sumarizácia účt.skupiny 063", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(11, "      2.", 10, "Ostatný dlhodbý finančný majetok (043,065,066,067,069,096)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r11")
        VytvorDetailRiadkuUctZav(lRiadok, "065", "Sumarizácia účt.skupiny 065", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "043", "Sumarizácia účt.skupiny 043", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "066", "Sumarizácia účt.skupiny 066", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "067", "Sumarizácia účt.skupiny 067", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "069", "Sumarizácia účt.skupiny 069", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        ' 096 is the only group of this row sent to Korekcia; the other five go to Brutto.
        VytvorDetailRiadkuUctZav(lRiadok, "096", "Sumarizácia účt.skupiny 096", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(12, "      3.", 11, "Účty v bankách s viazanosťou nad 1 rok ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r12")
        lRiadok = VytvorRiadokUctZav(13, "      4.", 12, "Ostatný dlhodobý finančný majetok so zostatk.dobou splatnosti najviac 1rok ", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r13")

        ' Current assets (920) combine internal 13 and 14 (printed 15 and 16) with subtotals 906
        ' and 907. Example: inventories 13 = 400, long-term receivables 14 = 0, short-term
        ' receivables 906 = 250 and financial assets 907 = 350 give 920 = 1000. That amount then
        ' flows into 950.
        lRiadok = VytvorRiadokUctZav(14, "B.", 920, "Obežný majetok (r.15+16+17+21)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r14")
        ' Printed rows 15 and 16 are added as separate single-row ranges. A range of 13 to 14
        ' would select the same two rows.
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 13, 13, "Sumarizácia riadkov 15(13)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 14, 14, "Sumarizácia riadkov 16(14)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 906, 906, "Sumarizácia riadkov 17(906)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 907, 907, "Sumarizácia riadkov 21(907)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        lRiadok = VytvorRiadokUctZav(15, "B.I.", 13, "Zásoby (111,112,119,121,122,123,124,131,132,133,139,191,192,193,194,195,196)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r15")
        ' Inventory groups 111 to 139 go to Brutto, and the 19x groups from 191 onward go to
        ' Korekcia.
        VytvorDetailRiadkuUctZav(lRiadok, "111", "Sumarizácia účt.skupiny 111", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "112", "Sumarizácia účt.skupiny 112", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "119", "Sumarizácia účt.skupiny 119", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "121", "Sumarizácia účt.skupiny 121", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "122", "Sumarizácia účt.skupiny 122", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "123", "Sumarizácia účt.skupiny 123", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "124", "Sumarizácia účt.skupiny 124", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "131", "Sumarizácia účt.skupiny 131", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "132", "Sumarizácia účt.skupiny 132", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "133", "Sumarizácia účt.skupiny 133", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "139", "Sumarizácia účt.skupiny 139", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "191", "Sumarizácia účt.skupiny 191", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "192", "Sumarizácia účt.skupiny 192", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "193", "Sumarizácia účt.skupiny 193", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "194", "Sumarizácia účt.skupiny 194", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "195", "Sumarizácia účt.skupiny 195", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "196", "Sumarizácia účt.skupiny 196", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(16, "B.II.", 14, "Dlhodobé pohľadávky", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r16")
        ' Short-term receivables (906) sum internal 15 to 17, which are printed rows 18 to 20.
        lRiadok = VytvorRiadokUctZav(17, "B.III.", 906, "Krátkodobé pohľadávky (r.18-20)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r17")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 15, 17, "Sumarizácia riadkov 18(15) až 20(17)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        lRiadok = VytvorRiadokUctZav(18, "B.III.1.", 15, "Pohľadávky z obchodného styku (311,312,313,314,315,316,391)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r18")
        VytvorDetailRiadkuUctZav(lRiadok, "311", "Sumarizácia účt.skupiny 311", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "312", "Sumarizácia účt.skupiny 312", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "313", "Sumarizácia účt.skupiny 313", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "314", "Sumarizácia účt.skupiny 314", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "315", "Sumarizácia účt.skupiny 315", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        ' Group 316 is mapped twice: here with AkJeKladné and on liability row 39 with
        ' AkJeZáporné. The sign condition decides which of the two rows takes the balance, so keep
        ' the two conditions opposite and edit both entries together.
        VytvorDetailRiadkuUctZav(lRiadok, "316", "Sumarizácia účt.skupiny 316", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "391", "Sumarizácia účt.skupiny 391", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(19, "      2.", 16, "Sociálne poistenie, daňové pohľadávky a dotácie (341,342,343,344,345,346,347)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r19")
        ' Groups 341 to 347 enter this asset row with Mínus and AkJeZáporné. Liability row 41
        ' takes 341–343 and 345–347 with Plus and AkJeKladné, and 344 is mapped only on this row.
        ' The opposite conditions share each group between the two rows, with Mínus paired to the
        ' negative-balance case here.
        VytvorDetailRiadkuUctZav(lRiadok, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "342", "Sumarizácia účt.skupiny 342", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "344", "Sumarizácia účt.skupiny 344", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "345", "Sumarizácia účt.skupiny 345", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "346", "Sumarizácia účt.skupiny 346", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "347", "Sumarizácia účt.skupiny 347", eFunkcia.Mínus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(20, "      3.", 17, "Ostatné pohľadávky (335,355,378,381,385)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r20")
        ' None of these lines passes a sign condition, unlike 316 and 341–347, and all of them go
        ' to Brutto.
        VytvorDetailRiadkuUctZav(lRiadok, "335", "Sumarizácia účt.skupiny 335", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "355", "Sumarizácia účt.skupiny 355", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "378", "Sumarizácia účt.skupiny 378", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "381", "Sumarizácia účt.skupiny 381", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "385", "Sumarizácia účt.skupiny 385", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "375", "Sumarizácia účt.skupiny 385", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        ' Financial assets (907) sum internal 18 and 19, which are printed rows 22 and 23.
        lRiadok = VytvorRiadokUctZav(21, "B.IV.", 907, "Finančný majetok (r.22+23)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r21")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 18, 19, "Sumarizácia riadkov 22(18) až 23(19)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        lRiadok = VytvorRiadokUctZav(22, "B.IV.1.", 18, "Peniaze a účty v bankách (211,213,221,261)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r22")
        ' Cash and bank groups all go to Brutto. The one correction group of this section, 291,
        ' sits on the next row.
        VytvorDetailRiadkuUctZav(lRiadok, "211", "Sumarizácia účt.skupiny 211", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "213", "Sumarizácia účt.skupiny 213", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "221", "Sumarizácia účt.skupiny 221", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "261", "Sumarizácia účt.skupiny 261", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(23, "     2.", 19, "Ostatné finančné účty (251,252,253,256,257,259,291)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Aktíva, "//telo|ucMuj1Suvaha|r23")
        VytvorDetailRiadkuUctZav(lRiadok, "251", "Sumarizácia účt.skupiny 251", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "252", "Sumarizácia účt.skupiny 252", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "253", "Sumarizácia účt.skupiny 253", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "256", "Sumarizácia účt.skupiny 256", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "257", "Sumarizácia účt.skupiny 257", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "259", "Sumarizácia účt.skupiny 259", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "291", "Sumarizácia účt.skupiny 291", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

#End Region

#Region "SÚVAHA PASÍVA"
        ' Total equity and liabilities (997) = equity 996 + liabilities 990. Because 996 contains
        ' the profit row 995, which is derived from total assets 950, this total equals 950 by
        ' construction; the row 33 example shows the numbers.
        lRiadok = VytvorRiadokUctZav(24, String.Empty, 997, "Spolu vlastné imanie a záväzky (r.25+34)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r24")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 996, 996, "Sumarizácia riadkov 25(996)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 990, 990, "Sumarizácia riadkov 34(990)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        ' Equity (996) = share capital 911 + internal 22 to 25 (printed rows 29 to 32) + the
        ' profit row 995.
        lRiadok = VytvorRiadokUctZav(25, "A.", 996, "Vlastné imanie (r.26+29+30+31+32+33)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r25")

        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 911, 911, "Sumarizácia riadkov 26(911)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 22, 25, "Sumarizácia riadkov 29(22) až 32(25)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 995, 995, "Sumarizácia riadkov 33(995)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        ' Share capital (911) sums internal 20 and 21, which are printed rows 27 and 28.
        lRiadok = VytvorRiadokUctZav(26, "A.I.", 911, "Základné imanie (r.27 a 28)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r26")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 20, 21, "Sumarizácia riadkov 27(20) až 28(21)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        lRiadok = VytvorRiadokUctZav(27, "A.I.1.", 20, "Základné imanie a zmeny základného imania (411,419,491)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r27")
        VytvorDetailRiadkuUctZav(lRiadok, "411", "Sumarizácia účt.skupiny 411", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "419", "Sumarizácia účt.skupiny 419", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "491", "Sumarizácia účt.skupiny 491", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(28, "2.", 21, "Pohľadávky za upísané vlastné imanie (353)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r28")
        ' 353 is the only liability-side account group entered with Mínus and no sign condition,
        ' so it lowers row 28 and, through 911, equity.
        VytvorDetailRiadkuUctZav(lRiadok, "353", "Sumarizácia účt.skupiny 353", eFunkcia.Mínus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(29, "A.II.", 22, "Kapitálové fondy (412,413,417,418)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r29")
        ' Capital funds, profit funds, valuation differences and retained results (printed 29 to
        ' 32) all take plain Plus into Brutto. Their internal numbers 22 to 25 let rows 25 and 33
        ' handle them as one range.
        VytvorDetailRiadkuUctZav(lRiadok, "412", "Sumarizácia účt.skupiny 412", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "413", "Sumarizácia účt.skupiny 413", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "417", "Sumarizácia účt.skupiny 417", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "418", "Sumarizácia účt.skupiny 418", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(30, "A.III.", 23, "Fondy zo zisku (421,422,423,427)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r30")
        VytvorDetailRiadkuUctZav(lRiadok, "421", "Sumarizácia účt.skupiny 421", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "422", "Sumarizácia účt.skupiny 422", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "423", "Sumarizácia účt.skupiny 423", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "427", "Sumarizácia účt.skupiny 427", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(31, "A.IV.", 24, "Oceňovacie rozdiely (415,416)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r31")
        VytvorDetailRiadkuUctZav(lRiadok, "415", "Sumarizácia účt.skupiny 415", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "416", "Sumarizácia účt.skupiny 416", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(32, "A.V.", 25, "Nerozdelený zisk alebo nerozdelená strata minulých rokov (428,429,431)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r32")
        VytvorDetailRiadkuUctZav(lRiadok, "428", "Sumarizácia účt.skupiny 428", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "429", "Sumarizácia účt.skupiny 429", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "431", "Sumarizácia účt.skupiny 431", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        ' On the balance sheet, profit after tax is not read from accounts. It equals total assets
        ' 950 minus share capital 911, internal 22 to 25 and liabilities 990. Example: 950 = 1000,
        ' 911 = 300, 22..25 = 100, 990 = 500 give 995 = 100. Then 996 = 300 + 100 + 100 = 500 and
        ' 997 = 500 + 500 = 1000, which matches 950. The row is classed eUctZavZaradenie.HV rather
        ' than Pasíva.
        lRiadok = VytvorRiadokUctZav(33, "A.VI.", 995, "Výsledok hospodárenia za účtovné obdobie po zdanení (r.1-26-29-30-31-32-34)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.HV, "//telo|ucMuj1Suvaha|r33")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 950, 950, "Sumarizácia riadkov 01(950)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        ' Each part of 996 other than 995 itself is subtracted here, along with 990. A new part
        ' added directly to 996 needs a matching Mínus line here, or 997 stops equalling 950.
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 911, 911, "Sumarizácia riadkov 26(911)", eFunkcia.Mínus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 22, 25, "Sumarizácia riadkov 29(22) až 32(25)", eFunkcia.Mínus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 990, 990, "Sumarizácia riadkov 34(990)", eFunkcia.Mínus, , , eUctZavNapocet.Zostatok)

        ' Liabilities (990) = internal 26 to 28 (printed 35 to 37) + subtotal 915 + internal 33 to
        ' 35 (printed 43 to 45). The 29..32 block is reached only through 915, so it is counted
        ' once.
        lRiadok = VytvorRiadokUctZav(34, "B.", 990, "Záväzky (r.35+36+37+38+43+44+45)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r34")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 26, 28, "Sumarizácia riadkov 35(26) až 37(28)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 915, 915, "Sumarizácia riadkov 38(915)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 33, 35, "Sumarizácia riadkov 43(33) až 45(35)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        'Dlhodobé záväzky okrem rezerv a úverov
        lRiadok = VytvorRiadokUctZav(35, "B.I.", 26, "Dlhodobé záväzky okrem rezerv a úverov (471,472,473,474,475,476,477,478,479,255)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r35")
        ' Long-term liability groups 471 to 479 all enter with Plus into Brutto.
        VytvorDetailRiadkuUctZav(lRiadok, "471", "Sumarizácia účt.skupiny 471", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "472", "Sumarizácia účt.skupiny 472", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "473", "Sumarizácia účt.skupiny 473", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "474", "Sumarizácia účt.skupiny 474", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        VytvorDetailRiadkuUctZav(lRiadok, "475", "Sumarizácia účt.skupiny 475", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "476", "Sumarizácia účt.skupiny 476", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "477", "Sumarizácia účt.skupiny 477", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "478", "Sumarizácia účt.skupiny 478", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "479", "Sumarizácia účt.skupiny 479", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        ' 255 is the only group of this row placed in Korekcia.
        VytvorDetailRiadkuUctZav(lRiadok, "255", "Sumarizácia účt.skupiny 255", eFunkcia.Plus, , eUctZavStlpec.Korekcia, , eUctZavNapocet.Zostatok)

        'Dlhodobé rezervy 
        lRiadok = VytvorRiadokUctZav(36, "B.II.", 27, "Dlhodobé rezervy (451,459)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r36")
        ' Long-term provisions and bank loans keep internal 27 and 28, so row 34 picks them up
        ' within its 26..28 range.
        VytvorDetailRiadkuUctZav(lRiadok, "451", "Sumarizácia účt.skupiny 451", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "459", "Sumarizácia účt.skupiny 459", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(37, "B.III.", 28, "Dlhodobé bankové úvery (461)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r37")
        VytvorDetailRiadkuUctZav(lRiadok, "461", "Sumarizácia účt.skupiny 461", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        ' Short-term liabilities (915) sum internal 29 to 32, which are printed rows 39 to 42.
        lRiadok = VytvorRiadokUctZav(38, "B.IV.", 915, "Krátkodobé záväzky okrem rezerv, úverov a výpomocí (r.39 až 42)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r38")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 29, 32, "Sumarizácia riadkov 39(29) až 42(32)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(39, "B.IV.1.", 29, "Krátkodobé záväzky z obchodného styku (316,321,322,324,325,326)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r39")
        ' Counterpart of the 316 entry on asset row 18; here the group is taken only under
        ' AkJeZáporné.
        VytvorDetailRiadkuUctZav(lRiadok, "316", "Sumarizácia účt.skupiny 316", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeZáporné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "321", "Sumarizácia účt.skupiny 321", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "322", "Sumarizácia účt.skupiny 322", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "324", "Sumarizácia účt.skupiny 324", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "325", "Sumarizácia účt.skupiny 325", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "326", "Sumarizácia účt.skupiny 326", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(40, "2.", 30, "Záväzky voči zamestnancom a zo sociálneho poistenia (331,333,336)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r40")
        VytvorDetailRiadkuUctZav(lRiadok, "331", "Sumarizácia účt.skupiny 331", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "333", "Sumarizácia účt.skupiny 333", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "336", "Sumarizácia účt.skupiny 336", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(41, "3.", 31, "Daňové záväzky a dotácie (341,342,343,345,346)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r41")
        ' Counterparts of the entries on asset row 19, now entered with Plus and AkJeKladné; 344
        ' has no entry on this row.
        VytvorDetailRiadkuUctZav(lRiadok, "341", "Sumarizácia účt.skupiny 341", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "342", "Sumarizácia účt.skupiny 342", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "343", "Sumarizácia účt.skupiny 343", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        VytvorDetailRiadkuUctZav(lRiadok, "345", "Sumarizácia účt.skupiny 345", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "346", "Sumarizácia účt.skupiny 346", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "347", "Sumarizácia účt.skupiny 347", eFunkcia.Plus, eUplatnitPodlaZnamienka.AkJeKladné, eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(42, "4.", 32, "Ostatné krátkodobé záväzky (364,365,366,367,368,372,379,383,384,398)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r42")
        ' The remaining short-term liability groups enter with plain Plus into Brutto.
        VytvorDetailRiadkuUctZav(lRiadok, "364", "Sumarizácia účt.skupiny 364", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "365", "Sumarizácia účt.skupiny 365", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "366", "Sumarizácia účt.skupiny 366", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "367", "Sumarizácia účt.skupiny 367", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "368", "Sumarizácia účt.skupiny 368", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "372", "Sumarizácia účt.skupiny 372", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "379", "Sumarizácia účt.skupiny 379", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "383", "Sumarizácia účt.skupiny 383", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "384", "Sumarizácia účt.skupiny 384", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "398", "Sumarizácia účt.skupiny 398", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(43, "B.V.", 33, "Krátkodobé rezervy (323)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r43")
        ' Rows 43 to 45 use internal 33 to 35, which row 34 takes in as one range.
        VytvorDetailRiadkuUctZav(lRiadok, "323", "Sumarizácia účt.skupiny 323", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(44, "B.VI.", 34, "Bežné bankové úvery (231,232)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r44")
        VytvorDetailRiadkuUctZav(lRiadok, "231", "Sumarizácia účt.skupiny 231", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "232", "Sumarizácia účt.skupiny 232", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(45, "B.VII.", 35, "Krátkodobé finančné výpomoci (241,249)", "", "", eUctZavVykaz.Súvaha, eUctZavZaradenie.Pasíva, "//telo|ucMuj1Suvaha|r45")
        VytvorDetailRiadkuUctZav(lRiadok, "241", "Sumarizácia účt.skupiny 241", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "249", "Sumarizácia účt.skupiny 249", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
#End Region

#Region "ZISK A STRATA"

        ' Profit-and-loss rows restart at printed 1 and reuse internal numbers 1 to 29, which
        ' balance-sheet rows also carry. Among these calls, they differ from those rows only in
        ' the statement and classification arguments and in the ucMuj2VykazZS locator segment.
        ' Revenues (300) sum internal 1 to 6, which are printed rows 2 to 7.
        lRiadok = VytvorRiadokUctZav(1, " * ", 300, "Výnosy z hodpodárskej činnosti spolu (r.02 až 07)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r01")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 1, 6, "Sumarizácia riadkov 02(1) až 07(6)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(2, "I. ", 1, "Tržby z predaja tovaru (604, 607)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r02")
        ' Every profit-and-loss detail line in this class enters with Plus, no sign condition and
        ' the Brutto column.
        VytvorDetailRiadkuUctZav(lRiadok, "604", "Sumarizácia účt.skupiny 604", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "607", "Sumarizácia účt.skupiny 607", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(3, "II. ", 2, "Tržby z predaja vlastných výrobkov a služieb (601,602,606)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r03")
        VytvorDetailRiadkuUctZav(lRiadok, "601", "Sumarizácia účt.skupiny 601", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "602", "Sumarizácia účt.skupiny 602", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "606", "Sumarizácia účt.skupiny 606", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(4, "III. ", 3, "Zmeny stavu vnútroorganizačných zásob (sk.61)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r04")
        ' A two-character code such as 61 is passed where other rows pass three-digit groups; the
        ' row label calls it the whole class sk.61.
        VytvorDetailRiadkuUctZav(lRiadok, "61", "Sumarizácia účt.skupiny 61", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(5, "IV. ", 4, "Aktivácia (sk.62)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r05")
        VytvorDetailRiadkuUctZav(lRiadok, "62", "Sumarizácia účt.skupiny 62", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(6, "V. ", 5, "Tržby z predaja dlhodobého majetku a materiálu (641, 642)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r06")
        VytvorDetailRiadkuUctZav(lRiadok, "641", "Sumarizácia účt.skupiny 641", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "642", "Sumarizácia účt.skupiny 642", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(7, "VI. ", 6, "Ostatné výnosy z hospodárskej činnosti (644,645,646,648,655,657,68,69)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r07")
        VytvorDetailRiadkuUctZav(lRiadok, "644", "Sumarizácia účt.skupiny 644", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "645", "Sumarizácia účt.skupiny 645", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "646", "Sumarizácia účt.skupiny 646", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "648", "Sumarizácia účt.skupiny 648", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "655", "Sumarizácia účt.skupiny 655", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "657", "Sumarizácia účt.skupiny 657", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "68", "Sumarizácia účt.skupiny 68", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "69", "Sumarizácia účt.skupiny 69", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        ' Operating costs (301) sum internal 7 to 15, which are printed rows 9 to 17.
        lRiadok = VytvorRiadokUctZav(8, " * ", 301, "NÁKLADY NA HOSPODÁRSKU ČINNOSŤ spolu (r.09 až 17)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r08")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 7, 15, "Sumarizácia riadkov 09(7) až 17(15)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(9, "A. ", 7, "Náklady vynaložené na obstaranie predaného tovaru (504,507)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r09")
        VytvorDetailRiadkuUctZav(lRiadok, "504", "Sumarizácia účt.skupiny 504", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "507", "Sumarizácia účt.skupiny 507", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(10, "B. ", 8, "Spotreba materiálu, energie, nesklad. dodávok (501,502,503, 505)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r10")
        VytvorDetailRiadkuUctZav(lRiadok, "501", "Sumarizácia účt.skupiny 501", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "502", "Sumarizácia účt.skupiny 502", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "503", "Sumarizácia účt.skupiny 503", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "505", "Sumarizácia účt.skupiny 505", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(11, "C. ", 9, "Služby (sk.51)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r11")
        ' Services, personnel costs and taxes each take a two-character class (51, 52, 53) rather
        ' than single groups.
        VytvorDetailRiadkuUctZav(lRiadok, "51", "Sumarizácia účt.skupiny 51", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(12, "D. ", 10, "Osobné náklady (sk.52)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r12")
        VytvorDetailRiadkuUctZav(lRiadok, "52", "Sumarizácia účt.skupiny 52", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(13, "E.", 11, "Dane a poplatky (sk.53)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r13")
        VytvorDetailRiadkuUctZav(lRiadok, "53", "Sumarizácia účt.skupiny 53", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(14, "F.", 12, "Odpisy a opravné položky k dlhodobému majetku (551, 553)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r14")
        VytvorDetailRiadkuUctZav(lRiadok, "551", "Sumarizácia účt.skupiny 551", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "553", "Sumarizácia účt.skupiny 553", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(15, "G.", 13, "Zostatková cena predaného majetku a materiálu (541,542)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r15")
        VytvorDetailRiadkuUctZav(lRiadok, "541", "Sumarizácia účt.skupiny 541", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "542", "Sumarizácia účt.skupiny 542", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(16, "H.", 14, "Opravné položky k pohľadávkam (547)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r16")
        VytvorDetailRiadkuUctZav(lRiadok, "547", "Sumarizácia účt.skupiny 547", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(17, "I.", 15, "Ostatné náklady na hospod. činnosť (543,544,545,546,548,549,555,557,58,593,594,597,598)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r17")
        ' Other operating costs mix three-digit groups with the two-character code 58, all into
        ' Brutto.
        VytvorDetailRiadkuUctZav(lRiadok, "543", "Sumarizácia účt.skupiny 543", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "544", "Sumarizácia účt.skupiny 544", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "545", "Sumarizácia účt.skupiny 545", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "546", "Sumarizácia účt.skupiny 546", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "548", "Sumarizácia účt.skupiny 548", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "549", "Sumarizácia účt.skupiny 549", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "555", "Sumarizácia účt.skupiny 555", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "557", "Sumarizácia účt.skupiny 557", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "58", "Sumarizácia účt.skupiny 58", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "592", "Sumarizácia účt.skupiny 592", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "593", "Sumarizácia účt.skupiny 593", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "594", "Sumarizácia účt.skupiny 594", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "597", "Sumarizácia účt.skupiny 597", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "598", "Sumarizácia účt.skupiny 598", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        ' Operating result (350) = 300 − 301. Example: revenues 1000 and costs 700 give 350 = 300.
        lRiadok = VytvorRiadokUctZav(18, " **", 350, "Výsledok hospodárenia z hospodárskej činnosti (r.01-08)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r18")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 300, 300, "Sumarizácia riadkov 01(300)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 301, 301, "Sumarizácia riadkov 08(301)", eFunkcia.Mínus, , , eUctZavNapocet.Zostatok)

        ' Value added (330) = internal 1 to 4 minus internal 7 to 9, which are printed rows 2–5
        ' minus 9–11. No other row in this class references 330, so it is reported but does not
        ' feed any result.
        lRiadok = VytvorRiadokUctZav(19, "*", 330, "PRIDANÁ HODNOTA (r.02+03+04+05-09-10-11)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r19")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 1, 4, "Sumarizácia riadkov 02(1) až 05(4)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 7, 9, "Sumarizácia riadkov 09(7) až 11(9)", eFunkcia.Mínus, , , eUctZavNapocet.Zostatok)


        ' Financial revenues (302) sum internal 16 to 21, which are printed rows 21 to 26.
        lRiadok = VytvorRiadokUctZav(20, "*", 302, "VÝNOSY Z FINANČNEJ ČINNOSTI (r.21 až 26)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r20")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 16, 21, "Sumarizácia riadkov 21(16) až 26(21)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(21, "VII.", 16, "Tržby z predaja cenných papierov a podielov (661)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r21")
        VytvorDetailRiadkuUctZav(lRiadok, "661", "Sumarizácia účt.skupiny 661", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(22, "VIII.", 17, "Výnosy z dlhodobého finančného majetku (665)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r22")
        VytvorDetailRiadkuUctZav(lRiadok, "665", "Sumarizácia účt.skupiny 665", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(23, "IX.", 18, "Výnosy z krátkodobého finančného majetku (666)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r23")
        VytvorDetailRiadkuUctZav(lRiadok, "666", "Sumarizácia účt.skupiny 666", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(24, "X.", 19, "VÝNOSOVÉ ÚROKY (662)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r24")
        VytvorDetailRiadkuUctZav(lRiadok, "662", "Sumarizácia účt.skupiny 662", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(25, "XI.", 20, "Kurzové zisky (663)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r25")
        VytvorDetailRiadkuUctZav(lRiadok, "663", "Sumarizácia účt.skupiny 663", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(26, "XII.", 21, "Ostatné výnosy z finančnej činnosti (668)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r26")
        VytvorDetailRiadkuUctZav(lRiadok, "668", "Sumarizácia účt.skupiny 668", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        ' Financial costs (303) sum internal 22 to 27, which are printed rows 28 to 33.
        lRiadok = VytvorRiadokUctZav(27, "*", 303, "NÁKLADY NA FINANČNÚ ČINNOSŤ (r.28 až 33)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r27")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 22, 27, "Sumarizácia riadkov 28(22) až 33(27)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(28, "J.", 22, "Predané cenné papiere a podiely (561)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r28")
        VytvorDetailRiadkuUctZav(lRiadok, "561", "Sumarizácia účt.skupiny 561", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(29, "K.", 23, "Náklady na krátkodobý finančný majetok (566)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r29")
        VytvorDetailRiadkuUctZav(lRiadok, "566", "Sumarizácia účt.skupiny 566", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(30, "L.", 24, "Opravné položky k finančnému majetku (565)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r30")
        VytvorDetailRiadkuUctZav(lRiadok, "565", "Sumarizácia účt.skupiny 565", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(31, "M.", 25, "NÁKLADOVÉ ÚROKY (562)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r31")
        VytvorDetailRiadkuUctZav(lRiadok, "562", "Sumarizácia účt.skupiny 562", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(32, "N.", 26, "Kurzové straty (563)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r32")
        VytvorDetailRiadkuUctZav(lRiadok, "563", "Sumarizácia účt.skupiny 563", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(33, "O.", 27, "Ostatné náklady na finančnú činnosť (568,569)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r33")
        VytvorDetailRiadkuUctZav(lRiadok, "568", "Sumarizácia účt.skupiny 568", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "569", "Sumarizácia účt.skupiny 569", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        ' Financial result (304) = 302 − 303; with 302 = 50 and 303 = 80 it is −30.
        lRiadok = VytvorRiadokUctZav(34, "**", 304, "VÝSLEDOK HOSPODÁRENIA Z FINANČNEJ ČINNOSTI (r.20-27)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r34")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 302, 302, "Sumarizácia riadkov 20(302)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 303, 303, "Sumarizácia riadkov 27(303)", eFunkcia.Mínus, , , eUctZavNapocet.Zostatok)

        ' Result before tax (353) = 350 + 304. Continuing the example, 300 + (−30) = 270.
        lRiadok = VytvorRiadokUctZav(35, "**", 353, "VÝSLEDOK HOSPODÁRENIA ZA ÚČT. OBDOBIE PRED ZDANENÍM (r.18+34)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r35")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 350, 350, "Sumarizácia riadkov 18(350)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 304, 304, "Sumarizácia riadkov 34(304)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)

        ' Income tax and row 37 keep internal 28 and 29, so row 38 can subtract them as one range.
        lRiadok = VytvorRiadokUctZav(36, "P", 28, "Daň z príjmov (591, 595)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r36")
        VytvorDetailRiadkuUctZav(lRiadok, "591", "Sumarizácia účt.skupiny 591", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZav(lRiadok, "595", "Sumarizácia účt.skupiny 595", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        lRiadok = VytvorRiadokUctZav(37, "Q.", 29, "Prevod podielov na výsledku hospodárenia spoločníkom (596)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.Výsledovka, "//telo|ucMuj2VykazZS|r37")
        VytvorDetailRiadkuUctZav(lRiadok, "596", "Sumarizácia účt.skupiny 596", eFunkcia.Plus, , eUctZavStlpec.Brutto, , eUctZavNapocet.Zostatok)

        ' Result after tax (354) = 353 − internal 28..29; with 353 = 270, tax 60 and transfers 0
        ' it is 210. Like balance-sheet row 33 it is classed HV, but the two are computed
        ' separately: this one from income and expense groups, that one as the balancing figure of
        ' the balance sheet.
        lRiadok = VytvorRiadokUctZav(38, "***", 354, "HOSPODÁRSKY VÝSLEDOK ZA ÚČTOVNÉ OBDOBIE PO ZDANENÍ (r.35-36-37)", "", "", eUctZavVykaz.Výsledovka, eUctZavZaradenie.HV, "//telo|ucMuj2VykazZS|r38")
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 353, 353, "Sumarizácia riadkov 35(353)", eFunkcia.Plus, , , eUctZavNapocet.Zostatok)
        VytvorDetailRiadkuUctZavRiadkom(lRiadok, 28, 29, "Sumarizácia riadkov 36(28) až 37(29)", eFunkcia.Mínus, , , eUctZavNapocet.Zostatok)

#End Region
    End Sub

End Class
