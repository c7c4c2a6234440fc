Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ElPrikonKotla.
        '''</summary>
        Friend ReadOnly Property ElPrikonKotla() As String
            Get
                Return ResourceManager.GetString("ElPrikonKotla", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Email.
        '''</summary>
        Friend ReadOnly Property Email() As String
            Get
                Return ResourceManager.GetString("Email", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču eOdkialZapis.
        '''</summary>
        Friend ReadOnly Property eOdkialZapis() As String
            Get
                Return ResourceManager.GetString("eOdkialZapis", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ERP.
        '''</summary>
        Friend ReadOnly Property ERP() As String
            Get
                Return ResourceManager.GetString("ERP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EswID.
        '''</summary>
        Friend ReadOnly Property EswID() As String
            Get
                Return ResourceManager.GetString("EswID", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EvHmotnostDesatiny.
        '''</summary>
        Friend ReadOnly Property EvHmotnostDesatiny() As String
            Get
                Return ResourceManager.GetString("EvHmotnostDesatiny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EvHmotnostDlzka.
        '''</summary>
        Friend ReadOnly Property EvHmotnostDlzka() As String
            Get
                Return ResourceManager.GetString("EvHmotnostDlzka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EvHmotnostPozicia.
        '''</summary>
        Friend ReadOnly Property EvHmotnostPozicia() As String
            Get
                Return ResourceManager.GetString("EvHmotnostPozicia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EVidCislo.
        '''</summary>
        Friend ReadOnly Property EVidCislo() As String
            Get
                Return ResourceManager.GetString("EVidCislo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EvidencneCislo.
        '''</summary>
        Friend ReadOnly Property EvidencneCislo() As String
            Get
                Return ResourceManager.GetString("EvidencneCislo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EvidencnyStav.
        '''</summary>
        Friend ReadOnly Property EvidencnyStav() As String
            Get
                Return ResourceManager.GetString("EvidencnyStav", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EvidovanaZrazka.
        '''</summary>
        Friend ReadOnly Property EvidovanaZrazka() As String
            Get
                Return ResourceManager.GetString("EvidovanaZrazka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EvPLUdlzka.
        '''</summary>
        Friend ReadOnly Property EvPLUdlzka() As String
            Get
                Return ResourceManager.GetString("EvPLUdlzka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču EvPLUpozicia.
        '''</summary>
        Friend ReadOnly Property EvPLUpozicia() As String
            Get
                Return ResourceManager.GetString("EvPLUpozicia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Excludes.
        '''</summary>
        Friend ReadOnly Property Excludes() As String
            Get
                Return ResourceManager.GetString("Excludes", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Export.
        '''</summary>
        Friend ReadOnly Property Export() As String
            Get
                Return ResourceManager.GetString("Export", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Exportovane.
        '''</summary>
        Friend ReadOnly Property Exportovane() As String
            Get
                Return ResourceManager.GetString("Exportovane", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Exportovany.
        '''</summary>
        Friend ReadOnly Property Exportovany() As String
            Get
                Return ResourceManager.GetString("Exportovany", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FA.
        '''</summary>
        Friend ReadOnly Property FA() As String
            Get
                Return ResourceManager.GetString("FA", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Fakturacia.
        '''</summary>
        Friend ReadOnly Property Fakturacia() As String
            Get
                Return ResourceManager.GetString("Fakturacia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FakturaciaPoznamka.
        '''</summary>
        Friend ReadOnly Property FakturaciaPoznamka() As String
            Get
                Return ResourceManager.GetString("FakturaciaPoznamka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FakturacnaAdresa.
        '''</summary>
        Friend ReadOnly Property FakturacnaAdresa() As String
            Get
                Return ResourceManager.GetString("FakturacnaAdresa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FakturovatMaterial.
        '''</summary>
        Friend ReadOnly Property FakturovatMaterial() As String
            Get
                Return ResourceManager.GetString("FakturovatMaterial", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FakturovatPracu.
        '''</summary>
        Friend ReadOnly Property FakturovatPracu() As String
            Get
                Return ResourceManager.GetString("FakturovatPracu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Faktury.
        '''</summary>
        Friend ReadOnly Property Faktury() As String
            Get
                Return ResourceManager.GetString("Faktury", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Farba.
        '''</summary>
        Friend ReadOnly Property Farba() As String
            Get
                Return ResourceManager.GetString("Farba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Fax.
        '''</summary>
        Friend ReadOnly Property Fax() As String
            Get
                Return ResourceManager.GetString("Fax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Faxy.
        '''</summary>
        Friend ReadOnly Property Faxy() As String
            Get
                Return ResourceManager.GetString("Faxy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Fifo.
        '''</summary>
        Friend ReadOnly Property Fifo() As String
            Get
                Return ResourceManager.GetString("Fifo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FifoCena.
        '''</summary>
        Friend ReadOnly Property FifoCena() As String
            Get
                Return ResourceManager.GetString("FifoCena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FiltrovatSkoncenePP.
        '''</summary>
        Friend ReadOnly Property FiltrovatSkoncenePP() As String
            Get
                Return ResourceManager.GetString("FiltrovatSkoncenePP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Finalna.
        '''</summary>
        Friend ReadOnly Property Finalna() As String
            Get
                Return ResourceManager.GetString("Finalna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FinancnaSprava.
        '''</summary>
        Friend ReadOnly Property FinancnaSprava() As String
            Get
                Return ResourceManager.GetString("FinancnaSprava", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Firma.
        '''</summary>
        Friend ReadOnly Property Firma() As String
            Get
                Return ResourceManager.GetString("Firma", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FiscalTyp.
        '''</summary>
        Friend ReadOnly Property FiscalTyp() As String
            Get
                Return ResourceManager.GetString("FiscalTyp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FixFilter.
        '''</summary>
        Friend ReadOnly Property FixFilter() As String
            Get
                Return ResourceManager.GetString("FixFilter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FixFilterUcastniciUlohy.
        '''</summary>
        Friend ReadOnly Property FixFilterUcastniciUlohy() As String
            Get
                Return ResourceManager.GetString("FixFilterUcastniciUlohy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Fond.
        '''</summary>
        Friend ReadOnly Property Fond() As String
            Get
                Return ResourceManager.GetString("Fond", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FondDni.
        '''</summary>
        Friend ReadOnly Property FondDni() As String
            Get
                Return ResourceManager.GetString("FondDni", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FondyPevneNastavenie.
        '''</summary>
        Friend ReadOnly Property FondyPevneNastavenie() As String
            Get
                Return ResourceManager.GetString("FondyPevneNastavenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Forma.
        '''</summary>
        Friend ReadOnly Property Forma() As String
            Get
                Return ResourceManager.GetString("Forma", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FormaUhrady.
        '''</summary>
        Friend ReadOnly Property FormaUhrady() As String
            Get
                Return ResourceManager.GetString("FormaUhrady", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Funkcia.
        '''</summary>
        Friend ReadOnly Property Funkcia() As String
            Get
                Return ResourceManager.GetString("Funkcia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču FyzickaOsoba.
        '''</summary>
        Friend ReadOnly Property FyzickaOsoba() As String
            Get
                Return ResourceManager.GetString("FyzickaOsoba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Garancne.
        '''</summary>
        Friend ReadOnly Property Garancne() As String
            Get
                Return ResourceManager.GetString("Garancne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GarancnePoistenie.
        '''</summary>
        Friend ReadOnly Property GarancnePoistenie() As String
            Get
                Return ResourceManager.GetString("GarancnePoistenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Generoval.
        '''</summary>
        Friend ReadOnly Property Generoval() As String
            Get
                Return ResourceManager.GetString("Generoval", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GenerovanaProgramom.
        '''</summary>
        Friend ReadOnly Property GenerovanaProgramom() As String
            Get
                Return ResourceManager.GetString("GenerovanaProgramom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Generovane.
        '''</summary>
        Friend ReadOnly Property Generovane() As String
            Get
                Return ResourceManager.GetString("Generovane", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GenerovaneOK.
        '''</summary>
        Friend ReadOnly Property GenerovaneOK() As String
            Get
                Return ResourceManager.GetString("GenerovaneOK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GenerovanyObal.
        '''</summary>
        Friend ReadOnly Property GenerovanyObal() As String
            Get
                Return ResourceManager.GetString("GenerovanyObal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GenerujPodla.
        '''</summary>
        Friend ReadOnly Property GenerujPodla() As String
            Get
                Return ResourceManager.GetString("GenerujPodla", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GmailKalendar.
        '''</summary>
        Friend ReadOnly Property GmailKalendar() As String
            Get
                Return ResourceManager.GetString("GmailKalendar", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GmailLogin.
        '''</summary>
        Friend ReadOnly Property GmailLogin() As String
            Get
                Return ResourceManager.GetString("GmailLogin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GmailPassword.
        '''</summary>
        Friend ReadOnly Property GmailPassword() As String
            Get
                Return ResourceManager.GetString("GmailPassword", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GoogleEntryId.
        '''</summary>
        Friend ReadOnly Property GoogleEntryId() As String
            Get
                Return ResourceManager.GetString("GoogleEntryId", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GpMaximalnyVZ.
        '''</summary>
        Friend ReadOnly Property GpMaximalnyVZ() As String
            Get
                Return ResourceManager.GetString("GpMaximalnyVZ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GpMinimalnyVZ.
        '''</summary>
        Friend ReadOnly Property GpMinimalnyVZ() As String
            Get
                Return ResourceManager.GetString("GpMinimalnyVZ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GpOdvodZamestnavatel.
        '''</summary>
        Friend ReadOnly Property GpOdvodZamestnavatel() As String
            Get
                Return ResourceManager.GetString("GpOdvodZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GpOdvodZamestnavatelNew.
        '''</summary>
        Friend ReadOnly Property GpOdvodZamestnavatelNew() As String
            Get
                Return ResourceManager.GetString("GpOdvodZamestnavatelNew", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GpOdvodZamestnavatelOld.
        '''</summary>
        Friend ReadOnly Property GpOdvodZamestnavatelOld() As String
            Get
                Return ResourceManager.GetString("GpOdvodZamestnavatelOld", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GpOdvodZamestnavatelZnizeny.
        '''</summary>
        Friend ReadOnly Property GpOdvodZamestnavatelZnizeny() As String
            Get
                Return ResourceManager.GetString("GpOdvodZamestnavatelZnizeny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GPS.
        '''</summary>
        Friend ReadOnly Property GPS() As String
            Get
                Return ResourceManager.GetString("GPS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču GPZamestnavatel.
        '''</summary>
        Friend ReadOnly Property GPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("GPZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HadicaDlzka.
        '''</summary>
        Friend ReadOnly Property HadicaDlzka() As String
            Get
                Return ResourceManager.GetString("HadicaDlzka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HadicaRokVyroby.
        '''</summary>
        Friend ReadOnly Property HadicaRokVyroby() As String
            Get
                Return ResourceManager.GetString("HadicaRokVyroby", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HadicaTyp.
        '''</summary>
        Friend ReadOnly Property HadicaTyp() As String
            Get
                Return ResourceManager.GetString("HadicaTyp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hash.
        '''</summary>
        Friend ReadOnly Property Hash() As String
            Get
                Return ResourceManager.GetString("Hash", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HesloElektronicky.
        '''</summary>
        Friend ReadOnly Property HesloElektronicky() As String
            Get
                Return ResourceManager.GetString("HesloElektronicky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Historia.
        '''</summary>
        Friend ReadOnly Property Historia() As String
            Get
                Return ResourceManager.GetString("Historia", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hladanie.
        '''</summary>
        Friend ReadOnly Property Hladanie() As String
            Get
                Return ResourceManager.GetString("Hladanie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HladanieNakup.
        '''</summary>
        Friend ReadOnly Property HladanieNakup() As String
            Get
                Return ResourceManager.GetString("HladanieNakup", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HladanieOdbyt.
        '''</summary>
        Friend ReadOnly Property HladanieOdbyt() As String
            Get
                Return ResourceManager.GetString("HladanieOdbyt", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HladinaOchrany.
        '''</summary>
        Friend ReadOnly Property HladinaOchrany() As String
            Get
                Return ResourceManager.GetString("HladinaOchrany", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hlavicka.
        '''</summary>
        Friend ReadOnly Property Hlavicka() As String
            Get
                Return ResourceManager.GetString("Hlavicka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HlavickaPrePredmet.
        '''</summary>
        Friend ReadOnly Property HlavickaPrePredmet() As String
            Get
                Return ResourceManager.GetString("HlavickaPrePredmet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HlavnaOsoba.
        '''</summary>
        Friend ReadOnly Property HlavnaOsoba() As String
            Get
                Return ResourceManager.GetString("HlavnaOsoba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HlavnyDodavatel.
        '''</summary>
        Friend ReadOnly Property HlavnyDodavatel() As String
            Get
                Return ResourceManager.GetString("HlavnyDodavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HlavnyEan.
        '''</summary>
        Friend ReadOnly Property HlavnyEan() As String
            Get
                Return ResourceManager.GetString("HlavnyEan", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HlavnyUcet.
        '''</summary>
        Friend ReadOnly Property HlavnyUcet() As String
            Get
                Return ResourceManager.GetString("HlavnyUcet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hmotnost.
        '''</summary>
        Friend ReadOnly Property Hmotnost() As String
            Get
                Return ResourceManager.GetString("Hmotnost", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HmotnostNakladu.
        '''</summary>
        Friend ReadOnly Property HmotnostNakladu() As String
            Get
                Return ResourceManager.GetString("HmotnostNakladu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hodin.
        '''</summary>
        Friend ReadOnly Property Hodin() As String
            Get
                Return ResourceManager.GetString("Hodin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodinovaNepritomnost.
        '''</summary>
        Friend ReadOnly Property HodinovaNepritomnost() As String
            Get
                Return ResourceManager.GetString("HodinovaNepritomnost", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodinovaSadzba.
        '''</summary>
        Friend ReadOnly Property HodinovaSadzba() As String
            Get
                Return ResourceManager.GetString("HodinovaSadzba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hodiny.
        '''</summary>
        Friend ReadOnly Property Hodiny() As String
            Get
                Return ResourceManager.GetString("Hodiny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodinyNadcas.
        '''</summary>
        Friend ReadOnly Property HodinyNadcas() As String
            Get
                Return ResourceManager.GetString("HodinyNadcas", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hodnota.
        '''</summary>
        Friend ReadOnly Property Hodnota() As String
            Get
                Return ResourceManager.GetString("Hodnota", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hodnota1.
        '''</summary>
        Friend ReadOnly Property Hodnota1() As String
            Get
                Return ResourceManager.GetString("Hodnota1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hodnota2.
        '''</summary>
        Friend ReadOnly Property Hodnota2() As String
            Get
                Return ResourceManager.GetString("Hodnota2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodnotaImpDochadzky.
        '''</summary>
        Friend ReadOnly Property HodnotaImpDochadzky() As String
            Get
                Return ResourceManager.GetString("HodnotaImpDochadzky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodnotaNepravidelne.
        '''</summary>
        Friend ReadOnly Property HodnotaNepravidelne() As String
            Get
                Return ResourceManager.GetString("HodnotaNepravidelne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodnotaPravidelne.
        '''</summary>
        Friend ReadOnly Property HodnotaPravidelne() As String
            Get
                Return ResourceManager.GetString("HodnotaPravidelne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodnotaSDph.
        '''</summary>
        Friend ReadOnly Property HodnotaSDph() As String
            Get
                Return ResourceManager.GetString("HodnotaSDph", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodnotaVeciPravo.
        '''</summary>
        Friend ReadOnly Property HodnotaVeciPravo() As String
            Get
                Return ResourceManager.GetString("HodnotaVeciPravo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodnotaZamestnanec.
        '''</summary>
        Friend ReadOnly Property HodnotaZamestnanec() As String
            Get
                Return ResourceManager.GetString("HodnotaZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HodnotaZamestnavatel.
        '''</summary>
        Friend ReadOnly Property HodnotaZamestnavatel() As String
            Get
                Return ResourceManager.GetString("HodnotaZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HomeDirectory.
        '''</summary>
        Friend ReadOnly Property HomeDirectory() As String
            Get
                Return ResourceManager.GetString("HomeDirectory", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Horna.
        '''</summary>
        Friend ReadOnly Property Horna() As String
            Get
                Return ResourceManager.GetString("Horna", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HornaHranica.
        '''</summary>
        Friend ReadOnly Property HornaHranica() As String
            Get
                Return ResourceManager.GetString("HornaHranica", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneGrafickeLogo.
        '''</summary>
        Friend ReadOnly Property HorneGrafickeLogo() As String
            Get
                Return ResourceManager.GetString("HorneGrafickeLogo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo1.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo1() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo10.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo10() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo11.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo11() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo2.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo2() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo3.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo3() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo4.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo4() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo5.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo5() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo6.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo6() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo7.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo7() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo7", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo8.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo8() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo8", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HorneTextoveLogo9.
        '''</summary>
        Friend ReadOnly Property HorneTextoveLogo9() As String
            Get
                Return ResourceManager.GetString("HorneTextoveLogo9", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Hotove.
        '''</summary>
        Friend ReadOnly Property Hotove() As String
            Get
                Return ResourceManager.GetString("Hotove", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HotovePercent.
        '''</summary>
        Friend ReadOnly Property HotovePercent() As String
            Get
                Return ResourceManager.GetString("HotovePercent", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HranicaOmesk.
        '''</summary>
        Friend ReadOnly Property HranicaOmesk() As String
            Get
                Return ResourceManager.GetString("HranicaOmesk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HranicnyPrechodDo.
        '''</summary>
        Friend ReadOnly Property HranicnyPrechodDo() As String
            Get
                Return ResourceManager.GetString("HranicnyPrechodDo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HranicnyPrechodOd.
        '''</summary>
        Friend ReadOnly Property HranicnyPrechodOd() As String
            Get
                Return ResourceManager.GetString("HranicnyPrechodOd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HrubaMzda.
        '''</summary>
        Friend ReadOnly Property HrubaMzda() As String
            Get
                Return ResourceManager.GetString("HrubaMzda", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HrubaMzdaBezPrispevkuUP.
        '''</summary>
        Friend ReadOnly Property HrubaMzdaBezPrispevkuUP() As String
            Get
                Return ResourceManager.GetString("HrubaMzdaBezPrispevkuUP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HS.
        '''</summary>
        Friend ReadOnly Property HS() As String
            Get
                Return ResourceManager.GetString("HS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HsFaPol.
        '''</summary>
        Friend ReadOnly Property HsFaPol() As String
            Get
                Return ResourceManager.GetString("HsFaPol", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HsFaPolPk.
        '''</summary>
        Friend ReadOnly Property HsFaPolPk() As String
            Get
                Return ResourceManager.GetString("HsFaPolPk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HSNaCenovychPonukach.
        '''</summary>
        Friend ReadOnly Property HSNaCenovychPonukach() As String
            Get
                Return ResourceManager.GetString("HSNaCenovychPonukach", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HSNaFakturacnychDokladoch.
        '''</summary>
        Friend ReadOnly Property HSNaFakturacnychDokladoch() As String
            Get
                Return ResourceManager.GetString("HSNaFakturacnychDokladoch", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HSNaSkladovychDokladoch.
        '''</summary>
        Friend ReadOnly Property HSNaSkladovychDokladoch() As String
            Get
                Return ResourceManager.GetString("HSNaSkladovychDokladoch", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HsSkladDl.
        '''</summary>
        Friend ReadOnly Property HsSkladDl() As String
            Get
                Return ResourceManager.GetString("HsSkladDl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HsSkladDlPk.
        '''</summary>
        Friend ReadOnly Property HsSkladDlPk() As String
            Get
                Return ResourceManager.GetString("HsSkladDlPk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HsSkladMd.
        '''</summary>
        Friend ReadOnly Property HsSkladMd() As String
            Get
                Return ResourceManager.GetString("HsSkladMd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HsSkladMdPk.
        '''</summary>
        Friend ReadOnly Property HsSkladMdPk() As String
            Get
                Return ResourceManager.GetString("HsSkladMdPk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HSVyplMiesto.
        '''</summary>
        Friend ReadOnly Property HSVyplMiesto() As String
            Get
                Return ResourceManager.GetString("HSVyplMiesto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču HSZdroj.
        '''</summary>
        Friend ReadOnly Property HSZdroj() As String
            Get
                Return ResourceManager.GetString("HSZdroj", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r0.
        '''</summary>
        Friend ReadOnly Property I_r0() As String
            Get
                Return ResourceManager.GetString("I_r0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r1.
        '''</summary>
        Friend ReadOnly Property I_r1() As String
            Get
                Return ResourceManager.GetString("I_r1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r2.
        '''</summary>
        Friend ReadOnly Property I_r2() As String
            Get
                Return ResourceManager.GetString("I_r2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r3.
        '''</summary>
        Friend ReadOnly Property I_r3() As String
            Get
                Return ResourceManager.GetString("I_r3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r4.
        '''</summary>
        Friend ReadOnly Property I_r4() As String
            Get
                Return ResourceManager.GetString("I_r4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r5.
        '''</summary>
        Friend ReadOnly Property I_r5() As String
            Get
                Return ResourceManager.GetString("I_r5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r6.
        '''</summary>
        Friend ReadOnly Property I_r6() As String
            Get
                Return ResourceManager.GetString("I_r6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r7.
        '''</summary>
        Friend ReadOnly Property I_r7() As String
            Get
                Return ResourceManager.GetString("I_r7", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču I_r8.
        '''</summary>
        Friend ReadOnly Property I_r8() As String
            Get
                Return ResourceManager.GetString("I_r8", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IBAN.
        '''</summary>
        Friend ReadOnly Property IBAN() As String
            Get
                Return ResourceManager.GetString("IBAN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IbanCisloUctu.
        '''</summary>
        Friend ReadOnly Property IbanCisloUctu() As String
            Get
                Return ResourceManager.GetString("IbanCisloUctu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IBANformat.
        '''</summary>
        Friend ReadOnly Property IBANformat() As String
            Get
                Return ResourceManager.GetString("IBANformat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IBANNazov.
        '''</summary>
        Friend ReadOnly Property IBANNazov() As String
            Get
                Return ResourceManager.GetString("IBANNazov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IBANPartnera.
        '''</summary>
        Friend ReadOnly Property IBANPartnera() As String
            Get
                Return ResourceManager.GetString("IBANPartnera", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ICDPH.
        '''</summary>
        Friend ReadOnly Property ICDPH() As String
            Get
                Return ResourceManager.GetString("ICDPH", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ICO.
        '''</summary>
        Friend ReadOnly Property ICO() As String
            Get
                Return ResourceManager.GetString("ICO", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ICO_PR.
        '''</summary>
        Friend ReadOnly Property ICO_PR() As String
            Get
                Return ResourceManager.GetString("ICO_PR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Id.
        '''</summary>
        Friend ReadOnly Property Id() As String
            Get
                Return ResourceManager.GetString("Id", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Identifikator.
        '''</summary>
        Friend ReadOnly Property Identifikator() As String
            Get
                Return ResourceManager.GetString("Identifikator", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdHB.
        '''</summary>
        Friend ReadOnly Property IdHB() As String
            Get
                Return ResourceManager.GetString("IdHB", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdHBSort.
        '''</summary>
        Friend ReadOnly Property IdHBSort() As String
            Get
                Return ResourceManager.GetString("IdHBSort", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdNazov.
        '''</summary>
        Friend ReadOnly Property IdNazov() As String
            Get
                Return ResourceManager.GetString("IdNazov", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IDOid.
        '''</summary>
        Friend ReadOnly Property IDOid() As String
            Get
                Return ResourceManager.GetString("IDOid", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdOrganizacie.
        '''</summary>
        Friend ReadOnly Property IdOrganizacie() As String
            Get
                Return ResourceManager.GetString("IdOrganizacie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdOrganizacie_PR.
        '''</summary>
        Friend ReadOnly Property IdOrganizacie_PR() As String
            Get
                Return ResourceManager.GetString("IdOrganizacie_PR", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdOrganizacieSort.
        '''</summary>
        Friend ReadOnly Property IdOrganizacieSort() As String
            Get
                Return ResourceManager.GetString("IdOrganizacieSort", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdPorCislo.
        '''</summary>
        Friend ReadOnly Property IdPorCislo() As String
            Get
                Return ResourceManager.GetString("IdPorCislo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdPrevadzky.
        '''</summary>
        Friend ReadOnly Property IdPrevadzky() As String
            Get
                Return ResourceManager.GetString("IdPrevadzky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdProgram.
        '''</summary>
        Friend ReadOnly Property IdProgram() As String
            Get
                Return ResourceManager.GetString("IdProgram", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdTlace.
        '''</summary>
        Friend ReadOnly Property IdTlace() As String
            Get
                Return ResourceManager.GetString("IdTlace", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IDTriedy.
        '''</summary>
        Friend ReadOnly Property IDTriedy() As String
            Get
                Return ResourceManager.GetString("IDTriedy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdTypeHB.
        '''</summary>
        Friend ReadOnly Property IdTypeHB() As String
            Get
                Return ResourceManager.GetString("IdTypeHB", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdUctu.
        '''</summary>
        Friend ReadOnly Property IdUctu() As String
            Get
                Return ResourceManager.GetString("IdUctu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdVfp.
        '''</summary>
        Friend ReadOnly Property IdVfp() As String
            Get
                Return ResourceManager.GetString("IdVfp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IDVycislenieSpisu.
        '''</summary>
        Friend ReadOnly Property IDVycislenieSpisu() As String
            Get
                Return ResourceManager.GetString("IDVycislenieSpisu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IDWebKont.
        '''</summary>
        Friend ReadOnly Property IDWebKont() As String
            Get
                Return ResourceManager.GetString("IDWebKont", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdZiadosti.
        '''</summary>
        Friend ReadOnly Property IdZiadosti() As String
            Get
                Return ResourceManager.GetString("IdZiadosti", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IdZiadostiSort.
        '''</summary>
        Friend ReadOnly Property IdZiadostiSort() As String
            Get
                Return ResourceManager.GetString("IdZiadostiSort", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču II_A.
        '''</summary>
        Friend ReadOnly Property II_A() As String
            Get
                Return ResourceManager.GetString("II_A", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču II_B.
        '''</summary>
        Friend ReadOnly Property II_B() As String
            Get
                Return ResourceManager.GetString("II_B", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču II_C.
        '''</summary>
        Friend ReadOnly Property II_C() As String
            Get
                Return ResourceManager.GetString("II_C", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču II_D.
        '''</summary>
        Friend ReadOnly Property II_D() As String
            Get
                Return ResourceManager.GetString("II_D", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču II_E.
        '''</summary>
        Friend ReadOnly Property II_E() As String
            Get
                Return ResourceManager.GetString("II_E", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču II_F.
        '''</summary>
        Friend ReadOnly Property II_F() As String
            Get
                Return ResourceManager.GetString("II_F", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ImpedanciaVypSlucky.
        '''</summary>
        Friend ReadOnly Property ImpedanciaVypSlucky() As String
            Get
                Return ResourceManager.GetString("ImpedanciaVypSlucky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ImportDochadzky.
        '''</summary>
        Friend ReadOnly Property ImportDochadzky() As String
            Get
                Return ResourceManager.GetString("ImportDochadzky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ImportFox.
        '''</summary>
        Friend ReadOnly Property ImportFox() As String
            Get
                Return ResourceManager.GetString("ImportFox", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Importovane.
        '''</summary>
        Friend ReadOnly Property Importovane() As String
            Get
                Return ResourceManager.GetString("Importovane", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Importovany.
        '''</summary>
        Friend ReadOnly Property Importovany() As String
            Get
                Return ResourceManager.GetString("Importovany", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ImportVypisCesta.
        '''</summary>
        Friend ReadOnly Property ImportVypisCesta() As String
            Get
                Return ResourceManager.GetString("ImportVypisCesta", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču ImportWinPAM.
        '''</summary>
        Friend ReadOnly Property ImportWinPAM() As String
            Get
                Return ResourceManager.GetString("ImportWinPAM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Includes.
        '''</summary>
        Friend ReadOnly Property Includes() As String
            Get
                Return ResourceManager.GetString("Includes", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IncludesAlso.
        '''</summary>
        Friend ReadOnly Property IncludesAlso() As String
            Get
                Return ResourceManager.GetString("IncludesAlso", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IndividZlavaNaDoklad.
        '''</summary>
        Friend ReadOnly Property IndividZlavaNaDoklad() As String
            Get
                Return ResourceManager.GetString("IndividZlavaNaDoklad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IndividZlavaNaDokladHodnota.
        '''</summary>
        Friend ReadOnly Property IndividZlavaNaDokladHodnota() As String
            Get
                Return ResourceManager.GetString("IndividZlavaNaDokladHodnota", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IndividZlavaNaDokladMax.
        '''</summary>
        Friend ReadOnly Property IndividZlavaNaDokladMax() As String
            Get
                Return ResourceManager.GetString("IndividZlavaNaDokladMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IndividZlavaNaPolozku.
        '''</summary>
        Friend ReadOnly Property IndividZlavaNaPolozku() As String
            Get
                Return ResourceManager.GetString("IndividZlavaNaPolozku", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IndividZlavaNaPolozkuHodnota.
        '''</summary>
        Friend ReadOnly Property IndividZlavaNaPolozkuHodnota() As String
            Get
                Return ResourceManager.GetString("IndividZlavaNaPolozkuHodnota", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IndividZlavaNaPolozkuMax.
        '''</summary>
        Friend ReadOnly Property IndividZlavaNaPolozkuMax() As String
            Get
                Return ResourceManager.GetString("IndividZlavaNaPolozkuMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IndZlavaDefault.
        '''</summary>
        Friend ReadOnly Property IndZlavaDefault() As String
            Get
                Return ResourceManager.GetString("IndZlavaDefault", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IndZlavaMax.
        '''</summary>
        Friend ReadOnly Property IndZlavaMax() As String
            Get
                Return ResourceManager.GetString("IndZlavaMax", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču InePriplatky.
        '''</summary>
        Friend ReadOnly Property InePriplatky() As String
            Get
                Return ResourceManager.GetString("InePriplatky", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Info.
        '''</summary>
        Friend ReadOnly Property Info() As String
            Get
                Return ResourceManager.GetString("Info", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču InfoEn.
        '''</summary>
        Friend ReadOnly Property InfoEn() As String
            Get
                Return ResourceManager.GetString("InfoEn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču InfoOsoba.
        '''</summary>
        Friend ReadOnly Property InfoOsoba() As String
            Get
                Return ResourceManager.GetString("InfoOsoba", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Initialized.
        '''</summary>
        Friend ReadOnly Property Initialized() As String
            Get
                Return ResourceManager.GetString("Initialized", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Interval.
        '''</summary>
        Friend ReadOnly Property Interval() As String
            Get
                Return ResourceManager.GetString("Interval", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IntervalAktivity.
        '''</summary>
        Friend ReadOnly Property IntervalAktivity() As String
            Get
                Return ResourceManager.GetString("IntervalAktivity", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Invalidne.
        '''</summary>
        Friend ReadOnly Property Invalidne() As String
            Get
                Return ResourceManager.GetString("Invalidne", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču InvCislo.
        '''</summary>
        Friend ReadOnly Property InvCislo() As String
            Get
                Return ResourceManager.GetString("InvCislo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IP.
        '''</summary>
        Friend ReadOnly Property IP() As String
            Get
                Return ResourceManager.GetString("IP", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IPAdresa.
        '''</summary>
        Friend ReadOnly Property IPAdresa() As String
            Get
                Return ResourceManager.GetString("IPAdresa", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpMaximalnyVZ.
        '''</summary>
        Friend ReadOnly Property IpMaximalnyVZ() As String
            Get
                Return ResourceManager.GetString("IpMaximalnyVZ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpMinimalnyVZ.
        '''</summary>
        Friend ReadOnly Property IpMinimalnyVZ() As String
            Get
                Return ResourceManager.GetString("IpMinimalnyVZ", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodBPDZamestnanec.
        '''</summary>
        Friend ReadOnly Property IpOdvodBPDZamestnanec() As String
            Get
                Return ResourceManager.GetString("IpOdvodBPDZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnanec.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnanec() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnanecDividendy.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnanecDividendy() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnanecDividendy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnanecNew.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnanecNew() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnanecNew", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnanecOld.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnanecOld() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnanecOld", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnanecZnizeny.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnanecZnizeny() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnanecZnizeny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnavatel.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnavatel() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnavatelNew.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnavatelNew() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnavatelNew", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnavatelOld.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnavatelOld() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnavatelOld", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IpOdvodZamestnavatelZnizeny.
        '''</summary>
        Friend ReadOnly Property IpOdvodZamestnavatelZnizeny() As String
            Get
                Return ResourceManager.GetString("IpOdvodZamestnavatelZnizeny", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IPZamestnanec.
        '''</summary>
        Friend ReadOnly Property IPZamestnanec() As String
            Get
                Return ResourceManager.GetString("IPZamestnanec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IPZamestnavatel.
        '''</summary>
        Friend ReadOnly Property IPZamestnavatel() As String
            Get
                Return ResourceManager.GetString("IPZamestnavatel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Istenie.
        '''</summary>
        Friend ReadOnly Property Istenie() As String
            Get
                Return ResourceManager.GetString("Istenie", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IstenieRozvadzac.
        '''</summary>
        Friend ReadOnly Property IstenieRozvadzac() As String
            Get
                Return ResourceManager.GetString("IstenieRozvadzac", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IWE.
        '''</summary>
        Friend ReadOnly Property IWE() As String
            Get
                Return ResourceManager.GetString("IWE", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču IzolacnyOdpor.
        '''</summary>
        Friend ReadOnly Property IzolacnyOdpor() As String
            Get
                Return ResourceManager.GetString("IzolacnyOdpor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču JeDemo.
        '''</summary>
        Friend ReadOnly Property JeDemo() As String
            Get
                Return ResourceManager.GetString("JeDemo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču JednostrannyZapocet.
        '''</summary>
        Friend ReadOnly Property JednostrannyZapocet() As String
            Get
                Return ResourceManager.GetString("JednostrannyZapocet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču JednotkovaCena.
        '''</summary>
        Friend ReadOnly Property JednotkovaCena() As String
            Get
                Return ResourceManager.GetString("JednotkovaCena", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču JeKorekcnaPolozka.
        '''</summary>
        Friend ReadOnly Property JeKorekcnaPolozka() As String
            Get
                Return ResourceManager.GetString("JeKorekcnaPolozka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču JeON.
        '''</summary>
        Friend ReadOnly Property JeON() As String
            Get
                Return ResourceManager.GetString("JeON", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču JePripomienka.
        '''</summary>
        Friend ReadOnly Property JePripomienka() As String
            Get
                Return ResourceManager.GetString("JePripomienka", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču JeVArchive.
        '''</summary>
        Friend ReadOnly Property JeVArchive() As String
            Get
                Return ResourceManager.GetString("JeVArchive", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču KabelRozvadzac.
        '''</summary>
        Friend ReadOnly Property KabelRozvadzac() As String
            Get
                Return ResourceManager.GetString("KabelRozvadzac", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču KalenarneDni.
        '''</summary>
        Friend ReadOnly Property KalenarneDni() As String
            Get
                Return ResourceManager.GetString("KalenarneDni", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Kalendar.
        '''</summary>
        Friend ReadOnly Property Kalendar() As String
            Get
                Return ResourceManager.GetString("Kalendar", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču KalendarDniMinus.
        '''</summary>
        Friend ReadOnly Property KalendarDniMinus() As String
            Get
                Return ResourceManager.GetString("KalendarDniMinus", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču KalendarDniPlus.
        '''</summary>
        Friend ReadOnly Property KalendarDniPlus() As String
            Get
                Return ResourceManager.GetString("KalendarDniPlus", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Kalendare.
        '''</summary>
        Friend ReadOnly Property Kalendare() As String
            Get
                Return ResourceManager.GetString("Kalendare", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču KalendarFarbaPodlaUzivatela.
        '''</summary>
        Friend ReadOnly Property KalendarFarbaPodlaUzivatela() As String
            Get
                Return ResourceManager.GetString("KalendarFarbaPodlaUzivatela", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču KalendarneDni.
        '''</summary>
        Friend ReadOnly Property KalendarneDni() As String
            Get
                Return ResourceManager.GetString("KalendarneDni", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču KalendarVlastneLabely.
        '''</summary>
        Friend ReadOnly Property KalendarVlastneLabely() As String
            Get
                Return ResourceManager.GetString("KalendarVlastneLabely", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Kam.
        '''</summary>
        Friend ReadOnly Property Kam() As String
            Get
                Return ResourceManager.GetString("Kam", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Vyhľadá lokalizovaný reťazec, ktorý zodpovedá kľúču Kampan.
        '''</summary>
        Friend ReadOnly Property Kampan() As String
            Get
                Return ResourceManager.GetString("Kampan", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
