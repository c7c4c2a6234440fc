' Exposes localized text as read-only properties, each of which passes its own name as the key to
' ResourceManager.GetString along with resourceCulture and returns the result unchanged. The
' properties keep no state of their own. Every one of them reads the same ResourceManager and the
' same resourceCulture value, so changing that culture changes what every later read returns.
' Nothing is cached here, so each read repeats the lookup, and the properties can be read in any
' order. The module sits in My.Resources, so code in that namespace can use the members by bare
' name as well as through EcoSunDataRes.
Namespace My.Resources
    Partial Friend Module EcoSunDataRes

        ''' <summary>
        ''' Every property in this module has the same shape: a parameterless getter with no backing
        ''' field. Reading it twice performs two lookups and can give different text if
        ''' resourceCulture changed in between. As a Friend ReadOnly member, the text is visible
        ''' only inside this assembly, and it can be changed only in the resource data, never
        ''' through the property.
        ''' </summary>
        Friend ReadOnly Property UdrziavaciPrispevok() As String
            Get
                ' GetString looks first in the resource set for resourceCulture and then walks the
                ' parent cultures down to the neutral resources. For a culture such as de-AT the
                ' search order is de-AT, then de, then neutral. A key found in none of them yields
                ' Nothing rather than an exception. An entry under this key that holds a
                ' non-string value raises InvalidOperationException.
                Return ResourceManager.GetString("UdrziavaciPrispevok", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The key is the property name copied verbatim into a literal. Renaming the property
        ''' without editing the literal keeps the old key. Editing only the literal makes the getter
        ''' return Nothing unless the resource data has an entry spelled exactly that way.
        ''' </summary>
        Friend ReadOnly Property Uhrada() As String
            Get
                ' A Nothing result joined with & in Visual Basic acts like an empty string, so a
                ' missing Uhrada entry vanishes from concatenated text without error. Calling a
                ' member such as Length on it throws NullReferenceException instead.
                Return ResourceManager.GetString("Uhrada", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UhradaBankou, UhradaPF and Uhrada are three independent entries. The shared prefix gives
        ''' no fallback between them, so a missing UhradaPF entry returns Nothing even when Uhrada
        ''' exists.
        ''' </summary>
        Friend ReadOnly Property UhradaBankou() As String
            Get
                Return ResourceManager.GetString("UhradaBankou", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UhradaPF() As String
            Get
                Return ResourceManager.GetString("UhradaPF", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uhradene differs from Uhrada only in its ending, but the lookup matches the whole key
        ''' exactly. Using one property in place of the other returns different text and raises no
        ''' error.
        ''' </summary>
        Friend ReadOnly Property Uhradene() As String
            Get
                Return ResourceManager.GetString("Uhradene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UhradzatVcm() As String
            Get
                Return ResourceManager.GetString("UhradzatVcm", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UhrnPreddavkovNaDan and UhrnPrijmov share the prefix Uhrn only in their names. Each
        ''' getter asks for its own full key, so neither entry can stand in for the other.
        ''' </summary>
        Friend ReadOnly Property UhrnPreddavkovNaDan() As String
            Get
                Return ResourceManager.GetString("UhrnPreddavkovNaDan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UhrnPrijmov() As String
            Get
                Return ResourceManager.GetString("UhrnPrijmov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uid() As String
            Get
                Return ResourceManager.GetString("Uid", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UkladatMesto is looked up under exactly this spelling and capitalization. Unless the
        ''' shared ResourceManager has IgnoreCase set, an entry stored as ukladatMesto would not be
        ''' found and the getter would return Nothing.
        ''' </summary>
        Friend ReadOnly Property UkladatMesto() As String
            Get
                Return ResourceManager.GetString("UkladatMesto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ukon() As String
            Get
                Return ResourceManager.GetString("Ukon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UkoncenaLinka() As String
            Get
                Return ResourceManager.GetString("UkoncenaLinka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ukoncene() As String
            Get
                Return ResourceManager.GetString("Ukoncene", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The properties are ordered by name ignoring case, which is why Ukoncene comes before
        ''' UkonHodinPrav. The order has no effect, because each getter finds its text by key alone,
        ''' so a new property can go anywhere in the module.
        ''' </summary>
        Friend ReadOnly Property UkonHodinPrav() As String
            Get
                Return ResourceManager.GetString("UkonHodinPrav", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UkonHodinPravDec has an entry of its own and is not derived from UkonHodinPrav. Editing
        ''' the text of one leaves the other unchanged.
        ''' </summary>
        Friend ReadOnly Property UkonHodinPravDec() As String
            Get
                Return ResourceManager.GetString("UkonHodinPravDec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ulica() As String
            Get
                Return ResourceManager.GetString("Ulica", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UlicaPlusCislo is a single stored string, not Ulica joined with another value. No getter
        ''' here combines keys or texts.
        ''' </summary>
        Friend ReadOnly Property UlicaPlusCislo() As String
            Get
                Return ResourceManager.GetString("UlicaPlusCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uloha() As String
            Get
                Return ResourceManager.GetString("Uloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UlohaVezba() As String
            Get
                Return ResourceManager.GetString("UlohaVezba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ulohy() As String
            Get
                Return ResourceManager.GetString("Ulohy", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UlohyLenPodriadenym is one of four keys beginning Uloh (with Uloha, UlohaVezba and
        ''' Ulohy). Nothing here groups them, so code that needs several of them reads each property
        ''' separately.
        ''' </summary>
        Friend ReadOnly Property UlohyLenPodriadenym() As String
            Get
                Return ResourceManager.GetString("UlohyLenPodriadenym", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UlozenieOznameni() As String
            Get
                Return ResourceManager.GetString("UlozenieOznameni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UlozeniePriloh() As String
            Get
                Return ResourceManager.GetString("UlozeniePriloh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UlozenieVykazov() As String
            Get
                Return ResourceManager.GetString("UlozenieVykazov", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UlozenieVykazu and UlozenieVykazov differ by a single trailing letter. They are distinct
        ''' keys, so a typo in either literal returns Nothing or the other entry's text rather than
        ''' failing at compile time.
        ''' </summary>
        Friend ReadOnly Property UlozenieVykazu() As String
            Get
                Return ResourceManager.GetString("UlozenieVykazu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UloznyObjem() As String
            Get
                Return ResourceManager.GetString("UloznyObjem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Umiestnenie() As String
            Get
                Return ResourceManager.GetString("Umiestnenie", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UmiestneniePriestor, UmiestnenieText and UmiestnenieZariadenia each carry a suffix that
        ''' is part of their key. None of them falls back to the plain Umiestnenie entry when its
        ''' own entry is absent.
        ''' </summary>
        Friend ReadOnly Property UmiestneniePriestor() As String
            Get
                Return ResourceManager.GetString("UmiestneniePriestor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UmiestnenieText() As String
            Get
                Return ResourceManager.GetString("UmiestnenieText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UmiestnenieZariadenia() As String
            Get
                Return ResourceManager.GetString("UmiestnenieZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UnikajuciPrud() As String
            Get
                Return ResourceManager.GetString("UnikajuciPrud", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Key names here mix styles, so UnitOfMeasure sits next to Umiestnenie. GetString only
        ''' needs an exact match of the literal against the stored entry name, and the language of
        ''' the name plays no part.
        ''' </summary>
        Friend ReadOnly Property UnitOfMeasure() As String
            Get
                Return ResourceManager.GetString("UnitOfMeasure", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UP is spelled in capitals, while UpMaximalnyVZ and the UpOdvod keys begin with Up. With
        ''' case-sensitive matching, keys spelled Up or up would not find this entry.
        ''' </summary>
        Friend ReadOnly Property UP() As String
            Get
                Return ResourceManager.GetString("UP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UplatnenieOdbZlavy() As String
            Get
                Return ResourceManager.GetString("UplatnenieOdbZlavy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uplatnit() As String
            Get
                Return ResourceManager.GetString("Uplatnit", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The underscores in Uplatnit_Vzdy_LenKladne_LenZaporne are part of the key. The entry
        ''' must carry exactly these three underscores, and the getter does not split the key into
        ''' parts.
        ''' </summary>
        Friend ReadOnly Property Uplatnit_Vzdy_LenKladne_LenZaporne() As String
            Get
                Return ResourceManager.GetString("Uplatnit_Vzdy_LenKladne_LenZaporne", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UplatnitBonus, UplatnitDph, UplatnitNa and UplatnitNezdanitelneMinimum are each separate
        ''' entries, not variations of the Uplatnit entry. Each is fetched by its own complete key.
        ''' </summary>
        Friend ReadOnly Property UplatnitBonus() As String
            Get
                Return ResourceManager.GetString("UplatnitBonus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UplatnitDph() As String
            Get
                Return ResourceManager.GetString("UplatnitDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UplatnitNa() As String
            Get
                Return ResourceManager.GetString("UplatnitNa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UplatnitNezdanitelneMinimum() As String
            Get
                Return ResourceManager.GetString("UplatnitNezdanitelneMinimum", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UplatnujeNCZD ends in a run of capitals that must match the stored entry character for
        ''' character. An entry named UplatnujeNczd would not satisfy this lookup under
        ''' case-sensitive matching.
        ''' </summary>
        Friend ReadOnly Property UplatnujeNCZD() As String
            Get
                Return ResourceManager.GetString("UplatnujeNCZD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UplatOdpocPolozkaZP() As String
            Get
                Return ResourceManager.GetString("UplatOdpocPolozkaZP", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UpMaximalnyVZ and UpMinimalnyVZ form a pair only by name. If one of the two entries is
        ''' absent, that getter alone returns Nothing and the other is unaffected.
        ''' </summary>
        Friend ReadOnly Property UpMaximalnyVZ() As String
            Get
                Return ResourceManager.GetString("UpMaximalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UpMinimalnyVZ() As String
            Get
                Return ResourceManager.GetString("UpMinimalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UpOdvodZamestnavatel() As String
            Get
                Return ResourceManager.GetString("UpOdvodZamestnavatel", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UpOdvodZamestnavatel and its New, Old and Znizeny variants are four separate entries. No
        ''' getter here chooses between them, so whichever property a caller reads decides which
        ''' text it gets.
        ''' </summary>
        Friend ReadOnly Property UpOdvodZamestnavatelNew() As String
            Get
                Return ResourceManager.GetString("UpOdvodZamestnavatelNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UpOdvodZamestnavatelOld() As String
            Get
                Return ResourceManager.GetString("UpOdvodZamestnavatelOld", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UpOdvodZamestnavatelZnizeny() As String
            Get
                Return ResourceManager.GetString("UpOdvodZamestnavatelZnizeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Upozornenie() As String
            Get
                Return ResourceManager.GetString("Upozornenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UpozornovatDni() As String
            Get
                Return ResourceManager.GetString("UpozornovatDni", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UPZamestnavatel starts with capital UP, while UpOdvodZamestnavatel starts with Up. The
        ''' two spellings name different entries, and swapping the capitalization in either literal
        ''' breaks its lookup.
        ''' </summary>
        Friend ReadOnly Property UPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("UPZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Urazove() As String
            Get
                Return ResourceManager.GetString("Urazove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UserVtzWebOpravnenie() As String
            Get
                Return ResourceManager.GetString("UserVtzWebOpravnenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Utz() As String
            Get
                Return ResourceManager.GetString("Utz", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UtzModulyDopravneZariadenia opens a block of ten UtzModuly properties. No collection or
        ''' enumeration links them, so code wanting all ten must read each property.
        ''' </summary>
        Friend ReadOnly Property UtzModulyDopravneZariadenia() As String
            Get
                Return ResourceManager.GetString("UtzModulyDopravneZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulyElektrickeZariadenia() As String
            Get
                Return ResourceManager.GetString("UtzModulyElektrickeZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulyKontajnery() As String
            Get
                Return ResourceManager.GetString("UtzModulyKontajnery", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulyNedostatky() As String
            Get
                Return ResourceManager.GetString("UtzModulyNedostatky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulyPlynoveZariadenia() As String
            Get
                Return ResourceManager.GetString("UtzModulyPlynoveZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulyPoruchy() As String
            Get
                Return ResourceManager.GetString("UtzModulyPoruchy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulyPrehliadky() As String
            Get
                Return ResourceManager.GetString("UtzModulyPrehliadky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulySkolenia() As String
            Get
                Return ResourceManager.GetString("UtzModulySkolenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulyTlakoveZariadenia() As String
            Get
                Return ResourceManager.GetString("UtzModulyTlakoveZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzModulyZdvihacieZariadenia() As String
            Get
                Return ResourceManager.GetString("UtzModulyZdvihacieZariadenia", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The UtzNazovPrehliadky series uses unpadded digits 1 to 6. A key built as
        ''' "UtzNazovPrehliadky" &amp; n with n = 3 gives "UtzNazovPrehliadky3", which matches this
        ''' series, whereas padding to "03" would match nothing here.
        ''' </summary>
        Friend ReadOnly Property UtzNazovPrehliadky1() As String
            Get
                Return ResourceManager.GetString("UtzNazovPrehliadky1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzNazovPrehliadky2() As String
            Get
                Return ResourceManager.GetString("UtzNazovPrehliadky2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzNazovPrehliadky3() As String
            Get
                Return ResourceManager.GetString("UtzNazovPrehliadky3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzNazovPrehliadky4() As String
            Get
                Return ResourceManager.GetString("UtzNazovPrehliadky4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzNazovPrehliadky5() As String
            Get
                Return ResourceManager.GetString("UtzNazovPrehliadky5", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UtzNazovPrehliadky6 is the highest of the series. A key built for 7 through GetString
        ''' directly finds no such entry here and yields Nothing.
        ''' </summary>
        Friend ReadOnly Property UtzNazovPrehliadky6() As String
            Get
                Return ResourceManager.GetString("UtzNazovPrehliadky6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzOddelovacUdajov() As String
            Get
                Return ResourceManager.GetString("UtzOddelovacUdajov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzPrehliadkyNotifikacia() As String
            Get
                Return ResourceManager.GetString("UtzPrehliadkyNotifikacia", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UtzPrehliadkyNotifPocDniPred and UtzPrehliadkyPripPocDniPred abbreviate differently from
        ''' UtzPrehliadkyNotifikacia and UtzPrehliadkyPripomienky. Each literal must keep its own
        ''' abbreviated spelling to match its entry.
        ''' </summary>
        Friend ReadOnly Property UtzPrehliadkyNotifPocDniPred() As String
            Get
                Return ResourceManager.GetString("UtzPrehliadkyNotifPocDniPred", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzPrehliadkyPripomienky() As String
            Get
                Return ResourceManager.GetString("UtzPrehliadkyPripomienky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UtzPrehliadkyPripPocDniPred() As String
            Get
                Return ResourceManager.GetString("UtzPrehliadkyPripPocDniPred", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UtzPrehliadkyVKalendari contains two consecutive capitals, VK. The stored entry name
        ''' must keep both in upper case for a case-sensitive lookup to succeed.
        ''' </summary>
        Friend ReadOnly Property UtzPrehliadkyVKalendari() As String
            Get
                Return ResourceManager.GetString("UtzPrehliadkyVKalendari", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UtzZariadenie is an entry of its own, unrelated in lookup to the UtzModuly names that
        ''' end in Zariadenia. Neither spelling can substitute for the other.
        ''' </summary>
        Friend ReadOnly Property UtzZariadenie() As String
            Get
                Return ResourceManager.GetString("UtzZariadenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UvadzatNaRS() As String
            Get
                Return ResourceManager.GetString("UvadzatNaRS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UvazokDni() As String
            Get
                Return ResourceManager.GetString("UvazokDni", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UvazokDni, UvazokHodin and UvazokHodinZP are independent keys. UvazokHodinZP does not
        ''' fall back to UvazokHodin when its own entry is absent.
        ''' </summary>
        Friend ReadOnly Property UvazokHodin() As String
            Get
                Return ResourceManager.GetString("UvazokHodin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UvazokHodinZP() As String
            Get
                Return ResourceManager.GetString("UvazokHodinZP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uvod() As String
            Get
                Return ResourceManager.GetString("Uvod", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' GetString accepts only string entries. If UvodDocx were stored as binary data rather
        ''' than text, this getter would throw InvalidOperationException instead of returning a
        ''' value.
        ''' </summary>
        Friend ReadOnly Property UvodDocx() As String
            Get
                Return ResourceManager.GetString("UvodDocx", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzamkniNaDanovnika() As String
            Get
                Return ResourceManager.GetString("UzamkniNaDanovnika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uzamknute() As String
            Get
                Return ResourceManager.GetString("Uzamknute", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uzavierka() As String
            Get
                Return ResourceManager.GetString("Uzavierka", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UzavierkaDennaDokladTyp begins a block of five UzavierkaDenna keys, each independent.
        ''' The plain Uzavierka entry above is not used as a default for any of them.
        ''' </summary>
        Friend ReadOnly Property UzavierkaDennaDokladTyp() As String
            Get
                Return ResourceManager.GetString("UzavierkaDennaDokladTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzavierkaDennaHS() As String
            Get
                Return ResourceManager.GetString("UzavierkaDennaHS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzavierkaDennaPokladna() As String
            Get
                Return ResourceManager.GetString("UzavierkaDennaPokladna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzavierkaDennaPonechatNeuzatvorene() As String
            Get
                Return ResourceManager.GetString("UzavierkaDennaPonechatNeuzatvorene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzavierkaDennaTlacitZasuvku() As String
            Get
                Return ResourceManager.GetString("UzavierkaDennaTlacitZasuvku", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uzavrete and Uzavrety differ only in their final letter. A caller that reads the wrong
        ''' one gets the other entry's text with no error.
        ''' </summary>
        Friend ReadOnly Property Uzavrete() As String
            Get
                Return ResourceManager.GetString("Uzavrete", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uzavrety() As String
            Get
                Return ResourceManager.GetString("Uzavrety", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzGeneroval() As String
            Get
                Return ResourceManager.GetString("UzGeneroval", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property UzitkovaHmotnost() As String
            Get
                Return ResourceManager.GetString("UzitkovaHmotnost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uzivatel() As String
            Get
                Return ResourceManager.GetString("Uzivatel", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' UzivatelID ends in capital ID, so under case-sensitive matching an entry named
        ''' UzivatelId would not be found. The getter would then return Nothing.
        ''' </summary>
        Friend ReadOnly Property UzivatelID() As String
            Get
                Return ResourceManager.GetString("UzivatelID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Uzivatelsky() As String
            Get
                Return ResourceManager.GetString("Uzivatelsky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vaha() As String
            Get
                Return ResourceManager.GetString("Vaha", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' ValidFrom and ValidTo are a pair only by name. Each is looked up on its own, so one can
        ''' be present in a culture's resources while the other falls back to the neutral resources.
        ''' </summary>
        Friend ReadOnly Property ValidFrom() As String
            Get
                Return ResourceManager.GetString("ValidFrom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ValidTo() As String
            Get
                Return ResourceManager.GetString("ValidTo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VariabilnySymbol() As String
            Get
                Return ResourceManager.GetString("VariabilnySymbol", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VariabilnySymbol, VariabilnySymbolSF and VarSymbol are three separate entries. Their
        ''' texts can differ from each other, and a change to one does not reach the others.
        ''' </summary>
        Friend ReadOnly Property VariabilnySymbolSF() As String
            Get
                Return ResourceManager.GetString("VariabilnySymbolSF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VariabilnyZavisla() As String
            Get
                Return ResourceManager.GetString("VariabilnyZavisla", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VariantCena begins a block of five Variant keys (Cena, Kod, Nazov, Rodic, Typ). Each
        ''' getter fetches only its own entry.
        ''' </summary>
        Friend ReadOnly Property VariantCena() As String
            Get
                Return ResourceManager.GetString("VariantCena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VariantKod() As String
            Get
                Return ResourceManager.GetString("VariantKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VariantNazov() As String
            Get
                Return ResourceManager.GetString("VariantNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VariantRodic() As String
            Get
                Return ResourceManager.GetString("VariantRodic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VariantTyp() As String
            Get
                Return ResourceManager.GetString("VariantTyp", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VarovanieNenajdenyEAN ends in capitals that must match the stored name exactly. The same
        ''' holds for ViacEAN and ViacEANov further down.
        ''' </summary>
        Friend ReadOnly Property VarovanieNenajdenyEAN() As String
            Get
                Return ResourceManager.GetString("VarovanieNenajdenyEAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VarSymbol() As String
            Get
                Return ResourceManager.GetString("VarSymbol", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VarSymbolZdroj is not derived from VarSymbol. It has its own key, and a missing entry
        ''' for it returns Nothing regardless of VarSymbol.
        ''' </summary>
        Friend ReadOnly Property VarSymbolZdroj() As String
            Get
                Return ResourceManager.GetString("VarSymbolZdroj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vazba() As String
            Get
                Return ResourceManager.GetString("Vazba", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VE is a key of its own, not index zero of the VE01 to VE12 series below. There is no
        ''' VE00 property here.
        ''' </summary>
        Friend ReadOnly Property VE() As String
            Get
                Return ResourceManager.GetString("VE", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The VE series uses two-digit indices. For n = 7, "VE" &amp; n.ToString("00") gives
        ''' "VE07" and matches this series, while "VE" &amp; 7 gives "VE7", which matches no
        ''' property here.
        ''' </summary>
        Friend ReadOnly Property VE01() As String
            Get
                Return ResourceManager.GetString("VE01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE02() As String
            Get
                Return ResourceManager.GetString("VE02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE03() As String
            Get
                Return ResourceManager.GetString("VE03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE04() As String
            Get
                Return ResourceManager.GetString("VE04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE05() As String
            Get
                Return ResourceManager.GetString("VE05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE06() As String
            Get
                Return ResourceManager.GetString("VE06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE07() As String
            Get
                Return ResourceManager.GetString("VE07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE08() As String
            Get
                Return ResourceManager.GetString("VE08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE09() As String
            Get
                Return ResourceManager.GetString("VE09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE10() As String
            Get
                Return ResourceManager.GetString("VE10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VE11() As String
            Get
                Return ResourceManager.GetString("VE11", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VE12 is the last of the series. An index of 13 built into a key the same way finds no
        ''' entry among these properties.
        ''' </summary>
        Friend ReadOnly Property VE12() As String
            Get
                Return ResourceManager.GetString("VE12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Velkost() As String
            Get
                Return ResourceManager.GetString("Velkost", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VelkostObuv and VelkostOdev share the Velkost prefix but never fall back to the plain
        ''' Velkost entry.
        ''' </summary>
        Friend ReadOnly Property VelkostObuv() As String
            Get
                Return ResourceManager.GetString("VelkostObuv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VelkostOdev() As String
            Get
                Return ResourceManager.GetString("VelkostOdev", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vendor() As String
            Get
                Return ResourceManager.GetString("Vendor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Veritel() As String
            Get
                Return ResourceManager.GetString("Veritel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VeritelKod() As String
            Get
                Return ResourceManager.GetString("VeritelKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Verzia() As String
            Get
                Return ResourceManager.GetString("Verzia", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VerziaDat is looked up independently of Verzia, so the two texts can be edited or
        ''' localized separately.
        ''' </summary>
        Friend ReadOnly Property VerziaDat() As String
            Get
                Return ResourceManager.GetString("VerziaDat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VezobnaSprava() As String
            Get
                Return ResourceManager.GetString("VezobnaSprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCestaImport() As String
            Get
                Return ResourceManager.GetString("VfpCestaImport", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VfpCp_00 opens thirteen keys running from 00 to 12, each with an underscore and a
        ''' two-digit index. For n = 0, "VfpCp_" &amp; n.ToString("00") gives "VfpCp_00".
        ''' </summary>
        Friend ReadOnly Property VfpCp_00() As String
            Get
                Return ResourceManager.GetString("VfpCp_00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_01() As String
            Get
                Return ResourceManager.GetString("VfpCp_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_02() As String
            Get
                Return ResourceManager.GetString("VfpCp_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_03() As String
            Get
                Return ResourceManager.GetString("VfpCp_03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_04() As String
            Get
                Return ResourceManager.GetString("VfpCp_04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_05() As String
            Get
                Return ResourceManager.GetString("VfpCp_05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_06() As String
            Get
                Return ResourceManager.GetString("VfpCp_06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_07() As String
            Get
                Return ResourceManager.GetString("VfpCp_07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_08() As String
            Get
                Return ResourceManager.GetString("VfpCp_08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_09() As String
            Get
                Return ResourceManager.GetString("VfpCp_09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_10() As String
            Get
                Return ResourceManager.GetString("VfpCp_10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpCp_11() As String
            Get
                Return ResourceManager.GetString("VfpCp_11", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VfpCp_12 closes the VfpCp series, so an index of 13 formatted the same way has no
        ''' matching property here.
        ''' </summary>
        Friend ReadOnly Property VfpCp_12() As String
            Get
                Return ResourceManager.GetString("VfpCp_12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpDphRiadok() As String
            Get
                Return ResourceManager.GetString("VfpDphRiadok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpEcoSunAdresar() As String
            Get
                Return ResourceManager.GetString("VfpEcoSunAdresar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpEcoSunAktualizovatDodod() As String
            Get
                Return ResourceManager.GetString("VfpEcoSunAktualizovatDodod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpEcoSunPocetRokovPrehladu() As String
            Get
                Return ResourceManager.GetString("VfpEcoSunPocetRokovPrehladu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpIdUctu() As String
            Get
                Return ResourceManager.GetString("VfpIdUctu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpImportDavkaPocet() As String
            Get
                Return ResourceManager.GetString("VfpImportDavkaPocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpImportNoCrmExpDodod1() As String
            Get
                Return ResourceManager.GetString("VfpImportNoCrmExpDodod1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpKod() As String
            Get
                Return ResourceManager.GetString("VfpKod", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VfpScDphM and VfpScDphV differ only in their last letter. Each letter selects its own
        ''' entry, and no VfpScDph entry without a suffix is read here.
        ''' </summary>
        Friend ReadOnly Property VfpScDphM() As String
            Get
                Return ResourceManager.GetString("VfpScDphM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpScDphV() As String
            Get
                Return ResourceManager.GetString("VfpScDphV", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The lowercase num in VfpSuma_num1 and VfpSuma_num2 is part of each key, along with the
        ''' underscore. An entry named VfpSuma_Num1 would not be found under case-sensitive
        ''' matching.
        ''' </summary>
        Friend ReadOnly Property VfpSuma_num1() As String
            Get
                Return ResourceManager.GetString("VfpSuma_num1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpSuma_num2() As String
            Get
                Return ResourceManager.GetString("VfpSuma_num2", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VFPSumaBez0 capitalizes its prefix as VFP, unlike the neighbouring VfpSumaBezM and
        ''' VfpSumaBezV. The literal must keep that spelling to reach its entry.
        ''' </summary>
        Friend ReadOnly Property VFPSumaBez0() As String
            Get
                Return ResourceManager.GetString("VFPSumaBez0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpSumaBezM() As String
            Get
                Return ResourceManager.GetString("VfpSumaBezM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpSumaBezV() As String
            Get
                Return ResourceManager.GetString("VfpSumaBezV", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The VfpSumaDph suffixes are M, S and V, while the VfpSumaBez suffixes are 0, M and V. A
        ''' key such as VfpSumaDph0 or VfpSumaBezS therefore matches no property here.
        ''' </summary>
        Friend ReadOnly Property VfpSumaDphM() As String
            Get
                Return ResourceManager.GetString("VfpSumaDphM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpSumaDphS() As String
            Get
                Return ResourceManager.GetString("VfpSumaDphS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpSumaDphV() As String
            Get
                Return ResourceManager.GetString("VfpSumaDphV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpTypDokladu() As String
            Get
                Return ResourceManager.GetString("VfpTypDokladu", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VfpUcetDphZakladna and VfpUcetDphZnizena are separate entries. No lookup here picks
        ''' between them based on any value.
        ''' </summary>
        Friend ReadOnly Property VfpUcetDphZakladna() As String
            Get
                Return ResourceManager.GetString("VfpUcetDphZakladna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpUcetDphZnizena() As String
            Get
                Return ResourceManager.GetString("VfpUcetDphZnizena", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VfpZauctFa, VfpZauctSkl and VfpZauctUhr are three independent keys that share only a
        ''' prefix.
        ''' </summary>
        Friend ReadOnly Property VfpZauctFa() As String
            Get
                Return ResourceManager.GetString("VfpZauctFa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpZauctSkl() As String
            Get
                Return ResourceManager.GetString("VfpZauctSkl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VfpZauctUhr() As String
            Get
                Return ResourceManager.GetString("VfpZauctUhr", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The trailing 1 in VfpZaznam1 is part of the key. The same is true of
        ''' VfpImportNoCrmExpDodod1, and no other numbered member exists in either of these two
        ''' series here.
        ''' </summary>
        Friend ReadOnly Property VfpZaznam1() As String
            Get
                Return ResourceManager.GetString("VfpZaznam1", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VI stands apart from the VI01 to VI12 series below in the same way VE does from its
        ''' series. There is no VI00 property.
        ''' </summary>
        Friend ReadOnly Property VI() As String
            Get
                Return ResourceManager.GetString("VI", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VI01 through VI12 use the same two-digit pattern as the VE series. For n = 11, "VI"
        ''' &amp; n.ToString("00") gives "VI11".
        ''' </summary>
        Friend ReadOnly Property VI01() As String
            Get
                Return ResourceManager.GetString("VI01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI02() As String
            Get
                Return ResourceManager.GetString("VI02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI03() As String
            Get
                Return ResourceManager.GetString("VI03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI04() As String
            Get
                Return ResourceManager.GetString("VI04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI05() As String
            Get
                Return ResourceManager.GetString("VI05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI06() As String
            Get
                Return ResourceManager.GetString("VI06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI07() As String
            Get
                Return ResourceManager.GetString("VI07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI08() As String
            Get
                Return ResourceManager.GetString("VI08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI09() As String
            Get
                Return ResourceManager.GetString("VI09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI10() As String
            Get
                Return ResourceManager.GetString("VI10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VI11() As String
            Get
                Return ResourceManager.GetString("VI11", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VI12 is the last VI entry. An index beyond 12 formatted this way has no matching
        ''' property in this module.
        ''' </summary>
        Friend ReadOnly Property VI12() As String
            Get
                Return ResourceManager.GetString("VI12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ViacEAN() As String
            Get
                Return ResourceManager.GetString("ViacEAN", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' ViacEANov extends ViacEAN by a suffix, but the lookup is exact. ViacEANov never returns
        ''' ViacEAN's text, and ViacEAN never returns ViacEANov's.
        ''' </summary>
        Friend ReadOnly Property ViacEANov() As String
            Get
                Return ResourceManager.GetString("ViacEANov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ViacMJ() As String
            Get
                Return ResourceManager.GetString("ViacMJ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vierovyznanie() As String
            Get
                Return ResourceManager.GetString("Vierovyznanie", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VierovyznaniePovod is fetched independently of Vierovyznanie. A missing entry for it
        ''' yields Nothing even if Vierovyznanie is present.
        ''' </summary>
        Friend ReadOnly Property VierovyznaniePovod() As String
            Get
                Return ResourceManager.GetString("VierovyznaniePovod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VikendHod() As String
            Get
                Return ResourceManager.GetString("VikendHod", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VikendHod and VikendSpolu are separate keys with no plain Vikend entry behind them.
        ''' </summary>
        Friend ReadOnly Property VikendSpolu() As String
            Get
                Return ResourceManager.GetString("VikendSpolu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VitazVK() As String
            Get
                Return ResourceManager.GetString("VitazVK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VkladatDatum() As String
            Get
                Return ResourceManager.GetString("VkladatDatum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Vklady() As String
            Get
                Return ResourceManager.GetString("Vklady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VlastnaOrganizacia() As String
            Get
                Return ResourceManager.GetString("VlastnaOrganizacia", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VlastneICDPH ends in a run of capitals that must match the stored name exactly. The same
        ''' rule holds for VlastnyBU and VlastnyIBAN below.
        ''' </summary>
        Friend ReadOnly Property VlastneICDPH() As String
            Get
                Return ResourceManager.GetString("VlastneICDPH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VlastnyBU() As String
            Get
                Return ResourceManager.GetString("VlastnyBU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VlastnyIBAN() As String
            Get
                Return ResourceManager.GetString("VlastnyIBAN", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' vMieste is the only key here that starts with a lowercase letter. The property and its
        ''' literal share that spelling, and an entry stored as VMieste would not be found under
        ''' case-sensitive matching.
        ''' </summary>
        Friend ReadOnly Property vMieste() As String
            Get
                Return ResourceManager.GetString("vMieste", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VNezamestnanosti() As String
            Get
                Return ResourceManager.GetString("VNezamestnanosti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VnutornyObjem() As String
            Get
                Return ResourceManager.GetString("VnutornyObjem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VolnaHmotnost() As String
            Get
                Return ResourceManager.GetString("VolnaHmotnost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VolnyCas() As String
            Get
                Return ResourceManager.GetString("VolnyCas", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VolnaHmotnost, VolnyCas and VolnyObjem, and likewise UzitkovaHmotnost and VnutornyObjem,
        ''' are each fetched by their full names. No pair of them shares an entry.
        ''' </summary>
        Friend ReadOnly Property VolnyObjem() As String
            Get
                Return ResourceManager.GetString("VolnyObjem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VOOpravnenaOsoba() As String
            Get
                Return ResourceManager.GetString("VOOpravnenaOsoba", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The VOStatutar keys come in two groups of three: 1, 1Do, 1Od and 2, 2Do, 2Od. There is
        ''' no VOStatutar3 property, so a key built for a third group finds nothing here.
        ''' </summary>
        Friend ReadOnly Property VOStatutar1() As String
            Get
                Return ResourceManager.GetString("VOStatutar1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VOStatutar1Do() As String
            Get
                Return ResourceManager.GetString("VOStatutar1Do", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VOStatutar1Od() As String
            Get
                Return ResourceManager.GetString("VOStatutar1Od", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VOStatutar2() As String
            Get
                Return ResourceManager.GetString("VOStatutar2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VOStatutar2Do() As String
            Get
                Return ResourceManager.GetString("VOStatutar2Do", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VOStatutar2Od() As String
            Get
                Return ResourceManager.GetString("VOStatutar2Od", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Vozidlo starts the Vozidlo-prefixed properties that run to the end of the module. Each
        ''' of them reads its own entry, and none defaults to the plain Vozidlo text.
        ''' </summary>
        Friend ReadOnly Property Vozidlo() As String
            Get
                Return ResourceManager.GetString("Vozidlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloCisloMotora() As String
            Get
                Return ResourceManager.GetString("VozidloCisloMotora", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloDruh() As String
            Get
                Return ResourceManager.GetString("VozidloDruh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloHs() As String
            Get
                Return ResourceManager.GetString("VozidloHs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloNahradaPocitat() As String
            Get
                Return ResourceManager.GetString("VozidloNahradaPocitat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloNazov() As String
            Get
                Return ResourceManager.GetString("VozidloNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloObjemMotora() As String
            Get
                Return ResourceManager.GetString("VozidloObjemMotora", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloObjemOlej() As String
            Get
                Return ResourceManager.GetString("VozidloObjemOlej", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VozidloObjemMotora, VozidloObjemOlej and VozidloObjemPhl differ only after the shared
        ''' VozidloObjem prefix. Each suffix is part of a distinct key.
        ''' </summary>
        Friend ReadOnly Property VozidloObjemPhl() As String
            Get
                Return ResourceManager.GetString("VozidloObjemPhl", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloPalivo() As String
            Get
                Return ResourceManager.GetString("VozidloPalivo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloRozmerDisku() As String
            Get
                Return ResourceManager.GetString("VozidloRozmerDisku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloRozmerPneu() As String
            Get
                Return ResourceManager.GetString("VozidloRozmerPneu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloSluzobne() As String
            Get
                Return ResourceManager.GetString("VozidloSluzobne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloSpotrebaIna() As String
            Get
                Return ResourceManager.GetString("VozidloSpotrebaIna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloSpotrebaMesto() As String
            Get
                Return ResourceManager.GetString("VozidloSpotrebaMesto", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VozidloSpotrebaIna, VozidloSpotrebaMesto and VozidloSpotrebaPriemer are three separate
        ''' entries. Reading one never supplies the text of another.
        ''' </summary>
        Friend ReadOnly Property VozidloSpotrebaPriemer() As String
            Get
                Return ResourceManager.GetString("VozidloSpotrebaPriemer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloSpz() As String
            Get
                Return ResourceManager.GetString("VozidloSpz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VozidloStavTachometer() As String
            Get
                Return ResourceManager.GetString("VozidloStavTachometer", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' VozidloTachometerDatum puts Tachometer before Datum, while VozidloStavTachometer puts it
        ''' after Stav. Each literal must keep its own word order, because the lookup compares the
        ''' full key.
        ''' </summary>
        Friend ReadOnly Property VozidloTachometerDatum() As String
            Get
                Return ResourceManager.GetString("VozidloTachometerDatum", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
