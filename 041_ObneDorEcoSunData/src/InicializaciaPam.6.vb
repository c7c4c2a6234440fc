' Sends a fixed, hard-coded list of wage-item definitions through KontrolaNovejMzdovejPolozky, one
' call per item. Every call uses the same UnitOfWorkEcoSun that the caller passes in. That unit of
' work is committed once, after the last call. Each call repeats the same long positional layout:
' two codes, a display name, a number, blocks of booleans, a sign string, a description, several
' enum settings, and a trailing block of flags, numeric pairs and an enumTypOdchylky value. Nearly
' every argument is an unnamed literal, so a new item is safest written by copying a neighbouring
' call of the same kind and changing values in place, never by reordering them.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class InicializaciaPam

    ''' <summary>
    ''' Control runs straight through the calls in source order with no branching, so every item is
    ''' always handed to the helper, and the uow argument is the only state the calls share. Nothing
    ''' is committed until the final CommitChanges. If any call raises an exception, control leaves
    ''' the method before that line, and the changes gathered in this unit of work are not committed
    ''' here. Two positional values never vary in this method: the number right after the sign
    ''' string's boolean is always 0, and the argument after the enumKtoryPriemer value is always
    ''' Nothing.
    ''' </summary>
    Private Sub NoveMzdovePolozkyEcosunPam(uow As UnitOfWorkEcoSun)

        ' Starts a run of three hourly-rate entries with identical settings. All leading booleans
        ' are True except the one just before the last leading boolean. The sign is "+", the
        ' calculation method is Odpracované_hodiny, the visibility is Vstupné_kmeňové and the
        ' trailing block is False, 0, 0, False, 0, 0 with Neuvedené. They differ only in codes,
        ' name, number, description and enumSkupinaMzdovejPolozky, which is Odmena here and Prémia
        ' in the next two.
        KontrolaNovejMzdovejPolozky(uow, "M801", "M0052",
                                    "Osobné ohodnotenie - sadzba/hod.", 11200, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Osobné ohodnotenie - sadzba za odpracovanú hodinu",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Odmena,
                                    False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Same settings as the previous entry. First code M2_0112 goes with second code M0_20112,
        ' and the group switches to Prémia.
        KontrolaNovejMzdovejPolozky(uow, "M2_0112", "M0_20112",
                                    "Výkonnostná prémia - sadzba/hod.", 11270, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Výkonnostná prémia - sadzba za odpracovanú hodinu",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Prémia,
                                    False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' First code M2_0116 is also used by the next entry and by the later entry with second
        ' code 21116. The first argument is therefore not unique per call, and only the second
        ' code tells these three apart in this method.
        KontrolaNovejMzdovejPolozky(uow, "M2_0116", "M0_20116",
                                    "Dochádzková prémia - sadzba/hod.", 11296, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Dochádzková prémia - sadzba za odpracovanú hodinu",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Prémia,
                                    False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Differs from the previous entry only in second code, name, description, number (11297
        ' instead of 11296) and calculation method, which is Mesačná_čiastka instead of
        ' Odpracované_hodiny.
        KontrolaNovejMzdovejPolozky(uow, "M2_0116", "M0_30116",
                                    "Dochádzková prémia", 11297, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Dochádzková prémia - čiastka za odpracovaný mesiac",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Prémia,
                                    False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' First of two entries under first code M1870; the second, with code M0187S, follows after
        ' the M808 entry. Unlike the rate entries above, the boolean just before enumKamPriemerPPU
        ' and the first boolean after it are both False, and the group is Dohody.
        KontrolaNovejMzdovejPolozky(uow, "M1870", "M0187",
                                    "DoPČ/DoBPŠ - mesačná odmena", 15405, True, True, True, False, False, enumKamPriemerPPU.Žiaden, False, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Základná mesačná odmena pre DoPČ/DoBPŠ",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Dohody,
                                    False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' First call to pass enumKamPriemerPPU.Mesačne. Here it is paired with
        ' enumKtoryPriemer.Zadaná_sadzba, while the bonus families further down pass Mesačne
        ' together with enumKtoryPriemer.Žiaden, so the two enums are set independently.
        KontrolaNovejMzdovejPolozky(uow, "M808", "M0622",
                                    "Príplatok za riadenie 2", 11353, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Príplatok za riadenie 2",
                                    enumKtoryPriemer.Zadaná_sadzba, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Príplatok,
                                    False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Uses the same argument values as the M0187 entry two calls earlier, except the second
        ' code, the texts, the number (15406 instead of 15405) and the calculation method, which
        ' is Odpracované_hodiny instead of Mesačná_čiastka.
        KontrolaNovejMzdovejPolozky(uow, "M1870", "M0187S",
                                    "DoPČ/DoBPŠ - hodinová odmena", 15406, True, True, True, False, False, enumKamPriemerPPU.Žiaden, False, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Základná hodinová odmena pre DoPČ/DoBPŠ",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Dohody,
                                    False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Keeps the Mesačne and Zadaná_sadzba pairing of the M808 entry but uses the plain Čiastka
        ' calculation method and the Doplnky_mzdy group. All leading booleans except the
        ' fourth-from-last are True.
        KontrolaNovejMzdovejPolozky(uow, "M1_501", "M1_0501",
                                    "Pohyblivá zložka", 11112, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Pohyblivá zložka mzdy",
                                    enumKtoryPriemer.Zadaná_sadzba, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                    False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' First call whose trailing block is active. The first trailing boolean is True with the
        ' pair -50 and 500, visibility is Iba_odchýlky and enumTypOdchylky is Čiastka, while every
        ' call above passes False, 0, 0 with Neuvedené. All nine booleans after enumKamPriemerPPU
        ' are False here, but the "+" sign and its following boolean stay True.
        KontrolaNovejMzdovejPolozky(uow, "M787", "787",
                                    "Odborný výcvik", 15408, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "+", True, 0,
                                    "Odborný výcvik / duálne vzdelávanie",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                    True, -50, 500, False, 0, 0, enumTypOdchylky.Čiastka)

        ' Second of three entries under first code M787. It keeps an active first trailing pair, 0
        ' and 500, but returns to Vstupné_kmeňové visibility and enumTypOdchylky.Neuvedené. This
        ' shows that the trailing flag can be True while the enum value is Neuvedené.
        KontrolaNovejMzdovejPolozky(uow, "M787", "M0787",
                                    "Základná mesačná odmena odborný výcvik", 15409, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "+", True, 0,
                                    "Základná mesačná odmena odborný výcvik",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                    True, 0, 500, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Passes number 15409, the same as the previous entry. The two differ in second code,
        ' name, description, calculation method (Odpracované_hodiny instead of Mesačná_čiastka)
        ' and the upper value of the first trailing pair, which is 10 instead of 500.
        KontrolaNovejMzdovejPolozky(uow, "M787", "M0787H",
                                    "Základná hodinová odmena odborný výcvik", 15409, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "+", True, 0,
                                    "Základná hodinová odmena odborný výcvik",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny,
                                    enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                    True, 0, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Has the same flag pattern as the M787 entries, with Čiastka calculation, Vstupné_kmeňové
        ' visibility, the Doplnky_mzdy group and the first trailing pair 0 and 10. Its
        ' continuation lines are indented one column less, which has no effect on the call.
        KontrolaNovejMzdovejPolozky(uow, "M6_188", "M6_0188",
                                   "Nep. plnenie 1% z OC auta", 50352, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, False, False,
                                   False, False, False, False, False, False, "+", True, 0,
                                   "Nep. plnenie 1% z OC auta",
                                   enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                   enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                   enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                   True, 0, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' First call in which all five leading booleans are False. Every boolean up to the sign
        ' string is False, and only the boolean after "+" is True. Visibility is Vypočítané, the
        ' group is Príjmy_zo_SF and the first trailing pair is 0 and 500 with Čiastka.
        KontrolaNovejMzdovejPolozky(uow, "M2_205", "205",
                                    "Sociálna výpomoc zo SF", 60859, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "+", True, 0,
                                    "Sociálna výpomoc zo SF",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Vypočítané, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Príjmy_zo_SF,
                                    True, 0, 500, False, 0, 0, enumTypOdchylky.Čiastka)

        ' Differs from the previous entry's flag pattern only in the second leading boolean, which
        ' is True. Visibility is Iba_odchýlky and the group is Osobitná_položka, with the trailing
        ' pair 0 and 500 and enumTypOdchylky.Čiastka.
        KontrolaNovejMzdovejPolozky(uow, "M2_250", "250",
                                    "Odmena volebná komisia", 15799, False, True, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "+", True, 0,
                                    "Odmena volebná komisia",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Osobitná_položka,
                                    True, 0, 500, False, 0, 0, enumTypOdchylky.Čiastka)

        ' Only call in this method that uses the Percento_Z_mesačnej_mzdy calculation method, and
        ' the only one passing enumTypOdchylky.Percento. The first trailing pair is 0 and 100. It
        ' keeps the Mesačne and Zadaná_sadzba pairing, with Iba_odchýlky visibility.
        KontrolaNovejMzdovejPolozky(uow, "M803", "313",
                                    "Prémie precento ZM+Nadčas", 11256, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Prémie percento (ZM + Nadčas)",
                                    enumKtoryPriemer.Zadaná_sadzba, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Prémia,
                                    True, 0, 100, False, 0, 0, enumTypOdchylky.Percento)

        ' Starts the entries that pass an empty sign string followed by False, with every earlier
        ' boolean False as well. The group here is Náhrada_príjmu, and the trailing values are 0
        ' and 100 with enumTypOdchylky.Čiastka.
        KontrolaNovejMzdovejPolozky(uow, "M1_136", "119",
                                    "Denný vymeriavací základ", 15910, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "", False, 0,
                                    "Denný vymeriavací základ",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Náhrada_príjmu,
                                    True, 0, 100, False, 0, 0, enumTypOdchylky.Čiastka)

        ' First of three entries under first code M142 that share every setting except second
        ' code, name, number (14003, 14004, 14005) and description. These three are the only calls
        ' that combine the Oprava calculation method with enumTypOdchylky.Oprava, each with the
        ' trailing pair 0 and 25.
        KontrolaNovejMzdovejPolozky(uow, "M142", "9048",
                                    "Oprava dovolenka krátenie", 14003, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "", False, 0,
                                    "Oprava krátenia dovolenky v dňoch",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Oprava,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Náhrada_mzdy,
                                    True, 0, 25, False, 0, 0, enumTypOdchylky.Oprava)

        ' Identical to the previous entry apart from second code 9148, number 14004 and the name
        ' and description text.
        KontrolaNovejMzdovejPolozky(uow, "M142", "9148",
                                    "Oprava dovolenka preplatenie", 14004, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "", False, 0,
                                    "Oprava preplatenia dovolenky v dňoch",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Oprava,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Náhrada_mzdy,
                                    True, 0, 25, False, 0, 0, enumTypOdchylky.Oprava)

        ' Last of the M142 trio, with second code 9016 and number 14005. Nothing in the method
        ' derives these three calls from one another, so a change to their shared settings has to
        ' be repeated in each call.
        KontrolaNovejMzdovejPolozky(uow, "M142", "9016",
                                    "Oprava dovolenka čerpanie", 14005, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, "", False, 0,
                                    "Oprava čerpania dovolenky v dňoch",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Oprava,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Náhrada_mzdy,
                                    True, 0, 25, False, 0, 0, enumTypOdchylky.Oprava)

        ' Uses the Oprava calculation method like the M142 entries, but with enumTypOdchylky.Čas
        ' and the trailing pair 0 and 32. Its first code, M037, and its number, 12103, are also
        ' passed by the later entry with second code 1036.
        KontrolaNovejMzdovejPolozky(uow, "M037", "1135",
                                         "Prípl. za prácu vo sv. hodiny", 12103, False, False, False, False, False,
                                         enumKamPriemerPPU.Žiaden, False, False, False,
                                         False, False, False, False, False, False, "", False, 0,
                                         "Poč. hodín pre príplatok za prácu vo sviatok",
                                         enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Oprava,
                                         enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                         enumSkupinaMzdovejPolozky.Príplatok,
                                         True, 0, 32, False, 0, 0, enumTypOdchylky.Čas)


        ' The leading booleans match the DoPČ/DoBPŠ entries: the boolean before enumKamPriemerPPU
        ' and the first one after it are False. It combines this with Mesačne, Zadaná_sadzba,
        ' Mesačná_čiastka calculation and the Odmena group, with no trailing limits.
        KontrolaNovejMzdovejPolozky(uow, "M2_177", "M02177",
                                           "Odmena konateľ", 15252, True, True, True, False, False, enumKamPriemerPPU.Mesačne, False, True, True,
                                           True, True, True, True, True, True, "+", True, 0,
                                           "Odmena konateľ",
                                           enumKtoryPriemer.Zadaná_sadzba, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka,
                                           enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                           enumSkupinaMzdovejPolozky.Odmena,
                                           False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Follows the previous entry's pattern except that the first boolean after
        ' enumKamPriemerPPU is True. Calculation is Čiastka and the group is Prémia.
        KontrolaNovejMzdovejPolozky(uow, "M2_20115", "M02_20115",
                                            "Prítomnostná prémia sadzba/deň", 11295, True, True, True, False, False, enumKamPriemerPPU.Mesačne, True, True, True,
                                            True, True, True, True, True, True, "+", True, 0,
                                            "Sadzba prítomnostnej prémie za odprac. deň",
                                            enumKtoryPriemer.Zadaná_sadzba, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                            enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                            enumSkupinaMzdovejPolozky.Prémia,
                                            False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Passes the same flags, enums and trailing block as the M2_177 entry. Only the codes, the
        ' name and the number 15202 differ.
        KontrolaNovejMzdovejPolozky(uow, "M177", "M0177",
                                                            "Odmena spoločník", 15202, True, True, True,
                                                            False, False, enumKamPriemerPPU.Mesačne, False, True, True,
                                                            True, True, True, True, True, True, "+", True, 0,
                                                            "Odmena konateľ",
                                                            enumKtoryPriemer.Zadaná_sadzba, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka,
                                                            enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False,
                                                            False, enumSkupinaMzdovejPolozky.Odmena, False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Opens the run of calls whose first code is the literal "IbaOdchylka". These pass a
        ' single-space sign string followed by False, every earlier boolean False, Iba_odchýlky
        ' visibility and the Čiastka calculation method. Most of them use the Opravná_položka
        ' group with the first trailing pair -10 and 10 and enumTypOdchylky.Neuvedené.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka", "104",
                                 "Nemocnencké poistenie zamestnanec", 16630, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                 False, False, False, False, False, False, " ", False, 0,
                                 "Nemocnencké poistenie zamestnanec",
                                 enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                 enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                 enumSkupinaMzdovejPolozky.Opravná_položka,
                                 True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Same settings as the previous entry. Only second code 102, number 16631 and the texts
        ' change.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka", "102",
                                  "Starobné poistenie zamestnanec", 16631, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                   False, False, False, False, False, False, " ", False, 0,
                                   "Starobné poistenie zamestnanec",
                                   enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Opravná_položka,
                                    True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' This call is wrapped onto fewer lines than its neighbours, but the argument order is
        ' unchanged. The 0 at the start of its second line is the number after the sign string's
        ' boolean, and the description follows it.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka", "202",
                                          "Osobitné sociálne poistenie", 16641, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False, False, False, False, False, False, False, " ", False,
                                          0, "Osobitné poistenie zamestnanec", enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                          enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False, enumSkupinaMzdovejPolozky.Opravná_položka, True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Uses the shared Opravná_położka settings of this run, with second code 11022 and number
        ' 16632.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka", "11022",
                                                    "Invalidné poistenie zamestnanec", 16632, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                                    False, False, False, False, False, False, " ", False, 0,
                                                    "Invalidné poistenie zamestnanec",
                                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                                    enumSkupinaMzdovejPolozky.Opravná_položka,
                                                    True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Continues the run with second code 105 and number 16633. The uneven indentation of the
        ' continuation lines has no effect, because Visual Basic joins the lines into one
        ' statement through implicit continuation after each comma.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka", "105",
                             "Poistenie v nezamestnanosti zamestnanec", 16633, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                             False, False, False, False, False, False, " ", False, 0,
                   "Poistenie v nezamestnanosti zamestnanec",
                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                            enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                            enumSkupinaMzdovejPolozky.Opravná_položka,
                    True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Second code 108 and number 16634, with the run's shared Opravná_položka settings and the
        ' first trailing pair -10 and 10.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka", "108",
                                      "Nemocnencké poistenie zamestnávateľ", 16634, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                      False, False, False, False, False, False, " ", False, 0,
                                      "Nemocnencké poistenie zamestnávateľ",
                                      enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                      enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                      enumSkupinaMzdovejPolozky.Opravná_položka,
                                      True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Second code 106 and number 16635, otherwise the run's shared settings.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka", "106",
                                          "Starobné poistenie zamestnávateľ", 16635, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                          False, False, False, False, False, False, " ", False, 0,
                                          "Starobné poistenie zamestnávateľ",
                                          enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                          enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                          enumSkupinaMzdovejPolozky.Opravná_položka,
                                          True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Second code 11062 and number 16636. The second codes in this run mix three- and
        ' five-digit strings, so the second argument is passed as a string whose length varies.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka", "11062",
                                                        "Invalidné poistenie zamestnávateľ", 16636, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                                        False, False, False, False, False, False, " ", False, 0,
                                                        "Invalidné poistenie zamestnávateľ",
                                                        enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                                        enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                                        enumSkupinaMzdovejPolozky.Opravná_položka,
                                                        True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' The second code, 109, sits on a line of its own, which does not change the positional
        ' layout. The number is 16637.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                     "109",
                    "Poistenie v nezamestnanosti zamestnávateľ", 16637, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                    False, False, False, False, False, False, " ", False, 0,
                    "Poistenie v nezamestnanosti zamestnávateľ",
                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                    enumSkupinaMzdovejPolozky.Opravná_položka,
                    True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Second code 11065 and number 16638, with the run's shared settings.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                         "11065",
                         "Úrazové poistenie zamestnávateľ", 16638, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                         False, False, False, False, False, False, " ", False, 0,
                         "Úrazové poistenie zamestnávateľ",
                         enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                         enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                         enumSkupinaMzdovejPolozky.Opravná_položka,
                         True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Second code 11063 and number 16639. In this run the second codes do not rise in the same
        ' order as the numbers; 11065 came before 11063.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                     "11063",
                     "Garančné poistenie zamestnávateľ", 16639, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                     False, False, False, False, False, False, " ", False, 0,
                     "Garančné poistenie zamestnávateľ",
                     enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                     enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                     enumSkupinaMzdovejPolozky.Opravná_položka,
                     True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Second code 11064 and number 16640. This is the last Opravná_położka entry before the
        ' 9901 entry breaks the pattern.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                     "11064",
                     "Rezervný fond solidarity zamestnávateľ", 16640, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                     False, False, False, False, False, False, " ", False, 0,
                     "Úrazové poistenie zamestnávateľ",
                     enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                     enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                     enumSkupinaMzdovejPolozky.Opravná_položka,
                     True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Breaks the run's pattern: group Iné_príjmy, number 19990, a wider first trailing pair of
        ' -100 and 100, and enumTypOdchylky.Čas instead of Neuvedené. It keeps the IbaOdchylka
        ' code and the run's leading flags.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                        "9901",
                        "Nadčasová hodinová evidencia", 19990, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                        False, False, False, False, False, False, " ", False, 0,
                        "Nadčasová hodinová evidencia",
                        enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                        enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                        enumSkupinaMzdovejPolozky.Iné_príjmy, True, -100, 100, False, 0, 0, enumTypOdchylky.Čas)

        ' Returns to the Opravná_položka settings with second code 8812 and number 16642.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                                    "8812",
                                    "Osobitné SP BPD zamestnanec", 16642, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, " ", False, 0,
                                    "Osobitné SP BPD zamestnanec",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Opravná_položka,
                                    True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Passes number 16643, and the next entry passes the same number. The two are told apart
        ' by their second codes, 2109 here and 8123 next.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                                    "2109",
                                    "Poistenie finančnej pomoci zamestnávateľ", 16643, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, " ", False, 0,
                                    "Poistenie finančnej pomoci zamestnávateľ",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Opravná_položka,
                                    True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Same number, 16643, and same settings as the previous entry. Only the second code and
        ' the texts differ.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                                    "8123",
                                    "Oprava dane za predch. obdobia", 16643, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                    False, False, False, False, False, False, " ", False, 0,
                                    "Oprava dane za predch. obdobia",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Opravná_položka,
                                    True, -10, 10, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Last IbaOdchylka entry and the only call passing enumTypOdchylky.Čas_počet. It is also
        ' the only entry in this run whose second trailing boolean is True. The first pair is 1
        ' and 200, and the method is Odpracované_hodiny with the Osobitná_položka group and number
        ' 99999.
        KontrolaNovejMzdovejPolozky(uow, "IbaOdchylka",
                                    "927",
                                    "Odpracované hodiny a dni", 99999, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False, False,
                                    False, False, False, False, False, " ", False, 0, "Odpracované hodiny a dni",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny, enumViditelnostMzdovychPoloziek.Iba_odchýlky,
                                    False, False, False, False, enumSkupinaMzdovejPolozky.Osobitná_položka, True, 1, 200, True, 1, ' použije sa fixný kalendár 31 dní
                                    31,
                                    enumTypOdchylky.Čas_počet)

        ' Opens the entries that turn on both trailing booleans: the first pair 0 and 60 and the
        ' second pair 1 and 100, with enumTypOdchylky.Čas_percento. Every leading boolean is
        ' False, the sign string is empty and the calculation method is Odpracované_hodiny.
        KontrolaNovejMzdovejPolozky(uow, "M147", "10312",
                                      "Príplatok za prácu v sobotu z min. mzdy", 11980, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                      False, False, False, False, False, False, "", False, 0,
                                      "Príplatok za prácu v sobotu z min. mzdy",
                                      enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny,
                                      enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                      enumSkupinaMzdovejPolozky.Príplatok,
                                      True, 0, 60, True, 1, 100,
                                      enumTypOdchylky.Čas_percento)

        ' Mirrors the previous entry with first code M1471, second code 11312 and number 11985.
        ' Every other argument value is the same.
        KontrolaNovejMzdovejPolozky(uow, "M1471", "11312",
                                      "Príplatok za prácu v nedeľu z min. mzdy", 11985, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                      False, False, False, False, False, False, "", False, 0,
                                      "Príplatok za prácu v nedeľu z min. mzdy",
                                      enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny,
                                      enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                      enumSkupinaMzdovejPolozky.Príplatok,
                                      True, 0, 60, True, 1, 100,
                                      enumTypOdchylky.Čas_percento)


        ' Shares first code M037 and number 12103 with the earlier 1135 entry. It differs by using
        ' Odpracované_hodiny, both trailing pairs (0 and 60, 1 and 100), and
        ' enumTypOdchylky.Čas_sadzba, which no other call passes.
        KontrolaNovejMzdovejPolozky(uow, "M037", "1036",
                                       "Príplatok za prácu vo sviatok", 12103, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                       False, False, False, False, False, False, "", False, 0,
                                       "Príplatok za prácu vo sviatok",
                                       enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny, enumViditelnostMzdovychPoloziek.Iba_odchýlky,
                                       False, False, False, False, enumSkupinaMzdovejPolozky.Príplatok, True, 0, 60, True, 1, 100, enumTypOdchylky.Čas_sadzba)

        ' Follows the two Čas_percento entries above, but the upper value of its first trailing
        ' pair is 250 instead of 60. Its number is 11355.
        KontrolaNovejMzdovejPolozky(uow, "M1_191", "1491",
                                      "Príplatok za sťažené prostredie", 11355, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                                      False, False, False, False, False, False, "", False, 0,
                                      "Príplatok za sťažené prostredie",
                                      enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny, enumViditelnostMzdovychPoloziek.Iba_odchýlky,
                                      False, False, False, False, enumSkupinaMzdovejPolozky.Príplatok, True, 0, 250, True, 1, 100, enumTypOdchylky.Čas_percento)


        ' The only Iba_odchýlky call here whose second boolean after the visibility enum is True;
        ' that pattern otherwise appears only on the Vstupné_kmeňové entries M0188 and M0190. It
        ' passes "+" followed by False, and its first trailing pair, -100 to 1000, is the widest
        ' in the method.
        KontrolaNovejMzdovejPolozky(uow, "M2_C2188", "31881",
                            "Čisté navýšené nepeňažné plnenie", 11111, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                            False, False, False, False, False, False, "+", False, 0,
                            "Čisté navýšené nepeňažné plnenie",
                            enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka, enumViditelnostMzdovychPoloziek.Iba_odchýlky,
                            False, True, False, False, enumSkupinaMzdovejPolozky.Nepeňažné_plnenie, True, -100, 1000, False, 0, 0, enumTypOdchylky.Čiastka)

        ' Passes number 11111, like the previous entry, but every other setting differs:
        ' Odpracované_hodiny calculation, the Iné_príjmy group, the trailing pair 0 and 150, and
        ' enumTypOdchylky.Čas.
        KontrolaNovejMzdovejPolozky(uow, "M2_182", "2033",
                           "Neaktívna časť pohot. na pracovisku (hod.)", 11111, False, False, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                           False, False, False, False, False, False, "", False, 0,
                           "Počet hodín neaktívna časť pohotovosti na pracovisku",
                           enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny,
                           enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                           enumSkupinaMzdovejPolozky.Iné_príjmy,
                           True, 0, 150, False, 0, 0, enumTypOdchylky.Čas)

        ' The only call with enumTypOdchylky.Počet_Sadzba and the Mimo_mzdy group. Both trailing
        ' booleans are True, with the pairs -10 and 31 and 0 and 20. Only the second leading
        ' boolean is True, as in the Odmena volebná komisia entry.
        KontrolaNovejMzdovejPolozky(uow, "M2_981", "29812",
                        "Finančný príspevok na stravovanie dni/sadzba", 60857, False, True, False, False, False, enumKamPriemerPPU.Žiaden, False, False, False,
                        False, False, False, False, False, False, "+", False, 0,
                        "Finančný príspevok na stravovanie dni/sadzba",
                        enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka, enumViditelnostMzdovychPoloziek.Iba_odchýlky,
                        False, False, False, False, enumSkupinaMzdovejPolozky.Mimo_mzdy, True, -10, 31, True, 0, 20, enumTypOdchylky.Počet_Sadzba)


        ' Third entry under first code M2_0116. Unlike the two rate entries near the top, it uses
        ' Iba_odchýlky visibility, Čiastka calculation, the pair -10 and 300 with
        ' enumTypOdchylky.Čiastka, and False for the first boolean after enumKamPriemerPPU.
        KontrolaNovejMzdovejPolozky(uow, "M2_0116", "21116",
                                            "Dochádzková prémia", 12121, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, True, True,
                                            True, True, True, True, True, True, "+", True, 0,
                                            "Čiastka pre dochádzkovú prémiu",
                                            enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                            enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                            enumSkupinaMzdovejPolozky.Prémia,
                                            True, -10, 300, False, 0, 0, enumTypOdchylky.Čiastka)

        ' A Vstupné_kmeňové entry whose second boolean after the visibility enum is True; the next
        ' entry shares this. The boolean before enumKamPriemerPPU is False, and the group is
        ' Nepeňažné_plnenie.
        KontrolaNovejMzdovejPolozky(uow, "M188", "M0188",
                                            "Nepeňažné plnenie", 50303, True, True, True, False, False, enumKamPriemerPPU.Žiaden, False, True, True,
                                            True, True, True, True, True, True, "+", True, 0,
                                            "Nepeňažné plnenie",
                                            enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                            enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, True, False, False,
                                            enumSkupinaMzdovejPolozky.Nepeňažné_plnenie,
                                            False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Same flag pattern as the previous entry. It differs in codes, the number 12601, the
        ' texts and the Iné_príjmy group.
        KontrolaNovejMzdovejPolozky(uow, "M190", "M0190",
                          "Finančný príspevok", 12601, True, True, True, False, False, enumKamPriemerPPU.Žiaden, False, True, True,
                          True, True, True, True, True, True, "+", True, 0,
                          "Finančný príspevok základná mzdová pol.",
                          enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                          enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, True, False, False,
                          enumSkupinaMzdovejPolozky.Iné_príjmy,
                          False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Keeps the rate entries' first five leading booleans but turns off all nine booleans
        ' after enumKamPriemerPPU, while "+" and its following boolean stay True. Visibility is
        ' Vstupné_kmeňové, and there are no trailing limits.
        KontrolaNovejMzdovejPolozky(uow, "M034", "M0341",
                        "Základná odmena Dozorná rada", 15300, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, False, False,
                        False, False, False, False, False, False, "+", True, 0,
                        "Základná odmena Dozorná rada",
                        enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                        enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                        enumSkupinaMzdovejPolozky.Iné_príjmy,
                        False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' First of six hour-based entries that pass 0 as the number. All six use Čiastka
        ' calculation, Iba_odchýlky visibility, the pair -10 and 200, and enumTypOdchylky.Čas. Two
        ' of them reuse the first codes of the Saturday and Sunday Čas_percento entries: M147 here
        ' and M1471 next.
        KontrolaNovejMzdovejPolozky(uow, "M147", "2031",
                                    "Príplatok za sobotu - hod.", 0, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Príplatok za sobotu - hod.",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Príplatok,
                                    True, -10, 200, False, 0, 0, enumTypOdchylky.Čas)


        ' Counterpart of the previous entry with first code M1471 and second code 2131. Otherwise
        ' identical.
        KontrolaNovejMzdovejPolozky(uow, "M1471", "2131",
                                    "Príplatok za nedeľu - hod.", 0, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, True, True,
                                    True, True, True, True, True, True, "+", True, 0,
                                    "Príplatok za nedeľu - hod.",
                                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                    enumSkupinaMzdovejPolozky.Príplatok,
                                    True, -10, 200, False, 0, 0, enumTypOdchylky.Čas)


        ' Same settings as the two entries above, under first code M182 and second code 10322.
        KontrolaNovejMzdovejPolozky(uow, "M182", "10322",
                                         "Príplatok za pohotovosť - hod.", 0, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, True, True,
                                         True, True, True, True, True, True, "+", True, 0,
                                         "Príplatok za pohotovosť - hod.",
                                         enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                         enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                         enumSkupinaMzdovejPolozky.Príplatok,
                                         True, -10, 200, False, 0, 0, enumTypOdchylky.Čas)

        ' Same settings again, with first code M2_1471. This differs from the plain M1471 used by
        ' the other two entries that reuse a Sunday code.
        KontrolaNovejMzdovejPolozky(uow, "M2_1471", "21313",
                                           "Príplatok za nedeľu ZP (hod.)", 0, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, True, True,
                                           True, True, True, True, True, True, "+", True, 0,
                                           "Príplatok za nedeľu ZP (hodiny)",
                                           enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                           enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                           enumSkupinaMzdovejPolozky.Príplatok,
                                           True, -10, 200, False, 0, 0, enumTypOdchylky.Čas)

        ' First code M2_147 and second code 20313, with the settings shared by this group of six.
        KontrolaNovejMzdovejPolozky(uow, "M2_147", "20313",
                                               "Príplatok za sobotu ZP (hod.)", 0, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, True, True,
                                               True, True, True, True, True, True, "+", True, 0,
                                               "Príplatok za sobotu ZP (hodiny)",
                                               enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                               enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                               enumSkupinaMzdovejPolozky.Príplatok,
                                               True, -10, 200, False, 0, 0, enumTypOdchylky.Čas)

        ' Last of the entries that pass 0 as the number, with first code M3_151 and second code
        ' 3040.
        KontrolaNovejMzdovejPolozky(uow, "M3_151", "3040",
                                          "Nočný príplatok ZP (hod.)", 0, True, True, True, False, True, enumKamPriemerPPU.Žiaden, False, True, True,
                                          True, True, True, True, True, True, "+", True, 0,
                                          "Nočný príplatok ZP (hodiny)",
                                          enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka,
                                          enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                          enumSkupinaMzdovejPolozky.Príplatok,
                                          True, -10, 200, False, 0, 0, enumTypOdchylky.Čas)

        ' Opens six families of three calls, keyed by first codes M33186, M33196, M33206, M33216,
        ' M33226 and M33236. Each family appears in the same order: a monthly Vstupné_kmeňové
        ' entry using Odpracované_dni, then a count entry, then a Vypočítané entry. The monthly
        ' and count entries of a family pass the same number and a single-space sign string.
        KontrolaNovejMzdovejPolozky(uow, "M33186", "M033186",
                        "Výkonnostný bonus / mesiac", 11725, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                        True, True, True, True, True, True, " ", True, 0,
                        "Výkonnostný bonus / mesiac",
                        enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                        enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                        enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                        False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Count entry of the M33186 family. The calculation method is Základná_mzdová_položka,
        ' visibility is Iba_odchýlky, and the trailing pair is 1 and 23 with
        ' enumTypOdchylky.Čas_ZaklSadzba. The six count entries are the only calls using that
        ' method and that enum value.
        KontrolaNovejMzdovejPolozky(uow, "M33186", "33187",
                                        "Výkonnostný bonus počet dní", 11725, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                                        True, True, True, True, True, True, " ", True, 0,
                                        "Výkonnostný bonus počet dní",
                                        enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Základná_mzdová_položka,
                                        enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                        enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                        True, 1, 23, False, 0, 0, enumTypOdchylky.Čas_ZaklSadzba)


        ' Computed entry of the family: Vypočítané visibility, the fourth boolean after the
        ' visibility enum True, enumKamPriemerPPU.Žiaden, sign "+" and no trailing limits. Its
        ' number, 2133, starts a series that grows by three per family: 2136, 2139, 2142, 2145,
        ' 2148.
        KontrolaNovejMzdovejPolozky(uow, "M33186", "M133187",
                                      "Počet dní výkon. bonus", 2133, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                      True, True, True, True, True, True, "+", True, 0,
                                      "Počet dní výkon. bonus",
                                      enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                                      enumViditelnostMzdovychPoloziek.Vypočítané, False, False, False, True,
                                      enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                      False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Monthly entry of the M33196 family. It matches the M033186 entry except for codes, texts
        ' and number 11726.
        KontrolaNovejMzdovejPolozky(uow, "M33196", "M033196",
                                      "Mechanizačný bonus / mesiac", 11726, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                                      True, True, True, True, True, True, " ", True, 0,
                                      "Mechanizačný bonus / mesiac",
                                      enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                                      enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                      enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                      False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Count entry of the M33196 family. It passes number 11726, shared with its monthly entry,
        ' and the same 1 and 23 pair with Čas_ZaklSadzba.
        KontrolaNovejMzdovejPolozky(uow, "M33196", "33197",
                                   "Mechanizačný bonus počet dní", 11726, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                                   True, True, True, True, True, True, " ", True, 0,
                                   "Mechanizačný bonus počet dní",
                                   enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Základná_mzdová_položka,
                                   enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                                   enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                   True, 1, 23, False, 0, 0, enumTypOdchylky.Čas_ZaklSadzba)

        ' Computed entry of the M33196 family, with number 2136. Its argument list is wrapped
        ' differently from the other computed entries, but in the same order.
        KontrolaNovejMzdovejPolozky(uow, "M33196", "M133197",
                                       "Počet dní mechaniz. bonus", 2136, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                       True, True, True, True, True, True, "+", True, 0,
                                       "Počet dní mechaniz. bonus",
                                       enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni, enumViditelnostMzdovychPoloziek.Vypočítané,
                                       False, False, False, True, enumSkupinaMzdovejPolozky.Doplnky_mzdy, False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Monthly entry of the M33206 family, with number 11727 and the settings of the other
        ' monthly bonus entries.
        KontrolaNovejMzdovejPolozky(uow, "M33206", "M033206",
                      "VZV bonus / mesiac", 11727, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                      True, True, True, True, True, True, " ", True, 0,
                      "VZV bonus / mesiac",
                      enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                      enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                      enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                      False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Count entry of the M33206 family, sharing number 11727 with its monthly entry.
        KontrolaNovejMzdovejPolozky(uow, "M33206", "33207",
                    "VZV bonus počet dní", 11727, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                    True, True, True, True, True, True, " ", True, 0,
                    "VZV bonus počet dní",
                    enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Základná_mzdová_položka,
                    enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                    enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                    True, 1, 23, False, 0, 0, enumTypOdchylky.Čas_ZaklSadzba)


        ' Computed entry of the M33206 family, with number 2139 and the fourth boolean after the
        ' visibility enum True.
        KontrolaNovejMzdovejPolozky(uow, "M33206", "M133207",
                                   "Počet dní VZV bonus", 2139, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                   True, True, True, True, True, True, "+", True, 0,
                                   "Počet dní VZV bonus",
                                   enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                                   enumViditelnostMzdovychPoloziek.Vypočítané, False, False, False, True,
                                   enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                   False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Monthly entry of the M33216 family, with number 11728.
        KontrolaNovejMzdovejPolozky(uow, "M33216", "M033216",
                                  "Lisovací bonus STW / mesiac", 11728, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                                  True, True, True, True, True, True, " ", True, 0,
                                  "Lisovací bonus STW / mesiac",
                                  enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                                  enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
                                  enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                  False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Count entry of the M33216 family, sharing number 11728 and the 1 and 23 pair with
        ' Čas_ZaklSadzba.
        KontrolaNovejMzdovejPolozky(uow, "M33216", "33217",
                           "Lisovací bonus STW počet dní", 11728, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
                           True, True, True, True, True, True, " ", True, 0,
                           "Lisovací bonus STW počet dní",
                           enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Základná_mzdová_položka,
                           enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
                           enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                           True, 1, 23, False, 0, 0, enumTypOdchylky.Čas_ZaklSadzba)

        ' Computed entry of the M33216 family, with number 2142.
        KontrolaNovejMzdovejPolozky(uow, "M33216", "M133217",
                                  "Počet dní lisovací bonus STW", 2142, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                  True, True, True, True, True, True, "+", True, 0,
                                  "Počet dní Lisovací bonus STW",
                                  enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                                  enumViditelnostMzdovychPoloziek.Vypočítané, False, False, False, True,
                                  enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                  False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)


        ' Monthly entry of the M33226 family, with number 11729 and the same flags, enums and
        ' empty trailing block as the other monthly entries.
        KontrolaNovejMzdovejPolozky(uow, "M33226", "M033226",
               "Lisovací bonus PIR / mesiac", 11729, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
               True, True, True, True, True, True, " ", True, 0,
               "Lisovací bonus PIR / mesiac",
               enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
               enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
               enumSkupinaMzdovejPolozky.Doplnky_mzdy,
               False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Count entry of the M33226 family, sharing number 11729 with its monthly entry.
        KontrolaNovejMzdovejPolozky(uow, "M33226", "33227",
              "Lisovací bonus PIR počet dní", 11729, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
              True, True, True, True, True, True, " ", True, 0,
              "Lisovací bonus PIR počet dní",
              enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Základná_mzdová_položka,
              enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
              enumSkupinaMzdovejPolozky.Doplnky_mzdy,
              True, 1, 23, False, 0, 0, enumTypOdchylky.Čas_ZaklSadzba)

        ' Computed entry of the M33226 family, with number 2145.
        KontrolaNovejMzdovejPolozky(uow, "M33226", "M133227",
                                                  "Počet dní lisovací bonus PIR", 2145, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                                  True, True, True, True, True, True, "+", True, 0,
                                                  "Počet dní lisovací bonus PIR",
                                                  enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                                                  enumViditelnostMzdovychPoloziek.Vypočítané, False, False, False, True,
                                                  enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                                  False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Monthly entry of the M33236 family, with number 11730.
        KontrolaNovejMzdovejPolozky(uow, "M33236", "M033236",
            "Teamleader / mesiac", 11730, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
            True, True, True, True, True, True, " ", True, 0,
            "Teamleader / mesiac",
            enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
            enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, False, False, False, False,
            enumSkupinaMzdovejPolozky.Doplnky_mzdy,
            False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Count entry of the M33236 family, sharing number 11730 and the Základná_mzdová_položka
        ' method with the other count entries.
        KontrolaNovejMzdovejPolozky(uow, "M33236", "33237",
            "Teamleader počet dní", 11730, True, True, True, False, True, enumKamPriemerPPU.Mesačne, True, True, True,
            True, True, True, True, True, True, " ", True, 0,
            "Teamleader počet dní",
            enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Základná_mzdová_položka,
            enumViditelnostMzdovychPoloziek.Iba_odchýlky, False, False, False, False,
            enumSkupinaMzdovejPolozky.Doplnky_mzdy,
            True, 1, 23, False, 0, 0, enumTypOdchylky.Čas_ZaklSadzba)

        ' Computed entry of the M33236 family, with number 2148. This is the last item passed
        ' through the unit of work before it is committed.
        KontrolaNovejMzdovejPolozky(uow, "M33236", "M133237",
                                  "Počet dní teamleader", 2148, True, True, True, False, True, enumKamPriemerPPU.Žiaden, True, True, True,
                                  True, True, True, True, True, True, "+", True, 0,
                                  "Počet dní teamleader",
                                  enumKtoryPriemer.Žiaden, Nothing, enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni,
                                  enumViditelnostMzdovychPoloziek.Vypočítané, False, False, False, True,
                                  enumSkupinaMzdovejPolozky.Doplnky_mzdy,
                                  False, 0, 0, False, 0, 0, enumTypOdchylky.Neuvedené)

        ' Commits once, after every item call has run on the same unit of work. It is reached only
        ' if none of the calls threw, so the method either ends with this single commit or leaves
        ' without committing.
        uow.CommitChanges()

    End Sub


End Class
