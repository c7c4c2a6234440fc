' Builds the catalogue of access rights: agenda codes, each registered under an application type
' with a displayed name, plus a few function rights. VytvorCiselnikOpravneni is the entry point.
' It opens one UnitOfWorkSelneRix, has VytvorCiselnikOpravneniAgenda register the agendas, adds
' the function rights, has VymazNepouzivaneOpravnenia delete retired codes, and commits once at
' the end. VytvorCiselnikOpravneniAgenda calls VytvorOpravneniaNosice when the AldeRix flag is
' set. The public constants give other code the same strings that are registered here. Customer
' flags read from SpolocneAppData decide which optional entries and which displayed names are
' used.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
''' <summary>
''' Holds only shared methods and constants, so there is no instance state, and each call works
''' entirely through the unit of work it is given or creates.
''' </summary>
Public Class Opravnenia
    ''' <summary>
    ''' lAplikaciaData becomes the context of the one unit of work used for every step. lenRocne
    ''' only decides whether the routine runs at all.
    ''' </summary>
    Public Shared Sub VytvorCiselnikOpravneni(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        ' Only the Ciselniky value skips the routine; every other eRocneKonverzie value runs the
        ' whole build. On this path no unit of work is created and nothing is written.
        If lenRocne = eRocneKonverzie.Ciselniky Then Return
        ' Every registration and deletion below goes through this single unit of work. Nothing is
        ' committed by this method until CommitChanges at the end, so an exception thrown earlier
        ' leaves this method's changes uncommitted. VytvorCiselnikOpravneniAgenda also casts this
        ' unit of work's AplikaciaData to AplikaciaDataSelnerix.
        Dim luow = New UnitOfWorkSelneRix(lAplikaciaData)

        ' Agendas are registered first, then the five function rights through VytvorTypOpravnenia,
        ' then the deletions. Of these, only the BI right passes an explicit ePristup value. The
        ' other four take whatever default VytvorTypOpravnenia applies.
        VytvorCiselnikOpravneniAgenda(luow)
        ' The BI module's right the main window asks for before it offers the BI overviews (InitMdiOknaBI).
        Opravnenie.VytvorTypOpravnenia(luow, eAplikaciaTyp.BI, "PristupAgendaBI", "Prístup do agendy BI", "BI", ePristup.Povolené)
        ' The PU year-end run's right (012 FormRocnaPu enables its start button by it); refused for a new group.
        Opravnenie.VytvorTypOpravnenia(luow, eAplikaciaTyp.Pu, "PU_AktualizaciaRoka", "Aktualizácia roka", "Funkcie")
        ' The JU year-end run's right, read by 012 FormRocnaJu in the same way.
        Opravnenie.VytvorTypOpravnenia(luow, eAplikaciaTyp.Ju, "JU_AktualizaciaRoka", "Aktualizácia roka", "Funkcie")
        ' The month locks' right (014 MenuPU and MenuJU open ZamkyObdobi by it, which enables its editors by it too).
        Opravnenie.VytvorTypOpravnenia(luow, eAplikaciaTyp.Pu, "PU_ZamknutieObdobi", "Zamknutie období", "Funkcie")
        ' The trade module's right for the same window (014 ZamkyObdobi), also asked by MenuOasis's year lock.
        Opravnenie.VytvorTypOpravnenia(luow, eAplikaciaTyp.Oasis, "FENREVEL_ZamknutieObdobi", "Zamknutie období", "Funkcie")
        ' Deletes a fixed list of old codes on every run. None of those codes is registered in
        ' this class except through the two _nepouzivat constants, which are only ever deleted, so
        ' creating first and deleting afterwards does not remove anything created above.
        VymazNepouzivaneOpravnenia(luow)
        ' The single commit point for both the registrations and the deletions made in this call.
        luow.CommitChanges()

    End Sub

#Region "Agendy"
    ''' <summary>
    ''' The values, not the constant names, are the stored codes. If a value changes, the next run
    ''' registers it as a new code, and the record under the old value stays unless that old string
    ''' is added to VymazNepouzivaneOpravnenia.
    ''' </summary>
    Public Const AgendaOrganizacie = "Organizacie"
    Public Const AgendaOsoby = "Osoby"
    Public Const AgendaPrevadzky = "Prevadzky"
    Public Const AgendaObchodnePripady = "ObchodnePripady"
    Public Const AgendaServisnePripady = "ServisnePripady"
    Public Const AgendaProjekty = "Projekty"
    ''' <summary>
    ''' These two codes contain diacritics. They are also passed as their own displayed names, so
    ''' the stored code and the shown name are the same string.
    ''' </summary>
    Public Const AgendaZakazky = "Zákazky"
    Public Const AgendaReklamacie = "Reklamácie"
    Public Const AgendaKalendar = "Kalendar"
    Public Const AgendaUlohy = "Ulohy"
    Public Const AgendaZariadenia = "Zariadenia"
    Public Const AgendaZmluvy = "Zmluvy"
    Public Const AgendaSpravy = "Spravy"
    Public Const AgendaPosta = "Posta"
    Public Const AgendaPostMailingy = "PostMailingy"
    Public Const AgendaMailingy = "Mailingy"
    Public Const AgendaDistZoznamy = "DistZoznamy"
    Public Const AgendaKontaktneCisla = "KontaktneCisla"
    Public Const AgendaKomodity = "Komodity"
    Public Const AgendaDokumenty = "Dokumenty"
    Public Const AgendaVykazPrace = "VykazPrace"
    Public Const AgendaDochadzka = "Dochadzka"
    Public Const AgendaSkolenia = "Skolenia"
    Public Const AgendaSchvalovanie = "Schvalovanie"
    Public Const AgendaSchvalovanieDefinicie = "SchvalovanieDefinicie"
    Public Const AgendaSchvalovanieSablonyMailov = "SchvalovanieSablonyMailov"
    Public Const AgendaSchvalovanieSpravca = "SchvalovanieSpravca"

    ''' <summary>
    ''' The VTZ codes are registered under eAplikaciaTyp.Revizie, together with Prehliadky, Poruchy
    ''' zariadení, VTZOsvedceniaOsob and VTZSkolenia.
    ''' </summary>
    Public Const AgendaVTZZariadeniaElektricke = "VTZZariadeniaElektricke"
    Public Const AgendaVTZZariadeniaDraha = "VTZZariadeniaDraha"
    Public Const AgendaVTZZariadeniaPlynove = "VTZZariadeniaPlynove"

    Public Const AgendaVTZZariadeniaTlakove = "VTZZariadeniaTlakove"
    Public Const AgendaVTZZariadeniaZdvihacie = "VTZZariadeniaZdvihacie"
    Public Const AgendaVTZZariadeniaNezaradene = "VTZZariadeniaNezaradene"
    Public Const AgendaVTZZariadeniaPHP = "VTZZariadeniaPHP"
    Public Const AgendaVTZZariadeniaPoziarneUzavery = "VTZZariadeniaPoziarneUzavery"
    Public Const AgendaVTZZariadeniaHydranty = "VTZZariadeniaHydranty"

    ''' <summary>
    ''' The value Prehliadky is used in two ways. It is the code and the name for the Revizie
    ''' agenda, and it is only the displayed name for the UTZ inspection agenda, whose code is
    ''' UTZPrehliadky.
    ''' </summary>
    Public Const AgendaPrehliadkyZariadeni = "Prehliadky"
    ''' <summary>
    ''' This stored code contains a space and an accented letter. Its registered displayed name is
    ''' the shorter text Poruchy.
    ''' </summary>
    Public Const AgendaPoruchyZariadeni = "Poruchy zariadení"
    Public Const AgendaVTZOsvedceniaOsob = "VTZOsvedceniaOsob"
    Public Const AgendaVTZSkolenia = "VTZSkolenia"
    ''' <summary>
    ''' Grouped with the inspection constants, but registered under eAplikaciaTyp.Oasis.
    ''' </summary>
    Public Const AgendaRekapitulaciaSklFENREVEL = "RekapitulaciaSklFENREVEL"

    ''' <summary>
    ''' The PAM codes are registered under eAplikaciaTyp.Pam, near the end of
    ''' VytvorCiselnikOpravneniAgenda. The constant names are used as they stand, including
    ''' AgendaPesonalneUdajePAM.
    ''' </summary>
    Public Const AgendaPrikazyNaUhraduPAM = "PrikazyUhrPAM"
    Public Const AgendaPracovnePomery = "PracovnePomery"
    Public Const AgendaZrazkyPAM = "ZrazkyPAM"
    Public Const AgendaDochadzkaPAM = "DochadzkaPAM"
    Public Const AgendaPrispevkyNaStravuPAM = "PrispevkyNaStravuPAM"
    Public Const AgendaVypocitaneMzdy = "VypocitaneMzdy"
    Public Const AgendaNepritomnostPam = "NepritomnostPam"
    Public Const AgendaOdchylkyPam = "OdchylkyPam"
    Public Const AgendaZakladneMzdovePAM = "ZakladneMzdovePAM"
    Public Const AgendaRodinniPrislusniciPAM = "RodinniPrislusniciPAM"
    Public Const AgendaRocneZuctovanieDanePAM = "RocneZuctovanieDanePAM"
    Public Const AgendaPesonalneUdajePAM = "PesonalneUdajePAM"
    Public Const AgendaCiselnikyPam = "CiselnikyPAM"
    Public Const AgendaRlfoOznamenia = "RlfoOznamenia"
    Public Const AgendaCasoveParametrePAM = "CasoveParametrePAM"


    ''' <summary>
    ''' The UTZ codes are registered under eAplikaciaTyp.UTZ. Their displayed names repeat several
    ''' Revizie names, such as Elektrické zariadenia, so only the code together with the application
    ''' type tells them apart.
    ''' </summary>
    Public Const AgendaUTZZariadeniaDopravne = "UTZZariadeniaDopravne"
    Public Const AgendaUTZZariadeniaElektricke = "UTZZariadeniaElektricke"
    Public Const AgendaUTZZariadeniaPlynove = "UTZZariadeniaPlynove"

    Public Const AgendaUTZZariadeniaTlakove = "UTZZariadeniaTlakove"
    Public Const AgendaUTZZariadeniaZdvihacie = "UTZZariadeniaZdvihacie"
    Public Const AgendaUTZKontajnery = "UTZKontajnery"
    Public Const AgendaUTZPrehliadky = "UTZPrehliadky"

    ''' <summary>
    ''' The stored value begins with CmmStroje rather than the Cmms prefix used by the other codes
    ''' in this group. Code that checks this right must use the constant, not a string built from
    ''' the prefix.
    ''' </summary>
    Public Const AgendaCmmsZariadenia = "CmmStrojeZariadenia"
    Public Const AgendaCmmsPoruchyPoziadavky = "CmmsPoruchyPoziadavky"
    Public Const AgendaCmmsPlanovanaUdrzba = "CmmsPlanovanaUdrzba"
    Public Const AgendaCmmsVykony = "CmmsVykony"
    Public Const AgendaCmmsDefiniciaPlanuUdrzby = "CmmsDefiniciaPlanuUdrzby"

    ''' <summary>
    ''' Despite the Pu prefix, these codes are registered under eAplikaciaTyp.Ucto. The PU year-end
    ''' and month-lock function rights in VytvorCiselnikOpravneni use eAplikaciaTyp.Pu instead.
    ''' </summary>
    Public Const AgendaPuPokladnicneDoklady = "PuPokladnicneDoklady"
    Public Const AgendaPuBankoveVypisy = "PuBankoveVypisy"
    Public Const AgendaPuDennik = "PuDennik"
    Public Const AgendaPuUctovnaDavka = "PuUctovnaDavka"
    Public Const AgendaPuOdpisovanyMajetok = "PuOdpisovanyMajetok"
    Public Const AgendaPuOstatnyMajetok = "PuOstatnyMajetok"

    ''' <summary>
    ''' All ten Shop codes are registered unconditionally under eAplikaciaTyp.Shop.
    ''' </summary>
    Public Const AgendaShopPredaj = "ShopPredaj"
    Public Const AgendaShopDennaUzavierka = "ShopDennaUzavierka"
    Public Const AgendaShopPrehlad = "ShopPrehlad"
    Public Const AgendaShopPrehladPolozky = "ShopPrehladPolozky"
    Public Const AgendaShopZasuvka = "ShopZasuvka"
    Public Const AgendaShopKarty = "ShopKarty"
    Public Const AgendaShopPlatidla = "ShopPlatidla"
    Public Const AgendaShopPokladne = "ShopPokladne"
    Public Const AgendaShopPocitace = "ShopPocitace"
    Public Const AgendaShopZakaznickeKarty = "ShopZakaznickeKarty"


    ''' <summary>
    ''' Codes for the Oasis application type. The catalogue, cards, documents and their items,
    ''' advances, offers, internal movements, inventory, stores and price lists all share one
    ''' application type.
    ''' </summary>
    Public Const AgendaOasisKatalog = "OasisKatalog"

    Public Const AgendaOasisKarty = "OasisKarty"
    Public Const AgendaOasisKartyNeskladove = "OasisKartyNeskladove"
    Public Const AgendaOasisKartyObaly = "OasisKartyObaly"
    Public Const AgendaOasisKartyKomis = "OasisKartyKomis"
    Public Const AgendaOasisFaDlVE = "OasisFaDlVE"
    Public Const AgendaOasisFaDlPE = "OasisFaDlPE"
    Public Const AgendaOasisPdfOD = "OasisPdfOD"
    Public Const AgendaOasisPdfOV = "OasisPdfOV"
    Public Const AgendaOasisPredD = "OasisPredD"
    Public Const AgendaOasisPredV = "OasisPredV"
    Public Const AgendaOasisCenPon = "OasisCenPon"
    Public Const AgendaOasisCenDop = "OasisCenDop"
    Public Const AgendaOasisVI = "OasisVI"
    Public Const AgendaOasisPI = "OasisPI"
    Public Const AgendaOasisInv = "OasisInv"
    ''' <summary>
    ''' These two values are never registered here. They are only passed to ZmazTypOpravneniaAgenda,
    ''' which removes them on every run.
    ''' </summary>
    Public Const AgendaOasisPol_nepouzivat = "OasisPol"
    Public Const AgendaOasisPolOBJ_nepouzivat = "OasisPolOBJ"
    Public Const AgendaOasisPolPFV_OBJD = "OasisPolPFV_OBJD"
    Public Const AgendaOasisPolPFD_OBJV = "OasisPolPFD_OBJV"
    Public Const AgendaOasisPolVE = "OasisPolVE"
    Public Const AgendaOasisPolPE = "OasisPolPE"
    Public Const AgendaOasisPolVI = "OasisPolVI"
    Public Const AgendaOasisPolPI = "OasisPolPI"
    Public Const AgendaOasisSklady = "OasisSklady"
    Public Const AgendaOasisCenniky = "OasisCenniky"
    Public Const AgendaOasisPolozkyCennikov = "OasisPolozkyCennikov"
    Public Const AgendaOasisPredkont = "OasisPredkont"
    Public Const AgendaOasisUctDoklady = "OasisUctDoklady"
    Public Const AgendaOasisPrikazyAParamUhr = "OasisPrikazyAParamUhr"
    Public Const AgendaOasisVzajAJednSmerZapocty = "OasisVzajAJednSmerZapocty"

    ''' <summary>
    ''' Code-list agendas of the Oasis module. They are registered in the same order as they are
    ''' declared here.
    ''' </summary>
    Public Const AgendaOasisCisHS = "OasisCisHS"
    Public Const AgendaOasisCisParameterSkupina = "OasisCisParameterSkupina"
    Public Const AgendaOasisCisTS = "OasisCisTS"
    Public Const AgendaOasisCisMJ = "OasisCisMJ"
    Public Const AgendaOasisCisTypDokl = "OasisCisTypDokl"
    Public Const AgendaOasisCisTypPoh = "OasisCisTypPoh"
    Public Const AgendaOasisCisCislRad = "OasisCisCislRad"

    Public Const AgendaOasisCisMnozZlav = "OasisCisMnozZlav"
    Public Const AgendaOasisCisObratZlav = "OasisCisObratZlav"
    Public Const AgendaOasisCisTovOdbZlav = "OasisCisTovOdbZlav"
    Public Const AgendaOasisCisKurzList = "OasisCisKurzList"
    Public Const AgendaOasisCisDphSadz = "OasisCisDphSadz"
    Public Const AgendaOasisCisDphPln = "OasisCisDphPln"
    Public Const AgendaOasisCisColSadz = "OasisCisColSadz"
    Public Const AgendaOasisCisKartaStavSarza = "OasisCisKartaStavSarza"


    ''' <summary>
    ''' Registered only when the Renvinia flag is set.
    ''' </summary>
    Public Const AgendaOasisLenSkenovanieVyrobnychOperacii = "OasisLenSkenovanieVyrobnychOperacii"


    ''' <summary>
    ''' Registered under eAplikaciaTyp.BiReport, which is a different application type from
    ''' eAplikaciaTyp.BI used for the PristupAgendaBI function right.
    ''' </summary>
    Public Const AgendaBiPrehlady = "BiPrehlady"

#End Region

    ''' <summary>
    ''' Registers each agenda by application type, displayed name and code, but does not commit, so
    ''' the caller must call CommitChanges. Most entries are registered for every installation. The
    ''' customer flags Pravnik, Welnedor, Renvinia and AldeRix add entries or change which names
    ''' are shown.
    ''' </summary>
    Public Shared Sub VytvorCiselnikOpravneniAgenda(luow As UnitOfWorkSun)
        ' AplikaciaData is cast to AplikaciaDataSelnerix, so a unit of work whose AplikaciaData is
        ' of another type throws InvalidCastException here. The Pravnik and Welnedor variants
        ' register the same three codes as the other branch and differ only in the displayed
        ' names.
        If CType(luow.AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Pravnik Or CType(luow.AplikaciaData, AplikaciaDataSelnerix).SpolocneAppData.Welnedor Then
            ' The names come from the Konstanty.STR_ strings instead of resources. The codes are
            ' unchanged, so rights granted under these codes keep working whichever branch ran.
            Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.RedAdr, Konstanty.STR_Klienti, AgendaOrganizacie)
            Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.RedAdr, Konstanty.STR_Kontakty, AgendaOsoby)
            Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, Konstanty.STR_Spisy, AgendaProjekty)
        Else
            ' The names are read from two resource classes, Resources and SelneRixDataRes, so the
            ' displayed text follows those resources.
            Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.RedAdr, My.Resources.Resources.Organizácie, AgendaOrganizacie)
            Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.RedAdr, My.Resources.SelneRixDataRes.Osoby, AgendaOsoby)
            Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Projekty, AgendaProjekty)
        End If
        ' From here on, entries are registered regardless of the Pravnik or Welnedor flags.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.RedAdr, My.Resources.Resources.Prevádzky, AgendaPrevadzky)
        ' In the entries below, some names come from resources and some are literal Slovak text,
        ' which does not change with the resource culture.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Obchodné_prípady, AgendaObchodnePripady)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Servisné_prípady, AgendaServisnePripady)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Úlohy, AgendaUlohy)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.SelneRixDataRes.Zariadenia, AgendaZariadenia)
        ' The code string Zmluvy is also passed as the displayed name, just as Zakazky and
        ' Reklamacie are further down.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, AgendaZmluvy, AgendaZmluvy)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Správy, AgendaSpravy)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.SelneRixDataRes.Mailingy, AgendaMailingy)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.SelneRixDataRes.PostMailing, AgendaPostMailingy)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Distribučné_zoznamy, AgendaDistZoznamy)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Kontaktné_čísla, AgendaKontaktneCisla)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Komodity, AgendaKomodity)
        ' A literal name, whereas the neighbouring Ugo entries use resource names.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Dokumenty a prílohy", AgendaDokumenty)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, My.Resources.Resources.Pošta, AgendaPosta)

        ' The name Školenia is registered again under Revizie with the code VTZSkolenia, so the
        ' same displayed text appears under two application types.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Školenia", AgendaSkolenia)

        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Schvaľovanie", AgendaSchvalovanie)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Schvaľovanie - Definície", AgendaSchvalovanieDefinicie)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Schvaľovanie - Šablóny mailov", AgendaSchvalovanieSablonyMailov)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Schvaľovanie - Správca", AgendaSchvalovanieSpravca)


        ' Here the code itself, with its diacritics, is passed as the displayed name.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, AgendaZakazky, AgendaZakazky)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, AgendaReklamacie, AgendaReklamacie)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Výkazy práce", AgendaVykazPrace)

        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Dochádzka", AgendaDochadzka)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ugo, "Kalendár", AgendaKalendar)

        ' Žeriavová dráha is registered before the electrical devices, although the constants
        ' declare the electrical code first.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Žeriavová dráha", AgendaVTZZariadeniaDraha)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Elektrické zariadenia", AgendaVTZZariadeniaElektricke)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Plynové zariadenia", AgendaVTZZariadeniaPlynove)

        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Tlakové zariadenia", AgendaVTZZariadeniaTlakove)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Zdvíhacie zariadenia", AgendaVTZZariadeniaZdvihacie)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Nezaradené zariadenia", AgendaVTZZariadeniaNezaradene)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "PHP zariadenia", AgendaVTZZariadeniaPHP)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Požiarne uzávery", AgendaVTZZariadeniaPoziarneUzavery)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Nástenné hydranty", AgendaVTZZariadeniaHydranty)

        ' The code is passed as the name, so this agenda is shown as Prehliadky.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, AgendaPrehliadkyZariadeni, AgendaPrehliadkyZariadeni)

        ' The name here is Poruchy, while the stored code is Poruchy zariadení.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Poruchy", AgendaPoruchyZariadeni)

        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Osvedčenia osôb", AgendaVTZOsvedceniaOsob)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Revizie, "Školenia", AgendaVTZSkolenia)

        ' The UTZ block includes Dopravné zariadenia and Kontajnery, which have no counterpart in
        ' the Revizie block.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.UTZ, "Dopravné zariadenia", AgendaUTZZariadeniaDopravne)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.UTZ, "Elektrické zariadenia", AgendaUTZZariadeniaElektricke)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.UTZ, "Plynové zariadenia", AgendaUTZZariadeniaPlynove)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.UTZ, "Tlakové zariadenia", AgendaUTZZariadeniaTlakove)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.UTZ, "Zdvíhacie zariadenia", AgendaUTZZariadeniaZdvihacie)

        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.UTZ, "Kontajnery", AgendaUTZKontajnery)


        ' The name Prehliadky comes from the Revizie constant, but the code is UTZPrehliadky, so
        ' this right is separate from the Revizie inspections right.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.UTZ, AgendaPrehliadkyZariadeni, AgendaUTZPrehliadky)


        ' Each of the five Cmms codes declared above is registered here.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Cmms, "Stroje a zariadenia", AgendaCmmsZariadenia)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Cmms, "Definícia plánu údržby", AgendaCmmsDefiniciaPlanuUdrzby)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Cmms, "Plánovaná údržba", AgendaCmmsPlanovanaUdrzba)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Cmms, "Poruchy a požiadavky", AgendaCmmsPoruchyPoziadavky)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Cmms, "Všetky výkony", AgendaCmmsVykony)
        ' The six Pu-prefixed codes are registered here under eAplikaciaTyp.Ucto.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ucto, "Pokladničné doklady", AgendaPuPokladnicneDoklady)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ucto, "Bankové výpisy", AgendaPuBankoveVypisy)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ucto, "Denník", AgendaPuDennik)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ucto, "Účtovná dávka", AgendaPuUctovnaDavka)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ucto, "Odpisovaný majetok", AgendaPuOdpisovanyMajetok)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Ucto, "Ostatný majetok", AgendaPuOstatnyMajetok)

        ' The application type is set only by this argument. RekapitulaciaSklFENREVEL sits among the
        ' inspection constants, yet it is registered under Oasis.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Rekapitulácia skladu", AgendaRekapitulaciaSklFENREVEL)

        ' Registration of the stores, the catalogue and the card types of the Oasis module.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Sklady", AgendaOasisSklady)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Katalóg", AgendaOasisKatalog)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Karty - skladové", AgendaOasisKarty)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Karty - neskladové položky", AgendaOasisKartyNeskladove)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Karty - obaly", AgendaOasisKartyObaly)

        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Karty - komis", AgendaOasisKartyKomis)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "FA / DL vystavené", AgendaOasisFaDlVE)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "FA / DL došlé", AgendaOasisFaDlPE)
        ' The pro-forma codes are paired with names as follows: PdfOD is shown as vystavené/OBJD
        ' and PdfOV as došlé/OBJV.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Predfaktúry vystavené/OBJD", AgendaOasisPdfOD)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Predfaktúry došlé/OBJV", AgendaOasisPdfOV)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Položky PFV/OBJD", AgendaOasisPolPFV_OBJD)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Položky PFD/OBJV", AgendaOasisPolPFD_OBJV)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Položky FA/DL vystavených", AgendaOasisPolVE)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Položky FA/DL došlých", AgendaOasisPolPE)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Položky interného výdaja", AgendaOasisPolVI)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Položky interného príjmu", AgendaOasisPolPI)

        ' For advances, PredV is shown as vystavené and PredD as došlé.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Preddavky vystavené", AgendaOasisPredV)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Preddavky došlé", AgendaOasisPredD)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Cenové ponuky", AgendaOasisCenPon)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Cenové dopyty", AgendaOasisCenDop)

        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Interný výdaj", AgendaOasisVI)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Interný príjem", AgendaOasisPI)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Inventúra", AgendaOasisInv)


        ' Oasis code lists. Each code and its name are fixed and do not depend on any flag.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Hospodárske strediská", AgendaOasisCisHS)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Skupiny parametrov", AgendaOasisCisParameterSkupina)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Tovarové skupiny", AgendaOasisCisTS)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Merné jednotky", AgendaOasisCisMJ)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Typy dokladov", AgendaOasisCisTypDokl)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Typy pohybov", AgendaOasisCisTypPoh)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Číselné rady", AgendaOasisCisCislRad)

        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Množstevné zľavy", AgendaOasisCisMnozZlav)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Obratové zľavy", AgendaOasisCisObratZlav)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Tovarovo-odberateľské zľavy", AgendaOasisCisTovOdbZlav)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Kurzové lístky", AgendaOasisCisKurzList)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "DPH Sadzby", AgendaOasisCisDphSadz)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "DPH Plnenie", AgendaOasisCisDphPln)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Colné sadzobníky", AgendaOasisCisColSadz)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Stavy šarží na kartách", AgendaOasisCisKartaStavSarza)

        ' This agenda is created only when Renvinia is set. VymazNepouzivaneOpravnenia never
        ' removes it, so turning the flag off does not take away a record registered in an earlier
        ' run.
        If luow.AplikaciaData.SpolocneAppData.Renvinia _
            Then Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Umožniť len skenovanie výrobných operácií", AgendaOasisLenSkenovanieVyrobnychOperacii)

        ' Payment orders and offsets are registered whatever the Renvinia flag is.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Príkazy na úhradu a parametre homebanking-u", AgendaOasisPrikazyAParamUhr)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Vzájomné a jednostranné zápočty", AgendaOasisVzajAJednSmerZapocty)


        ' The price lists and their items are registered as two separate rights.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Cenníky", AgendaOasisCenniky)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Oasis, "Položky cenníkov", AgendaOasisPolozkyCennikov)

        ' The fiscal cash register and customer-card agendas, registered unconditionally.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Predaj cez pokladňu", AgendaShopPredaj)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Denné uzávierky", AgendaShopDennaUzavierka)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Prehľad predaja", AgendaShopPrehlad)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Prehľad položiek", AgendaShopPrehladPolozky)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Peňažná zásuvka", AgendaShopZasuvka)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Skladové karty", AgendaShopKarty)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Druhy platidiel", AgendaShopPlatidla)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Fiškálne pokladne", AgendaShopPokladne)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Počítače", AgendaShopPocitace)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Shop, "Zákaznícke karty", AgendaShopZakaznickeKarty)

        ' Registered under eAplikaciaTyp.BiReport, not eAplikaciaTyp.BI.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.BiReport, "BI prehľady", AgendaBiPrehlady)

        'Pre prehliadacov su tu opravnenia na jednotlive moduly PAM
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Príkazy na úhradu", AgendaPrikazyNaUhraduPAM)
        ' Every PAM code declared in the constants is registered in this block.
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Pracovné pomery", AgendaPracovnePomery)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Zrážky zo mzdy", AgendaZrazkyPAM)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Evidencia dochádzky", AgendaDochadzkaPAM)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Príspevky na stravu", AgendaPrispevkyNaStravuPAM)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Vypočítané mzdové údaje", AgendaVypocitaneMzdy)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Neprítomnosti na pracovisku", AgendaNepritomnostPam)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Odchýlky zamestnanca", AgendaOdchylkyPam)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Základné mzdové položky", AgendaZakladneMzdovePAM)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Rodinní príslušníci", AgendaRodinniPrislusniciPAM)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Ročné zúčtovanie dane", AgendaRocneZuctovanieDanePAM)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Personálne údaje PAM", AgendaPesonalneUdajePAM)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Číselníky modulu PAM", AgendaCiselnikyPam)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Registračné listy FO a oznámenia ZP", AgendaRlfoOznamenia)
        Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Pam, "Časové parametre PAM", AgendaCasoveParametrePAM)

        ' This is the only path to VytvorOpravneniaNosice. Without the AldeRix flag, no Nosice
        ' agenda is registered.
        If luow.AplikaciaData.SpolocneAppData.AldeRix Then VytvorOpravneniaNosice(luow)


    End Sub

    ''' <summary>
    ''' Registers one agenda under Nosice for each type returned by AldeRixData.TypyNosicov, using
    ''' the type's Nazov as the name and KodOpravneniaAgenda as the code. When the list is empty,
    ''' nothing is registered. VymazNepouzivaneOpravnenia does not touch Nosice codes.
    ''' </summary>
    Private Shared Sub VytvorOpravneniaNosice(luow As UnitOfWorkSun)
        ' The carrier types are read from data on each run, so the number of Nosice agendas
        ' follows the stored types. For example, three types give three registrations.
        Dim ltypyNosic = AldeRixData.TypyNosicov(luow)
        For Each lTyp In ltypyNosic
            ' Both the displayed name and the code come from the type record, so editing a type's
            ' KodOpravneniaAgenda registers a new code on the next run.
            Opravnenie.VytvorOpravneniaAgenda(luow, eAplikaciaTyp.Nosice, lTyp.Nazov, lTyp.KodOpravneniaAgenda)
        Next


    End Sub

    ''' <summary>
    ''' Removes the listed codes, each under its own application type. The codes are literal
    ''' strings, except the two Oasis ones, which are never registered by
    ''' VytvorCiselnikOpravneniAgenda. Takes UnitOfWorkSelneRix and does not commit, so the caller
    ''' commits.
    ''' </summary>
    Public Shared Sub VymazNepouzivaneOpravnenia(uow As UnitOfWorkSelneRix)
        ' Ugo codes removed on every run.
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Ugo, "VlastneUlohy")
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Ugo, "VlastnePripady")

        ' Six Cmms codes removed on every run. None of them is among the Cmms codes registered
        ' above.
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Cmms, "CmmsKalendar")
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Cmms, "CmmsVykazPrace")
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Cmms, "CmmsDokumenty")
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Cmms, "CmmsOsoby")
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Cmms, "CmmsVlastnaFirma")
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Cmms, "CmmsZadaniePoruchy")
        ' This Pam code differs from the registered VypocitaneMzdy, so this deletion does not
        ' touch the current PAM agenda for calculated wages.
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Pam, "MzdoveVypocitane")


        ' Uses the two _nepouzivat constants, so these deletions match exactly the strings
        ' declared in the region.
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Oasis, AgendaOasisPolOBJ_nepouzivat)
        Opravnenie.ZmazTypOpravneniaAgenda(uow, eAplikaciaTyp.Oasis, AgendaOasisPol_nepouzivat)
    End Sub

End Class
End Namespace
