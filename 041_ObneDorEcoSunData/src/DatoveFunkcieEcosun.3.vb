' Seeds fixed code lists for Intrastat reporting and for the cash journal. Each shared method
' builds one TabulkaCiselnika from a given entity type, a column list and a new UnitOfWorkEcoSun
' tied to the same AplikaciaData. It then feeds that table rows as string arrays whose positions
' follow the column list. The methods share no state and none calls another, so any of them can
' run alone and in any order. Three generations of the Intrastat transaction-type list all fill
' tIntrastatDruhObchodu and differ by their PlatnostOd date and by the separator inside each code.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class DatoveFunkcieEcosun

    ''' <summary>
    ''' Fills tIntrastatDruhObchodu with the set valid from 01.01.2020, where the group and item
    ''' numbers are joined by a dot. Rows go through PridajRiadok, while the 2022 and 2026 sets use
    ''' PridajRiadokFDB.
    ''' </summary>
    Public Shared Sub VytvorIntrastatDruhObchodu(lAplikaciaData As AplikaciaData)
        ' Row values are positional: Kod, Nazov, PlatnostOd, so every array must hold three values
        ' in that order. Every row in this method carries 01.01.2020.
        Dim lTabulka = New TabulkaCiselnika(lAplikaciaData, False, {"Kod", "Nazov", "PlatnostOd"}, GetType(tIntrastatDruhObchodu), New UnitOfWorkEcoSun(lAplikaciaData))
        ' Each name repeats its group heading before the item text. For example, code 1.1 is named
        ' "1.Obchodne operácie 1.Konečná kúpa/predaj", so the name reads on its own without a
        ' separate group row.
        lTabulka.PridajRiadok({"1.1", "1.Obchodne operácie 1.Konečná kúpa/predaj", "01.01.2020"})
        lTabulka.PridajRiadok({"1.2", "1.Obchodne operácie 2.Tovar odosielaný na prevádzku", "01.01.2020"})
        lTabulka.PridajRiadok({"1.3", "1.Obchodne operácie 3.Platby v naturáliách", "01.01.2020"})
        lTabulka.PridajRiadok({"1.4", "1.Obchodne operácie 4.Predaj zahraničným cestujúcim", "01.01.2020"})
        lTabulka.PridajRiadok({"1.5", "1.Obchodne operácie 5.Finančný lízing", "01.01.2020"})
        lTabulka.PridajRiadok({"1.6", "1.Transakcie so skutočným alebo plánovaným prevodom 6.Priama kúpa/predaj s časovým posunom", "01.01.2020"})

        ' The group number is the first part of each code: "2.3" is item 3 of group 2.
        lTabulka.PridajRiadok({"2.1", "2.Vrátenie tvaru 1.Vrátenie tovaru", "01.01.2020"})
        lTabulka.PridajRiadok({"2.2", "2.Vrátenie tvaru 2.Náhrada za vrátený tovar", "01.01.2020"})
        lTabulka.PridajRiadok({"2.3", "2.Vrátenie tvaru 3.Náhrada za nevrátený tovar", "01.01.2020"})

        lTabulka.PridajRiadok({"3.1", "3.Obchodne operácie 1.Dodávka v rámci programov", "01.01.2020"})
        lTabulka.PridajRiadok({"3.2", "3.Obchodne operácie 2.Iné dodávky vládnej pomoci", "01.01.2020"})
        lTabulka.PridajRiadok({"3.3", "3.Obchodne operácie 3.Iné dodávky pomoci", "01.01.2020"})
        lTabulka.PridajRiadok({"3.4", "3.Obchodne operácie 4.Iné obchodné operácie", "01.01.2020"})

        ' Groups 4, 5 and 9 have a ".0" row for the group itself beside their items, so "4.0" and
        ' "4.1" are separate codes. Groups 7 and 8 consist of the ".0" row alone, and group 6 has
        ' no ".0" row.
        lTabulka.PridajRiadok({"4.0", "4.Operácie na účely spracovania na základe zmluvy", "01.01.2020"})
        lTabulka.PridajRiadok({"4.1", "4.Obchodne operácie 1.Spracovanie", "01.01.2020"})
        lTabulka.PridajRiadok({"4.2", "4.Obchodne operácie 2.Oprava a údržba za náhradu", "01.01.2020"})
        lTabulka.PridajRiadok({"4.3", "4.Obchodne operácie 3.Oprava a údržba bez poplatku", "01.01.2020"})

        lTabulka.PridajRiadok({"5.0", "5.Operácie nasledujúce po spracovaní na základe zmluvy", "01.01.2020"})
        lTabulka.PridajRiadok({"5.1", "5.Obchodne operácie 1.Spracovanie", "01.01.2020"})
        lTabulka.PridajRiadok({"5.2", "5.Obchodne operácie 2.Oprava a údržba za náhradu", "01.01.2020"})
        lTabulka.PridajRiadok({"5.3", "5.Obchodne operácie 3.Oprava a údržba bez poplatku", "01.01.2020"})

        lTabulka.PridajRiadok({"6.1", "6.Obchodne operácie 1.Nájom, pôžička, operatívny lízing", "01.01.2020"})
        lTabulka.PridajRiadok({"6.2", "6.Obchodne operácie 2.Iné dočasné použitie", "01.01.2020"})
        lTabulka.PridajRiadok({"6.3", "6.Obchodne operácie bez prevodu vlastníctva 1.Oprava/údržba bez úhrady", "01.01.2020"})

        lTabulka.PridajRiadok({"7.0", "7.Obchodne operácie v rámci projektov spoločnej obrany", "01.01.2020"})

        lTabulka.PridajRiadok({"8.0", "8.Dodávky stavebného materiálu a zariadenia", "01.01.2020"})

        lTabulka.PridajRiadok({"9.0", "9.Iné obchodné operácie", "01.01.2020"})
        lTabulka.PridajRiadok({"9.1", "9.Iné transakcie 1.Dočasné použitie viac ako 2 roky", "01.01.2020"})
        lTabulka.PridajRiadok({"9.2", "9.Iné transakcie 2.Nepriamy dovoz a nepriamy vývoz", "01.01.2020"})
    End Sub

    ''' <summary>
    ''' Set valid from 01.01.2022. Codes use a hyphen, as in "1-1", so they never equal the dotted
    ''' 2020 codes or the comma codes of 2026, even where the group and item numbers match.
    ''' </summary>
    Public Shared Sub VytvorIntrastatDruhObchodu2022(lAplikaciaData As AplikaciaData)
        Dim lTabulka = New TabulkaCiselnika(lAplikaciaData, False, {"Kod", "Nazov", "PlatnostOd"}, GetType(tIntrastatDruhObchodu), New UnitOfWorkEcoSun(lAplikaciaData))

        ' Same three-value layout as the 2020 set, but rows are added through PridajRiadokFDB.
        lTabulka.PridajRiadokFDB({"1-1", "Priamy predaj/nákup okrem priameho obchodu so súkromnými spotrebiteľmi", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"1-2", "Priamy obchod so súkromnými spotrebiteľmi (vrátane predaja na diaľku)", "01.01.2022"})

        lTabulka.PridajRiadokFDB({"2-1", "Vrátenie tovaru", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"2-2", "Náhrada za vrátený tovar", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"2-3", "Náhrada (napríklad v záručnej lehote) za tovar, ktorý nebol vrátený", "01.01.2022"})

        lTabulka.PridajRiadokFDB({"3-1", "Pohyby tovaru do/zo skladu (s výnimkou call-off skladu a konsignačného skladu)", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"3-2", "Dodávka tovaru na predaj po schválení alebo po skúške (vrátane dodávok do call-off skladu a konsignačného skladu)", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"3-3", "Finančný lízing", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"3-4", "Transakcie predstavujúce prevod vlastníctva bez finančnej náhrady", "01.01.2022"})

        ' Several names here end with a trailing space, and the text is passed on exactly as
        ' written.
        lTabulka.PridajRiadokFDB({"4-1", "Spracovanie na základe zmluvy (bez zmeny vlastníctva), pri ktorom sa majú zhotovené produkty vrátiť do pôvodného členského štátu vývozu ", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"4-2", "Spracovanie na základe zmluvy (bez zmeny vlastníctva), pri ktorom sa nemajú zhotovené produkty vrátiť do pôvodného členského štátu vývozu ", "01.01.2022"})

        lTabulka.PridajRiadokFDB({"5-1", "Transakcia nasledujúca po spracovaní na základe zmluvy (bez zmeny vlastníctva), pri ktorej sa zhotovené produkty vracajú do pôvodného členského štátu vývozu ", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"5-2", "Transakcia nasledujúca po spracovaní na základe zmluvy (bez zmeny vlastníctva), pri ktorej sa zhotovené produkty nevracajú do pôvodného členského štátu vývozu ", "01.01.2022"})

        lTabulka.PridajRiadokFDB({"7-1", "Transakcie na účely colného konania/po colnom konaní o tovare prepúšťanom do voľného obehu v členskom štáte s následným vývozom do iného členského štátu (bez zmeny vlastníctva - kvázi dovoz)", "01.01.2022"})
        lTabulka.PridajRiadokFDB({"7-2", "Transakcie na účely colného konania/po colnom konaní o tovare prepravovanom z jedného členského štátu do iného členského štátu, ktorý sa má v tomto členskom štáte umiestniť do colného režimu vývoz (bez zmeny vlastníctva - kvázi vývoz)", "01.01.2022"})

        ' Group 8 has no items, so the item position repeats the separator. This keeps the code
        ' three characters long like every other code in this set.
        lTabulka.PridajRiadokFDB({"8--", "Transakcie predstavujúce dodávku stavebného materiálu a technického vybavenia na základe všeobecnej zmluvy o stavbe alebo inžinierskej stavbe, pri ktorých sa nevyžaduje osobitná fakturácia tovaru a vystavuje sa faktúra za celú zmluvu", "01.01.2022"})

        lTabulka.PridajRiadokFDB({"9-1", "Prenájom, pôžička, operatívny lízing dlhšie ako na 24 mesiacov", "01.01.2022"})
        ' The codes jump from 9-1 to 9-9, and this set has no group 6.
        lTabulka.PridajRiadokFDB({"9-9", "Transakcie inde nešpecifikované", "01.01.2022"})
    End Sub

    ''' <summary>
    ''' Same groups, items and layout as the 2022 set, with PlatnostOd 01.01.2026 and a comma
    ''' separator. Because of the separator, "1,1" here and "1-1" there are distinct Kod values in
    ''' the same entity type.
    ''' </summary>
    Public Shared Sub VytvorIntrastatDruhObchodu2026(lAplikaciaData As AplikaciaData)
        Dim lTabulka = New TabulkaCiselnika(lAplikaciaData, False, {"Kod", "Nazov", "PlatnostOd"}, GetType(tIntrastatDruhObchodu), New UnitOfWorkEcoSun(lAplikaciaData))

        lTabulka.PridajRiadokFDB({"1,1", "Priamy predaj/nákup okrem priameho obchodu so súkromnými spotrebiteľmi", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"1,2", "Priamy obchod so súkromnými spotrebiteľmi/vakonávaný súkromnými spotrebiteľmi (vrátane predaja na diaľku)", "01.01.2026"})

        lTabulka.PridajRiadokFDB({"2,1", "Vrátenie tovaru", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"2,2", "Náhrada za vrátený tovar", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"2,3", "Náhrada (napríklad v záručnej lehote) za tovar, ktorý nebol vrátený", "01.01.2026"})

        lTabulka.PridajRiadokFDB({"3,1", "Pohyby tovaru do/zo skladu (okrem call-off skladu a konsignačného skladu)", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"3,2", "Dodávka tovaru na predaj po schválení alebo po skúške (vrátane dodávok do call-off skladu a konsignačných skladov)", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"3,3", "Finančný lízing", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"3,4", "Transakcie predstavujúce prevod vlastníctva bez finančnej náhrady", "01.01.2026"})

        lTabulka.PridajRiadokFDB({"4,1", "Tovar, ktorý sa má vrátiť do pôvodného členského štátu vývozu ", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"4,2", "Tovar, ktorý sa nemá vrátiť do pôvodného členského štátu vývozu ", "01.01.2026"})

        lTabulka.PridajRiadokFDB({"5,1", "Tovar, ktorý sa vracia do pôvodného členského štátu vývozu ", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"5,2", "Tovar, ktorý sa nevracia do pôvodného členského štátu vývozu ", "01.01.2026"})

        lTabulka.PridajRiadokFDB({"7,1", "Prepustenie tovaru do voľného obehu v členskom štáte s následným vývozom do iného členského štátu ", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"7,2", "Preprava tovaru z jedného členského štátu do iného členského štátu s cieľom umiestniť tovar do colného režimu vývozu ", "01.01.2026"})

        ' As with "8--" in 2022, the group-only code is padded with the separator, here to "8,,".
        lTabulka.PridajRiadokFDB({"8,,", "Transakcie predstavujúce dodávku stavebného materiálu a technického vybavenia na základe všeobecnej zmluvy o stavbe alebo inžinierskej stavbe, pri ktorých sa nevyžaduje osobitná fakturácia tovaru a vystavuje sa faktúra za celú zmluvu", "01.01.2026"})

        lTabulka.PridajRiadokFDB({"9,1", "Prenájom, pôžička, operatívny lízing dlhšie ako na 24 mesiacov", "01.01.2026"})
        lTabulka.PridajRiadokFDB({"9,9", "Iné", "01.01.2026"})
    End Sub

    ''' <summary>
    ''' Delivery-terms list with only the Kod and Nazov columns, so these rows carry no validity
    ''' date. Each Kod is a three-letter abbreviation, and XXX covers any terms not in the list.
    ''' </summary>
    Public Shared Sub VytvorIntrastatDodaciePodmienky(lAplikaciaData As AplikaciaData)
        Dim lTabulka = New TabulkaCiselnika(lAplikaciaData, False, {"Kod", "Nazov"}, GetType(tIntrastatDodaciePodmienky), New UnitOfWorkEcoSun(lAplikaciaData))

        ' Kod holds the abbreviation and Nazov its Slovak description. There is no date column, so
        ' each array has two values.
        lTabulka.PridajRiadok({"EXW", "Zo závodu"})
        lTabulka.PridajRiadok({"FCA", "Vyplatené dopravcovi"})
        lTabulka.PridajRiadok({"FAS", "Vyplatené k boku lode"})
        lTabulka.PridajRiadok({"FOB", "Vyplatené na lodi"})
        lTabulka.PridajRiadok({"CFR", "Náklady a prepravné"})
        lTabulka.PridajRiadok({"CIF", "Náklady, poistenie a prepravné"})
        lTabulka.PridajRiadok({"CPT", "Preprava platená do"})
        lTabulka.PridajRiadok({"CIP", "Preprava a poistenie platené do"})
        lTabulka.PridajRiadok({"DAF", "S dodaním na hranicu"})
        lTabulka.PridajRiadok({"DAP", "S dodaním v mieste určenia"})
        lTabulka.PridajRiadok({"DAT", "S dodaním do prekladiska"})
        lTabulka.PridajRiadok({"DES", "S dodaním z lode"})
        lTabulka.PridajRiadok({"DEQ", "S dodaním z nábrežia"})
        lTabulka.PridajRiadok({"DDU", "S dodaním clo nezaplatené"})
        lTabulka.PridajRiadok({"DDP", "S dodaním clo zaplatené"})
        lTabulka.PridajRiadok({"XXX", "Iné podmienky než uvedené"})
    End Sub

    Public Shared Sub VytvorIntrastatDoprava(lAplikaciaData As AplikaciaData)
        ' Transport-mode list whose one-digit codes are stored as strings in Kod. The shown rows
        ' have no entries for 1 or 6.
        Dim lTabulka = New TabulkaCiselnika(lAplikaciaData, False, {"Kod", "Nazov"}, GetType(tDopravaIntrastat), New UnitOfWorkEcoSun(lAplikaciaData))

        lTabulka.PridajRiadok({"2", "Železničná doprava"})
        lTabulka.PridajRiadok({"3", "Cestná doprava"})
        lTabulka.PridajRiadok({"4", "Letecká doprava"})
        lTabulka.PridajRiadok({"5", "Poštová zásielka"})
        lTabulka.PridajRiadok({"7", "Doprava potrubím"})
        lTabulka.PridajRiadok({"8", "Riečna doprava"})
        lTabulka.PridajRiadok({"9", "Vlastný pohon"})
    End Sub

    ''' <summary>
    ''' Creates the two cash-journal agendas. The third column, Cislo, is passed as text: "1" for
    ''' the main cash desk and "0" for the other income/expense agenda.
    ''' </summary>
    Public Shared Sub VytvorJuAgendy(lAplikaciaData As AplikaciaData)
        ''Penazny Denník
        Dim lTabulka = New TabulkaCiselnika(lAplikaciaData, False, {"Kod", "Nazov", "Cislo"}, GetType(tAgendaPenaznyDennik), New UnitOfWorkEcoSun(lAplikaciaData))

        ' Kod comes from the enum member name through ToString, so renaming enumJuAgendaKod.PDH or
        ' PDOSS changes the stored code.
        lTabulka.PridajRiadok({enumJuAgendaKod.PDH.ToString, "Hlavná pokladňa", "1"})
        lTabulka.PridajRiadok({enumJuAgendaKod.PDOSS.ToString, "Iný príjem/výdaj", "0"})
    End Sub

    ''' <summary>
    ''' Builds the cash-journal movement types, mapping each movement code to a journal column, a
    ''' direction and a VAT flag.
    ''' </summary>
    Public Shared Sub VytvorJuPohyby(lAplikaciaData As AplikaciaData)
        ' Each row lists DruhPohybu, NazovPohybu, StlpecPohybu, PrijemVydaj and DphPohybu in that
        ' order. Enum values become their member names through ToString, and CStr on a Boolean
        ' gives "True" or "False". Every row also passes the same trailing 1 to PridajRiadok.
        Dim lTabulka = New TabulkaCiselnika(lAplikaciaData, False, {"DruhPohybu", "NazovPohybu", "StlpecPohybu", "PrijemVydaj", "DphPohybu"}, GetType(tPohybCleneniePenaznyDennik), New UnitOfWorkEcoSun(lAplikaciaData))

        ' The three starred technical rows (split, pass-through, unreported social fund) take
        ' their PrijemVydaj text from enumDruhPohybuPD instead of enumPrijemVydaj. All three have
        ' DphPohybu False.
        lTabulka.PridajRiadok({"ROZ", "*** Rozdelenie položky denníka ***", (enumStlpecDennikPD.P41).ToString, enumDruhPohybuPD.x.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"PRB", "*** Priebežná položka denníka ***", (enumStlpecDennikPD.P40).ToString, enumDruhPohybuPD.P.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"SFN", "*** Sociálny fond nevykazovaný ***", (enumStlpecDennikPD.P42).ToString, enumDruhPohybuPD.SFN.ToString, CStr(False)}, 1)
        'PRIJEM VYDAJ POHYBY
        lTabulka.PridajRiadok({"P14", "Predaj tovaru", (enumStlpecDennikPD.P14).ToString, enumPrijemVydaj.Prijem.ToString, CStr(True)}, 1)
        ' Income codes start with P and point at the column with the same number. For example, P15
        ' is stored with StlpecPohybu "P15", direction "Prijem" and DphPohybu "True".
        lTabulka.PridajRiadok({"P15", "Príjem z výrobkov a služieb", (enumStlpecDennikPD.P15).ToString, enumPrijemVydaj.Prijem.ToString, CStr(True)}, 1)
        lTabulka.PridajRiadok({"P16", "Ostatný príjem povyšujúci zákl.dane", (enumStlpecDennikPD.P16).ToString, enumPrijemVydaj.Prijem.ToString, CStr(True)}, 1)

        ' Expense codes start with O but still target P columns: O18 is stored with StlpecPohybu
        ' "P18" and direction "Vydaj". The letter in DruhPohybu and the column name are therefore
        ' independent.
        lTabulka.PridajRiadok({"O18", "Zásoby", (enumStlpecDennikPD.P18).ToString, enumPrijemVydaj.Vydaj.ToString, CStr(True)}, 1)
        lTabulka.PridajRiadok({"O19", "Služby", (enumStlpecDennikPD.P19).ToString, enumPrijemVydaj.Vydaj.ToString, CStr(True)}, 1)
        lTabulka.PridajRiadok({"O20", "Mzdy", (enumStlpecDennikPD.P20).ToString, enumPrijemVydaj.Vydaj.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"O21", "NP a dôchod. zabezpečenie", (enumStlpecDennikPD.P21).ToString, enumPrijemVydaj.Vydaj.ToString, CStr(False)}, 1)
        ' O21, O21a and O21b all map to column P21, so several movement codes can feed one journal
        ' column while DruhPohybu stays distinct for each.
        lTabulka.PridajRiadok({"O21a", "Odvody do zdravotnej poisťovne", (enumStlpecDennikPD.P21).ToString, enumPrijemVydaj.Vydaj.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"O21b", "Odvody do sociálnej poisťovne", (enumStlpecDennikPD.P21).ToString, enumPrijemVydaj.Vydaj.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"O22", "Ostatné výdavky", (enumStlpecDennikPD.P22).ToString, enumPrijemVydaj.Vydaj.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"O23", "Tvorba sociálneho fondu", (enumStlpecDennikPD.P23).ToString, enumPrijemVydaj.Vydaj.ToString, CStr(False)}, 1)

        ' V rows are settlements (Vyrovnanie) in columns P24 to P27, and none of them has the VAT
        ' flag set.
        lTabulka.PridajRiadok({"V24", "Príjmy zdanené pri zdroji", (enumStlpecDennikPD.P24).ToString, enumPrijemVydaj.Vyrovnanie.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"V25", "Platba DPH od správcu (Daň.úrad)", (enumStlpecDennikPD.P25).ToString, enumPrijemVydaj.Vyrovnanie.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"V26", "Úvery, dotácie, pôžičky", (enumStlpecDennikPD.P26).ToString, enumPrijemVydaj.Vyrovnanie.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"V27", "Tvorba sociálneho fondu", (enumStlpecDennikPD.P27).ToString, enumPrijemVydaj.Vyrovnanie.ToString, CStr(False)}, 1)

        ' N rows are Nezaradeny, and among them only N28, the purchase of tangible and intangible
        ' assets, has DphPohybu True.
        lTabulka.PridajRiadok({"N28", "Nákup hmot. a nehmot. majetku", (enumStlpecDennikPD.P28).ToString, enumPrijemVydaj.Nezaradeny.ToString, CStr(True)}, 1)
        lTabulka.PridajRiadok({"N29", "Daň z príjmu podnikateľa", (enumStlpecDennikPD.P29).ToString, enumPrijemVydaj.Nezaradeny.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"N30", "Platba DPH správcovi (Daň.úrad)", (enumStlpecDennikPD.P30).ToString, enumPrijemVydaj.Nezaradeny.ToString, CStr(False)}, 1)
        lTabulka.PridajRiadok({"N31", "Reprezentácia", (enumStlpecDennikPD.P31).ToString, enumPrijemVydaj.Nezaradeny.ToString, CStr(False)}, 1)
        ' Across the whole list, the only rows with DphPohybu True are P14, P15, P16, O18, O19 and
        ' N28.
        lTabulka.PridajRiadok({"N32", "Čerpanie sociálneho fondu", (enumStlpecDennikPD.P32).ToString, enumPrijemVydaj.Nezaradeny.ToString, CStr(False)}, 1)
    End Sub

End Class
