' The modes of the journal grid (uPanelGridDennik.RezimDennika): no file of the first commit declares the enum.
' Written from its callers. uPanelGridDennik reads five modes: the journal (Dennik), a batch (Davka), the year-end
' closing batch (UztvaraciaDavka), a generated batch that was written (VygenerovanaDavka) and a control batch that was
' not (KontrolnaDavka). The batch-generating forms open GridDavka by other names for the same two outcomes
' ("zapis" = written -> VygenerovanaDavka, otherwise -> KontrolnaDavka).
Namespace EcoSun.Win.Pu

    Public Enum eRezimDennika
        Dennik = 0
        Davka = 1
        UztvaraciaDavka = 2
        VygenerovanaDavka = 3
        KontrolnaDavka = 4
        ' other names of the written batch (FormGenerDokladKK, FormGenerovanieUctDavkyPu, FormGenerovanieUctDavkyMajetok, FormGenerovanieUctDavkyOprPol)
        Uloz = VygenerovanaDavka
        Generovanie_Ulozenie = VygenerovanaDavka
        Editovat = VygenerovanaDavka
        Zapis = VygenerovanaDavka
        ' other names of the control batch (the same forms when nothing is written)
        Generovanie_bezne_ulozenia = KontrolnaDavka
        Generovanie_Kontrola = KontrolnaDavka
        Pridavat = KontrolnaDavka
        Kontrola = KontrolnaDavka
        ' 002 FormGenerovanieUctDavkyFenrevel (SelneRix half): Davky when written, KontrolnaTlac for the preview
        Davky = VygenerovanaDavka
        KontrolnaTlac = KontrolnaDavka
        ' 003 GridPamUctovnaDavka: the posting batch's lines, read-only (no branch names it: the last one's filter)
        Kompletny = 5
    End Enum

End Namespace
