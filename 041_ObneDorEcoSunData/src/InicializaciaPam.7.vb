' Seeds and reconciles wage item definitions and the rows that drive printing of the payroll sheet
' (tPamPolozkaMzdovyList), all through an XPO unit of work supplied by the caller.
' KontrolaNovejMzdovejPolozky looks items up by code and creates a missing item, or the timed item
' linked to it; it fills the full set of flags only on an item it has just created.
' KontrolaPoloziekTlaceMzdovehoListu drives the sheet rows. PripravPreSkontroluj and
' PripravPreSkontrolujPPParametre read a property's description from its attributes by reflection
' and pass it to Skontroluj, which inserts or updates one row keyed by MzdPolozka and commits.
' Rows for computed wage definitions are added next, then everything is committed and the M964
' rows are deleted last.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Partial Public Class InicializaciaPam

    Private Sub KontrolaNovejMzdovejPolozky(ByVal uow As UnitOfWorkEcoSun, lMzdPolKod As String, ByVal lKod As String, ByVal lNazov As String, ByVal lPoradie As Integer, ByVal lHrubaMzda As Boolean, ByVal lCistaMzda As Boolean, ByVal lZakladDane As Boolean, ByVal lOstatneZrazky As Boolean, ByVal lMinimalnaMzda As Boolean, ByVal lPriemerPrePPU As enumKamPriemerPPU,
                                            ByVal lSocialnyFond As Boolean, ByVal lZdravotne As Boolean, ByVal lNemocenske As Boolean, ByVal lStarobne As Boolean, ByVal lInvalidne As Boolean, ByVal lVNezamestnanosti As Boolean, ByVal lUrazove As Boolean, ByVal lGarancne As Boolean, ByVal lRezervnyFond As Boolean,
                                            ByVal lZnamienkoPaska As String, ByVal lTlacNaPasku As Boolean, ByVal lSkupinaZobrazenia As Integer, ByVal lPopis As String, ByVal lKtoryPriemer As enumKtoryPriemer, ByVal lCasovaMzdovaPolozka As tDefiniciaMzdovaPolozka, ByVal lSposobVypoctuVstupneMzdove As enumSposobVypoctuZakladnejMzdovejZlozky,
                                            ByVal lViditelnost As enumViditelnostMzdovychPoloziek, ByVal lIbaNaVyplatu As Boolean, ByVal lNepenaznePlnenie As Boolean, ByVal lMeniEvidencnyStav As Boolean, ByVal lCasova As Boolean, ByVal lSkupina As enumSkupinaMzdovejPolozky, ByVal lTestovatUdaj1 As Boolean, ByVal lUdaj1Od As Decimal, ByVal lUdaj1Do As Decimal, ByVal lTestovatUdaj2 As Boolean, ByVal lUdaj2Od As Decimal, ByVal lUdaj2Do As Decimal, lTypOdchylky As enumTypOdchylky)

        ' MzdovaPolozka ends up as the parent item in the timed branch and as the item for lKod in
        ' the other branch, so the block at the end works on whichever one was found or created.
        Dim MzdovaPolozka As tDefiniciaMzdovaPolozka = Nothing
        ' Only the non-timed branch sets this to True, and only when it has just created the item,
        ' so the full property assignment at the end never touches existing records or the timed
        ' branch.
        Dim odchylkaNova As Boolean = False
        Dim ibaOdchylka As Boolean = False
        If lCasova Then
            ' In the timed branch lMzdPolKod names the existing item that should own the timed
            ' item, and lKod is the code of the timed item itself.
            MzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), lMzdPolKod))
            Dim CasovaPolozka As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), lKod))
            If MzdovaPolozka IsNot Nothing Then
                ' The timed item is created and linked only when no item with code lKod exists
                ' yet, so calling this again with the same codes changes nothing.
                If CasovaPolozka Is Nothing Then
                    ' The timed item is created with no parent, marked as a main item and given a
                    ' fresh Guid Oid.
                    CasovaPolozka = New tDefiniciaMzdovaPolozka(uow) With {.RodicMzdovejPolozky = Nothing, .Kod = lKod, .Nazov = lNazov, .HlavnaMzdovaPolozka = True, .Oid = Guid.NewGuid}
                    ' The parent is pointed at the new timed item, and only the display and
                    ' ordering properties in the lines below are copied onto it.
                    MzdovaPolozka.CasovaMzdovaPolozka = CasovaPolozka
                    MzdovaPolozka.SkupinaZobrazenia = lSkupinaZobrazenia
                    MzdovaPolozka.TypOdchylky = lTypOdchylky
                    MzdovaPolozka.Viditelnost = lViditelnost
                    MzdovaPolozka.Skupina = lSkupina
                    MzdovaPolozka.TlacNaPasku = lTlacNaPasku
                    MzdovaPolozka.Poradie = lPoradie
                    odchylkaNova = False
                End If
            End If
        Else
            Dim hlMzdovaPolozka As tDefiniciaMzdovaPolozka = Nothing
            ' The literal "IbaOdchylka" replaces a parent code, so hlMzdovaPolozka stays Nothing
            ' and the new item gets no parent. For example, lMzdPolKod = "IbaOdchylka" with lKod =
            ' "X1" creates X1 with RodicMzdovejPolozky = Nothing.
            If lMzdPolKod = "IbaOdchylka" Then
                ibaOdchylka = True
            Else
                hlMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), lMzdPolKod))
            End If
            ' When the parent code is given but no item with that code exists, nothing is created
            ' and odchylkaNova stays False.
            If hlMzdovaPolozka IsNot Nothing Or ibaOdchylka Then
                MzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), lKod))
                If MzdovaPolozka Is Nothing Then
                    odchylkaNova = True
                    MzdovaPolozka = New tDefiniciaMzdovaPolozka(uow) With {.RodicMzdovejPolozky = hlMzdovaPolozka, .Kod = lKod, .Nazov = lNazov}
                    ' The new item first gets testing off and zero bounds here; the block below
                    ' then sets TestovatUdaj1 through Udaj2Do again from the caller's values.
                    NaplnTestovanieOdchylky(MzdovaPolozka, False, 0D, 0D, False, 0D, 0D)
                End If
            End If
        End If
        ' Nothing here is committed, so the new or changed objects stay in uow until the caller
        ' commits it.
        If odchylkaNova Then
            If MzdovaPolozka IsNot Nothing Then
                MzdovaPolozka.Poradie = lPoradie
                MzdovaPolozka.HrubaMzda = lHrubaMzda
                MzdovaPolozka.CistaMzda = lCistaMzda
                MzdovaPolozka.ZakladDane = lZakladDane
                MzdovaPolozka.OstatneZrazky = lOstatneZrazky
                MzdovaPolozka.MinimalnaMzda = lMinimalnaMzda
                MzdovaPolozka.PriemerPrePPU = lPriemerPrePPU
                MzdovaPolozka.SocialnyFond = lSocialnyFond
                MzdovaPolozka.Zdravotne = lZdravotne
                MzdovaPolozka.Nemocenske = lNemocenske
                MzdovaPolozka.Starobne = lStarobne
                MzdovaPolozka.Invalidne = lInvalidne
                MzdovaPolozka.VNezamestnanosti = lVNezamestnanosti
                MzdovaPolozka.Urazove = lUrazove
                MzdovaPolozka.Garancne = lGarancne
                MzdovaPolozka.RezervnyFond = lRezervnyFond
                MzdovaPolozka.ZnamienkoPaska = lZnamienkoPaska
                MzdovaPolozka.TlacNaPasku = lTlacNaPasku
                MzdovaPolozka.SkupinaZobrazenia = lSkupinaZobrazenia
                MzdovaPolozka.Popis = lPopis
                MzdovaPolozka.KtoryPriemer = lKtoryPriemer
                ' This stores the caller's timed item on the new item, separate from the linking
                ' done in the timed branch above.
                MzdovaPolozka.CasovaMzdovaPolozka = lCasovaMzdovaPolozka
                MzdovaPolozka.SposobVypoctuVstupneMzdove = lSposobVypoctuVstupneMzdove
                MzdovaPolozka.Viditelnost = lViditelnost
                MzdovaPolozka.IbaNaVyplatu = lIbaNaVyplatu
                MzdovaPolozka.NepenaznePlnenie = lNepenaznePlnenie
                MzdovaPolozka.MeniEvidencnyStav = lMeniEvidencnyStav
                MzdovaPolozka.Skupina = lSkupina
                MzdovaPolozka.TestovatUdaj1 = lTestovatUdaj1
                MzdovaPolozka.Udaj1Od = lUdaj1Od
                MzdovaPolozka.Udaj1Do = lUdaj1Do
                MzdovaPolozka.TestovatUdaj2 = lTestovatUdaj2
                MzdovaPolozka.Udaj2Od = lUdaj2Od
                MzdovaPolozka.Udaj2Do = lUdaj2Do
                MzdovaPolozka.TypOdchylky = lTypOdchylky
            End If
        End If
    End Sub

    Private Sub KontrolaPoloziekTlaceMzdovehoListu(ByVal uow As UnitOfWorkEcoSun)

        ' Toto je len na odstránenie duplicity a v novšej DB už zbytočné.
        Using uow2 As New UnitOfWorkEcoSun(uow.AplikaciaData)
            Dim xpcDanovyBonus As New XPCollection(Of tPamPolozkaMzdovyList)(uow2)
            ' When more than one row carries this description, the whole collection loaded above
            ' is deleted. It was built with no criteria, so it holds every sheet row, and the
            ' calls below then rebuild the rows they list.
            If xpcDanovyBonus.Where(Function(x) x.PopisPolozky = "Daňový bonus z RZD").Count > 1 Then
                uow2.Delete(xpcDanovyBonus)
                uow2.CommitChanges()
            End If
        End Using

        ' Each call passes a tPamMzdyVypocet property name, the row order, the number of decimal
        ' places and, when given, False so the row is not summed. A name whose attributes yield no
        ' description creates no row.
        PripravPreSkontroluj(uow, "FondDni", 360, eZaokruhlenie.Žiadne, False)
        PripravPreSkontroluj(uow, "Fond", 370, eZaokruhlenie.Dve, False)
        PripravPreSkontroluj(uow, "OdpracovaneDni", 400, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "OdpracovaneHodiny", 500, eZaokruhlenie.Dve)
        ' Order values fix the row position on the sheet; for example HrubaMzda at 15800 comes
        ' before ZdravotnePoistenieZamestnanec at 16000.
        PripravPreSkontroluj(uow, "HrubaMzda", 15800, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "HrubaMzdaBezPrispevkuUP", 15805, eZaokruhlenie.Dve)
        ' M16000 Zdravotné poistenie
        PripravPreSkontroluj(uow, "ZdravotnePoistenieZamestnanec", 16000, eZaokruhlenie.Dve)
        ' M16003 Dopočet do min. mzdy
        PripravPreSkontroluj(uow, "DopocetDoMinPreZPZnec", 16003, eZaokruhlenie.Dve)
        ' M16005 OPZP
        PripravPreSkontroluj(uow, "OPZP", 16005, eZaokruhlenie.Dve)
        ' M16010 Zdravotné poistenie z BPD
        PripravPreSkontroluj(uow, "ZdravotnePoistenieBPDZamestnanec", 16010, eZaokruhlenie.Dve)
        ' M16020 Zdravotné poistenie z dividend
        PripravPreSkontroluj(uow, "ZdravotnePoistenieZamestnanecDividendy", 16020, eZaokruhlenie.Dve)
        ''' M16100 NPOdvod
        PripravPreSkontroluj(uow, "NpOdvodZamestnanec", 16100, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "NpOdvodBPDZamestnanec", 16110, eZaokruhlenie.Dve)
        ''' M16200 SPOdvod
        PripravPreSkontroluj(uow, "SpOdvodZamestnanec", 16200, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "SpOdvodBPDZamestnanec", 16210, eZaokruhlenie.Dve)
        ''' M16250 Odvod na OSP
        PripravPreSkontroluj(uow, "OspOdvodZamestnanec", 16250, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "OspOdvodBPDZamestnanec", 16260, eZaokruhlenie.Dve)
        ''' M16300 IPOdvod
        PripravPreSkontroluj(uow, "IpOdvodZamestnanec", 16300, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "IpOdvodBPDZamestnanec", 16310, eZaokruhlenie.Dve)
        ''' M16400 PvNOdvod
        PripravPreSkontroluj(uow, "PvnOdvodZamestnanec", 16400, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "PvnOdvodBPDZamestnanec", 16410, eZaokruhlenie.Dve)
        ''' M16420 PvNOdvod vratený z predchádzajúcich rokov
        PripravPreSkontroluj(uow, "VratenePoistneZPredchRokovZamestnanec", 16420, eZaokruhlenie.Dve)
        ''' M16500 Poistné zamestnanec spolu
        PripravPreSkontroluj(uow, "PoistneZamestnanecSpolu", 16500, eZaokruhlenie.Dve)
        ' M16510 Odvod z 13. platu
        PripravPreSkontroluj(uow, "Odvod13Plat", 16510, eZaokruhlenie.Dve)
        '==============
        ''' M16800 Preddavok na daň
        PripravPreSkontroluj(uow, "Dan", 16800, eZaokruhlenie.Dve)
        ' M16801 Preddavok na daň - 19%
        PripravPreSkontroluj(uow, "Dan19", 16801, eZaokruhlenie.Dve)
        ' M16802 Preddavok na daň - 25%
        PripravPreSkontroluj(uow, "Dan25", 16802, eZaokruhlenie.Dve)
        'M16803 DanOpravaMinObdobia - Dan 13.plat, HZSPP
        PripravPreSkontroluj(uow, "DanOpravaMinObdobia", 16803, eZaokruhlenie.Dve)
        ' M16806 Preddavok na daň stiahnutý v inom štáte
        PripravPreSkontroluj(uow, "DanInyStat", 16806, eZaokruhlenie.Dve)
        ' M16900 Daňový bonus
        PripravPreSkontroluj(uow, "DanovyBonus", 16900, eZaokruhlenie.Dve)
        ' M16920 Zrazková daň zo závislej činnosti a osobitne zdaňovaných príjmov
        PripravPreSkontroluj(uow, "DanOdvod", 16920, eZaokruhlenie.Dve)

        ''' M17255 DDSZamestnanec
        PripravPreSkontroluj(uow, "DDSZamestnanec", 17255, eZaokruhlenie.Dve)
        ''' M17257 DDSZamestnavatel
        PripravPreSkontroluj(uow, "DDSZamestnavatel", 17257, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "ZavazokZamestnanca", 17269, eZaokruhlenie.Dve)
        ''' M17270 CistyPrijem
        PripravPreSkontroluj(uow, "CistyPrijem", 17270, eZaokruhlenie.Dve)
        '======================================
        ' vlastné výpočty zo žiadosti o RVS
        ' NajvyssiaPrahovaMzda() - N/A

        '=======================================
        ''' M40440 OstatneZrazky
        PripravPreSkontroluj(uow, "OstatneZrazky", 40440, eZaokruhlenie.Dve)
        ''' M40450 ZrazkySpolu
        PripravPreSkontroluj(uow, "ZrazkySpolu", 40450, eZaokruhlenie.Dve)
        '=================================
        ''' M50010 NaUcet
        PripravPreSkontroluj(uow, "NaUcet", 50010, eZaokruhlenie.Dve)
        ''' M50000 NaVyplatu
        PripravPreSkontroluj(uow, "NaVyplatu", 50000, eZaokruhlenie.Dve)

        ' The leave rows pass False as the last argument, so SumovatRiadky is stored as False for
        ' them.
        PripravPreSkontroluj(uow, "DovolenkaZostatokMinulyRok", 61210, eZaokruhlenie.Dve, False)
        PripravPreSkontroluj(uow, "DovolenkaNarok", 61200, eZaokruhlenie.Dve, False)
        PripravPreSkontroluj(uow, "DodatocnaDovolenka", 61220, eZaokruhlenie.Dve, False)
        PripravPreSkontroluj(uow, "NarokDovCelkom", 61230, eZaokruhlenie.Dve, False)
        PripravPreSkontroluj(uow, "DovolenkaCerpanie", 61250, eZaokruhlenie.Dve, False)
        PripravPreSkontroluj(uow, "DovolenkaPreplatene", 61260, eZaokruhlenie.Dve, False)
        PripravPreSkontroluj(uow, "DovolenkaKratene", 61270, eZaokruhlenie.Dve, False)
        PripravPreSkontroluj(uow, "DovolenkaZostatok", 61280, eZaokruhlenie.Dve, False)

        ' These averages and daily bases keep four decimal places; every other row here keeps two
        ' places or none.
        PripravPreSkontroluj(uow, "PriemerNaNahradu", 61900, eZaokruhlenie.Styri, False)
        PripravPreSkontroluj(uow, "DennyVymeriavaciZaklad", 61910, eZaokruhlenie.Styri, False)
        PripravPreSkontroluj(uow, "PravdepodobnyDVZ", 61912, eZaokruhlenie.Styri)

        PripravPreSkontroluj(uow, "VymeriavaciZakladZP", 62000, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "OslobodeneZP13Plat", 62005, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "OslobodeneZP14Plat", 62007, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "VymeriavaciZakladZPDividendy", 62050, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "VymeriavaciZakladNPZamestnanec", 62100, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "VymeriavaciZakladSPZamestnanec", 62200, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "VzOspZamestnanec", 62220, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "VymeriavaciZakladIPZamestnanec", 62300, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "VymeriavaciZakladPvNZamestnanec", 62400, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "VymeriavaciZakladDane", 62450, eZaokruhlenie.Dve)
        '======================================
        ' vlastné výpočty zo žiadosti
        PripravPreSkontroluj(uow, "NpOdvodZamestnanecDividendy", 16120, eZaokruhlenie.Dve)
        ' Skontroluj finds rows by MzdPolozka alone, so an order value already used by an earlier
        ' row gives two rows the same position rather than replacing either row.
        PripravPreSkontroluj(uow, "SpOdvodZamestnanecDividendy", 16300, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "IpOdvodZamestnanecDividendy", 16220, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "PvnOdvodZamestnanecDividendy", 16420, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "CiastkovyZakladDane", 16741, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "NezdanitelnaSumaNaDanovnika", 16753, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "ZakladMesacnejDane", 16755, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "RocneZuctovanieDane", 17200, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "Zaloha", 17300, eZaokruhlenie.Dve)
        PripravPreSkontroluj(uow, "Odbory", 17600, eZaokruhlenie.Dve)
        ' These names are read from tPamPracovnyPomerParametre instead of tPamMzdyVypocet, and the
        ' rows are tagged with that table.
        PripravPreSkontrolujPPParametre(uow, "DruhPracovnehoPomeru", 310, eZaokruhlenie.Dve, False)
        PripravPreSkontrolujPPParametre(uow, "StupenNarocnosti", 330, eZaokruhlenie.Žiadne, False)
        PripravPreSkontrolujPPParametre(uow, "UvazokHodinZP", 340, eZaokruhlenie.Dve, False)
        PripravPreSkontrolujPPParametre(uow, "UvazokHodin", 350, eZaokruhlenie.Dve, False)
        '=================================================
        PripravPreSkontroluj(uow, "DniNahradaPrijmu", -1, eZaokruhlenie.Žiadne)
        PripravPreSkontroluj(uow, "PnOsetrovMater", -1, eZaokruhlenie.Žiadne)
        ' The decimals argument is left out from here on, so the default of two places and summing
        ' applies.
        PripravPreSkontroluj(uow, "DovCerpAktMesiac", -1)
        PripravPreSkontroluj(uow, "NahradaPrijmu", -1)
        PripravPreSkontroluj(uow, "ZdravotnePoistenieZamestnavatel", -1)
        PripravPreSkontroluj(uow, "NpOdvodZamestnavatel", -1)
        PripravPreSkontroluj(uow, "SpOdvodZamestnavatel", -1)
        PripravPreSkontroluj(uow, "IpOdvodZamestnavatel", -1)
        PripravPreSkontroluj(uow, "PvnOdvodZamestnavatel", -1)
        PripravPreSkontroluj(uow, "PfpOdvodZamestnavatel", -1)
        PripravPreSkontroluj(uow, "UpOdvodZamestnavatel", -1)
        PripravPreSkontroluj(uow, "GpOdvodZamestnavatel", -1)
        PripravPreSkontroluj(uow, "RfsOdvodZamestnavatel", -1)
        PripravPreSkontroluj(uow, "PrekrMaxPreDLNO", -1)
        '----------------------
        PripravPreSkontroluj(uow, "VymerZakladIPZamestnavatel", -1)
        PripravPreSkontroluj(uow, "VymerZakladNPZamestnavatel", -1)
        PripravPreSkontroluj(uow, "VymerZakladSPZamestnavatel", -1)
        PripravPreSkontroluj(uow, "VymerZakladPvNZamestnavatel", -1)
        PripravPreSkontroluj(uow, "VymerZakladUPZamestnavatel", -1)
        PripravPreSkontroluj(uow, "VymerZakladGPZamestnavatel", -1)
        PripravPreSkontroluj(uow, "VymerZakladRFSZamestnavatel", -1)
        PripravPreSkontroluj(uow, "SocialnaZamestnanecSpolu", -1)
        PripravPreSkontroluj(uow, "CenaPrace", -1)

        ''Kontrola položiek z časovej mzdovej formuly
        Dim xpDefiniciaCasovychPoloziek As New XPCollectionSun(Of tDefiniciaMzdovaPolozka)(uow, CriteriaOperator.Parse(String.Format("{0}=?", "Viditelnost"), enumViditelnostMzdovychPoloziek.Vypočítané))
        If xpDefiniciaCasovychPoloziek IsNot Nothing AndAlso xpDefiniciaCasovychPoloziek.Count > 0 Then
            ' poradie is not reset on each pass, so a code that skips its assignment keeps the
            ' previous item's order.
            Dim poradie As Integer = 0
            For Each pMzdovaPolozka As tDefiniciaMzdovaPolozka In xpDefiniciaCasovychPoloziek
                Dim kontrolaKontrol As Boolean = True
                Select Case pMzdovaPolozka.Kod
                    ' M9123 is always placed at order 0, whatever its own Poradie is.
                    Case "M9123"
                        poradie = 0
                    ' M3_972 keeps the order left by the previous item; for example, if the item
                    ' before it had Poradie 120, it is stored at 120. kontrolaKontrol = False
                    ' makes its row unsummed.
                    Case "M3_972"
                        kontrolaKontrol = False
                    Case Else
                        poradie = pMzdovaPolozka.Poradie
                End Select
                ' Code "964" gets no row from this loop.
                If pMzdovaPolozka.Kod = "964" Then

                Else
                    ' These rows are tagged tPamMzdyVypocetPolozky, so Skontroluj's
                    ' empty-description check does not apply to them. They are stored in normal
                    ' type with two decimals, and their summing follows kontrolaKontrol.
                    Skontroluj(uow, pMzdovaPolozka.Kod, enumTabulka.tPamMzdyVypocetPolozky, poradie, enumTypPisma.Normal, pMzdovaPolozka.Nazov, , kontrolaKontrol)
                End If

            Next
        End If
        ' The M964 deletion runs after this commit, so it removes any M964 rows that exist at that
        ' point.
        uow.CommitChanges()
        ZmazPolozkuVMzdovomListe(uow, "M964")
    End Sub

    ''' <summary>
    ''' Deletes every sheet row whose MzdPolozka equals the given code and commits in the same unit
    ''' of work; when no row matches, only an empty commit runs.
    ''' </summary>
    Private Sub ZmazPolozkuVMzdovomListe(ByVal in_Uow As UnitOfWorkSun, ByVal in_MzdPolozka As String)
        Const ModulName As String = "ZmazPolozkuVMzdovomListe"
        Dim lZmazPolZoznam As New List(Of tPamPolozkaMzdovyList)
        Dim lPolozkyZoznam As ObneDor.Fw.Data.XPCollectionSun = New ObneDor.Fw.Data.XPCollectionSun(in_Uow, GetType(tPamPolozkaMzdovyList), CriteriaOperator.Parse("MzdPolozka = ?", in_MzdPolozka))
        Dim itmPolZoznam As System.Collections.IEnumerator
        Dim lPolZoznam As tPamPolozkaMzdovyList
        Dim lPocetVzorkou As Integer = 0
        If lPolozkyZoznam IsNot Nothing = True Then
            itmPolZoznam = lPolozkyZoznam.GetEnumerator
            ' The matches are copied into a separate list first, so the objects are deleted
            ' without changing the collection while it is being enumerated.
            Do While itmPolZoznam.MoveNext = True
                lPolZoznam = itmPolZoznam.Current
                lZmazPolZoznam.Add(lPolZoznam)
            Loop
            For Each polVzorMzdy In lZmazPolZoznam
                polVzorMzdy.Delete()
            Next
            in_Uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Does the same as PripravPreSkontroluj, but takes the description from the named property of
    ''' tPamPracovnyPomerParametre and tags the row with that table.
    ''' </summary>
    Private Sub PripravPreSkontrolujPPParametre(ByVal uow As UnitOfWorkEcoSun, ByVal lPole As String, ByVal lPoradie As Decimal, Optional lDesatiny As eZaokruhlenie = eZaokruhlenie.Dve, Optional ByVal lSumovat As Boolean = True)
        Dim lPopis As String = Nothing
        Dim lInfo As System.Reflection.MemberInfo = Nothing
        Dim cnt As Integer = 0
        Dim lCustomAttribute As System.Reflection.CustomAttributeData = Nothing
        Dim lConstrArgument As System.Reflection.CustomAttributeTypedArgument = Nothing
        If GetType(tPamPracovnyPomerParametre).GetMember(lPole) IsNot Nothing Then
            lInfo = GetType(tPamPracovnyPomerParametre).GetMember(lPole)(0)
            ' The description is the fourth constructor argument of the second custom attribute on
            ' the property, so this relies on the order in which attributes are declared. With one
            ' attribute or three arguments or fewer, no row is made.
            If lInfo.GetCustomAttributesData IsNot Nothing AndAlso lInfo.GetCustomAttributesData.Count > 1 Then
                lCustomAttribute = lInfo.GetCustomAttributesData()(1)
                If lCustomAttribute.ConstructorArguments IsNot Nothing AndAlso lCustomAttribute.ConstructorArguments.Count > 3 Then
                    lPopis = lCustomAttribute.ConstructorArguments(3).Value
                    If Not String.IsNullOrEmpty(lPopis) Then
                        Skontroluj(uow, lPole, enumTabulka.tPamPracovnyPomerParametre, lPoradie, enumTypPisma.Tučné, lPopis, lDesatiny, lSumovat)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the description for a tPamMzdyVypocet property from its attributes and passes it to
    ''' Skontroluj in bold type. With no description, nothing is written.
    ''' </summary>
    Private Sub PripravPreSkontroluj(ByVal uow As UnitOfWorkEcoSun, ByVal lPole As String, ByVal lPoradie As Decimal, Optional lDesatiny As eZaokruhlenie = eZaokruhlenie.Dve, Optional ByVal lSumovat As Boolean = True)
        Dim lPopis As String
        Dim lInfo As System.Reflection.MemberInfo = Nothing
        Dim cnt As Integer = 0
        Dim lCustomAttribute As System.Reflection.CustomAttributeData = Nothing
        Dim lConstrArgument As System.Reflection.CustomAttributeTypedArgument = Nothing

        ' GetMember looks only at public members and matches the name exactly, so lPole must equal
        ' the property name as declared.
        If GetType(tPamMzdyVypocet).GetMember(lPole) IsNot Nothing Then
            lInfo = GetType(tPamMzdyVypocet).GetMember(lPole)(0)
            If lInfo.GetCustomAttributesData IsNot Nothing AndAlso lInfo.GetCustomAttributesData.Count > 1 Then
                lCustomAttribute = lInfo.GetCustomAttributesData()(1)
                If lCustomAttribute.ConstructorArguments IsNot Nothing AndAlso lCustomAttribute.ConstructorArguments.Count > 3 Then
                    ' The argument's Value is an Object, and it is assigned to a String here.
                    lPopis = lCustomAttribute.ConstructorArguments(3).Value
                    If Not String.IsNullOrEmpty(lPopis) Then
                        Skontroluj(uow, lPole, enumTabulka.tPamMzdyVypocet, lPoradie, enumTypPisma.Tučné, lPopis, lDesatiny, lSumovat)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Inserts or updates one sheet row. The lookup uses MzdPolozka only, so a second call with the
    ''' same name updates the first row, whatever table it was tagged with.
    ''' </summary>
    Private Sub Skontroluj(ByRef uow As UnitOfWorkEcoSun, ByVal lPolozka As String, ByVal lTabulka As enumTabulka, ByVal lPoradie As Decimal, ByVal lTypPisma As enumTypPisma, ByVal lPopis As String, Optional lDesatiny As eZaokruhlenie = eZaokruhlenie.Dve, Optional ByVal lSumovat As Boolean = True)
        If String.IsNullOrEmpty(lPolozka) Then Exit Sub
        If lTabulka = enumTabulka.tPamMzdyVypocet Then
            ' Only tPamMzdyVypocet rows need a description; other tables can be stored with an
            ' empty one.
            If String.IsNullOrEmpty(lPopis) Then
                Exit Sub
            End If
        End If
        Dim pMzdovaPolozka As tPamPolozkaMzdovyList = uow.FindObject(Of tPamPolozkaMzdovyList)(CriteriaOperator.Parse(String.Format("{0}=?", "MzdPolozka"), lPolozka))
        If pMzdovaPolozka Is Nothing Then
            ' Type and table are set only when the row is created; an existing row keeps the type
            ' and table it already has.
            pMzdovaPolozka = New tPamPolozkaMzdovyList(uow) With {.MzdPolozka = lPolozka, .TypPisma = lTypPisma, .Tabulka = lTabulka}
        End If
        ' Order, description, decimals and summing are overwritten on every call, so the most
        ' recent call for a name decides these values.
        pMzdovaPolozka.Poradie = lPoradie
        pMzdovaPolozka.PopisPolozky = lPopis
        pMzdovaPolozka.PocetDesatinnychMiest = lDesatiny
        pMzdovaPolozka.SumovatRiadky = lSumovat
        pMzdovaPolozka.Save()
        ' Each call commits at once, so every row update is saved on its own.
        uow.CommitChanges()
    End Sub

    Private Sub DoplnMerneJednotkyOdchylok(ByRef in_MzdovaPolozka As tDefiniciaMzdovaPolozka)

    End Sub

End Class
