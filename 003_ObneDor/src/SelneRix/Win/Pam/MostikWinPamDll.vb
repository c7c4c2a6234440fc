' Connects the PAM module to the Windows shell. It registers the module's menu windows, with
' access and licence checks, and binds data classes to their grid and edit forms. VolajVolbu sends
' numbered menu options to import dialogs, the payroll run, the monthly and yearly closings, the
' insurer report runs and printing. The payroll run and both closings first take the lock from
' VypocetMzdy.ZamkniVypocetMiezd and stop with a warning when someone else holds it; when done
' they unlock and refresh the active payroll grid. SpustiTlacak either shows the print window or,
' for a panel set to print directly, builds the report object and prints at once. The remaining
' members export the Kredit7 CSV, build an Oid criterion from a grid selection and create grid
' forms hosted as child controls.
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
  ''' <summary>
  ''' Overrides the MostikWinPam hooks for the PAM module. It declares no fields of its own, so
  ''' every member works from the AplikaciaWin, AplikaciaData or parameters passed in, or from
  ''' members reached through the AplikaciaWin name.
  ''' </summary>
  Public Class MostikWinPamDll
    Inherits MostikWinPam

    ''' <summary>
    ''' Needs no setup: each override gets everything it uses from its arguments.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Fills bMDIMain.Okna with the module's menu entries, each under a string key. An entry with
    ''' Nothing as form type is a group header. A child names its header through its fifth argument,
    ''' which must match the header's caption text exactly, e.g. "Personalistika" or "Číselníky".
    ''' Groups whose entries depend on rights are added only when the current user has UPRAVA on
    ''' "MzdoveVypocitane". Homebanking depends on a separate right checked by UzivatelPristupS, and
    ''' attendance depends on the licence.
    ''' </summary>
    Public Overrides Sub InitMdiOkna(ByVal laplikaciwin As ObneDor.Fw.Win.AplikaciaWin)


      ' The header comes first and its children follow and refer to it by caption. Every entry in
      ' this method passes "PAM" as its module.
      bMDIMain.Okna.Add("BarPAMZamestnanci", New bMDIMain.Okno(Nothing, "Personalistika", Win.My.Resources.employees, "PAM", Nothing))
      bMDIMain.Okna.Add("BarPAMVstupyMzdove", New bMDIMain.Okno(GetType(GridKmenN), "Zamestnanci", Win.My.Resources.employee, "PAM", "Personalistika", "BarPAMVstupyMzdove", Nothing))
      bMDIMain.Okna.Add("BarPAMPracovnePomery", New bMDIMain.Okno(GetType(GridPracovnyPomerN), "Pracovné pomery", Win.My.Resources.factory_employee, "PAM", "Personalistika", "BarPAMPracovnePomery", Nothing))
      bMDIMain.Okna.Add("BarPAMOsvedcenia", New bMDIMain.Okno(GetType(GridOsvedcenieOsoba), "Osvedčenia", Win.My.Resources.BO_Contract, "PAM", "Personalistika", "BarPAMOsvedcenia", Nothing))
      bMDIMain.Okna.Add("BarPAMZaklMzdPolozky", New bMDIMain.Okno(GetType(GridZaklMzdPolozky), "Zákl. mzdové položky", Win.My.Resources.contract, "PAM", "Personalistika", "BarPAMZaklMzdPolozky", Nothing))
      bMDIMain.Okna.Add("BarPamZdravotnePostihnuti", New bMDIMain.Okno(GetType(GridZamesZdravotPostih), "Zamestnanci so zdrav. postih. (RV PPZP)", Win.My.Resources.employee_info, "PAM", "Personalistika", "BarPamZdravotnePostihnuti", Nothing))

      ' The same right is checked again before each gated group instead of being held in a
      ' variable. Each check casts AplikaciaData to AplikaciaDataSelnerix, so any other data class
      ' throws InvalidCastException here.
      If (DirectCast(laplikaciwin.AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.UPRAVA) Then
        ' Users without UPRAVA see neither the Mzdy group nor its three processing and result
        ' grids.
        bMDIMain.Okna.Add("BarPAMMZDY", New bMDIMain.Okno(Nothing, "Mzdy", Win.My.Resources.money_coins_execute, "PAM", Nothing))
        bMDIMain.Okna.Add("BarButtonItemSpracovanieMiezd", New bMDIMain.Okno(GetType(GridSpracovanieMzdy), "Spracovanie miezd", Win.My.Resources.money_coins_execute, "PAM", "Mzdy", "BarButtonItemSpracovanieMiezd", Nothing))
        bMDIMain.Okna.Add("BarButtonItemSpracMzdyAktMes", New bMDIMain.Okno(GetType(GridSpracovanieMiezdAktMes), "Spracovanie miezd za akt. mesiac", Win.My.Resources.money_coins_execute, "PAM", "Mzdy", "BarButtonItemSpracMzdyAktMes", Nothing))
        bMDIMain.Okna.Add("BarButtonItemVypocitaneMzdy", New bMDIMain.Okno(GetType(GridVypocitaneMzdoveUdaje), "Vypočítané mzdy", Win.My.Resources.money_coins_ok, "PAM", "Mzdy", "BarButtonItemVypocitaneMzdy", Nothing))
      End If
      If (DirectCast(laplikaciwin.AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.UPRAVA) Then
        ' The Odchýlky a neprítomnosti group, including absence requests and reward generation, is
        ' gated by the same "MzdoveVypocitane" right.
        bMDIMain.Okna.Add("BarPamOdchylky", New bMDIMain.Okno(Nothing, "Odchýlky a neprítomnosti", Win.My.Resources.RevenueSplit_16x16, "PAM", Nothing))
        bMDIMain.Okna.Add("BarPamOdchylkyOsobCislo", New bMDIMain.Okno(GetType(GridOdchylkyPodlaCisla), "Odchýlky podľa čísla", Win.My.Resources.RevenueSplit_16x16, "PAM", "Odchýlky a neprítomnosti", "BarPamOdchylkyOsobCislo", Nothing))
        bMDIMain.Okna.Add("BarPamOdchylkyKodOdchylky", New bMDIMain.Okno(GetType(GridOdchylkyPodlaKodu), "Odchýlky podľa kódu", Win.My.Resources.RevenueSplit_16x16, "PAM", "Odchýlky a neprítomnosti", "BarPamOdchylkyKodOdchylky", Nothing))
        bMDIMain.Okna.Add("BarPamNepritomnosti", New bMDIMain.Okno(GetType(GridNepritomnosti), "Neprítomnosti", Win.My.Resources.TimelineView_16x16, "PAM", "Odchýlky a neprítomnosti", "BarPamNepritomnosti", Nothing))
        bMDIMain.Okna.Add("BarPamOdmenyObdobie", New bMDIMain.Okno(GetType(GridPamOdmenyObdobie), "Generovanie odmien", Win.My.Resources.TimelineView_16x16, "PAM", "Odchýlky a neprítomnosti", "BarPamOdmenyObdobie", Nothing))
        bMDIMain.Okna.Add("BarPamZiadanky", New bMDIMain.Okno(GetType(GridPamZiadanka), "Žiadanky na neprítomnosť", Win.My.Resources.BO_Appointment, "PAM", "Odchýlky a neprítomnosti", "BarPamZiadanky", Nothing))
      End If

      ' Attendance entries appear when Licencie.Nove24 is False. When it is True they appear only
      ' if the loaded licence has ModPamDochadzky.
      If Not Licencie.Nove24 OrElse DirectCast(laplikaciwin.AplikaciaData, AplikaciaDataSelnerix).Licencie.ModPamDochadzky Then
        bMDIMain.Okna.Add("BarPAMDochadzkaHl", New bMDIMain.Okno(Nothing, "Dochádzka", Win.My.Resources.money_coins_execute, "PAM", Nothing))
        ' Uses the shorter Okno constructor, without the repeated key and parameter, as the
        ' Zákazka entry below does.
        bMDIMain.Okna.Add("BarPAMDochadzka", New bMDIMain.Okno(GetType(GridPamDochadzka), "Evidencia dochadzky", Win.My.Resources.BO_Appointment, "PAM", "Dochádzka"))
      End If

      If (DirectCast(laplikaciwin.AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.UPRAVA) Then
        bMDIMain.Okna.Add("BarPAMHlavnyPrispevokNaStravu", New bMDIMain.Okno(Nothing, "Príspevky na stravu", Win.My.Resources.BO_Appointment, "PAM", Nothing))
        ' The FormParam hands PAM and a number to the opened grid: 1 here, 2 for the Gastro karta
        ' entry.
        bMDIMain.Okna.Add("BarPAMFinPrispevokStrava", New bMDIMain.Okno(GetType(GridFinPrispStrava), "Finančný príspevok na stravu", Win.My.Resources.BO_Appointment, "PAM", "Príspevky na stravu", "BarPAMFinPrispevokStrava", New FormParam(eAplikaciaTyp.PAM, 1)))
        bMDIMain.Okna.Add("BarPAMGastroKarta", New bMDIMain.Okno(GetType(GridFinPrispStravaKarta), "Gastro karta", Win.My.Resources.BO_Appointment, "PAM", "Príspevky na stravu", "BarPAMGastroKarta", New FormParam(eAplikaciaTyp.PAM, 2)))
        bMDIMain.Okna.Add("BarVlastneStravovacieZariadenie", New bMDIMain.Okno(GetType(GridPamVlastneStravovacieZariadenie), "Vlastné stravovacie zariadenie", Win.My.Resources.BO_Organization_New, "PAM", "Príspevky na stravu", "BarVlastneStravovacieZariadenie", Nothing))
      End If

      ' This group and the others below that have no If around them are registered for every user
      ' who reaches the module.
      bMDIMain.Okna.Add("BarButtonItemPodporaSkratenejPraceH1", New bMDIMain.Okno(Nothing, "Podpora skrátenej práce", Win.My.Resources.GenerovanieDavky, "PAM", Nothing))
      bMDIMain.Okna.Add("BarButtonItemPodporaSkratenejPrace", New bMDIMain.Okno(GetType(GridVykazKurzArbeit), "Podpora skrátenej práce", Win.My.Resources.GenerovanieDavky, "PAM", "Podpora skrátenej práce", "BarButtonItemPodporaSkratenejPrace", Nothing))

      bMDIMain.Okna.Add("BarPAMZakazkaHL", New bMDIMain.Okno(Nothing, "Zákazka", Win.My.Resources.BO_servis, "PAM", Nothing))
      bMDIMain.Okna.Add("BarPAMZakazka", New bMDIMain.Okno(GetType(GridPamZakazka), "Evidencia zákaziek", Win.My.Resources.BO_servis, "PAM", "Zákazka"))

      bMDIMain.Okna.Add("BarSubItemRegistracneListyFO", New bMDIMain.Okno(Nothing, "Registračné listy a oznámenia", Win.My.Resources.proforma, "PAM", Nothing))
      bMDIMain.Okna.Add("BarPamRegistracneListySP", New bMDIMain.Okno(GetType(GridRegistracneListySP), "Reg. listy SP", Win.My.Resources.proforma_employee, "PAM", "Registračné listy a oznámenia", "BarPamRegistracneListySP", Nothing))
      bMDIMain.Okna.Add("BarPamRegistracneListyZP", New bMDIMain.Okno(GetType(GridRegistracneListyZP), "Oznámenia ZP", Win.My.Resources.proforma_customer, "PAM", "Registračné listy a oznámenia", "BarPamRegistracneListyZP", Nothing))

      If (DirectCast(laplikaciwin.AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.UPRAVA) Then
        bMDIMain.Okna.Add("BarPAMPotvrdenieRZD", New bMDIMain.Okno(Nothing, "Potvrdenie pre RZD", Win.My.Resources.money_coins_employee, "PAM", Nothing))
        bMDIMain.Okna.Add("BarPamPotvrdeniePreRZD", New bMDIMain.Okno(GetType(GridPotvrdeniePreRZD), "Potvrdenie pre RZD", Win.My.Resources.money_coins_employee, "PAM", "Potvrdenie pre RZD", "BarPamPotvrdeniePreRZD", Nothing))
      End If

      If (DirectCast(laplikaciwin.AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.UPRAVA) Then
        bMDIMain.Okna.Add("BarPAMZuctovanie", New bMDIMain.Okno(Nothing, "Ročné zúčtovanie", Win.My.Resources.money_coins_employee, "PAM", Nothing))
        bMDIMain.Okna.Add("BarPamRocneZD", New bMDIMain.Okno(GetType(GridRocneZD), "Ročné zúčtovanie dane", Win.My.Resources.money_coins_employee, "PAM", "Ročné zúčtovanie", "BarPamRocneZD", Nothing))
      End If
      ' Header registered with its own key and the longer constructor. No child names "Výstupy a
      ' tlače" in this method.
      bMDIMain.Okna.Add("BarPamVystupy", New bMDIMain.Okno(Nothing, "Výstupy a tlače", Win.My.Resources.export_16x16, "PAM", Nothing, "BarPamVystupy", Nothing))
      ' Homebanking uses its own right, "PrikazyUhrPAM", checked through
      ' frmMDISelneRixMain.UzivatelPristupS with False as third argument, not through Pristup.
      If (frmMDISelneRixMain.UzivatelPristupS("PrikazyUhrPAM", laplikaciwin.AplikaciaData, False)) Then
        bMDIMain.Okna.Add("BarSubItemHB", New bMDIMain.Okno(Nothing, "Homebanking", Win.My.Resources.asset, "PAM", Nothing))
        bMDIMain.Okna.Add("BarPamBankoveUcty", New bMDIMain.Okno(GetType(GridBankoveUctyPAM), "Bankové účty PAM", Win.My.Resources.asset_employee, "PAM", "Homebanking", "BarPamBankoveUcty", Nothing))
        bMDIMain.Okna.Add("BarPamParametreHB", New bMDIMain.Okno(GetType(GridCisHB), "Parametre HB", Win.My.Resources.asset_info, "PAM", "Homebanking", "BarPamParametreHB", Nothing))
        ' Príkazy HB gets a FormParam with PAM and an empty string instead of a number.
        bMDIMain.Okna.Add("BarPamPrikazyHB", New bMDIMain.Okno(GetType(GridPrikazyNaUhradu), "Príkazy HB", Win.My.Resources.asset_ok, "PAM", "Homebanking", "BarPamPrikazyHB", New FormParam(eAplikaciaTyp.PAM, String.Empty)))
      End If

      If (DirectCast(laplikaciwin.AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.UPRAVA) Then
        ' Posting definitions and the accounting batch are gated by the same payroll right as the
        ' wage groups.
        bMDIMain.Okna.Add("BarPamUctovanie", New bMDIMain.Okno(Nothing, "Účtovanie miezd", Win.My.Resources.uctovnaDavka, "PAM", Nothing))
        bMDIMain.Okna.Add("BarButtonItemDefZauct", New bMDIMain.Okno(GetType(GridDefinicieZauctovania), "Definície zaúčtovania", Win.My.Resources.Tree_View, "PAM", "Účtovanie miezd", "BarButtonItemDefZauct", Nothing))
        bMDIMain.Okna.Add("BarButtonItemUctovnaDavka", New bMDIMain.Okno(GetType(GridPamUctovnaDavka), "Účtovná dávka", Win.My.Resources.Categories_16x16, "PAM", "Účtovanie miezd", "BarButtonItemUctovnaDavka", Nothing))
      End If

      bMDIMain.Okna.Add("BarSubItemOdmenovanie", New bMDIMain.Okno(Nothing, "Odmeňovanie zamestnancov", Win.My.Resources.homebank, "PAM", Nothing))
      bMDIMain.Okna.Add("BarButtonItemOdmenovanieKategorie", New bMDIMain.Okno(GetType(GridPlatovaKategoria), "Platové kategórie zamestnancov", Win.My.Resources.money_coins_employee, "PAM", "Odmeňovanie zamestnancov", "BarButtonItemOdmenovanieKategorie", Nothing))
      bMDIMain.Okna.Add("BarButtonItemHodnotenieZamestnancov", New bMDIMain.Okno(GetType(GridHodnotenieZamestnancov), "Hodnotenie zamestnancov", Win.My.Resources.calculator_employee, "PAM", "Odmeňovanie zamestnancov", "BarButtonItemHodnotenieZamestnancov", Nothing))
      bMDIMain.Okna.Add("BarButtonItemAnalyzaOdmenovania", New bMDIMain.Okno(GetType(GridAnalyzaOdmenovania), "Analýza odmeňovania", Win.My.Resources.book_info, "PAM", "Odmeňovanie zamestnancov", "BarButtonItemAnalyzaOdmenovania", Nothing))

      ' The Číselníky header is always added. Its insurer, tax office, SOLLATRA and DDS children
      ' depend on UPRAVA, and the other children are unconditional.
      bMDIMain.Okna.Add("BarPamCiselniky", New bMDIMain.Okno(Nothing, "Číselníky", Win.My.Resources.list, "PAM", Nothing))
      bMDIMain.Okna.Add("BarPamPlanovacieKalendare", New bMDIMain.Okno(GetType(GridPlanovacieKalendare), "Plánovacie kalendáre", Win.My.Resources.calendar_plus, "PAM", "Číselníky", "BarPamPlanovacieKalendare", Nothing))
      bMDIMain.Okna.Add("BarPamMzdovePolozky", New bMDIMain.Okno(GetType(MzdovePolozky), "Mzdové položky", Win.My.Resources.document_text_ok, "PAM", "Číselníky", "BarPamMzdovePolozky", Nothing))
      bMDIMain.Okna.Add("BarPamHS", New bMDIMain.Okno(GetType(GridHS), "Hospodárske strediská", Win.My.Resources.organization, "PAM", "Číselníky", "BarPamHS", Nothing))
      bMDIMain.Okna.Add("BarPamRodinneStavy", New bMDIMain.Okno(GetType(GridRodinnyStav), "Rodinné stavy", Win.My.Resources.customers, "PAM", "Číselníky", "BarPamRodinneStavy", Nothing))
      bMDIMain.Okna.Add("BarPamNarodnosti", New bMDIMain.Okno(GetType(GridNarodnost), "Národnosti", Win.My.Resources.RedFlagSmall, "PAM", "Číselníky", "BarPamNarodnosti", Nothing))
      bMDIMain.Okna.Add("BarPamStatnePrislusnosti", New bMDIMain.Okno(GetType(GridStat), "Štátne príslušnosti", Win.My.Resources.globe, "PAM", "Číselníky", "BarPamStatnePrislusnosti", Nothing))
      bMDIMain.Okna.Add("BarPamPracovneFunkcie", New bMDIMain.Okno(GetType(GridPracovneFunkcie), "Pracovné funkcie", Win.My.Resources.employee_info, "PAM", "Číselníky", "BarPamPracovneFunkcie", Nothing))

      If (DirectCast(laplikaciwin.AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.UPRAVA) Then
        ' When the right is missing these five entries are left out, but the Číselníky header and
        ' its remaining children stay.
        bMDIMain.Okna.Add("BarPamZdravPoistovne", New bMDIMain.Okno(GetType(GridZdravPoistovna), "Zdravotné poisťovne", Win.My.Resources.company, "PAM", "Číselníky", "BarPamZdravPoistovne", Nothing))
        bMDIMain.Okna.Add("BarPamSocPoistovne", New bMDIMain.Okno(GetType(GridSocPoistovna), "Sociálne poisťovne", Win.My.Resources.company, "PAM", "Číselníky", "BarPamSocPoistovne", Nothing))
        bMDIMain.Okna.Add("BarButtonItemDanovyUrad", New bMDIMain.Okno(GetType(GridDanovyUrad), "Daňové úrady", Win.My.Resources.Tab_Sheet_Home, "PAM", "Číselníky", "BarButtonItemDanovyUrad", Nothing))
        bMDIMain.Okna.Add("BarPamSOLLATRA", New bMDIMain.Okno(GetType(GridSOLLATRA), "SOLLATRA", Win.My.Resources.company, "PAM", "Číselníky", "BarPamSOLLATRA", Nothing))
        bMDIMain.Okna.Add("BarPamDDS", New bMDIMain.Okno(GetType(GridDDS), "DDS", Win.My.Resources.company, "PAM", "Číselníky", "BarPamDDS", Nothing))
      End If
      bMDIMain.Okna.Add("BarPamVeritelia", New bMDIMain.Okno(GetType(GridOrganizaciaPam), "Kontakty", Win.My.Resources.company, "PAM", "Číselníky", "BarPamVeritelia", Nothing))
      bMDIMain.Okna.Add("BarPamOdboroveZvazy", New bMDIMain.Okno(GetType(GridOdborovyZvaz), "Odborové zväzy", Win.My.Resources.company, "PAM", "Číselníky", "BarPamOdboroveZvazy", Nothing))
      bMDIMain.Okna.Add("BarPamSadzbyDane", New bMDIMain.Okno(GetType(GridDanSadzba), "Sadzby dane", Win.My.Resources.Dane, "PAM", "Číselníky", "BarPamSadzbyDane", Nothing))
      bMDIMain.Okna.Add("BarStravovacieJednotky", New bMDIMain.Okno(GetType(GridPamStravovacieJednotky), "Stravovacie jednotky", Win.My.Resources.LicKeyOk, "PAM", "Číselníky", "BarStravovacieJednotky", Nothing))
      ' Header for the time-bound parameters of the employee, the employment relation and the
      ' person.
      bMDIMain.Okna.Add("BarSubItemCasoveParametrePAM", New bMDIMain.Okno(Nothing, "Časové parametre PAM", Win.My.Resources.calendar_user, "PAM", Nothing))
      bMDIMain.Okna.Add("BarPamParametreZamestnanca", New bMDIMain.Okno(GetType(GridParametrePamKmen), "Parametre zamestnanca", Win.My.Resources.user_id_info, "PAM", "Časové parametre PAM", "BarPamParametreZamestnanca", Nothing))
      bMDIMain.Okna.Add("BarPamParametrePracPomeru", New bMDIMain.Okno(GetType(GridParametrePracPomeru), "Parametre prac. pomeru", Win.My.Resources.user_id1, "PAM", "Časové parametre PAM", "BarPamParametrePracPomeru", Nothing))
      bMDIMain.Okna.Add("BarPamParametreOsoby", New bMDIMain.Okno(GetType(GridParametreKmen), "Parametre osoby", Win.My.Resources.user_help, "PAM", "Časové parametre PAM", "BarPamParametreOsoby", Nothing))
    End Sub

    ''' <summary>
    ''' Assigns to each data class the form type used to list its records (GridForm) and the one
    ''' used to edit a record (EditForm). Several grid types are the same ones registered in
    ''' InitMdiOkna, e.g. tPamKmen with GridKmenN and tPamPracovnyPomer with GridPracovnyPomerN.
    ''' Classes given only an EditForm, such as tBankovyUcet or tPamOznamenieZP, get no grid here.
    ''' Classes given only a GridForm, such as tPamRocneZD, get no edit form here.
    ''' </summary>
    Public Overrides Sub InicializujEditForm()
      tBankovyUcet.EditForm = GetType(EditBankovyUcet)

      tCisHomeBank.GridForm = GetType(GridCisHB)
      tCisHomeBank.EditForm = GetType(EditCisHB)

      tPlanovacieKalendare.EditForm = GetType(EditPlanovaciKalendar)
      tPlanovacieKalendare.GridForm = GetType(GridPlanovacieKalendare)

      tRodinnyStav.EditForm = GetType(EditRodinnyStav)
      tRodinnyStav.GridForm = GetType(GridRodinnyStav)

      tNarodnost.EditForm = GetType(EditNarodnost)
      tNarodnost.GridForm = GetType(GridNarodnost)

      tZdravPoistovna.EditForm = GetType(EditZdravPoistovna)
      tZdravPoistovna.GridForm = GetType(GridZdravPoistovna)

      tSocPoistovna.EditForm = GetType(EditSocPoistovna)
      tSocPoistovna.GridForm = GetType(GridSocPoistovna)
      tSOLLATRA.EditForm = GetType(EditSOLLATRA)
      tSOLLATRA.GridForm = GetType(GridSOLLATRA)

      tDDS.EditForm = GetType(EditDDS)
      tDDS.GridForm = GetType(GridDDS)

      ' tSocPoistovnaOdvody gets an edit form only; it has no grid entry in the menu either.
      tSocPoistovnaOdvody.EditForm = GetType(EditSocPoistovnaOdvody)


      tOdborovyZvaz.EditForm = GetType(EditOdborovyZvaz)
      tOdborovyZvaz.GridForm = GetType(GridOdborovyZvaz)

      tPamDanSadzba.EditForm = GetType(EditDanSadzba)
      tPamDanSadzba.GridForm = GetType(GridDanSadzba)

      tPamRegistracnyListFO.EditForm = GetType(EditRegistracnyListFO)

      tPamPracovnyPomer.EditForm = GetType(EditPracovnyPomer2)
      tPamPracovnyPomer.GridForm = GetType(GridPracovnyPomerN)

      tCisPracFunkciaPam.EditForm = GetType(EditPracovnaFunkcia)
      tCisPracFunkciaPam.GridForm = GetType(GridPracovneFunkcie)

      tPamKmen.EditForm = GetType(EditKmen2)
      tPamKmen.GridForm = GetType(GridKmenN)

      tPamFinPrispevokStrava.EditForm = GetType(EditFinPrispStrava)
      tPamFinPrispevokStrava.GridForm = GetType(GridFinPrispStrava)

      ' Only a grid is bound for the yearly tax settlement and the three time-parameter classes
      ' below.
      tPamRocneZD.GridForm = GetType(GridRocneZD)

      tKmenParametre.GridForm = GetType(GridParametreKmen)
      tPamKmenParametre.GridForm = GetType(GridParametrePamKmen)
      tPamPracovnyPomerParametre.GridForm = GetType(GridParametrePracPomeru)

      tPamOznamenieZP.EditForm = GetType(EditPamOznamenieZP)

      tPamZakazka.EditForm = GetType(EditPamZakazka)
      tPamZakazka.GridForm = GetType(GridPamZakazka)

      ' tDefiniciaMzdovaPolozka is bound to GridPamOdchylky, a grid type that InitMdiOkna does not
      ' register.
      tDefiniciaMzdovaPolozka.GridForm = GetType(GridPamOdchylky)

      tPamPlatovaKategoria.GridForm = GetType(GridPlatovaKategoria)
      tPamPlatovaKategoria.EditForm = GetType(EditPlatovaKategoria)

      tCisVykonZamestnanca.GridForm = GetType(GridCisVykonZamestnanca)
      tCisVykonZamestnanca.EditForm = GetType(EditCisVykonZamestnanca)

      tPamHodnotenie.EditForm = GetType(EditHodnotenieZamestnancov)

      tPamHodnotenieFaktory.EditForm = GetType(EditPamHodnotenieFaktor)

      tPamStravovaciaJednotka.EditForm = GetType(EditPamStravovaciaJednotka)
      tPamStravovaciaJednotka.GridForm = GetType(GridPamStravovacieJednotky)

      tPamStravovaciaCena.EditForm = GetType(EditPamStravovaciaCena)

      ' Meal invoices open in the same grid that the menu registers for Vlastné stravovacie
      ' zariadenie.
      tPamStravovanieFaktura.EditForm = GetType(EditPamStravovanieFaktura)
      tPamStravovanieFaktura.GridForm = GetType(GridPamVlastneStravovacieZariadenie)

      tPamStravovaniePolozka.EditForm = GetType(EditPamStravovaniePolozka)

    End Sub

    ''' <summary>
    ''' Runs menu option oc. Only options 11, 20, 22 and 25 read param. Dialog options create the
    ''' form, show it modally and dispose it after it closes. Codes 6, 7, 8 and 19 do nothing, and a
    ''' code not listed falls through the Select with no action or message.
    ''' </summary>
    Public Overrides Sub VolajVolbu(ByVal lAplikaciaWin As AplikaciaWin, ByVal oc As Integer, ByVal param As MostikParams)
      Select Case oc
        Case 1
          'Import WinPAM
          Dim impwinpam As New ImportWinPAM(lAplikaciaWin)
          impwinpam.ShowDialog()
          impwinpam.Dispose()

        Case 2
          'tlac
          MostikyDataSelneRix.Instance.MostikPam.VolajVolbu(lAplikaciaWin.AplikaciaData, 9, Nothing)
          SpustiTlacak(lAplikaciaWin, 0, Nothing, Nothing, eAplikaciaTyp.PAM)

        Case 3
          'Import WinPAM odchylky
          Dim impwinpam As New ImportWinPAMOdchyl(lAplikaciaWin)
          impwinpam.ShowDialog()
          impwinpam.Dispose()

        Case 4
          'Import Dochadzky
          Dim wiz As New ImportDochadzky(lAplikaciaWin)
          wiz.ShowDialog()
          wiz.Dispose()

        Case 5
          'Import odchylok
          Dim wiz = New ImportOdchylokCSV(lAplikaciaWin)
          wiz.ShowDialog()
          wiz.Dispose()

        Case 9
          'Rocna uzavierka
          UzavierkaRocna(lAplikaciaWin)

        Case 10

          'Rocna uzavierka
          If Not DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaData).ROT.Obdobie = 12 Then
            Info.Vystraha(String.Format("Uzávierku roka je potrebné spustiť v období 12/{0}", DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaData).ROT.AppRok.Rok))
            Exit Select
          End If

          UzavierkaRocna(lAplikaciaWin)

        Case 11
          'Mesacna uzavierka
          MesacnaUzavierka(lAplikaciaWin, param)

        Case 12
          VypocetVykazovZP(lAplikaciaWin)

        Case 13
          ' Option 13 only shows a notice and computes nothing.
          Info.Oznam("Tento výpočet zatiaľ nie je k dipozícii. Vyplňte registračné údaje pre každého zamestnanca u ktorého nastala zmena vo formulári 'Registračný list FO'.")

        Case 14
          VypocetVykazovSP(lAplikaciaWin)

        Case 15
          VypocetMiezd(lAplikaciaWin)

        Case 16
          ' Option 16 needs UPRAVA on "MzdoveVypocitane". Without it nothing happens and no
          ' message is shown.
          If DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.UPRAVA Then
            'Import z winpam

            Dim lEditUOW As New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
            Dim lImport As New ImportMzdovychUdajov(lAplikaciaWin.AplikaciaData)
            Dim pom_PPKistKol As New XPCollectionSun(lEditUOW, GetType(tPamPracovneParametre))
            ' The WinPAM folder path comes from the first tPamPracovneParametre record in the
            ' collection.
            Dim pom_PPKist As tPamPracovneParametre = pom_PPKistKol(0)

            ' An empty path stops with a warning before any file is checked.
            If String.IsNullOrEmpty(pom_PPKist.CestaVFPPam) Then
              Info.Vystraha("Pozor, nezadaná cesta k WinPAM!")
            Else
              'Kto pouziva VFP
              If My.Computer.FileSystem.FileExists(pom_PPKist.CestaVFPPam & "\pamw\cisel\uctuj.dbf") Then
                lImport.import(pom_PPKist.CestaVFPPam, "UCTDAVKA")
                lEditUOW.CommitChanges()
                Info.Oznam("Koniec importu.")
              Else
                Info.Vystraha("Chýba súbor definície zaúčtovania PAM!", pom_PPKist.CestaVFPPam & "\pamw\cisel\uctuj.dbf")
              End If
            End If
          End If

        Case 162
          Dim impxml As New ImportXMLtoPAM(lAplikaciaWin)
          impxml.ShowDialog()
          impxml.Dispose()

        Case 163
          'Import z winpam
          Dim lEditUOW As New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
          Dim lImport As New ImportMzdovychUdajov(lAplikaciaWin.AplikaciaData)
          Dim pom_PPKistKol As New XPCollectionSun(lEditUOW, GetType(tPamPracovneParametre))
          Dim pom_PPKist As tPamPracovneParametre = pom_PPKistKol(0)

          If String.IsNullOrEmpty(pom_PPKist.CestaVFPPam) Then
            Info.Vystraha("Pozor, nezadaná cesta k WinPAM!")
          Else
            'Kto pouziva VFP
            If My.Computer.FileSystem.FileExists(pom_PPKist.CestaVFPPam & "\pamw\subor\kmen1.dbf") Then
              lImport.import(pom_PPKist.CestaVFPPam, "Statistika")
              lEditUOW.CommitChanges()
              Info.Oznam("Koniec importu.")
            Else
              Info.Vystraha("Chýba súbor PAM!", pom_PPKist.CestaVFPPam & "\pamw\subor\kmen1.dbf")
            End If
          End If

        Case 164
          'Import udajov o mzdovych polozkach z CSV
          Dim pom_ImportUdajov As New ImportUdajovSelnerix(lAplikaciaWin)
          pom_ImportUdajov.ShowDialog()
          pom_ImportUdajov.Dispose()

        Case 165
          Dim infoframe As New InfoVypocetMzdy(lAplikaciaWin)
          infoframe.ShowDialog()
          infoframe.Dispose()

        Case 17
          Dim impPriemery As New ImportWinPAMPriemeryPrePPU(lAplikaciaWin)
          impPriemery.ShowDialog()
          impPriemery.Dispose()

        Case 18
          ' Option 18 only refreshes the active payroll grid, under the same LogViewBolZobrazeny
          ' rule as after a run.
          ObnovGridSpracovanieMzdy()

        Case 20

          ' Only a VolaciObjekt whose text is "10" opens anything; see ImportZExceluPAM.
          ImportZExceluPAM(lAplikaciaWin, param)

        Case 21
          'Import ICPV
          Dim wiz = New ImportICPV(lAplikaciaWin)
          wiz.ShowDialog()
          wiz.Dispose()

        Case 22
          ' Options 22 and 25 open the same ImportPamDbf dialog. Only the param handed to it can
          ' tell them apart.
          Dim import As New ImportPamDbf(lAplikaciaWin, param)
          import.ShowDialog()
          import.Dispose()

        Case 23
          ' Import ePN
          Dim lImportEPN As New Import_ePN(lAplikaciaWin)
          lImportEPN.ShowDialog()
          lImportEPN.Dispose()

        Case 24
          Dim import As New ImportOsobnyDotaznik(lAplikaciaWin)
          import.ShowDialog()
          import.Dispose()

        Case 25
          ' Import
          Dim lImportEkasa As New ImportPamDbf(lAplikaciaWin, param)
          lImportEkasa.ShowDialog()
          lImportEkasa.Dispose()

        Case 6 'pauza
        Case 7 'pauza
        Case 8 'pauza
        Case 19 'pauza
      End Select
    End Sub

    ''' <summary>
    ''' Opens the new XLS import grid with an ImportXLSObjectPAM only when lMostikParams and its
    ''' VolaciObjekt are set and the object's text is "10". Any other text, or a missing parameter
    ''' or object, returns without a message.
    ''' </summary>
    Private Sub ImportZExceluPAM(ByVal lAplikaciaWin As AplikaciaWin, ByVal lMostikParams As MostikParams)
      If lMostikParams IsNot Nothing AndAlso lMostikParams.VolaciObjekt IsNot Nothing Then
        Select Case lMostikParams.VolaciObjekt.ToString
          Case "10"

            Dim lGrid As New GridImportXLSNovy(lAplikaciaWin, New ImportXLSObjectPAM(lAplikaciaWin))
            lGrid.ShowDialog()
            lGrid.Dispose()

            Exit Sub
          Case Else
            Exit Sub
        End Select
      End If
    End Sub
    ''' <summary>
    ''' Full payroll run for the current period. It takes the lock and brings the global PAM
    ''' settings up to date, then calls VypocetZakladnychMzdovychZloziek for each employment
    ''' relation in a fixed order. After an error-free loop it calls OdvodyDan, UlozPamMzdyVypocet,
    ''' OznameniaZP and VymazMzdovePolozkyBezRodica. Finally it stores this run's messages for the
    ''' log view, moves the stored period of the last full run forward, releases the lock and
    ''' refreshes the payroll grid.
    ''' </summary>
    Private Sub VypocetMiezd(ByVal lAplikaciaWin As AplikaciaWin)

      Dim frmEco As frmMDISelneRixMain = CType(AplikaciaWin.MainForm, frmMDISelneRixMain)
      ' Cleared at the start so the grid refresh at the end is not skipped;
      ' ObnovGridSpracovanieMzdy returns early while this flag is True.
      frmEco.LogViewBolZobrazeny = False
      Dim lVyp As New VypocetMzdy(lAplikaciaWin.AplikaciaData)
      Dim pracPom As tPamPracovnyPomer
      Dim pom_retazec As String
      ' Nothing means this run now holds the lock. Any other value is the holder named in the
      ' warning, and the run stops after disposing lVyp, with nothing changed.
      pom_retazec = lVyp.ZamkniVypocetMiezd()

      If Not IsNothing(pom_retazec) Then
        Info.Vystraha(String.Format("Mzdy práve počíta '{0}'! Skúste neskôr.", pom_retazec))
        lVyp.Dispose()
        Exit Sub
      End If


      ' Start mark for the messages of this run. It is set one second back so records stamped in
      ' the second the run began still count as later than the mark.
      Dim logMinDatum As Date = Now.AddSeconds(-1)

      ' Raised for the whole run and lowered only after the unit of work has been closed. The
      ' yearly and monthly closings also set this flag.
      lAplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = True
      Dim kolPraPomery As XPCollectionSun
      Dim rezultat As Integer
      Dim pom_mesiac As Integer
      Dim pom_rok As Integer

      Dim datAkt As Date
      Dim datLog As Date
      Dim retazec As String

      Dim datSort As New SortingCollection
      Dim datSort1 As SortProperty
      Dim datSort2 As SortProperty
      Dim datSort3 As SortProperty


      Dim ZamNum As Integer = 1

      Dim monChybky As Boolean

      Using lEditUOW As New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
        lEditUOW.WriteLog = False

        kolPraPomery = New XPCollectionSun(lEditUOW, GetType(tPamPracovnyPomer))

        ' Sorted by employee, then by TypZamestnancaSPcislo reached through Parametre.DruhRLFO,
        ' then by creation time. All relations of one employee are therefore computed together, in
        ' the same order on every run.
        datSort1 = New SortProperty("Zamestnanec", DevExpress.Xpo.DB.SortingDirection.Ascending)
        datSort2 = New SortProperty(String.Format("{0}.{1}.{2}", "Parametre", "DruhRLFO", "TypZamestnancaSPcislo"), DevExpress.Xpo.DB.SortingDirection.Ascending)

        datSort3 = New SortProperty("LogDatumVytvorenia", DevExpress.Xpo.DB.SortingDirection.Ascending)

        datSort.Add(datSort1)
        datSort.Add(datSort2)
        datSort.Add(datSort3)
        kolPraPomery.Sorting = datSort

        ZamNum = 1
        rezultat = 0

        ' Runs before the loop so that the conversion, if one is needed, has already reloaded
        ' lVyp's global settings before any wage is computed.
        KontrolaNastaveniaGlobalPAM(lVyp, lEditUOW, lAplikaciaWin)

        ' The progress maximum is the full collection count, including relations later skipped for
        ' having no employee.
        AplikaciaWin.SplashInit(kolPraPomery.Count, "Prebieha výpočet miezd", String.Empty, String.Empty, True)

        monChybky = False

        For Each pracPom In kolPraPomery

          ' A relation without an employee is skipped and does not move ZamNum, so the shown
          ' position lags by the number of skipped relations.
          If Information.IsNothing(pracPom.Zamestnanec) Then
            Continue For
          End If

          AplikaciaWin.SplashUpdate(String.Format("Zamestnanec: {0}, prac. pomer č. {3}  ({1} z {2})", pracPom.Zamestnanec.CeleMeno, ZamNum, kolPraPomery.Count, pracPom.Cislo), String.Empty, ZamNum, False)


          ' Result -7 is treated like success and the loop goes on. Any other negative value sets
          ' monChybky and leaves the loop at once, so later relations are not computed in this
          ' run. Zero or positive continues.
          rezultat = lVyp.VypocetZakladnychMzdovychZloziek(pracPom)

          If rezultat = -7 Then
            ZamNum = ZamNum + 1
          ElseIf rezultat < 0 Then
            monChybky = True
            Exit For
          Else
            ZamNum = ZamNum + 1
          End If
        Next


        AplikaciaWin.SplashClose(False)

        ' After a loop error only lVyp.ErrorMessage is shown, and OdvodyDan, the save and the ZP
        ' notices are all skipped.
        If monChybky Then

          Info.Vystraha(lVyp.ErrorMessage)

        Else
          ' When OdvodyDan returns -1 the error is shown and UlozPamMzdyVypocet is skipped, but
          ' OznameniaZP(False) still runs afterwards.
          If lVyp.OdvodyDan(True) = -1 Then
            Info.Vystraha(lVyp.ErrorMessage)
          Else
            lVyp.UlozPamMzdyVypocet(True)
          End If


          lVyp.OznameniaZP(False)
        End If

        Dim kolKmen As New XPCollectionSun(lEditUOW, GetType(tPamKmen))

        For Each kmen As tPamKmen In kolKmen
          If kmen.PracovnePomery.Count > 1 Then
          End If
        Next


        If monChybky Then

          Info.Vystraha(lVyp.ErrorMessage)

        Else
          ' VymazMzdovePolozkyBezRodica runs only after an error-free loop, whatever OdvodyDan
          ' returned. Its -1 result shows lVyp.ErrorMessage.
          If lVyp.VymazMzdovePolozkyBezRodica(True) = -1 Then
            Info.Vystraha(lVyp.ErrorMessage)
          End If
        End If

        ' Stored on the main form for its log view: only tPamOznameniaVypocet records created
        ' after logMinDatum. Their count is read in the same unit of work and kept in
        ' LogCollectionCount.
        frmEco.LogCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("LogDatumVytvorenia>?", logMinDatum)

        Dim kolonkatKontrol As New XPCollectionSun(lEditUOW, GetType(tPamOznameniaVypocet), frmEco.LogCriteria)

        frmEco.LogCollectionCount = kolonkatKontrol.Count

        kolonkatKontrol.Dispose()
      End Using

      lAplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = False


      ' The period comes from ROT: Obdobie is the month and AppRok.Rok the year.
      pom_mesiac = lAplikaciaWin.AplikaciaData.ROT.Obdobie
      pom_rok = CType(lAplikaciaWin.AplikaciaData.ROT.AppRok.Rok, Integer)


      datAkt = New Date(pom_rok, pom_mesiac, 1)
      ' VelkyVypocetPAM holds "month/year" text for the latest period a full run was done for,
      ' with no leading zero on the month, e.g. "3/Y". When empty, this period is stored.
      ' Otherwise the text is split at the slash. Stored "11/Y" with current period 12 of year Y
      ' gives datAkt after datLog, so "12/Y" is stored. Running an earlier month leaves the stored
      ' value unchanged, so it only ever moves forward.
      retazec = lAplikaciaWin.AplikaciaData.NastaveniaFw.Global.VelkyVypocetPAM

      If String.IsNullOrEmpty(retazec) Then
        lAplikaciaWin.AplikaciaData.NastaveniaFw.Global.VelkyVypocetPAM = pom_mesiac & "/" & pom_rok
      Else
        Dim mesac As Integer = CType(retazec.Substring(0, retazec.IndexOf("/"c)), Integer)
        Dim rok As Integer = CType((retazec.Substring((retazec.IndexOf("/"c) + 1))), Integer)

        datLog = New Date(rok, mesac, 1)

        If datAkt > datLog Then
          lAplikaciaWin.AplikaciaData.NastaveniaFw.Global.VelkyVypocetPAM = pom_mesiac & "/" & pom_rok
        End If
      End If

      ' Same WaitForStartApp(False, ...) call that ends both closings.
      SpolFun.WaitForStartApp(False, "PS", "ČP")

      ' The lock is released after the settings write and before the grid refresh. lVyp is
      ' disposed right after.
      lVyp.OdomkniVypocetMiezd()
      lVyp.Dispose()

      ObnovGridSpracovanieMzdy()

    End Sub

    ''' <summary>
    ''' Brings the global PAM settings up to date before a payroll run. It returns at once for years
    ''' before 2020, or when MinimalnaMzda in lVyp's settings is already 580 or more. Otherwise it
    ''' runs the PAM yearly conversions with progress shown through AplikaciaWin, then reloads
    ''' lVyp.PamNastaveniaGlobal so the run sees the converted values. It is Public Shared, so
    ''' callers need only a VypocetMzdy and a unit of work, not an instance of this class.
    ''' </summary>
    Public Shared Sub KontrolaNastaveniaGlobalPAM(lVyp As VypocetMzdy, lEditUOW As UnitOfWorkSelneRix, lAplikaciaWin As AplikaciaWin)

      Dim rok As Integer = lEditUOW.AplikaciaData.ROT.AppRok.Rok.ToInteger

      If rok < 2020 Then
        Exit Sub
      End If

      If lVyp.PamNastaveniaGlobal.MinimalnaMzda >= 580D Then
        Return
      End If

      ' ZmenaLicencie is set to False on the Selnerix licence before the conversion starts.
      DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Licencie.ZmenaLicencie = False
      Dim pom_vratStorno As Boolean = False
      Dim pom_hlaska As String = String.Empty

      ' The conversion object is created with EditWinUI as its start mode.
      Dim pom_Konverzie As New KonverzieSelnerix(lAplikaciaWin.AplikaciaData, EcoSpustit.EditWinUI)

      ' Handlers are attached only around the conversion and removed right after, so the
      ' AplikaciaWin progress methods do not stay subscribed to a disposed object.
      AddHandler pom_Konverzie.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
      AddHandler pom_Konverzie.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL
      pom_Konverzie.NaplnenieDatPoPoradi(eRocneKonverzie.PAM)
      RemoveHandler pom_Konverzie.AktualizujProgress, AddressOf AplikaciaWin.AktualizujProgress
      RemoveHandler pom_Konverzie.AktualizujProgressSQL, AddressOf AplikaciaWin.AktualizujProgressSQL

      ' Reload must come after the conversion. Without it lVyp would keep the MinimalnaMzda and
      ' other values read before.
      lVyp.PamNastaveniaGlobal.Reload()
      pom_Konverzie.Dispose()

    End Sub

    ''' <summary>
    ''' Refreshes the display panel of the main form's active control when it is GridSpracovanieMzdy
    ''' or GridSpracovanieMiezdAktMes. Nothing happens while LogViewBolZobrazeny is True, and any
    ''' other active control is left alone.
    ''' </summary>
    Private Sub ObnovGridSpracovanieMzdy()

      Dim pom_form As frmMDISelneRixMain = CType(AplikaciaWin.MainForm, frmMDISelneRixMain)

      If TypeOf pom_form.ActiveControl Is GridSpracovanieMzdy Then
        If pom_form.LogViewBolZobrazeny = True Then
          Exit Sub
        End If

        Dim pom_MDI As GridSpracovanieMzdy = CType(pom_form.ActiveControl, GridSpracovanieMzdy)
        pom_MDI.ObnovDisplayPanel()
      ElseIf TypeOf pom_form.ActiveControl Is GridSpracovanieMiezdAktMes Then
        If pom_form.LogViewBolZobrazeny = True Then
          Exit Sub
        End If

        Dim pom_MDI As GridSpracovanieMiezdAktMes = CType(pom_form.ActiveControl, GridSpracovanieMiezdAktMes)
        pom_MDI.ObnovDisplayPanel()
      End If
    End Sub

    ''' <summary>
    ''' For each social insurer, sorted by Nazov, computes the employer's regular report as a new
    ''' batch (enumCharakterDavky.Nová), then the irregular one. Unlike the payroll run it takes no
    ''' payroll lock. With no insurer the splash is never initialised, but SplashClose still runs.
    ''' </summary>
    Private Sub VypocetVykazovSP(ByVal lAplikaciaWin As AplikaciaWin)
      Dim lEditUOW As New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
      lEditUOW.WriteLog = False
      Dim lVyp As New VypocetVykazuSP(lEditUOW)
      Dim ZamNum As Integer = 0

      lAplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = True

      Dim pom_pocet As Integer
      Dim lKol As New XPCollectionSun(lEditUOW, GetType(tSocPoistovna))
      Dim lSort As New SortingCollection
      Dim lSortProp As SortProperty
      lSortProp = New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending)
      lSort.Add(lSortProp)
      lKol.Sorting = lSort
      If lKol IsNot Nothing AndAlso lKol.Count > 0 Then
        pom_pocet = lKol.Count
        AplikaciaWin.SplashInit(pom_pocet, "Prebieha výpočet výkazov pre sociálnu poisťovňu", "Výpočet výkazov SP", String.Empty, True)

        For Each lorganizacia As tSocPoistovna In lKol
          ' ZamNum and the progress text advance between the two calls, so an insurer is shown as
          ' counted while its irregular report is still being computed.
          lVyp.VypocetVykazZamestnavatelPravidelny(lorganizacia, enumCharakterDavky.Nová)

          ZamNum = ZamNum + 1
          AplikaciaWin.SplashUpdate(String.Format("Výkaz SP pre : {0} ({1} z {2})", lorganizacia.Nazov, ZamNum, pom_pocet), String.Empty, ZamNum, False)

          lVyp.VypocetVykazZamestnavatelNepravidelny(lorganizacia)
        Next
      End If

      ' The flag is lowered before the splash closes, after the last insurer.
      lAplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = False
      AplikaciaWin.SplashClose(False)
    End Sub

    ''' <summary>
    ''' Yearly closing after a Yes/No prompt naming the year. Under the payroll lock it calls
    ''' VytvorELDPzaRok for each employment relation and, where allowed, VypocitajPriemerNaNahradu.
    ''' It then refreshes the grid and unlocks. Answering No does nothing.
    ''' </summary>
    Private Sub UzavierkaRocna(ByVal lAplikaciaWin As AplikaciaWin)
      Dim sRok As String

      ' AppRok.Rok is converted to Integer and passed through a Date, so sRok is the year as plain
      ' digits; a value outside 1 to 9999 throws here, before the prompt.
      sRok = New Date(CType(lAplikaciaWin.AplikaciaData.ROT.AppRok.Rok, Integer), 1, 1).Year.ToString


      Dim lOstatneBez As Boolean = False
      Dim pom_hlaska As String = String.Format("Skutočne chcete urobiť ročnú uzávierku za rok {0}?", sRok)
      If MessageBox.Show(pom_hlaska, "Upozornenie", MessageBoxButtons.YesNo) = DialogResult.Yes Then
        Dim lVyp As New VypocetMzdy(lAplikaciaWin.AplikaciaData)
        Dim pracPom As tPamPracovnyPomer
        Dim pom_retazec As String
        ' A non-Nothing result names who is processing wages; the closing then stops after
        ' disposing lVyp.
        pom_retazec = lVyp.ZamkniVypocetMiezd()

        If Not IsNothing(pom_retazec) Then
          Info.Vystraha(String.Format("Mzdy práve spracúva '{0}'! Skúste neskôr.", pom_retazec))
          lVyp.Dispose()
          Exit Sub
        End If

        ' Set to lOstatneBez, which is always False in this method.
        lAplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = lOstatneBez

        Using lEditUOW As New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
          lEditUOW.WriteLog = False

          ' pocitadlo starts at 1 and advances for every relation, because this loop skips none.
          Dim pocitadlo As Integer = 1
          Dim kolPracPomery As New XPCollectionSun(lEditUOW, GetType(tPamPracovnyPomer))
          AplikaciaWin.SplashInit(kolPracPomery.Count, "Prebieha ročná uzávierka", String.Empty, String.Empty, True)
          Dim pocetChyb As Integer = 0
          Dim monChybky As Boolean = False
          For Each pracPom In kolPracPomery
            AplikaciaWin.SplashUpdate(String.Format("Zamestnanec: {0}, prac. pomer č. {3}  ({1} z {2})", pracPom.Zamestnanec.CeleMeno, pocitadlo, kolPracPomery.Count, pracPom.Cislo), String.Empty, pocitadlo, False)
            lVyp.VytvorELDPzaRok(pracPom)

            ' VypocitajPriemerNaNahradu runs only for relations whose Parametre.DruhRLFO is set
            ' and whose TypZamestnancaSP differs from "009".
            If pracPom.Parametre?.DruhRLFO?.TypZamestnancaSP <> "009" AndAlso pracPom.Parametre.DruhRLFO IsNot Nothing Then
              lVyp.VypocitajPriemerNaNahradu(pracPom)
            End If

            pocitadlo += 1
          Next

        End Using

        ' Here the grid is refreshed before unlocking, the reverse of the order in the payroll
        ' run.
        ObnovGridSpracovanieMzdy()

        lVyp.OdomkniVypocetMiezd()
        lVyp.Dispose()
        SpolFun.WaitForStartApp(False, "PS", "ČP")

        SpolFun.WaitForStartApp(False, "PS", "ČP")
      End If
    End Sub
    ''' <summary>
    ''' Performs or cancels the payroll closing of the current month, chosen by the caption of the
    ''' clicked item. The caller's VolaciObjekt must be an ItemClickEventArgs. Caption "Vykonať"
    ''' performs the closing with lOstatneBez True, and any other caption cancels it with False.
    ''' That flag goes both to NenacitavajEsteOpravnenia and to lVyp.MesacnaUzavierka.
    ''' </summary>
    Private Sub MesacnaUzavierka(ByVal lAplikaciaWin As AplikaciaWin, ByVal lparam As MostikParams)

      Dim sMesiac As String
      ' Year 2000 only makes a valid Date so the month name can be formatted. "MMMM" uses the
      ' current culture and the result is upper-cased; e.g. period 3 gives that culture's March
      ' name in capitals. A period outside 1 to 12 throws here.
      sMesiac = New Date(2000, lAplikaciaWin.AplikaciaData.ROT.Obdobie, 1).ToString("MMMM").ToUpper

      Dim pom_hlaska As String = String.Empty
      Dim lHW As String = "Prebieha mesačná uzávierka."
      Dim lOstatneBez As Boolean = False
      If DirectCast(lparam.VolaciObjekt, ItemClickEventArgs).Item.Caption = "Vykonať" Then

        pom_hlaska = String.Format("Skutočne chcete urobiť uzávierku miezd za mesiac {0}?", sMesiac)
        lOstatneBez = True
      Else
        pom_hlaska = String.Format("Skutočne chcete zrušiť uzávierku miezd za mesiac {0}?", sMesiac)
        lHW = "Ruší sa mesačná uzávierka."
      End If

      ' The default button is No (Button2), so pressing Enter alone does not run the closing.
      If DevExpress.XtraEditors.XtraMessageBox.Show(pom_hlaska, "Upozornenie", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

        Dim lVyp As New VypocetMzdy(lAplikaciaWin.AplikaciaData)
        Dim pom_retazec As String
        ' Locking happens only after the user confirms, so a No never touches the lock.
        pom_retazec = lVyp.ZamkniVypocetMiezd()

        If Not IsNothing(pom_retazec) Then
          Info.Vystraha(String.Format("Mzdy práve počíta '{0}'! Skúste neskôr.", pom_retazec))
          lVyp.Dispose()
          Exit Sub
        End If

        lAplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = lOstatneBez

        ' The wait window with lHW is shown before the work, and the WaitForStartApp(False, ...)
        ' calls follow it afterwards.
        SpolFun.WaitForStartApp(True, lHW, "Čakajte prosím ...")

        lVyp.MesacnaUzavierka(lOstatneBez)

        ' Grid refresh before unlocking, as in the yearly closing.
        ObnovGridSpracovanieMzdy()

        lVyp.OdomkniVypocetMiezd()
        lVyp.Dispose()
        SpolFun.WaitForStartApp(False, "PS", "ČP")

        SpolFun.WaitForStartApp(False, "PS", "ČP")

      End If
    End Sub

    'Zdravotné poisťovne a zamestnávateľ
    Private Sub VypocetVykazovZP(ByVal lAplikaciaWin As AplikaciaWin)
      ' For each health insurer, sorted by Nazov, computes the employer report with one call per
      ' insurer, advancing progress before the call. No payroll lock is taken. With no insurer
      ' only the flag changes and SplashClose run.
      Dim lEditUOW As New UnitOfWorkSelneRix(lAplikaciaWin.AplikaciaData)
      lEditUOW.WriteLog = False
      Dim lVyp As New VypocetVykazuZP(lEditUOW)
      Dim ZamNum As Integer = 0

      lAplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = True


      Dim pom_pocet As Integer
      Dim lKol As New XPCollectionSun(lEditUOW, GetType(tZdravPoistovna))
      Dim lSort As New SortingCollection
      Dim lSortProp As SortProperty
      lSortProp = New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending)
      lSort.Add(lSortProp)
      lKol.Sorting = lSort


      If lKol IsNot Nothing AndAlso lKol.Count > 0 Then
        pom_pocet = lKol.Count
        AplikaciaWin.SplashInit(pom_pocet, "Prebieha výpočet výkazov pre zdravotné poisťovne", "Výpočet výkazov ZP", String.Empty, True)

        For Each objWithZP As tZdravPoistovna In lKol
          ZamNum = ZamNum + 1
          AplikaciaWin.SplashUpdate(String.Format("Výkaz ZP pre : {0} ({1} z {2})", objWithZP.Nazov, ZamNum, pom_pocet), String.Empty, ZamNum, False)
          lVyp.VypocetVykazZamestnavatel(objWithZP)
        Next
      End If

      lAplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = False

      AplikaciaWin.SplashClose(False)
    End Sub

    ''' <summary>
    ''' Opens PAM printing for a panel. Without a panel, or with a panel whose PriamaTlac is False,
    ''' the print window is shown modally. With direct print the window is loaded unseen, the
    ''' panel's defVolbaTlacak picks the report row, and the panel's type name decides which report
    ''' object prints at once. A panel type not named in the Select prints nothing and the form is
    ''' only disposed.
    ''' </summary>
    Public Overrides Sub SpustiTlacak(ByVal lAplikaciaWin As AplikaciaWin, ByVal kohoRozbalit As Integer, ByVal lodkazPanelu As uPanelGrid, ByVal lparamPreTlacak As paramPreTlacak, VynutenyTypAplikacie As eAplikaciaTyp)

      Dim lTlacakParametreSelneRix As TlacakParametreSelneRix

      lTlacakParametreSelneRix = New TlacakParametreSelneRix(lodkazPanelu, lAplikaciaWin)
      Dim lTlacakObjektSelneRix As TlacakObjektPam
      ' A custom report from lparamPreTlacak is passed when one is given. The null-conditional
      ' yields Nothing when lparamPreTlacak itself is Nothing.
      lTlacakObjektSelneRix = New TlacakObjektPam(lTlacakParametreSelneRix, kohoRozbalit, If(lparamPreTlacak?.AkuVlastnuZostavu, Nothing), lAplikaciaWin)
      Dim tlacakform As New TlacakForm(lAplikaciaWin, lTlacakObjektSelneRix)

      ' NechcemGroupVsetky is set False only for the plain PAM call with nothing to expand, PAM
      ' forced and no panel, which is the call VolajVolbu option 2 makes.
      If TypeOf lTlacakObjektSelneRix Is TlacakObjektPam AndAlso tlacakform IsNot Nothing AndAlso kohoRozbalit = 0 AndAlso VynutenyTypAplikacie = eAplikaciaTyp.PAM AndAlso IsNothing(lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel) Then
        tlacakform.NechcemGroupVsetky = False
      End If

      tlacakform.oParamPreTlacak = lparamPreTlacak

      ' Opacity 0 lets the direct-print path load and use the form's setup without it ever
      ' appearing.
      tlacakform.Opacity = 0
      If IsNothing(lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel) OrElse lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel.PriamaTlac = False Then
        tlacakform.NeprepinajNic = True
        tlacakform.ShowDialog()
        tlacakform.Dispose()
      Else
        tlacakform.LoadMe()
        ' The current parameters are taken from the loaded form and then pointed at the panel's
        ' default report row.
        tlacakform.AktualneParametre = tlacakform.AktualneParametreTlace
        tlacakform.AktualneParametre.oTlacakTree.Index = lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel.defVolbaTlacak

        ' The branch is chosen by the runtime class name of lodkazPanelu, so a renamed or derived
        ' panel class falls through to no print.
        Dim nazovGridTyp As String = lodkazPanelu.GetType().Name

        Select Case nazovGridTyp

          Case "uPanelGridZdravPoistovna"

            ' On the ZP panel, row 2221 prints through TlacakVykazyZP with period, pay day and
            ' legal form filled in. Any other row prints ZP registration lists with only the
            ' header flag set.
            If tlacakform.AktualneParametre.oTlacakTree.Index = 2221 Then
              Dim tlac As New TlacakVykazyZP(tlacakform.pTlacakParametreSelneRix, tlacakform.AktualneParametre.oTlacakTree, lAplikaciaWin) With {.parentTlacakParam = tlacakform, .Uow = tlacakform.VlastnyUow, .oMemoryParametreRpt = New MemoryParametreRptSelneRix(lAplikaciaWin)}
              tlac.oTlacakTree.Index = lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel.defVolbaTlacak
              ' As for row 2110 below: the row and its parameters set up as the window does when the row is picked (the
              ' Slovak state the insurers are matched to, the CSV option, the batch character).
              tlac.oTlacakTree.ParentIndex = tlac.oTlacakTree.Index
              tlac.InicializujGroup()
              tlac.PoShowGroup()

              tlac.oMemoryParametreRpt.otPrametreRPT.VypnutHlavicku = False
              Dim pom_TypTlace As eTypTlace = eTypTlace.VynutenyNajnix
              ' Parameter1 is "N" for this report, the same as for rows 2110 and 12410.
              tlac.oMemoryParametreRpt.otPrametreRPT.Parameter1 = "N"

              Dim pom_UOW As tNastaveniaPamGlobal
              pom_UOW = DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam

              Dim pom_int As Integer
              Dim pom_datum As Date
              Dim pom_PoslednyDenMesiaca As Integer
              Dim pom_PPForma As tPravnaForma
              ' The pay day from GlobalPam is used only when it is between 1 and 31. Zero,
              ' negative or larger values fall back to 31, which the step below clamps.
              If pom_UOW.VyplatnyDen > 0 AndAlso pom_UOW.VyplatnyDen <= 31 Then
                pom_int = pom_UOW.VyplatnyDen
              Else
                pom_int = 31
              End If

              ' Last day of the month after Mesiac: the first of Mesiac plus two months, minus one
              ' day. E.g. Mesiac 1 gives the last of February, 28 or 29. A pay day of 31 becomes
              ' 28 in that case, while 15 stays "15". Mesiac 12 rolls over to January of the next
              ' year, giving 31.
              pom_datum = New Date(pom_UOW.Rok, pom_UOW.Mesiac, 1)
              pom_datum = pom_datum.AddMonths(2)
              pom_datum = pom_datum.AddDays(-1)
              pom_PoslednyDenMesiaca = pom_datum.Day
              If pom_int > pom_PoslednyDenMesiaca Then
                tlac.oMemoryParametreRpt.otPrametreRPT.Parameter2 = pom_PoslednyDenMesiaca.ToString
              Else
                tlac.oMemoryParametreRpt.otPrametreRPT.Parameter2 = pom_int.ToString
              End If


              'Pravna forma zamestnavatela - z globalov. Nacitam ju pomocou objektu
              pom_PPForma = DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia?.Global?.VlastnaOrganizacia?.PravnaForma
              ' Parameter3 stays unset when the own organisation or its legal form is missing; the
              ' null-conditionals keep that case from throwing.
              If Not IsNothing(pom_PPForma) Then
                tlac.oMemoryParametreRpt.otPrametreRPT.Parameter3 = pom_PPForma.PravnaFormaKod
              End If

              ' The month and year editors come from the current period ROT, while the pay day
              ' above uses GlobalPam's Rok and Mesiac.
              tlac.BCalcEditMesiac.EditValue = CType(tlac.Uow.AplikaciaData, AplikaciaData).ROT.Obdobie
              tlac.BCalcEditRok.EditValue = CType(tlac.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.Rok
              ' Printed with -1 cast to eGroupNastavenieTlace and the forced VynutenyNajnix print
              ' type, then the report object is disposed.
              tlac.Tlac(CType(-1, eGroupNastavenieTlace), pom_TypTlace)

              tlac.Dispose()
            Else
              ' Registration lists need no period, pay day or legal form here; only the unit of
              ' work, memory parameters and header flag are set.
              Dim tlac As New TlacakRegistracneListyZP(tlacakform.pTlacakParametreSelneRix, tlacakform.AktualneParametre.oTlacakTree, lAplikaciaWin) With {.parentTlacakParam = tlacakform}
              tlac.oTlacakTree.Index = lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel.defVolbaTlacak
              tlac.Uow = tlacakform.VlastnyUow
              tlac.oMemoryParametreRpt = New MemoryParametreRptSelneRix(lAplikaciaWin)
              tlac.oMemoryParametreRpt.otPrametreRPT.VypnutHlavicku = False
              Dim pom_TypTlace As eTypTlace = eTypTlace.VynutenyNajnix
              tlac.Tlac(CType(-1, eGroupNastavenieTlace), pom_TypTlace)
              tlac.Dispose()
            End If


          Case "uPanelGridSocPoistovna"

            ' On the SP panel, row 2110 prints SP reports with period, pay day and legal form, as
            ' row 2221 does for ZP. Row 12410 prints ZP registration lists for the panel's special
            ' selection. Any other row prints SP registration lists.
            If tlacakform.AktualneParametre.oTlacakTree.Index = 2110 Then
              Dim tlac As New TlacakVykazySP(tlacakform.pTlacakParametreSelneRix, tlacakform.AktualneParametre.oTlacakTree, lAplikaciaWin) With {.parentTlacakParam = tlacakform, .Uow = tlacakform.VlastnyUow, .oMemoryParametreRpt = New MemoryParametreRptSelneRix(lAplikaciaWin)}
              tlac.oTlacakTree.Index = lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel.defVolbaTlacak
              ' s21c: the report's row as the print window holds it (a built-in row's ParentIndex is its own index, which
              ' TlacakVykazySP's branches read) and its parameters set up as the window does when the row is picked (the
              ' insurer of the Slovak state, the batch character): without them Tlac chose no branch.
              tlac.oTlacakTree.ParentIndex = tlac.oTlacakTree.Index
              tlac.InicializujGroup()
              tlac.PoShowGroup()

              tlac.oMemoryParametreRpt.otPrametreRPT.VypnutHlavicku = False
              Dim pom_TypTlace As eTypTlace = eTypTlace.VynutenyNajnix
              tlac.oMemoryParametreRpt.otPrametreRPT.Parameter1 = "N"

              Dim pom_UOW As tNastaveniaPamGlobal
              pom_UOW = DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam

              Dim pom_int As Integer
              Dim pom_datum As Date
              Dim pom_PoslednyDenMesiaca As Integer
              Dim pom_PPForma As tPravnaForma
              If pom_UOW.VyplatnyDen > 0 AndAlso pom_UOW.VyplatnyDen <= 31 Then
                pom_int = pom_UOW.VyplatnyDen
              Else
                pom_int = 31
              End If

              pom_datum = New Date(pom_UOW.Rok, pom_UOW.Mesiac, 1)
              pom_datum = pom_datum.AddMonths(2)
              pom_datum = pom_datum.AddDays(-1)
              pom_PoslednyDenMesiaca = pom_datum.Day
              If pom_int > pom_PoslednyDenMesiaca Then
                tlac.oMemoryParametreRpt.otPrametreRPT.Parameter2 = pom_PoslednyDenMesiaca.ToString
              Else
                tlac.oMemoryParametreRpt.otPrametreRPT.Parameter2 = pom_int.ToString
              End If

              'Pravna forma zamestnavatela - z globalov. Nacitam ju pomocou objektu
              pom_PPForma = DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma
              If Not IsNothing(pom_PPForma) Then
                tlac.oMemoryParametreRpt.otPrametreRPT.Parameter3 = pom_PPForma.PravnaFormaKod
              End If

              tlac.BCalcEditMesiac.EditValue = CType(tlac.Uow.AplikaciaData, AplikaciaData).ROT.Obdobie
              tlac.BCalcEditRok.EditValue = CType(tlac.Uow.AplikaciaData, AplikaciaData).ROT.AppRok.Rok
              tlac.Tlac(CType(-1, eGroupNastavenieTlace), pom_TypTlace)

              tlac.Dispose()
            ElseIf tlacakform.AktualneParametre.oTlacakTree.Index = 12410 Then
              ' lcolVybrataPreTlac receives the panel's ColSpecialnePreTlac, which is the only
              ' place this method reads the panel's selection.
              Dim tlac As New TlacakRegistracneListyZP(tlacakform.pTlacakParametreSelneRix, tlacakform.AktualneParametre.oTlacakTree, lAplikaciaWin) With {.parentTlacakParam = tlacakform, .Uow = tlacakform.VlastnyUow, .oMemoryParametreRpt = New MemoryParametreRptSelneRix(lAplikaciaWin), .lcolVybrataPreTlac = lodkazPanelu.ColSpecialnePreTlac}
              tlac.oTlacakTree.Index = lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel.defVolbaTlacak

              tlac.oMemoryParametreRpt.otPrametreRPT.VypnutHlavicku = False
              Dim pom_TypTlace As eTypTlace = eTypTlace.VynutenyNajnix
              tlac.oMemoryParametreRpt.otPrametreRPT.Parameter1 = "N"

              'Pravna forma zamestnavatela - z globalov. Nacitam ju pomocou objektu
              Dim pom_PPForma As tPravnaForma = DirectCast(lAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global?.VlastnaOrganizacia?.PravnaForma
              If Not IsNothing(pom_PPForma) Then
                tlac.oMemoryParametreRpt.otPrametreRPT.Parameter3 = pom_PPForma.PravnaFormaKod
              End If
              tlac.Tlac(CType(-1, eGroupNastavenieTlace), pom_TypTlace)

              tlac.Dispose()
            Else
              Dim tlac As New TlacakRegistracneListySP(tlacakform.pTlacakParametreSelneRix, tlacakform.AktualneParametre.oTlacakTree, lAplikaciaWin) With {.parentTlacakParam = tlacakform, .Uow = tlacakform.VlastnyUow, .oMemoryParametreRpt = New MemoryParametreRptSelneRix(lAplikaciaWin)}
              tlac.oTlacakTree.Index = lTlacakObjektSelneRix.oTlacakParametreSelneRix.Panel.defVolbaTlacak

              tlac.oMemoryParametreRpt.otPrametreRPT.VypnutHlavicku = False
              Dim pom_TypTlace As eTypTlace = eTypTlace.VynutenyNajnix
              tlac.Tlac(CType(-1, eGroupNastavenieTlace), pom_TypTlace)
              tlac.Dispose()
            End If

        End Select

        ' Disposed only in the direct branch, after whichever report ran or none.
        tlacakform.Dispose()
        lTlacakObjektSelneRix = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Writes ExportKredit7.csv into a chosen folder: one semicolon-separated row for each
    ''' employment relation with CisID above 0, under a fixed 28-column header, in windows-1250. The
    ''' dialog starts at GlobalPam.CestaPreKredit7, and that folder is created first if it is
    ''' missing. A creation failure only shows a message and the dialog still opens. With no
    ''' matching relation, or a cancelled dialog, no file is written and nothing is shown.
    ''' </summary>
    Public Overrides Sub ExportStravnikovKredit7(ByRef lAplikaciaData As Fw.Data.AplikaciaData)
      Dim fold As New FolderBrowserDialog
      Dim lEditUOW As New UnitOfWorkSelneRix(lAplikaciaData)

      fold.RootFolder = Environment.SpecialFolder.MyComputer
      fold.SelectedPath = DirectCast(lEditUOW.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalPam.CestaPreKredit7
      fold.Description = "Priečinok pre ukladanie exportu"
      If Not My.Computer.FileSystem.DirectoryExists(fold.SelectedPath) Then
        Try
          My.Computer.FileSystem.CreateDirectory(fold.SelectedPath)
        Catch ex As Exception
          Info.Zakaz("Nie je možné vytvoriť priečinok: """ & fold.SelectedPath & """!")
        End Try
      End If

      If fold.ShowDialog() = DialogResult.OK Then

        ' AddBs is applied to the folder path before the fixed file name is appended, so the name
        ' is always ExportKredit7.csv in the chosen folder.
        Dim pomStrSubor As String = Retazce.AddBs(fold.SelectedPath) & "ExportKredit7.csv"
        ' Candidates are relations with CisID greater than 0. That CisID is then written to the
        ' KodKarty column.
        Dim pom_ColPPKandidati As New XPCollectionSun(Of tPamPracovnyPomer)(lEditUOW, CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.CisID)}>?", 0))

        If pom_ColPPKandidati.Count > 0 Then
          Using pomStringWr As New IO.StringWriter
            pomStringWr.WriteLine("ocs;rcs;prijmeni;jmeno;titul;KodOrg;KodStr;KodUct;KodKarty;CisloKarty;stav;platiod;platido;idSkupina;srazet;mzu;mdp;csu;hduMax;hdumin;Vydejna;su_cus;su_ad;hdu;SAN;DatZmenyStr;DatZmenySk;VarSymbol")

            For Each ppomerKandidat In pom_ColPPKandidati
              ' Filled columns: ocs = Cislo, then prijmeni, jmeno and titul from the employee,
              ' KodStr = HS.Cislo, KodKarty = CisID, CisloKarty = CipInterneID, platiod = Zaciatok
              ' as yyyy.MM.dd, idSkupina = SkupinaStravnika. The other 19 stay empty, so every row
              ' has 28 fields like the header. A missing title or cost centre gives an empty
              ' field.
              pomStringWr.WriteLine($"{ppomerKandidat.Cislo};;{ppomerKandidat.Zamestnanec.Priezvisko};{ppomerKandidat.Zamestnanec.Meno};{ppomerKandidat.Zamestnanec.Titul?.Titul};;{ppomerKandidat.Parametre.HS?.Cislo};;{ppomerKandidat.CisID};{ppomerKandidat.CipInterneID};;{ppomerKandidat.Zaciatok.ToString("yyyy.MM.dd")};;{ppomerKandidat.SkupinaStravnika};;;;;;;;;;;;;;")
            Next

            Dim pom_there_is_something_wrong As Boolean
            Try
              ' Overwrites any existing file (append False) with the whole text at once. A write
              ' failure is caught and reported instead of the success message.
              My.Computer.FileSystem.WriteAllText(pomStrSubor, pomStringWr.ToString, False, System.Text.Encoding.GetEncoding("windows-1250"))
            Catch ex As Exception
              pom_there_is_something_wrong = True
            End Try

            If pom_there_is_something_wrong Then
              Info.Vystraha($"Súbor: ""{pomStrSubor}"" - chyba zápisu!")
            Else
              Info.Oznam($"Súbor: {pomStrSubor} bol vygenerovaný.")
            End If

          End Using
        End If
      End If
      fold.Dispose()
    End Sub
    ''' <summary>
    ''' Builds an "IN" criterion on the given column from the Oids of the selected grid rows, each
    ''' quoted as text. For example, with Oids 5 and 9 and column "Zamestnanec.Oid", it gives
    ''' "Zamestnanec.Oid IN('5','9')". With no row selected it returns Nothing. Selected rows must
    ''' be XPObjectObneDor.
    ''' </summary>
    Public Shared Function DajCriteriaOid(in_GridView As GridView, in_stlpec As String) As CriteriaOperator
      Dim pom_CriteriaOper As CriteriaOperator = Nothing

      Dim selectedRows() As Integer = in_GridView.GetSelectedRows()
      Dim pom_parametre As String = String.Empty
      Dim pom_object As XPObjectObneDor
      Dim pom_i As Integer
      For pom_i = 0 To selectedRows.Length - 1
        Dim rowHandle As Integer = selectedRows(pom_i)
        pom_object = DirectCast(in_GridView.GetRow(rowHandle), XPObjectObneDor)
        If Not String.IsNullOrEmpty(pom_parametre) Then pom_parametre &= ","
        pom_parametre &= String.Format("'{0}'", pom_object.Oid.ToString)
      Next

      If Not String.IsNullOrEmpty(pom_parametre) Then
        ' in_stlpec is placed as is into the parsed text, so it must be a property path valid for
        ' the class the criterion is later applied to.
        pom_CriteriaOper = CriteriaOperator.Parse(String.Format("{0} IN({1})", in_stlpec, pom_parametre))

      End If

      Return pom_CriteriaOper
    End Function

    ''' <summary>
    ''' Each VytvorGrid override returns a grid form turned into a child control: not top-level,
    ''' borderless, filling its parent and already shown.
    ''' </summary>
    Public Overrides Function VytvorGridPlanovacieKalendare(aplikaciaWin As AplikaciaWin) As Control
      Return VytvorEmbedovanyGrid(Of GridPlanovacieKalendare)(aplikaciaWin)
    End Function

    Public Overrides Function VytvorGridPracovneFunkcie(aplikaciaWin As AplikaciaWin) As Control
      Return VytvorEmbedovanyGrid(Of GridPracovneFunkcie)(aplikaciaWin)
    End Function

    ''' <summary>
    ''' Built directly because its constructor takes the extra prilohyViditelnost argument, which
    ''' VytvorEmbedovanyGrid does not pass; the value is handed on as given.
    ''' </summary>
    Public Overrides Function VytvorGridZdravPoistovna(aplikaciaWin As AplikaciaWin, Optional prilohyViditelnost As Boolean = True) As Control
      Dim zdravPoistovnaGrid As New GridZdravPoistovna(aplikaciaWin, New GridFormParametre, prilohyViditelnost)

      zdravPoistovnaGrid.TopLevel = False
      zdravPoistovnaGrid.FormBorderStyle = FormBorderStyle.None
      zdravPoistovnaGrid.Dock = DockStyle.Fill
      zdravPoistovnaGrid.Show()

      Return zdravPoistovnaGrid
    End Function

    ''' <summary>
    ''' Same setup as the health insurer grid, including the prilohyViditelnost argument.
    ''' </summary>
    Public Overrides Function VytvorGridSocPoistovna(aplikaciaWin As AplikaciaWin, Optional prilohyViditelnost As Boolean = True) As Control
      Dim socialnaPoistovnaGrid As New GridSocPoistovna(aplikaciaWin, New GridFormParametre, prilohyViditelnost)

      socialnaPoistovnaGrid.TopLevel = False
      socialnaPoistovnaGrid.FormBorderStyle = FormBorderStyle.None
      socialnaPoistovnaGrid.Dock = DockStyle.Fill
      socialnaPoistovnaGrid.Show()

      Return socialnaPoistovnaGrid
    End Function

    Public Overrides Function VytvorGridDanSadzba(aplikaciaWin As AplikaciaWin) As Control
      Return VytvorEmbedovanyGrid(Of GridDanSadzba)(aplikaciaWin)
    End Function

    Public Overrides Function VytvorGridOdborovyZvaz(aplikaciaWin As AplikaciaWin) As Control
      Return VytvorEmbedovanyGrid(Of GridOdborovyZvaz)(aplikaciaWin)
    End Function

    Public Overrides Function VytvorGridOrganizaciaPam(aplikaciaWin As AplikaciaWin) As Control
      Return VytvorEmbedovanyGrid(Of GridOrganizaciaPam)(aplikaciaWin)
    End Function

    ''' <summary>
    ''' Same setup as the insurer grids, with prilohyViditelnost passed on.
    ''' </summary>
    Public Overrides Function VytvorGridDDS(aplikaciaWin As AplikaciaWin, Optional prilohyViditelnost As Boolean = True) As Control
      Dim frmDDS As New GridDDS(aplikaciaWin, New GridFormParametre, prilohyViditelnost)
      frmDDS.TopLevel = False
      frmDDS.FormBorderStyle = FormBorderStyle.None
      frmDDS.Dock = DockStyle.Fill
      frmDDS.Show()

      Return frmDDS
    End Function

    ''' <summary>
    ''' Creates T through Activator with aplikaciaWin and a new GridFormParametre, so T needs a
    ''' public constructor taking exactly those two. A T without one fails only at run time, not at
    ''' compile time. The form then gets the same child-control setup as the insurer grids.
    ''' </summary>
    Private Function VytvorEmbedovanyGrid(Of T As {bXtraForm})(aplikaciaWin As AplikaciaWin) As Control
      Dim frm As T = Activator.CreateInstance(GetType(T), aplikaciaWin, New GridFormParametre)

      frm.TopLevel = False
      frm.FormBorderStyle = FormBorderStyle.None
      frm.Dock = DockStyle.Fill
      frm.Show()

      Return frm
    End Function
  End Class
End Namespace
