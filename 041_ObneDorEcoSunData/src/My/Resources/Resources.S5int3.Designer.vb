' Written from its callers (041 tPripadValidator, tOsvedcenieValidator, tSpravaValidator read these names through
' Imports ObneDor.EcoSun.Data.My.Resources): the rest of the resource module Resources; texts in Resources.resx.
Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property Adresát_musí_byť_zadaný() As String
            Get
                Return ResourceManager.GetString("Adresát_musí_byť_zadaný", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Cinnost_grafika_musi_byt_zadana() As String
            Get
                Return ResourceManager.GetString("Cinnost_grafika_musi_byt_zadana", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitné_číslo_priority() As String
            Get
                Return ResourceManager.GetString("Duplicitné_číslo_priority", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Duplicitné_číslo_reklamácie() As String
            Get
                Return ResourceManager.GetString("Duplicitné_číslo_reklamácie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_podpisu_zmluvy_nesmie_by() As String
            Get
                Return ResourceManager.GetString("Dátum_podpisu_zmluvy_nesmie_by", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_vystavenia_faktúry_by_ne() As String
            Get
                Return ResourceManager.GetString("Dátum_vystavenia_faktúry_by_ne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_vystavenia_zálohovej_faktúry_by_nemal_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Dátum_vystavenia_zálohovej_faktúry_by_nemal_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_vzniku_OP_nesmie_byť_prá() As String
            Get
                Return ResourceManager.GetString("Dátum_vzniku_OP_nesmie_byť_prá", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_zač_výber_konania_musi_b() As String
            Get
                Return ResourceManager.GetString("Dátum_zač_výber_konania_musi_b", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Dátum_zač_zmluvy_musi_byť_menš() As String
            Get
                Return ResourceManager.GetString("Dátum_zač_zmluvy_musi_byť_menš", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Farebnosť_nesmie_byť_prázdna() As String
            Get
                Return ResourceManager.GetString("Farebnosť_nesmie_byť_prázdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IČO_nesmie_byť_prázdne_Popis2() As String
            Get
                Return ResourceManager.GetString("IČO_nesmie_byť_prázdne_Popis2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Meno_vytvoril_by_nemal_byť_prá() As String
            Get
                Return ResourceManager.GetString("Meno_vytvoril_by_nemal_byť_prá", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Množstvo_nesmie_byť_prázdne() As String
            Get
                Return ResourceManager.GetString("Množstvo_nesmie_byť_prázdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nie_je_možné_vybrať_nadprípad_() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_vybrať_nadprípad_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nie_je_možné_vybrať_nadprípad_0() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_vybrať_nadprípad_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nie_je_možné_vybrať_nadprípad_1() As String
            Get
                Return ResourceManager.GetString("Nie_je_možné_vybrať_nadprípad_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Nový_obchod_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Nový_obchod_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Organizácia_nesmie_byť_prázdna() As String
            Get
                Return ResourceManager.GetString("Organizácia_nesmie_byť_prázdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PodKategória_nesmie_byť_prázdn() As String
            Get
                Return ResourceManager.GetString("PodKategória_nesmie_byť_prázdn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priorita_Nízka_nie_je_povolená() As String
            Get
                Return ResourceManager.GetString("Priorita_Nízka_nie_je_povolená", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priorita_nesmie_byť_prázdna() As String
            Get
                Return ResourceManager.GetString("Priorita_nesmie_byť_prázdna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priradená_k_dcérskej_spoločnos() As String
            Get
                Return ResourceManager.GetString("Priradená_k_dcérskej_spoločnos", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOsvedcenieValidator_DatumPrideleniaZaznamuNesmieBytMensiAkoDatumUkonceniaJeho() As String
            Get
                Return ResourceManager.GetString("Pro_tOsvedcenieValidator_DatumPrideleniaZaznamuNesmieBytMensiAkoDatumUkonceniaJeho", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOsvedcenieValidator_DuplicitaNaTutoOsobuUzExistujeZaznamSTymtoTypom() As String
            Get
                Return ResourceManager.GetString("Pro_tOsvedcenieValidator_DuplicitaNaTutoOsobuUzExistujeZaznamSTymtoTypom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOsvedcenieValidator_DuplicitaZaznamSTakymtoCislomOsvedceniaUzExistuje() As String
            Get
                Return ResourceManager.GetString("Pro_tOsvedcenieValidator_DuplicitaZaznamSTakymtoCislomOsvedceniaUzExistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOsvedcenieValidator_MusiBytZadanyDruhSkolenia() As String
            Get
                Return ResourceManager.GetString("Pro_tOsvedcenieValidator_MusiBytZadanyDruhSkolenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOsvedcenieValidator_MusiBytZadanyTypSkolenia() As String
            Get
                Return ResourceManager.GetString("Pro_tOsvedcenieValidator_MusiBytZadanyTypSkolenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tOsvedcenieValidator_MusiBytZadanyVlastnikZaznamu() As String
            Get
                Return ResourceManager.GetString("Pro_tOsvedcenieValidator_MusiBytZadanyVlastnikZaznamu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripadValidator_DuplicitneCisloZakazky() As String
            Get
                Return ResourceManager.GetString("Pro_tPripadValidator_DuplicitneCisloZakazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripadValidator_PreDokonceniePripaduMusiMatPripadDokonceneVsetkyUlohy() As String
            Get
                Return ResourceManager.GetString("Pro_tPripadValidator_PreDokonceniePripaduMusiMatPripadDokonceneVsetkyUlohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripadValidator_ZadanePoradoveCisloZaznamuUzExistuje() As String
            Get
                Return ResourceManager.GetString("Pro_tPripadValidator_ZadanePoradoveCisloZaznamuUzExistuje", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pro_tPripadValidator_ZodpovednyMozeZmenitStavLenNaVRieseniNaSchvalenie() As String
            Get
                Return ResourceManager.GetString("Pro_tPripadValidator_ZodpovednyMozeZmenitStavLenNaVRieseniNaSchvalenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Produkt_nesmie_byť_prázdny_Kat() As String
            Get
                Return ResourceManager.GetString("Produkt_nesmie_byť_prázdny_Kat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Produkt_nesmie_byť_prázdny_Pod() As String
            Get
                Return ResourceManager.GetString("Produkt_nesmie_byť_prázdny_Pod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Produktová_skupina_nesmie_byť_() As String
            Get
                Return ResourceManager.GetString("Produktová_skupina_nesmie_byť_", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozmer_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Rozmer_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Stav_prípadu_nesmie_byť_prázdn() As String
            Get
                Return ResourceManager.GetString("Stav_prípadu_nesmie_byť_prázdn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Termin_od_musí_byť_menší_alebo() As String
            Get
                Return ResourceManager.GetString("Termin_od_musí_byť_menší_alebo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Termín_dokončenia_by_nemal_byť() As String
            Get
                Return ResourceManager.GetString("Termín_dokončenia_by_nemal_byť", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Termín_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Termín_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Text_správy_by_nemal_byť_prázd() As String
            Get
                Return ResourceManager.GetString("Text_správy_by_nemal_byť_prázd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Typ_klienta_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Typ_klienta_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Typ_stavby_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Typ_stavby_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ZdrojKontaktu_nesmie_byť_prázd() As String
            Get
                Return ResourceManager.GetString("ZdrojKontaktu_nesmie_byť_prázd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Zodpovedný_nesmie_byť_prázdny() As String
            Get
                Return ResourceManager.GetString("Zodpovedný_nesmie_byť_prázdny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Číslo_prípadu_nesmie_byť_prázd() As String
            Get
                Return ResourceManager.GetString("Číslo_prípadu_nesmie_byť_prázd", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
