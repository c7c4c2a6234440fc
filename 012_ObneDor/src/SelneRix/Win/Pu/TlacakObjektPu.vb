' Builds the report tree for the MzdyPu application: a root row and groups such as Pokladňa,
' Banka, DPH, Hlavná kniha, Výkazy, Saldokonto, Účtovný predpis, Majetok and DzMV, each with its
' report rows. Every pridajRiadok call registers one row with its own numeric ID and a parent ID.
' The tree's shape comes only from those two numbers. Each row also carries two Tlacak handler
' types, optional AkoZapnutGridove grid options, a uPanelGrid type, a numeric flag and an
' eTypStav. Two rows depend on SpolocneAppData flags read while the list is filled, and the base
' NaplnZoznam runs only after every row has been added.
Namespace SelneRix.Win.Pu

    ''' <summary>
    ''' Declares no fields of its own, so all state comes from TlacakObjekt; this class only fixes
    ''' the application kind, the name and the row list.
    ''' </summary>
    Public Class TlacakObjektPu
        Inherits TlacakObjekt

        ''' <summary>
        ''' Returns a constant that does not depend on constructor arguments, so every instance
        ''' reports MzdyPu.
        ''' </summary>
        Overrides Function Aplikacia() As Fw.Base.eAplikaciaTyp
            Return Fw.Base.eAplikaciaTyp.MzdyPu
        End Function

        Overrides ReadOnly Property NazovObjektu As String
            Get
                ' The name is a literal, not taken from the type, so renaming the class does not
                ' change it.
                Return "TlacakObjektPu"
            End Get
        End Property

        ''' <summary>
        ''' Passes all four arguments to TlacakObjekt unchanged and keeps nothing itself; the rows
        ''' are not created here but in NaplnZoznam.
        ''' </summary>
        Sub New(ByVal lpTlacakParametreSelneRix As TlacakParametreSelneRix, ByVal kohoRozbalit As Integer, lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
            MyBase.New(lpTlacakParametreSelneRix, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
        End Sub

        Public Overrides Sub NaplnZoznam()

            Dim oddelovac As AkoZapnutGridove = Nothing

            ' Built once and passed to the DPH overview rows (319 to 325), to every Saldokonto row
            ' and to the two PDF rows 616 and 620.
            Dim bezAnalytiky As New AkoZapnutGridove(Fw.Win.eAkeZaznamyGridu.Uctovanie, False, False)
            ' Built once and passed to the cash-document rows, the ledger rows, the internal
            ' statements, rows 630 to 690, the Účtovný predpis rows and row 973. The -1 is passed
            ' as written, and its handling lies inside AkoZapnutGridove.
            Dim okrem As New AkoZapnutGridove(-1, True, False)
            ' Root of the tree: ID 1 under parent 0, and every group row below names 1 as its
            ' parent. The title has a trailing space as written. In every call in this method the
            ' ninth argument is False and the last one is an empty string.
            pridajRiadok("Reporty ", "", 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty),
                         Nothing, Nothing, False, 1, Nothing, eTypStav.Ziadny, "")

            ' Group rows follow one pattern: parent 1, the number 7 and eTypStav.Ziadny. Its
            ' children are added in the order 110, 118, 117, 115, 111, 112, 113, 116, 114, so the
            ' order of rows in the list follows the calls, not the IDs.
            pridajRiadok("Pokladňa", "", 100, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridPokladnicnyDoklad), False, 7, Nothing, eTypStav.Ziadny, "")
            ' Cash-document rows pair TlacakXmlPuVystupy with TlacakSelneRixZGridu and okrem. The
            ' cash book rows below use their own handlers with TlacakBaseEmpty and no grid
            ' options.
            pridajRiadok("Pokladničný doklad", "", 110, 100, GetType(TlacakXmlPuVystupy), GetType(TlacakSelneRixZGridu),
                         okrem, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Pokladničný doklad (kontácia položkovo)", "", 118, 100, GetType(TlacakXmlPuVystupy), GetType(TlacakSelneRixZGridu),
                         okrem, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Pokladničný doklad - viac na jednu stranu", "", 117, 100, GetType(TlacakXmlPuVystupy), GetType(TlacakSelneRixZGridu),
                         okrem, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Pokladničný doklad v cudzej mene", "", 115, 100, GetType(TlacakXmlPuVystupy), GetType(TlacakSelneRixZGridu),
                         okrem, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")

            pridajRiadok("Pohyby po dokladoch", "", 111, 100, GetType(TlacakXmlPuVystupy), GetType(TlacakSelneRixZGridu),
                         okrem, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")
            ' This is the first row in the cash group that passes Nothing for grid options; Pohyby
            ' po dokladoch above still uses the cash-document pairing with okrem.
            pridajRiadok("Pohyby po účtoch", "", 112, 100, GetType(TlacakPuPohybyPoUctoch), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Pokladničná kniha", "", 113, 100, GetType(TlacakPuPokladnicnaKniha), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")

            ' Rows 113, 116 and 114 share TlacakPuPokladnicnaKniha and the same panel type; at
            ' this level only the title and the ID tell them apart.
            pridajRiadok("Pokladničná kniha po dňoch", "", 116, 100, GetType(TlacakPuPokladnicnaKniha), GetType(TlacakBaseEmpty),
             Nothing, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Pokladničná kniha v cudzej mene", "", 114, 100, GetType(TlacakPuPokladnicnaKniha), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridPokladnicnyDoklad), False, 2, Nothing, eTypStav.Normalny, "")

            '------------------------------------------------banka
            pridajRiadok("Banka", "", 200, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridBankovyDoklad), False, 7, Nothing, eTypStav.Ziadny, "")
            ' This is the only child of Banka, and it fills the second title argument with the
            ' same text as the first, which most rows leave empty.
            pridajRiadok("Pohyby na bankovom účte", "Pohyby na bankovom účte", 213, 200, GetType(TlacakPohybyBankUcet), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridBankovyDoklad), False, 2, Nothing, eTypStav.Normalny, "")

            '--------------------------------------------------------dph
            pridajRiadok("DPH", "", 300, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty),
                         Nothing, Nothing, False, 7, Nothing, eTypStav.Ziadny, "")
            ' The DPH XML rows keep the number 7 used by group rows and each take their own
            ' uPanelGrid type, while the group row 300 passes Nothing for it. Of these four, only
            ' row 311 is marked eTypStav.Normalny.
            pridajRiadok("Daňové priznanie XML", "", 311, 300, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridDphVykaz), False, 7, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Kontrolný výkaz XML", "", 312, 300, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty),
                          Nothing, GetType(uPanelGridKontrolnyVykaz), False, 7, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Súhrnný výkaz XML", "", 313, 300, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridSuhrnnyVykaz), False, 7, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Daňové priznanie OSS EÚ XML", "", 323, 300, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty),
                         Nothing, GetType(uPanelGridOssVykaz), False, 7, Nothing, eTypStav.Ziadny, "")

            'vykazy prawiev doklad
            pridajRiadok("Prehľad dokladov pre výkaz DPH do 30.6.2025", "", 319, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty),
                         bezAnalytiky, GetType(uPanelGridDphVykaz), False, 2, Nothing, eTypStav.Normalny, "")
            ' ID 3192 falls outside the 3xx range, but its parent 300 still files it under DPH.
            ' Placement follows the parent argument, not the digits of the ID; the same holds for
            ' 3202 below.
            pridajRiadok("Prehľad dokladov pre výkaz DPH od 1.7.2025", "", 3192, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty),
                                    bezAnalytiky, GetType(uPanelGridDphVykaz), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Prehľad dokladov pre kontrolný výkaz", "", 320, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty),
                         bezAnalytiky, GetType(uPanelGridKontrolnyVykaz), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Prehľad dokladov pre dodatočný kontrolný výkaz", "", 3202, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty),
                                              bezAnalytiky, GetType(uPanelGridKontrolnyVykaz), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Prehľad dokladov pre súhrnný výkaz", "", 321, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty),
                         bezAnalytiky, GetType(uPanelGridSuhrnnyVykaz), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Prehľad dokladov pre OSS EÚ", "", 322, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty),
                         bezAnalytiky, GetType(uPanelGridOssVykaz), False, 2, Nothing, eTypStav.Normalny, "")

            pridajRiadok("Sumárny prehľad pre OSS EÚ", "", 324, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty),
                         bezAnalytiky, GetType(uPanelGridOssVykaz), False, 2, Nothing, eTypStav.Normalny, "")

            ' Rows 319 to 325 all use TlacakPuVystupy with bezAnalytiky and the number 2, and
            ' differ in title, ID and the uPanelGrid type of the statement they cover.
            pridajRiadok("Prehľad výkazu DPH", "", 325, 300, GetType(TlacakPuVystupy), GetType(TlacakBaseEmpty),
                         bezAnalytiky, GetType(uPanelGridDphVykaz), False, 2, Nothing, eTypStav.Normalny, "")

            '------------------------------------------------hlavna kniha
            pridajRiadok("Hlavná kniha", "", 500, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridHlavnaKniha), False, 7, Nothing, eTypStav.Ziadny, "")

            ' Every leaf under 500 passes okrem and uPanelGridHlavnaKniha. Rows 512 and 515 share
            ' TlacakPuObdobie and differ only by title and ID.
            pridajRiadok("Pohyby na účtoch", "", 512, 500, GetType(TlacakPuObdobie), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
            ' The group 500 and this leaf 513 carry the same title, Hlavná kniha, so only the ID
            ' separates them. Rows 513, 516 and 517 share TlacakPuHlavnaKniha.
            pridajRiadok("Hlavná kniha", "", 513, 500, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Hlavná kniha EN", "", 516, 500, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Hlavná kniha DE", "", 517, 500, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
            ' This is the only row under 500 that uses TlacakXmlPuVystupy and
            ' TlacakSelneRixZGridu. It takes the 2 of ordinary leaves rather than the 7 given to
            ' the XML statement rows.
            pridajRiadok("Ročný prehľad", "", 514, 500, GetType(TlacakXmlPuVystupy), GetType(TlacakSelneRixZGridu), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
            'obdobie
            pridajRiadok("Karta analytického účtu", "", 515, 500, GetType(TlacakPuObdobie), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")

            '-----------------------uctovna zavierka
            pridajRiadok("Výkazy", "", 600, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZav), False, 7, Nothing, eTypStav.Ziadny, "")
            ' Under Výkazy the XML rows pass 7, the TlacakPdfPuVystupy rows pass 4 and the other
            ' leaves pass 2. The XML and PDF rows here are all eTypStav.Ziadny.
            pridajRiadok("Účtovná závierka XML", "", 601, 600, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZav), False, 7, Nothing, eTypStav.Ziadny, "")
            ' Rows 602, 603 and 604 use the same handler, panel and flags, and differ only in
            ' title and ID.
            pridajRiadok("Účtovná závierka PDF", "", 602, 600, GetType(TlacakPdfPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZav), False, 4, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Účtovná závierka PDF anglické texty", "", 603, 600, GetType(TlacakPdfPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZav), False, 4, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Účtovná závierka PDF nemecké texty", "", 604, 600, GetType(TlacakPdfPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUctZav), False, 4, Nothing, eTypStav.Ziadny, "")
            ' Here the panel type switches to uPanelGridDanovePriznanieVykaz, which the PDF row
            ' after it also uses; the rest of the group stays on uPanelGridUctZav or
            ' uPanelGridHlavnaKniha.
            pridajRiadok("Daňové priznanie PO XML", "", 613, 600, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDanovePriznanieVykaz), False, 7, Nothing, eTypStav.Ziadny, "")
            ' This row and row 620 are the PDF rows that also pass TlacakSelneRixZGridu and
            ' bezAnalytiky.
            pridajRiadok("Daňové priznanie PO PDF", "", 616, 600, GetType(TlacakPdfPuVystupy), GetType(TlacakSelneRixZGridu), bezAnalytiky, GetType(uPanelGridDanovePriznanieVykaz), False, 4, Nothing, eTypStav.Ziadny, "")
            If True Then
                ' The internal statements reuse the ledger pairing of TlacakPuHlavnaKniha, okrem
                ' and uPanelGridHlavnaKniha, even though they sit under the Výkazy group.
                pridajRiadok("Interná výsledovka", "", 614, 600, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
                ' The parent is 614, the leaf added on the line above, so the tree reaches a third
                ' level below the root here. In this file each parent is added before any row that
                ' names it.
                pridajRiadok("Interná výsledovka po HS", "", 616, 614, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
                pridajRiadok("Interná výsledovka po mesiacoch", "", 617, 600, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
                pridajRiadok("Interná súvaha", "", 615, 600, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
                ' The parent is 615, added just above, in the same way that 614 carries the row
                ' two lines up.
                pridajRiadok("Interná súvaha po HS", "", 619, 615, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
            End If

            'inveta účtov
            pridajRiadok("Inventarizácia účtov", "", 6700, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridHlavnaKniha), False, 7, Nothing, eTypStav.Ziadny, "")
            ' This is the only row in the method that passes a parameter type,
            ' TlacakInventarizaciaParametre, in the eleventh argument; all others pass Nothing
            ' there.
            pridajRiadok("Inventarizácia účtov", "", 670, 6700, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, GetType(TlacakInventarizaciaParametre), eTypStav.Normalny, "")


            ' PBS is read from SpolocneAppData each time the list is filled. Row 618 therefore
            ' appears only if the flag is set at that moment, and it is inserted between 615's
            ' child and row 620.
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.PBS Then
                pridajRiadok("Interná súvaha (A,P,Z,PS)", "", 618, 600, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridHlavnaKniha), False, 2, Nothing, eTypStav.Normalny, "")
            End If
            'PoznUctZP
            pridajRiadok("Poznámky k účtovnej závierke", "", 620, 600, GetType(TlacakPdfPuVystupy), GetType(TlacakSelneRixZGridu), bezAnalytiky, GetType(uPanelGridUctZav), False, 4, Nothing, eTypStav.Ziadny, "")

            ' Rows 630 to 660 share TlacakPuHlavnaKniha and okrem with the internal statements but
            ' use the uPanelGridUctZav panel of the Výkazy group.
            pridajRiadok("Účtovný hospodársky výsledok", "", 630, 600, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridUctZav), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("HV upravený o nedaň. nákl. a výnosy", "", 640, 600, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridUctZav), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("HV po zaúčtovaní dane", "", 650, 600, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridUctZav), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Prehľad nedaňových nákladov a výnosov", "", 660, 600, GetType(TlacakPuHlavnaKniha), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridUctZav), False, 2, Nothing, eTypStav.Normalny, "")

            'vlastne vykazy
            pridajRiadok("Vlastné výkazy sumárne", "Vlastné výkazy sumárne", 670, 600, GetType(TlacakPuVlastneVykazy), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridUctZav), False, 2, Nothing, eTypStav.Normalny, "")
            ' Both rows share TlacakPuVlastneVykazy and fill both title arguments with the same
            ' text; the conditional row 690 below follows the same layout.
            pridajRiadok("Vlastné výkazy položkovo", "Vlastné výkazy položkovo", 680, 600, GetType(TlacakPuVlastneVykazy), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridUctZav), False, 2, Nothing, eTypStav.Normalny, "")
            ' Row 690 is added only when WelvaTor is set.
            If oAplikaciaWin.AplikaciaData.SpolocneAppData.WelvaTor Then
                pridajRiadok("Vlastné výkazy BRABENIA RENNOLOR", "Vlastné výkazy BRABENIA RENNOLOR", 690, 600, GetType(TlacakPuVlastneVykazy), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridUctZav), False, 2, Nothing, eTypStav.Normalny, "")
            End If

            '----------------------------------------------------saldo
            pridajRiadok("Saldokonto", "", 700, 1, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 7, Nothing, eTypStav.Ziadny, "")
            ' Every Saldokonto row uses TlacakPuSaldo, bezAnalytiky and uPanelGridSaldo and
            ' differs only in title and ID. The group row 700 itself passes Nothing for the panel
            ' type.
            pridajRiadok("Nevyrovnané pohľadávky a záväzky", "", 701, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Nevyrovnané pohľadávky a záväzky - podľa splatnosti", "", 702, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Nevyrovnané pohľadávky a záväzky - sumárna štatistika 3 hranice", "", 703, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            ' ID 710 is added after 703 and before 704, so this variant sits next to the
            ' three-limit statistic rather than at the end of the group.
            pridajRiadok("Nevyrovnané pohľadávky a záväzky - sumárna štatistika 4 hranice", "", 710, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Odsúhlasenie pohľadávok a záväzkov", "", 704, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Prehľad pohľadávok a záväzkov", "", 705, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Opravné položky", "", 706, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Top dodávatelia", "", 708, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Top odberatelia", "", 709, 700, GetType(TlacakPuSaldo), GetType(TlacakBaseEmpty), bezAnalytiky, GetType(uPanelGridSaldo), False, 2, Nothing, eTypStav.Normalny, "")
            '----------------------------------------------------podvojne ucto

            pridajRiadok("Účtovný predpis", "", 800, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDennik), False, 7, Nothing, eTypStav.Ziadny, "")

            ' The four rows under 800 share TlacakPuUctovnyPredpis, okrem and uPanelGridDennik.
            ' Row 804 is added before 802 and 803, so list order differs from ID order.
            pridajRiadok("Účtovný predpis", "Účtovný predpis", 801, 800, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridDennik), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Účtovný doklad", "Účtovný doklad", 804, 800, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridDennik), False, 2, Nothing, eTypStav.Normalny, "")

            pridajRiadok("Účtovný denník", "Účtovný denník", 802, 800, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridDennik), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Opis účtovnej dávky", "Opis účtovnej dávky", 803, 800, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridDennik), False, 2, Nothing, eTypStav.Normalny, "")

            '-------------------------------------------------------------------------------------majetok
            pridajRiadok("Majetok", "", 900, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 7, Nothing, eTypStav.Ziadny, "")
            ' Asset rows pass Nothing for grid options, unlike the ledger rows. They split among
            ' TlacakPuMajetok, TlacakKartaMajetku and TlacakPuInventurnySupis, and all use
            ' uPanelGridOdpisovanyMajetok.
            pridajRiadok("Prehľad majetku", "Prehľad majetku", 901, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Účtovné odpisy", "Účtovné odpisy", 903, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Daňové odpisy", "Daňové odpisy", 904, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")
            ' ID 912 is added between 904 and 905, so this comparison follows the two depreciation
            ' rows in the list.
            pridajRiadok("Porovnanie účtovných a daňových odpisov", "Porovnanie účtovných a daňových odpisov", 912, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Prírastky majetku", "Prírastky majetku", 905, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Úbytky majetku", "Úbytky majetku", 906, 900, GetType(TlacakPuMajetok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")

            pridajRiadok("Karta majetku", "Karta majetku", 910, 900, GetType(TlacakKartaMajetku), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Zaraďovací protokol", "Zaraďovací protokol", 913, 900, GetType(TlacakKartaMajetku), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")
            pridajRiadok("Vyraďovací protokol", "Vyraďovací protokol", 914, 900, GetType(TlacakKartaMajetku), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")

            ' Row 911 shares TlacakPuInventurnySupis with rows 951 and 952 in the second Majetok
            ' group, but it uses the uPanelGridOdpisovanyMajetok panel.
            pridajRiadok("Inventúrny súpis", "Inventúrny súpis", 911, 900, GetType(TlacakPuInventurnySupis), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdpisovanyMajetok), False, 2, Nothing, eTypStav.Normalny, "")

            ' This second Majetok group, ID 950, has the same title as group 900 but uses the
            ' uPanelGridOstatnyMajetok panel, so only the ID and the panel type separate the two.
            pridajRiadok("Majetok", "", 950, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOstatnyMajetok), False, 7, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("Inventúrny súpis", "Inventúrny súpis", 951, 950, GetType(TlacakPuInventurnySupis), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOstatnyMajetok), False, 2, Nothing, eTypStav.Normalny, "")
            ' Rows 951 and 952 have the same first title and differ only in the second title
            ' argument and the ID.
            pridajRiadok("Inventúrny súpis", "Inventúrny súpis rozšírený", 952, 950, GetType(TlacakPuInventurnySupis), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOstatnyMajetok), False, 2, Nothing, eTypStav.Normalny, "")


            '*********************************DzMV
            pridajRiadok("DzMV", "", 970, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDmvVykaz), False, 7, Nothing, eTypStav.Ziadny, "")
            ' The DzMV group repeats the 7 for XML and 4 for PDF pattern. Unlike the PDF rows of
            ' Výkazy, row 972 is marked eTypStav.Normalny.
            pridajRiadok("DzMV XML", "", 971, 970, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDmvVykaz), False, 7, Nothing, eTypStav.Ziadny, "")
            pridajRiadok("DzMV PDF", "", 972, 970, GetType(TlacakPdfPuVystupy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDmvVykaz), False, 4, Nothing, eTypStav.Normalny, "")
            ' This row pairs the XML handler with okrem, the number 2 and eTypStav.Normalny, the
            ' combination used by ordinary leaf rows.
            pridajRiadok("DzMV a vozidlá", "", 973, 970, GetType(TlacakXmlPuVystupy), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridDmvVykaz), False, 2, Nothing, eTypStav.Normalny, "")


            ' Group 1000 has the same title as group 800 but uses uPanelGridUzatvaraciaDavka. Its
            ' single leaf 1001 reuses TlacakPuUctovnyPredpis and okrem.
            pridajRiadok("Účtovný predpis", "", 1000, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridUzatvaraciaDavka), False, 7, Nothing, eTypStav.Ziadny, "")

            pridajRiadok("Účtovný predpis", "Účtovný predpis", 1001, 1000, GetType(TlacakPuUctovnyPredpis), GetType(TlacakBaseEmpty), okrem, GetType(uPanelGridUzatvaraciaDavka), False, 2, Nothing, eTypStav.Normalny, "")

            ' The base call runs last, so whatever it does with the list sees every row, including
            ' those added only under the PBS or WelvaTor flags.
            MyBase.NaplnZoznam()

        End Sub

    End Class

End Namespace
