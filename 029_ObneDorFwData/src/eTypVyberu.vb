''' <summary>
''' Values skip 3 and 4, so casting an arbitrary integer may match no member.
''' </summary>
Public Enum eTypVyberu
    <DescriptionEN("Current (selected records)")>
    <System.ComponentModel.Description("Aktuálny (vybrané záznamy)")>
    Aktualny_Zaznam = 0

    <DescriptionEN("Selected by 'X' key")>
    <System.ComponentModel.Description("Označné klávesou 'X'")>
    Vybrané_symbolom_X = 1

    <DescriptionEN("Selected by 'V' key")>
    <System.ComponentModel.Description("Označné klávesou 'V'")>
    Vybrané_symbolom_V = 2

    <DescriptionEN("Custom select")>
    <System.ComponentModel.Description("Vlastný výber")>
    Vlastny_vyber = 5

    <DescriptionEN("All records")>
    <System.ComponentModel.Description("Všetky záznamy")>
    Vsetky_zaznamy = 6

    ' The name part 036 (ObneDor.Fw.Win) uses for the records marked with 'X'.
    Oznacene = 1
    ' Names other files of the program use for these members.
    OZNACENEV = Vybrané_symbolom_V
    VsetkyVgride = Vsetky_zaznamy
    len_X = Vybrané_symbolom_X
    Vsetko = Vsetky_zaznamy
    ' Names the record-choice forms of 036 (FormVyberZGridu, FormVyberZGridu2, FormVyberZGriduPoznamka)
    ' use: the 'V' choice (shown as a number range), all records, a custom choice, and 'X'.
    nieco = 2
    all = 6
    urcite = 5
    Aktualne = 2
    Vsetky = 6
    Od_Do = 5
    Iba_aktualneGridFiltr = 1
    JednoDoklad = 2
    VsetkyDoklady = 6
    Filter = 5
    Aktualny = 1
    ' Names part 036 uses in its record-selection dialog.
    Aktualne_vybrany_riadok = 0
    Vybrane_riadky_dataTAG_X = 1
    Vybrane_riadky_dataTAG_V = 2
    Všetky = 6
    ' The two choices the invoice generation takes out of its list: the values the enum skips.
    len_Kontrola = 3
    len_bez_ID = 4
End Enum
