Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property PrijemZaklad() As String
            Get
                Return ResourceManager.GetString("PrijemZaklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrijmyZamestnavatel() As String
            Get
                Return ResourceManager.GetString("PrijmyZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prikaz() As String
            Get
                Return ResourceManager.GetString("Prikaz", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazCestovne() As String
            Get
                Return ResourceManager.GetString("PrikazCestovne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazCislo() As String
            Get
                Return ResourceManager.GetString("PrikazCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazDoprava() As String
            Get
                Return ResourceManager.GetString("PrikazDoprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazHlavicka() As String
            Get
                Return ResourceManager.GetString("PrikazHlavicka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazKoniec() As String
            Get
                Return ResourceManager.GetString("PrikazKoniec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazKoniecMiesto() As String
            Get
                Return ResourceManager.GetString("PrikazKoniecMiesto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazPoistenie() As String
            Get
                Return ResourceManager.GetString("PrikazPoistenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazStravne() As String
            Get
                Return ResourceManager.GetString("PrikazStravne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazStravovanieCele() As String
            Get
                Return ResourceManager.GetString("PrikazStravovanieCele", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazStravovanieCiastocne() As String
            Get
                Return ResourceManager.GetString("PrikazStravovanieCiastocne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazTyp() As String
            Get
                Return ResourceManager.GetString("PrikazTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazUbytovanie() As String
            Get
                Return ResourceManager.GetString("PrikazUbytovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazUcel() As String
            Get
                Return ResourceManager.GetString("PrikazUcel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazVedlajsie() As String
            Get
                Return ResourceManager.GetString("PrikazVedlajsie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazVozidlo() As String
            Get
                Return ResourceManager.GetString("PrikazVozidlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazVreckove() As String
            Get
                Return ResourceManager.GetString("PrikazVreckove", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazVydanie() As String
            Get
                Return ResourceManager.GetString("PrikazVydanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazVydavky() As String
            Get
                Return ResourceManager.GetString("PrikazVydavky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazVyslal() As String
            Get
                Return ResourceManager.GetString("PrikazVyslal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazZaciatok() As String
            Get
                Return ResourceManager.GetString("PrikazZaciatok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazZaciatokMiesto() As String
            Get
                Return ResourceManager.GetString("PrikazZaciatokMiesto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazZaloha() As String
            Get
                Return ResourceManager.GetString("PrikazZaloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikazZamestnanec() As String
            Get
                Return ResourceManager.GetString("PrikazZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prikon() As String
            Get
                Return ResourceManager.GetString("Prikon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrikonVykon() As String
            Get
                Return ResourceManager.GetString("PrikonVykon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priloha() As String
            Get
                Return ResourceManager.GetString("Priloha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrilohaObrazok() As String
            Get
                Return ResourceManager.GetString("PrilohaObrazok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrilohaPocet() As String
            Get
                Return ResourceManager.GetString("PrilohaPocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrilohaText() As String
            Get
                Return ResourceManager.GetString("PrilohaText", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prilohy() As String
            Get
                Return ResourceManager.GetString("Prilohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrilohySuvisiace() As String
            Get
                Return ResourceManager.GetString("PrilohySuvisiace", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrilohyZoznam() As String
            Get
                Return ResourceManager.GetString("PrilohyZoznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priorita() As String
            Get
                Return ResourceManager.GetString("Priorita", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripad() As String
            Get
                Return ResourceManager.GetString("Pripad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripad_PR() As String
            Get
                Return ResourceManager.GetString("Pripad_PR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripady() As String
            Get
                Return ResourceManager.GetString("Pripady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokDruhaSmena() As String
            Get
                Return ResourceManager.GetString("PriplatokDruhaSmena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokIny() As String
            Get
                Return ResourceManager.GetString("PriplatokIny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokKreditovy() As String
            Get
                Return ResourceManager.GetString("PriplatokKreditovy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokNadcas() As String
            Get
                Return ResourceManager.GetString("PriplatokNadcas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokNedela() As String
            Get
                Return ResourceManager.GetString("PriplatokNedela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokNocna() As String
            Get
                Return ResourceManager.GetString("PriplatokNocna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokNocnaSmena() As String
            Get
                Return ResourceManager.GetString("PriplatokNocnaSmena", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokPZaOZ() As String
            Get
                Return ResourceManager.GetString("PriplatokPZaOZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokSmennost() As String
            Get
                Return ResourceManager.GetString("PriplatokSmennost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokSobota() As String
            Get
                Return ResourceManager.GetString("PriplatokSobota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokStazene() As String
            Get
                Return ResourceManager.GetString("PriplatokStazene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokSviatok() As String
            Get
                Return ResourceManager.GetString("PriplatokSviatok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokTriednehoUcitela() As String
            Get
                Return ResourceManager.GetString("PriplatokTriednehoUcitela", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokVykonnostny() As String
            Get
                Return ResourceManager.GetString("PriplatokVykonnostny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokZaNepodnikanie() As String
            Get
                Return ResourceManager.GetString("PriplatokZaNepodnikanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokZaVedenie() As String
            Get
                Return ResourceManager.GetString("PriplatokZaVedenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplatokZvaracsky() As String
            Get
                Return ResourceManager.GetString("PriplatokZvaracsky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PriplRozpoctOrg() As String
            Get
                Return ResourceManager.GetString("PriplRozpoctOrg", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripomienka() As String
            Get
                Return ResourceManager.GetString("Pripomienka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PripomienkaTermin() As String
            Get
                Return ResourceManager.GetString("PripomienkaTermin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PripomienkaTrvanie() As String
            Get
                Return ResourceManager.GetString("PripomienkaTrvanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pripravene() As String
            Get
                Return ResourceManager.GetString("Pripravene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PripStazeneProstredieSadzba() As String
            Get
                Return ResourceManager.GetString("PripStazeneProstredieSadzba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priradeny() As String
            Get
                Return ResourceManager.GetString("Priradeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prirazka() As String
            Get
                Return ResourceManager.GetString("Prirazka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrirazkaCeny1() As String
            Get
                Return ResourceManager.GetString("PrirazkaCeny1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrirazkaCeny2() As String
            Get
                Return ResourceManager.GetString("PrirazkaCeny2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrirazkaCeny3() As String
            Get
                Return ResourceManager.GetString("PrirazkaCeny3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrirazkaCeny4() As String
            Get
                Return ResourceManager.GetString("PrirazkaCeny4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrirazkaCeny5() As String
            Get
                Return ResourceManager.GetString("PrirazkaCeny5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrirazkaCeny6() As String
            Get
                Return ResourceManager.GetString("PrirazkaCeny6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrirazkaCeny7() As String
            Get
                Return ResourceManager.GetString("PrirazkaCeny7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrirazkaCeny8() As String
            Get
                Return ResourceManager.GetString("PrirazkaCeny8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrisloZVydaja() As String
            Get
                Return ResourceManager.GetString("PrisloZVydaja", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrispevokSOLLATRA() As String
            Get
                Return ResourceManager.GetString("PrispevokSOLLATRA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrispevokOdbody() As String
            Get
                Return ResourceManager.GetString("PrispevokOdbody", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrispNaStravuZamtel() As String
            Get
                Return ResourceManager.GetString("PrispNaStravuZamtel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pritomny() As String
            Get
                Return ResourceManager.GetString("Pritomny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priznak1() As String
            Get
                Return ResourceManager.GetString("Priznak1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Priznak2() As String
            Get
                Return ResourceManager.GetString("Priznak2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Profesia() As String
            Get
                Return ResourceManager.GetString("Profesia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Projekt() As String
            Get
                Return ResourceManager.GetString("Projekt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyCentrum() As String
            Get
                Return ResourceManager.GetString("ProModulyCentrum", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyDokumenty() As String
            Get
                Return ResourceManager.GetString("ProModulyDokumenty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyKalendar() As String
            Get
                Return ResourceManager.GetString("ProModulyKalendar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyKontaktneCisla() As String
            Get
                Return ResourceManager.GetString("ProModulyKontaktneCisla", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyListovaPosta() As String
            Get
                Return ResourceManager.GetString("ProModulyListovaPosta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyMailingy() As String
            Get
                Return ResourceManager.GetString("ProModulyMailingy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyObchodnePripady() As String
            Get
                Return ResourceManager.GetString("ProModulyObchodnePripady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyOsoby() As String
            Get
                Return ResourceManager.GetString("ProModulyOsoby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyPrevadzky() As String
            Get
                Return ResourceManager.GetString("ProModulyPrevadzky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyProjekty() As String
            Get
                Return ResourceManager.GetString("ProModulyProjekty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyReklamacie() As String
            Get
                Return ResourceManager.GetString("ProModulyReklamacie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulySchvalovanie() As String
            Get
                Return ResourceManager.GetString("ProModulySchvalovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyServisnePripady() As String
            Get
                Return ResourceManager.GetString("ProModulyServisnePripady", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulySpravy() As String
            Get
                Return ResourceManager.GetString("ProModulySpravy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyUlohy() As String
            Get
                Return ResourceManager.GetString("ProModulyUlohy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyVykazyPrac() As String
            Get
                Return ResourceManager.GetString("ProModulyVykazyPrac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyZakazky() As String
            Get
                Return ResourceManager.GetString("ProModulyZakazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProModulyZariadenia() As String
            Get
                Return ResourceManager.GetString("ProModulyZariadenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProstredieKod() As String
            Get
                Return ResourceManager.GetString("ProstredieKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProstredieNazov() As String
            Get
                Return ResourceManager.GetString("ProstredieNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Protidoklad() As String
            Get
                Return ResourceManager.GetString("Protidoklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProtiHS() As String
            Get
                Return ResourceManager.GetString("ProtiHS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProtiIBAN() As String
            Get
                Return ResourceManager.GetString("ProtiIBAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProtiOid() As String
            Get
                Return ResourceManager.GetString("ProtiOid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Protisklad() As String
            Get
                Return ResourceManager.GetString("Protisklad", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProtiTyp() As String
            Get
                Return ResourceManager.GetString("ProtiTyp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProtiTypCPFa() As String
            Get
                Return ResourceManager.GetString("ProtiTypCPFa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property protiTypCPObj() As String
            Get
                Return ResourceManager.GetString("protiTypCPObj", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProtiTypObjFa() As String
            Get
                Return ResourceManager.GetString("ProtiTypObjFa", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProtiUcet() As String
            Get
                Return ResourceManager.GetString("ProtiUcet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ProtiZakazka() As String
            Get
                Return ResourceManager.GetString("ProtiZakazka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Prud() As String
            Get
                Return ResourceManager.GetString("Prud", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrudOchrannehoVodica() As String
            Get
                Return ResourceManager.GetString("PrudOchrannehoVodica", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrvaPrehliadka() As String
            Get
                Return ResourceManager.GetString("PrvaPrehliadka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrvyParameter() As String
            Get
                Return ResourceManager.GetString("PrvyParameter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PrvyServis() As String
            Get
                Return ResourceManager.GetString("PrvyServis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PSC() As String
            Get
                Return ResourceManager.GetString("PSC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PscPlusMesto() As String
            Get
                Return ResourceManager.GetString("PscPlusMesto", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PV() As String
            Get
                Return ResourceManager.GetString("PV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnMaximalnyVZ() As String
            Get
                Return ResourceManager.GetString("PvnMaximalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnMinimalnyVZ() As String
            Get
                Return ResourceManager.GetString("PvnMinimalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodBPDZamestnanec() As String
            Get
                Return ResourceManager.GetString("PvnOdvodBPDZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnanec() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnanecDividendy() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnanecDividendy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnanecNew() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnanecNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnanecOld() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnanecOld", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnanecZnizeny() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnanecZnizeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnavatel() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnavatelNew() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnavatelNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnavatelOld() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnavatelOld", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvnOdvodZamestnavatelZnizeny() As String
            Get
                Return ResourceManager.GetString("PvnOdvodZamestnavatelZnizeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvNZamestnanec() As String
            Get
                Return ResourceManager.GetString("PvNZamestnanec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PvNZamestnavatel() As String
            Get
                Return ResourceManager.GetString("PvNZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PVodboryAzamestnaneckaRada() As String
            Get
                Return ResourceManager.GetString("PVodboryAzamestnaneckaRada", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PVsNahradouNesledovane() As String
            Get
                Return ResourceManager.GetString("PVsNahradouNesledovane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PzPolhodin() As String
            Get
                Return ResourceManager.GetString("PzPolhodin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property QtyRcdNotInvoiced() As String
            Get
                Return ResourceManager.GetString("QtyRcdNotInvoiced", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ranajky() As String
            Get
                Return ResourceManager.GetString("Ranajky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RanajkyZ() As String
            Get
                Return ResourceManager.GetString("RanajkyZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rating1() As String
            Get
                Return ResourceManager.GetString("Rating1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rating2() As String
            Get
                Return ResourceManager.GetString("Rating2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rating3() As String
            Get
                Return ResourceManager.GetString("Rating3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rating4() As String
            Get
                Return ResourceManager.GetString("Rating4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rating5() As String
            Get
                Return ResourceManager.GetString("Rating5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RatingPriemer() As String
            Get
                Return ResourceManager.GetString("RatingPriemer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Recno() As String
            Get
                Return ResourceManager.GetString("Recno", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RecordNumber() As String
            Get
                Return ResourceManager.GetString("RecordNumber", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReferencnaMJ() As String
            Get
                Return ResourceManager.GetString("ReferencnaMJ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Referer() As String
            Get
                Return ResourceManager.GetString("Referer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RefSmenaDo() As String
            Get
                Return ResourceManager.GetString("RefSmenaDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RefSmenaOd() As String
            Get
                Return ResourceManager.GetString("RefSmenaOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RegCis() As String
            Get
                Return ResourceManager.GetString("RegCis", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Regist() As String
            Get
                Return ResourceManager.GetString("Regist", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ReklamaciaPar() As String
            Get
                Return ResourceManager.GetString("ReklamaciaPar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Renewal() As String
            Get
                Return ResourceManager.GetString("Renewal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report() As String
            Get
                Return ResourceManager.GetString("Report", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Report2() As String
            Get
                Return ResourceManager.GetString("Report2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RetazHrubka() As String
            Get
                Return ResourceManager.GetString("RetazHrubka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RetazRoztec() As String
            Get
                Return ResourceManager.GetString("RetazRoztec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RetazSirka() As String
            Get
                Return ResourceManager.GetString("RetazSirka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RevizneLehoty() As String
            Get
                Return ResourceManager.GetString("RevizneLehoty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RezervnyFond() As String
            Get
                Return ResourceManager.GetString("RezervnyFond", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rezervovane() As String
            Get
                Return ResourceManager.GetString("Rezervovane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RezervovanyCas() As String
            Get
                Return ResourceManager.GetString("RezervovanyCas", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RezervovanyCasPercento() As String
            Get
                Return ResourceManager.GetString("RezervovanyCasPercento", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RezijnyPausal() As String
            Get
                Return ResourceManager.GetString("RezijnyPausal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RezijnyPausalDec() As String
            Get
                Return ResourceManager.GetString("RezijnyPausalDec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RezijnyPausalPravo() As String
            Get
                Return ResourceManager.GetString("RezijnyPausalPravo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RezijPausal() As String
            Get
                Return ResourceManager.GetString("RezijPausal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RezijPausalSDph() As String
            Get
                Return ResourceManager.GetString("RezijPausalSDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rezim1Eur() As String
            Get
                Return ResourceManager.GetString("Rezim1Eur", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rezim1Hod() As String
            Get
                Return ResourceManager.GetString("Rezim1Hod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rezim2Eur() As String
            Get
                Return ResourceManager.GetString("Rezim2Eur", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rezim2Hod() As String
            Get
                Return ResourceManager.GetString("Rezim2Hod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rezim3Eur() As String
            Get
                Return ResourceManager.GetString("Rezim3Eur", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rezim3Hod() As String
            Get
                Return ResourceManager.GetString("Rezim3Hod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RfsMaximalnyVZ() As String
            Get
                Return ResourceManager.GetString("RfsMaximalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RfsMinimalnyVZ() As String
            Get
                Return ResourceManager.GetString("RfsMinimalnyVZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RfsOdvodZamestnavatel() As String
            Get
                Return ResourceManager.GetString("RfsOdvodZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RfsOdvodZamestnavatelNew() As String
            Get
                Return ResourceManager.GetString("RfsOdvodZamestnavatelNew", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RfsOdvodZamestnavatelOld() As String
            Get
                Return ResourceManager.GetString("RfsOdvodZamestnavatelOld", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RfsOdvodZamestnavatelZnizeny() As String
            Get
                Return ResourceManager.GetString("RfsOdvodZamestnavatelZnizeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RFSZamestnavatel() As String
            Get
                Return ResourceManager.GetString("RFSZamestnavatel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RiadiaciDatumHodnota() As String
            Get
                Return ResourceManager.GetString("RiadiaciDatumHodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RiadnaDovolenka() As String
            Get
                Return ResourceManager.GetString("RiadnaDovolenka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Riadok() As String
            Get
                Return ResourceManager.GetString("Riadok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RiadokDP() As String
            Get
                Return ResourceManager.GetString("RiadokDP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RiadokNO() As String
            Get
                Return ResourceManager.GetString("RiadokNO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RiadokNOpredosly() As String
            Get
                Return ResourceManager.GetString("RiadokNOpredosly", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RiadokVykazu() As String
            Get
                Return ResourceManager.GetString("RiadokVykazu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RiadokVykazuDph() As String
            Get
                Return ResourceManager.GetString("RiadokVykazuDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RingTime() As String
            Get
                Return ResourceManager.GetString("RingTime", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RocNarokDovTyzdne() As String
            Get
                Return ResourceManager.GetString("RocNarokDovTyzdne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RocneZuctovanie() As String
            Get
                Return ResourceManager.GetString("RocneZuctovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RocneZuctovanieDane() As String
            Get
                Return ResourceManager.GetString("RocneZuctovanieDane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rodic() As String
            Get
                Return ResourceManager.GetString("Rodic", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RodicovskaDovolenka() As String
            Get
                Return ResourceManager.GetString("RodicovskaDovolenka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RodinnyStav() As String
            Get
                Return ResourceManager.GetString("RodinnyStav", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RodinnyStavEn() As String
            Get
                Return ResourceManager.GetString("RodinnyStavEn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RodinnyStavKod() As String
            Get
                Return ResourceManager.GetString("RodinnyStavKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RodinnyStavPodlaPohlavia() As String
            Get
                Return ResourceManager.GetString("RodinnyStavPodlaPohlavia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RodneCislo() As String
            Get
                Return ResourceManager.GetString("RodneCislo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RodneCisloZP() As String
            Get
                Return ResourceManager.GetString("RodneCisloZP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RodnePriezvisko() As String
            Get
                Return ResourceManager.GetString("RodnePriezvisko", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ROK() As String
            Get
                Return ResourceManager.GetString("ROK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokDalAktObd() As String
            Get
                Return ResourceManager.GetString("RokDalAktObd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokMaDatAktObd() As String
            Get
                Return ResourceManager.GetString("RokMaDatAktObd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokMesiac() As String
            Get
                Return ResourceManager.GetString("RokMesiac", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokObrat() As String
            Get
                Return ResourceManager.GetString("RokObrat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokObratAktObd() As String
            Get
                Return ResourceManager.GetString("RokObratAktObd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokSpatne() As String
            Get
                Return ResourceManager.GetString("RokSpatne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokTlakovejSkusky() As String
            Get
                Return ResourceManager.GetString("RokTlakovejSkusky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokVyroby() As String
            Get
                Return ResourceManager.GetString("RokVyroby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokyPredNastupom() As String
            Get
                Return ResourceManager.GetString("RokyPredNastupom", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RokyProperty() As String
            Get
                Return ResourceManager.GetString("RokyProperty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel() As String
            Get
                Return ResourceManager.GetString("Rozdiel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel00() As String
            Get
                Return ResourceManager.GetString("Rozdiel00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel01() As String
            Get
                Return ResourceManager.GetString("Rozdiel01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel02() As String
            Get
                Return ResourceManager.GetString("Rozdiel02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel03() As String
            Get
                Return ResourceManager.GetString("Rozdiel03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel04() As String
            Get
                Return ResourceManager.GetString("Rozdiel04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel05() As String
            Get
                Return ResourceManager.GetString("Rozdiel05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel06() As String
            Get
                Return ResourceManager.GetString("Rozdiel06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel07() As String
            Get
                Return ResourceManager.GetString("Rozdiel07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel08() As String
            Get
                Return ResourceManager.GetString("Rozdiel08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel09() As String
            Get
                Return ResourceManager.GetString("Rozdiel09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel10() As String
            Get
                Return ResourceManager.GetString("Rozdiel10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel11() As String
            Get
                Return ResourceManager.GetString("Rozdiel11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Rozdiel12() As String
            Get
                Return ResourceManager.GetString("Rozdiel12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_00() As String
            Get
                Return ResourceManager.GetString("RozdielAB_00", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property RozdielAB_01() As String
            Get
                Return ResourceManager.GetString("RozdielAB_01", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
