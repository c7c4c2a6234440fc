Option Strict On
Option Explicit On

Imports System

Namespace My.Resources

    Partial Friend Module EcoSunDataRes

        Friend ReadOnly Property OsvedcenieOsoba() As String
            Get
                Return ResourceManager.GetString("OsvedcenieOsoba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Otec() As String
            Get
                Return ResourceManager.GetString("Otec", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OtecInfo() As String
            Get
                Return ResourceManager.GetString("OtecInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OtecNevestyInfo() As String
            Get
                Return ResourceManager.GetString("OtecNevestyInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OtecNeznamy() As String
            Get
                Return ResourceManager.GetString("OtecNeznamy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OtecZenicha() As String
            Get
                Return ResourceManager.GetString("OtecZenicha", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OtecZenichaInfo() As String
            Get
                Return ResourceManager.GetString("OtecZenichaInfo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OtvoreneParagony() As String
            Get
                Return ResourceManager.GetString("OtvoreneParagony", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OUD() As String
            Get
                Return ResourceManager.GetString("OUD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OutlookEntryId() As String
            Get
                Return ResourceManager.GetString("OutlookEntryId", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Ovladanie() As String
            Get
                Return ResourceManager.GetString("Ovladanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OzKod() As String
            Get
                Return ResourceManager.GetString("OzKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Oznacenie() As String
            Get
                Return ResourceManager.GetString("Oznacenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OznaceniePriestoru() As String
            Get
                Return ResourceManager.GetString("OznaceniePriestoru", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OznacV() As String
            Get
                Return ResourceManager.GetString("OznacV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OznacVx() As String
            Get
                Return ResourceManager.GetString("OznacVx", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OznacX() As String
            Get
                Return ResourceManager.GetString("OznacX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Oznam() As String
            Get
                Return ResourceManager.GetString("Oznam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property P() As String
            Get
                Return ResourceManager.GetString("P", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property P_ico() As String
            Get
                Return ResourceManager.GetString("P_ico", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Palivo() As String
            Get
                Return ResourceManager.GetString("Palivo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PalivoCenaPlatiOd() As String
            Get
                Return ResourceManager.GetString("PalivoCenaPlatiOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PalivoCenaVyska() As String
            Get
                Return ResourceManager.GetString("PalivoCenaVyska", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PalivoCenaVyskaSDph() As String
            Get
                Return ResourceManager.GetString("PalivoCenaVyskaSDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PalivoDruh() As String
            Get
                Return ResourceManager.GetString("PalivoDruh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PalivoKod() As String
            Get
                Return ResourceManager.GetString("PalivoKod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PalivoNazov() As String
            Get
                Return ResourceManager.GetString("PalivoNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PalivoVozika() As String
            Get
                Return ResourceManager.GetString("PalivoVozika", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamDDS() As String
            Get
                Return ResourceManager.GetString("PamDDS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamSOLLATRA() As String
            Get
                Return ResourceManager.GetString("PamSOLLATRA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamSOLLATRACisloZmluvy() As String
            Get
                Return ResourceManager.GetString("PamSOLLATRACisloZmluvy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamSOLLATRAVyskaPrispevku() As String
            Get
                Return ResourceManager.GetString("PamSOLLATRAVyskaPrispevku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamKmen() As String
            Get
                Return ResourceManager.GetString("PamKmen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamKmenParametre() As String
            Get
                Return ResourceManager.GetString("PamKmenParametre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamKmenZdravotna() As String
            Get
                Return ResourceManager.GetString("PamKmenZdravotna", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamMzdyVypocet() As String
            Get
                Return ResourceManager.GetString("PamMzdyVypocet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamNemoc() As String
            Get
                Return ResourceManager.GetString("PamNemoc", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamPracovnyPomer() As String
            Get
                Return ResourceManager.GetString("PamPracovnyPomer", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamRodina() As String
            Get
                Return ResourceManager.GetString("PamRodina", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PamZrazky() As String
            Get
                Return ResourceManager.GetString("PamZrazky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PanikovaKovanie() As String
            Get
                Return ResourceManager.GetString("PanikovaKovanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Paragon() As String
            Get
                Return ResourceManager.GetString("Paragon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParagonOid() As String
            Get
                Return ResourceManager.GetString("ParagonOid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParagonVratenie() As String
            Get
                Return ResourceManager.GetString("ParagonVratenie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParagonVratenieOriginal() As String
            Get
                Return ResourceManager.GetString("ParagonVratenieOriginal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Paragraf68d() As String
            Get
                Return ResourceManager.GetString("Paragraf68d", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Parametre() As String
            Get
                Return ResourceManager.GetString("Parametre", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParentApt() As String
            Get
                Return ResourceManager.GetString("ParentApt", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParentCode() As String
            Get
                Return ResourceManager.GetString("ParentCode", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParentSprava() As String
            Get
                Return ResourceManager.GetString("ParentSprava", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParImpDochadzky() As String
            Get
                Return ResourceManager.GetString("ParImpDochadzky", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Parity() As String
            Get
                Return ResourceManager.GetString("Parity", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Park() As String
            Get
                Return ResourceManager.GetString("Park", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Partner() As String
            Get
                Return ResourceManager.GetString("Partner", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParZahHB() As String
            Get
                Return ResourceManager.GetString("ParZahHB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PausalnaHodnota() As String
            Get
                Return ResourceManager.GetString("PausalnaHodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PC() As String
            Get
                Return ResourceManager.GetString("PC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE() As String
            Get
                Return ResourceManager.GetString("PE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE01() As String
            Get
                Return ResourceManager.GetString("PE01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE02() As String
            Get
                Return ResourceManager.GetString("PE02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE03() As String
            Get
                Return ResourceManager.GetString("PE03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE04() As String
            Get
                Return ResourceManager.GetString("PE04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE05() As String
            Get
                Return ResourceManager.GetString("PE05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE06() As String
            Get
                Return ResourceManager.GetString("PE06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE07() As String
            Get
                Return ResourceManager.GetString("PE07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE08() As String
            Get
                Return ResourceManager.GetString("PE08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE09() As String
            Get
                Return ResourceManager.GetString("PE09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE10() As String
            Get
                Return ResourceManager.GetString("PE10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE11() As String
            Get
                Return ResourceManager.GetString("PE11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PE12() As String
            Get
                Return ResourceManager.GetString("PE12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PeciatkaFirmy() As String
            Get
                Return ResourceManager.GetString("PeciatkaFirmy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PegasCesta() As String
            Get
                Return ResourceManager.GetString("PegasCesta", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PegasPortCOM() As String
            Get
                Return ResourceManager.GetString("PegasPortCOM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PegasRychlost() As String
            Get
                Return ResourceManager.GetString("PegasRychlost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PegasZdielanie() As String
            Get
                Return ResourceManager.GetString("PegasZdielanie", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Percent() As String
            Get
                Return ResourceManager.GetString("Percent", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentHodnota() As String
            Get
                Return ResourceManager.GetString("PercentHodnota", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Percento() As String
            Get
                Return ResourceManager.GetString("Percento", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentoDane() As String
            Get
                Return ResourceManager.GetString("PercentoDane", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentoDennej() As String
            Get
                Return ResourceManager.GetString("PercentoDennej", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentoPF() As String
            Get
                Return ResourceManager.GetString("PercentoPF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentoPrispevku() As String
            Get
                Return ResourceManager.GetString("PercentoPrispevku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PercentoZlavy() As String
            Get
                Return ResourceManager.GetString("PercentoZlavy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Periodicita() As String
            Get
                Return ResourceManager.GetString("Periodicita", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Personalista() As String
            Get
                Return ResourceManager.GetString("Personalista", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pevne() As String
            Get
                Return ResourceManager.GetString("Pevne", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PF() As String
            Get
                Return ResourceManager.GetString("PF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PFPlatiDO() As String
            Get
                Return ResourceManager.GetString("PFPlatiDO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PFPlatiOD() As String
            Get
                Return ResourceManager.GetString("PFPlatiOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PFPlnyNazov() As String
            Get
                Return ResourceManager.GetString("PFPlnyNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PFPlnyNazovEn() As String
            Get
                Return ResourceManager.GetString("PFPlnyNazovEn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PFPoznamka() As String
            Get
                Return ResourceManager.GetString("PFPoznamka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PhmVlastneVozidlo() As String
            Get
                Return ResourceManager.GetString("PhmVlastneVozidlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI() As String
            Get
                Return ResourceManager.GetString("PI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI01() As String
            Get
                Return ResourceManager.GetString("PI01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI02() As String
            Get
                Return ResourceManager.GetString("PI02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI03() As String
            Get
                Return ResourceManager.GetString("PI03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI04() As String
            Get
                Return ResourceManager.GetString("PI04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI05() As String
            Get
                Return ResourceManager.GetString("PI05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI06() As String
            Get
                Return ResourceManager.GetString("PI06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI07() As String
            Get
                Return ResourceManager.GetString("PI07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI08() As String
            Get
                Return ResourceManager.GetString("PI08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI09() As String
            Get
                Return ResourceManager.GetString("PI09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI10() As String
            Get
                Return ResourceManager.GetString("PI10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI11() As String
            Get
                Return ResourceManager.GetString("PI11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PI12() As String
            Get
                Return ResourceManager.GetString("PI12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PiatyParameter() As String
            Get
                Return ResourceManager.GetString("PiatyParameter", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP() As String
            Get
                Return ResourceManager.GetString("PIOP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP01() As String
            Get
                Return ResourceManager.GetString("PIOP01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP02() As String
            Get
                Return ResourceManager.GetString("PIOP02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP03() As String
            Get
                Return ResourceManager.GetString("PIOP03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP04() As String
            Get
                Return ResourceManager.GetString("PIOP04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP05() As String
            Get
                Return ResourceManager.GetString("PIOP05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP06() As String
            Get
                Return ResourceManager.GetString("PIOP06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP07() As String
            Get
                Return ResourceManager.GetString("PIOP07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP08() As String
            Get
                Return ResourceManager.GetString("PIOP08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP09() As String
            Get
                Return ResourceManager.GetString("PIOP09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP10() As String
            Get
                Return ResourceManager.GetString("PIOP10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP11() As String
            Get
                Return ResourceManager.GetString("PIOP11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PIOP12() As String
            Get
                Return ResourceManager.GetString("PIOP12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan() As String
            Get
                Return ResourceManager.GetString("Plan", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan01() As String
            Get
                Return ResourceManager.GetString("Plan01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan02() As String
            Get
                Return ResourceManager.GetString("Plan02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan03() As String
            Get
                Return ResourceManager.GetString("Plan03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan04() As String
            Get
                Return ResourceManager.GetString("Plan04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan05() As String
            Get
                Return ResourceManager.GetString("Plan05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan06() As String
            Get
                Return ResourceManager.GetString("Plan06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan07() As String
            Get
                Return ResourceManager.GetString("Plan07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan08() As String
            Get
                Return ResourceManager.GetString("Plan08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan09() As String
            Get
                Return ResourceManager.GetString("Plan09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan10() As String
            Get
                Return ResourceManager.GetString("Plan10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan11() As String
            Get
                Return ResourceManager.GetString("Plan11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan12() As String
            Get
                Return ResourceManager.GetString("Plan12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan13() As String
            Get
                Return ResourceManager.GetString("Plan13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan14() As String
            Get
                Return ResourceManager.GetString("Plan14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan15() As String
            Get
                Return ResourceManager.GetString("Plan15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan16() As String
            Get
                Return ResourceManager.GetString("Plan16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan17() As String
            Get
                Return ResourceManager.GetString("Plan17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan18() As String
            Get
                Return ResourceManager.GetString("Plan18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan19() As String
            Get
                Return ResourceManager.GetString("Plan19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan20() As String
            Get
                Return ResourceManager.GetString("Plan20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan21() As String
            Get
                Return ResourceManager.GetString("Plan21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan22() As String
            Get
                Return ResourceManager.GetString("Plan22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan23() As String
            Get
                Return ResourceManager.GetString("Plan23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan24() As String
            Get
                Return ResourceManager.GetString("Plan24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan25() As String
            Get
                Return ResourceManager.GetString("Plan25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan26() As String
            Get
                Return ResourceManager.GetString("Plan26", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan27() As String
            Get
                Return ResourceManager.GetString("Plan27", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan28() As String
            Get
                Return ResourceManager.GetString("Plan28", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan29() As String
            Get
                Return ResourceManager.GetString("Plan29", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan30() As String
            Get
                Return ResourceManager.GetString("Plan30", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plan31() As String
            Get
                Return ResourceManager.GetString("Plan31", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlanAktivita() As String
            Get
                Return ResourceManager.GetString("PlanAktivita", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlanDruhHotel() As String
            Get
                Return ResourceManager.GetString("PlanDruhHotel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlanMesRokHotel() As String
            Get
                Return ResourceManager.GetString("PlanMesRokHotel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlanovaciKalendar() As String
            Get
                Return ResourceManager.GetString("PlanovaciKalendar", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlanovanyCasUdrzby() As String
            Get
                Return ResourceManager.GetString("PlanovanyCasUdrzby", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlanovanyFond() As String
            Get
                Return ResourceManager.GetString("PlanovanyFond", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlanServisuID() As String
            Get
                Return ResourceManager.GetString("PlanServisuID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlanUdrzbyOid() As String
            Get
                Return ResourceManager.GetString("PlanUdrzbyOid", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlastnajvPracTlak() As String
            Get
                Return ResourceManager.GetString("PlastnajvPracTlak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlastObjem() As String
            Get
                Return ResourceManager.GetString("PlastObjem", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlastPracTeplotaNajnizsia() As String
            Get
                Return ResourceManager.GetString("PlastPracTeplotaNajnizsia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlastPracTeplotaNajvyssia() As String
            Get
                Return ResourceManager.GetString("PlastPracTeplotaNajvyssia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlastSkusobnyTlak() As String
            Get
                Return ResourceManager.GetString("PlastSkusobnyTlak", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Platba() As String
            Get
                Return ResourceManager.GetString("Platba", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Plátca() As String
            Get
                Return ResourceManager.GetString("Plátca", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Platidlo() As String
            Get
                Return ResourceManager.GetString("Platidlo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatiDO() As String
            Get
                Return ResourceManager.GetString("PlatiDO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatiOD() As String
            Get
                Return ResourceManager.GetString("PlatiOD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatnaAktivacia() As String
            Get
                Return ResourceManager.GetString("PlatnaAktivacia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Platnost() As String
            Get
                Return ResourceManager.GetString("Platnost", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatnostDo() As String
            Get
                Return ResourceManager.GetString("PlatnostDo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatnostIK() As String
            Get
                Return ResourceManager.GetString("PlatnostIK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatnostKarty() As String
            Get
                Return ResourceManager.GetString("PlatnostKarty", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatnostOd() As String
            Get
                Return ResourceManager.GetString("PlatnostOd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatnostPreBanku() As String
            Get
                Return ResourceManager.GetString("PlatnostPreBanku", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlatobnyRok() As String
            Get
                Return ResourceManager.GetString("PlatobnyRok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlnenieDph() As String
            Get
                Return ResourceManager.GetString("PlnenieDph", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlnenieNormy() As String
            Get
                Return ResourceManager.GetString("PlnenieNormy", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlnyNazov() As String
            Get
                Return ResourceManager.GetString("PlnyNazov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PlnyNazovEn() As String
            Get
                Return ResourceManager.GetString("PlnyNazovEn", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PLU() As String
            Get
                Return ResourceManager.GetString("PLU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PNCit() As String
            Get
                Return ResourceManager.GetString("PNCit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PNMen() As String
            Get
                Return ResourceManager.GetString("PNMen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PnOsetrovMater() As String
            Get
                Return ResourceManager.GetString("PnOsetrovMater", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Pocet_hodin() As String
            Get
                Return ResourceManager.GetString("Pocet_hodin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetBlockov() As String
            Get
                Return ResourceManager.GetString("PocetBlockov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetClenov() As String
            Get
                Return ResourceManager.GetString("PocetClenov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDesatinnychMiest() As String
            Get
                Return ResourceManager.GetString("PocetDesatinnychMiest", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDeti() As String
            Get
                Return ResourceManager.GetString("PocetDeti", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDni() As String
            Get
                Return ResourceManager.GetString("PocetDni", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDniDoch() As String
            Get
                Return ResourceManager.GetString("PocetDniDoch", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDniInv() As String
            Get
                Return ResourceManager.GetString("PocetDniInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDniOtvorene() As String
            Get
                Return ResourceManager.GetString("PocetDniOtvorene", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDniOtvorenia() As String
            Get
                Return ResourceManager.GetString("PocetDniOtvorenia", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDniPlus() As String
            Get
                Return ResourceManager.GetString("PocetDniPlus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDniZdr() As String
            Get
                Return ResourceManager.GetString("PocetDniZdr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDrotov() As String
            Get
                Return ResourceManager.GetString("PocetDrotov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDrotovPramenov() As String
            Get
                Return ResourceManager.GetString("PocetDrotovPramenov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetDuplicit() As String
            Get
                Return ResourceManager.GetString("PocetDuplicit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetHod1Ks() As String
            Get
                Return ResourceManager.GetString("PocetHod1Ks", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetHodin() As String
            Get
                Return ResourceManager.GetString("PocetHodin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetHodinCrm() As String
            Get
                Return ResourceManager.GetString("PocetHodinCrm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetHodinDovolenka() As String
            Get
                Return ResourceManager.GetString("PocetHodinDovolenka", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetHodinNeprit() As String
            Get
                Return ResourceManager.GetString("PocetHodinNeprit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetHodNadcas25Percent() As String
            Get
                Return ResourceManager.GetString("PocetHodNadcas25Percent", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetHodNahrZaSviatok() As String
            Get
                Return ResourceManager.GetString("PocetHodNahrZaSviatok", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetKm() As String
            Get
                Return ResourceManager.GetString("PocetKm", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetKsZaHod() As String
            Get
                Return ResourceManager.GetString("PocetKsZaHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetKvartalov() As String
            Get
                Return ResourceManager.GetString("PocetKvartalov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetLAN() As String
            Get
                Return ResourceManager.GetString("PocetLAN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetListov() As String
            Get
                Return ResourceManager.GetString("PocetListov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetMeny() As String
            Get
                Return ResourceManager.GetString("PocetMeny", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetMeraniIzolacnehoOdporu() As String
            Get
                Return ResourceManager.GetString("PocetMeraniIzolacnehoOdporu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetMesiacov() As String
            Get
                Return ResourceManager.GetString("PocetMesiacov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetMesiacovSpet() As String
            Get
                Return ResourceManager.GetString("PocetMesiacovSpet", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetMesPreFiltrovaniePP() As String
            Get
                Return ResourceManager.GetString("PocetMesPreFiltrovaniePP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetMesPreZamPremiu() As String
            Get
                Return ResourceManager.GetString("PocetMesPreZamPremiu", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetMinut() As String
            Get
                Return ResourceManager.GetString("PocetMinut", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetMJ() As String
            Get
                Return ResourceManager.GetString("PocetMJ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetNedostatkov() As String
            Get
                Return ResourceManager.GetString("PocetNedostatkov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetOdstranenychNedostatkov() As String
            Get
                Return ResourceManager.GetString("PocetOdstranenychNedostatkov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetOpakovanychNotifikacii() As String
            Get
                Return ResourceManager.GetString("PocetOpakovanychNotifikacii", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetPlatenychClenov() As String
            Get
                Return ResourceManager.GetString("PocetPlatenychClenov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetPoistenych() As String
            Get
                Return ResourceManager.GetString("PocetPoistenych", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetPolov() As String
            Get
                Return ResourceManager.GetString("PocetPolov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetPoloziek() As String
            Get
                Return ResourceManager.GetString("PocetPoloziek", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetPrihlasenych() As String
            Get
                Return ResourceManager.GetString("PocetPrihlasenych", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetPriloh() As String
            Get
                Return ResourceManager.GetString("PocetPriloh", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetPripadov() As String
            Get
                Return ResourceManager.GetString("PocetPripadov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetRevidovanychKusov() As String
            Get
                Return ResourceManager.GetString("PocetRevidovanychKusov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetRiadkovDolnehoLoga() As String
            Get
                Return ResourceManager.GetString("PocetRiadkovDolnehoLoga", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetRiadkovHornehoLoga() As String
            Get
                Return ResourceManager.GetString("PocetRiadkovHornehoLoga", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetSpotovDen() As String
            Get
                Return ResourceManager.GetString("PocetSpotovDen", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetStanicNakladisk() As String
            Get
                Return ResourceManager.GetString("PocetStanicNakladisk", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetStran() As String
            Get
                Return ResourceManager.GetString("PocetStran", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetStranFDF() As String
            Get
                Return ResourceManager.GetString("PocetStranFDF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetUzivatelov() As String
            Get
                Return ResourceManager.GetString("PocetUzivatelov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property pocetUzZapltenychClenov() As String
            Get
                Return ResourceManager.GetString("pocetUzZapltenychClenov", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetVsetkych() As String
            Get
                Return ResourceManager.GetString("PocetVsetkych", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetZ() As String
            Get
                Return ResourceManager.GetString("PocetZ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetZacHod() As String
            Get
                Return ResourceManager.GetString("PocetZacHod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetZacMin() As String
            Get
                Return ResourceManager.GetString("PocetZacMin", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetZacPolhod() As String
            Get
                Return ResourceManager.GetString("PocetZacPolhod", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetZam() As String
            Get
                Return ResourceManager.GetString("PocetZam", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetZamesInv() As String
            Get
                Return ResourceManager.GetString("PocetZamesInv", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PocetZamesZdr() As String
            Get
                Return ResourceManager.GetString("PocetZamesZdr", resourceCulture)
            End Get
        End Property

    End Module
End Namespace
