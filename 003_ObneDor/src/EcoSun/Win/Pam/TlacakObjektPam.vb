' Builds the print catalogue for a payroll and personnel application. NaplnZoznam registers a tree
' of report rows through the inherited pridajRiadok and then hands over to the base list logic.
' Most wage-calculation outputs are registered only when the current user's "MzdoveVypocitane"
' access equals ePristup.PovolenyZapis. NaplnDefaultOblubene seeds a "Mesačné" favourites group
' that points back at report numbers registered in NaplnZoznam. The Shared
' PripravKolekciuOznacenychZaznamov turns the tree item being printed into an XPO collection,
' taken either from rows selected in the calling grid panel or from criteria built out of checked
' combo box items. DajCriteriaPP and the other Shared helpers turn checked combo box items into IN
' criteria or a comma list.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
''' <summary>
''' Specialisation of TlacakObjekt that supplies the application type, a fixed object name, the
''' report tree and the default favourites. The selection and criteria helpers are Shared and need
''' no instance, so callers can use them without building the list.
''' </summary>
Public Class TlacakObjektPam
    Inherits TlacakObjekt

    ''' <summary>
    ''' All four arguments go straight to the TlacakObjekt constructor and nothing else is set up
    ''' here, so any state the overrides read comes from the base class.
    ''' </summary>
    Sub New(ByVal lpTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal kohoRozbalit As Integer, ByVal lAkuVlastnuZostavu As String, lAplikaciaWin As AplikaciaWin)
        MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)


    End Sub

    ''' <summary>
    ''' Always answers eAplikaciaTyp.Pam; no instance state is consulted.
    ''' </summary>
    Public Overrides Function Aplikacia() As eAplikaciaTyp
        Return eAplikaciaTyp.Pam
    End Function

    ''' <summary>
    ''' Returns a string literal equal to the class name instead of reflecting on the type, so
    ''' renaming the class leaves this value unchanged.
    ''' </summary>
    Public Overrides ReadOnly Property NazovObjektu() As String
        Get
            Return "TlacakObjektPam"
        End Get
    End Property

    ''' <summary>
    ''' Each pridajRiadok call adds one row. The third argument is a numeric index, and the fourth
    ''' repeats the index of a group row, with 0 marking a top-level group; for example, rows 21 to
    ''' 64 name 20 and sit under "Pracovné zmluvy". Rows are handed over in call order, and the base
    ''' NaplnZoznam runs only after every row has been registered.
    ''' </summary>
    Public Overrides Sub NaplnZoznam()

        ' The three AkoZapnutGridove objects are built once, and the same instance goes to every
        ' row that names it. Every row whose sixth argument is TlacakEcoSunZGridu receives either
        ' one of these or one built inline, and no other row receives one.
        Dim vAZGPracovnePomeryKmen As New AkoZapnutGridove(eAkeZaznamyGridu.Ziaden, False, False)
        Dim vAZGPracovnePomery As New AkoZapnutGridove(eAkeZaznamyGridu.PracovnyPomer, False, False)
        Dim vAZGPracovnaZmluva As New AkoZapnutGridove(eAkeZaznamyGridu.PopPoVyber, False, False)

        ' Top-level group with index 1. Both type arguments are TlacakBaseEmpty, the pattern every
        ' row used as a parent in this method follows.
        pridajRiadok("PersUdaje", "Personálne údaje", 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")

        ' Hangs directly under group 1 rather than under one of its subgroups, and passes
        ' TlacakBase, not TlacakBaseEmpty, as its second type.
        pridajRiadok("Osobný dotazník", String.Empty, 440, 1, GetType(TlacakPracovnePomery), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")

        pridajRiadok("Pracovné zmluvy", String.Empty, 20, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")

        ' PripravKolekciuOznacenychZaznamov branches on oTlacakTree.Index using the same numbers
        ' given as third arguments here (21 to 26, 32, 33, 200, 201, 260 and others). Renumbering
        ' a row here without changing those tests therefore changes which records are gathered for
        ' it.
        pridajRiadok("Pracovná zmluva", String.Empty, 21, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Pracovná zmluva 2", String.Empty, 22, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Pracovná zmluva 3", String.Empty, 23, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        ' Index 260 breaks the run 21 to 24. PripravKolekciuOznacenychZaznamov gives it its own
        ' rule, which keeps only employment relations whose DruhZamestnania code is not "009",
        ' while 21 to 24 fall in the range that takes every selected relation.
        pridajRiadok("Pracovná zmluva 4", String.Empty, 260, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Mzdový dekrét", String.Empty, 24, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")

        pridajRiadok("Písomné informácie k pracovnej zmluve", "Písomné informácie k pracovnej zmluve", 34, 20, GetType(TlacakPracovnePomery), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")

        pridajRiadok("Oboznamovací list zamestnancov", String.Empty, 216, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dodatok k pracovnej zmluve", String.Empty, 270, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dodatok k pracovnej zmluve - mzda", String.Empty, 272, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        ' First row that pairs the shared vAZGPracovnePomery settings with TlacakEcoSunZGridu as
        ' its second type; the other rows of that kind in groups 20, 40, 3100, 2900 and 1300
        ' repeat the pairing.
        pridajRiadok("Čestné vyhlásenie o neuplatnení DB (deti 6r-15r)", String.Empty, 208, 20, GetType(TlacakPracovnePomery), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridPracovnyPomer), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dodatok k pracovnej zmluve Domácka práca - Telepráca", String.Empty, 210, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Výpoveď zamestnávateľa podľa § 63", String.Empty, 212, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o skončení pracovného pomeru", String.Empty, 214, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        ' Index 201 is the one case where PripravKolekciuOznacenychZaznamov adds every selected
        ' relation on the grid path. It is also the one case where it explicitly sets no extra
        ' condition on the combo box path.
        pridajRiadok("Vyhlásenie na uplatnenie nezdaniteľnej časti základu dane na daňovníka", String.Empty, 201, 20, GetType(TlacakPracovnePomery), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridPracovnyPomer), False, 4, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Oznámenie na uplatnenie nároku na odpočítateľnú položku ZP", String.Empty, 203, 20, GetType(TlacakPracovnePomery), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridPracovnyPomer), False, 4, Nothing, eTypStav.Ziaden, "") 'Prác.pomer
        pridajRiadok("Zápočtový list zamestnanca", String.Empty, 4001, 20, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPamELDochodkovehoPoistenia), False, 4, Nothing, eTypStav.Ziaden, "")
        ' Indices 32 and 33 are the only ones for which PripravKolekciuOznacenychZaznamov collects
        ' tPamInfoKartaObcanEU records from the grid. Both rows name uPanelGridInfoKartaObcanEU as
        ' their panel type.
        pridajRiadok("Informačná karta o vzniku pracovnoprávneho vzťahu", String.Empty, 32, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridInfoKartaObcanEU), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Informačná karta o skončení pracovnoprávneho vzťahu", String.Empty, 33, 20, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridInfoKartaObcanEU), False, 3, Nothing, eTypStav.Ziaden, "")

        ' In group 40, rows 200, 220, 240 and 310 are collected from the grid only for relations
        ' whose DruhZamestnania code is "009", while 202 requires Parametre.VynimkaStudent.
        pridajRiadok("Dohody (DPČ, DoVP)", String.Empty, 40, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o pracovnej činnosti", String.Empty, 25, 40, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o vykananí práce", String.Empty, 200, 40, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o brigádnickej práci študenta", String.Empty, 220, 40, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o prac. čin. na výkon sez. práce", String.Empty, 240, 40, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Oznámenie a čestné vyhlásenie (OOP) - študenti", String.Empty, 202, 40, GetType(TlacakPracovnePomery), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridPracovnyPomer), False, 4, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Oznámenie a čestné vyhlásenie (OOP) - dôchodcovia", String.Empty, 204, 40, GetType(TlacakPracovnePomery), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridPracovnyPomer), False, 4, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o ukončení Dohody o pracovnej činnosti", String.Empty, 310, 40, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")

        pridajRiadok("Hmotná zodpovednosť", String.Empty, 60, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o hmotnej zodpovednosti", String.Empty, 26, 60, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        ' Rows 290, 280 and 285 here, together with 270 in group 20, share one branch in
        ' PripravKolekciuOznacenychZaznamov that adds every selected relation regardless of its
        ' kind.
        pridajRiadok("Dohoda o náhrade škody a spôsobe jej náhrady", "Dohoda o náhrade škody a spôsobe jej náhrady", 290, 60, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Písomné potvrdenie o prevzatí veci", "Písomné potvrdenie o prevzatí veci", 280, 60, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o zrážkach zo mzdy", "Dohoda o zrážkach zo mzdy podľa § 131 zákona č. 311/2001 Z. z.", 285, 60, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")

        pridajRiadok("GDPR", String.Empty, 3300, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        ' Index 27, like 30, switches PripravKolekciuOznacenychZaznamov to tPamKmen records, and
        ' its combo box filter to RodneCislo instead of Cislo.
        pridajRiadok("Oznámenie o spracovaní os. údajov", String.Empty, 27, 3300, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 3, Nothing, eTypStav.Ziaden, "")

        pridajRiadok("Podpora v čase skrátenej práce", String.Empty, 50, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Dohoda o podpore v čase skrátenej práce", String.Empty, 51, 50, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        ' Both children of group 50 here use the shared vAZGPracovnaZmluva settings and
        ' uPanelGridVykazKurzArbeit. Their sibling 51 is handled by the grid rule that adds every
        ' selected relation.
        pridajRiadok("Priloha k žiadosti o podporu", String.Empty, 52, 50, GetType(TlacakPrehladyPam), GetType(TlacakEcoSunZGridu), vAZGPracovnaZmluva, GetType(uPanelGridVykazKurzArbeit), False, 6, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Zoznam zamestnancov na prekážkach v práci", String.Empty, 54, 50, GetType(TlacakPrehladyPam), GetType(TlacakEcoSunZGridu), vAZGPracovnaZmluva, GetType(uPanelGridVykazKurzArbeit), False, 2, Nothing, eTypStav.Ziaden, "")

        ' All children of group 3100 are added for every user. Row 30 names uPanelGridKmen, while
        ' its siblings name uPanelGridPracovnyPomer.
        pridajRiadok("Doklady zamestnanec", String.Empty, 3100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Spôsobu stravovania zamestnancov", String.Empty, 28, 3100, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
        ' The panel type uPanelGridKmen matches the tPamKmen record type that
        ' PripravKolekciuOznacenychZaznamov uses for index 30.
        pridajRiadok("Vyhlásenie o starostlivosti o dieťa", String.Empty, 30, 3100, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKmen), False, 3, Nothing, eTypStav.Ziaden, "") ' Zamestnanec
        pridajRiadok("Súhlas so zasielaním výplatnej pásky elektronicky", "Súhlas so zasielaním výplatnej pásky elektronicky", 35, 3100, GetType(TlacakPracovnePomery), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Oznámenie o neuplatňovaní si dopočtu preddavku na poistné", String.Empty, 256, 3100, GetType(TlacakPracovnePomery), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridPracovnyPomer), False, 2, Nothing, eTypStav.Ziaden, "")

        ' Group 4000 is always present. Five of its children are added only when the user's
        ' "MzdoveVypocitane" access is PovolenyZapis, while 4010, 29 and 4020 are added for
        ' everyone.
        pridajRiadok("Potvrdenia", String.Empty, 4000, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        'ziadost pre vypocitane mzdy
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            ' Every access test in this method reads AktualnyUzivatel.Pristup("MzdoveVypocitane")
            ' afresh and compares it with ePristup.PovolenyZapis. Any other access value leaves
            ' that block's rows out of the tree.
            pridajRiadok("Potvrdenie na dávku v nezamestnanosti", String.Empty, 4002, 4000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Potvrdenie o mzde a odmene za zárobkovú činnosť", String.Empty, 4003, 4000, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Potvrdenie o príjme zamestnanca", String.Empty, 4004, 4000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Potvrdenie o príjme za posledných 12 mesiacov", String.Empty, 4005, 4000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Potvrdenie na nemocenskú dávku", String.Empty, 4006, 4000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPamELDochodkovehoPoistenia), False, 4, Nothing, eTypStav.Ziaden, "")
        End If
        pridajRiadok("Potvrdenie o zrážkach pre dohody", String.Empty, 4010, 4000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Potvrdenie zamestnávateľa o výkone prace", String.Empty, 29, 4000, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 3, Nothing, eTypStav.Ziaden, "")

        pridajRiadok("Potvrdenie o trvaní pracovného pomeru", String.Empty, 4020, 4000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")


        ' Rows in group 3200 pass a short key as the first argument and a full title as the
        ' second, whereas most rows elsewhere pass String.Empty as the second.
        pridajRiadok("Zoznamy zamestnancov", "Zoznamy zamestnancov", 3200, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("ZozZamHS", "Zoznam zamestnancov podľa hospodárskych stredísk", 2, 3200, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKmen), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("ZozZamEvidStav", "Zoznam zamestnancov podľa evidenčného stavu", 3, 3200, GetType(TlacakVyberES), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKmen), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("ZozZamZdravStav", "Zoznam zamestnancov podľa zdravotného stavu", 4, 3200, GetType(TlacakVyberZS), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKmen), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("ZozZamDatumNarodenia", "Zoznam zamestnancov podľa dátumu narodenia", 5, 3200, GetType(TlacakVyberOdDo), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKmen), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("ZozZamVzdelanie", "Zoznam zamestnancov podľa dosiahnutého vzdelania", 6, 3200, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKmen), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("PrehladRodPris", "Prehľad rodinných príslušníkov", 8, 3200, GetType(TlacakRodinniPrislusnici), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKmen), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("PrehlDobaUrcita", "Zoznam zamestnancov na dobu určitú", 9, 3200, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridKmen), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("PrehlPoPracHS", "Zoznam zamestnancov podľa priradenia PP na HS", 10, 3200, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomer), False, 2, Nothing, eTypStav.Ziaden, "")

        ' Group 4400 and its three children are registered without any access check.
        pridajRiadok("Smernice", String.Empty, 4400, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Smernica odmeňovania", String.Empty, 4401, 4400, GetType(TlacakPracZmluvy), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdmenovanie), False, 3, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Platové kategórie", String.Empty, 4402, 4400, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Zoznam zamestnancov podľa platovej kategórie", String.Empty, 4403, 4400, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")

        ' Group 100 is registered for every user. Among its direct children only "Konto pracovného
        ' času" is added outside an access test, so without PovolenyZapis that is all the group
        ' holds.
        pridajRiadok("VypocMzdy", "Vypočítané mzdy", 100, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("OpisOdchylok", "Opis odchýlok/neprítomností", 108, 100, GetType(TlacakOpisOdchylok), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridOdchylkyPodlaCisla), False, 2, Nothing, eTypStav.Ziaden, "")

            pridajRiadok("VyplPasky", "Výplatné pásky", 110, 100, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            ' The only row with a non-empty last argument, "PPVYP", and the only payslip variant
            ' that names a grid panel type.
            pridajRiadok("Výplatný lístok (vzor 1)", "Výplatné pásky - vzor 1 (vedľa seba, na výšku)", 113, 110, GetType(TlacakVyplatnePasky), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPracovnyPomerVypocet), False, 2, Nothing, eTypStav.Ziaden, "PPVYP")
            pridajRiadok("Výplatný lístok (vzor 2)", "Výplatné lístky - vzor 2 (vedľa seba, na šírku)", 114, 110, GetType(TlacakVyplatnePasky), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výplatný lístok (vzor 3)", "Výplatné lístky - vzor 3 (vedľa seba, väčšie písmo)", 115, 110, GetType(TlacakVyplatnePasky), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výplatný lístok (vzor 4)", "Výplatné lístky - vzor 4 (A4)", 116, 110, GetType(TlacakVyplatnePasky), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výplatný lístok (vzor 5)", "Výplatné lístky - vzor 5", 1116, 110, GetType(TlacakVyplatnePasky), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("PotvrdeniePrevzatiePasky", "Potvrdenie o prevzatí výpl. lístka", 117, 110, GetType(TlacakPrevzatiePasky), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("PoslatPaskyElektronicky", "Poslať výplatné lístky elektronicky", 118, 110, GetType(TlacakPracovnePomery), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("ZoznamElektronicky", "Zoznam zamestnancov - lístky elektronicky", 119, 110, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")

            pridajRiadok("ZalohoveListiny", "Zálohové listiny", 120, 100, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("ZalohovaVyplListina", "Zálohová výplatná listina", 13200, 120, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 3, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("MincovkaZaloh", "Mincovka záloh", 132, 120, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")

            pridajRiadok("VyplatListinyMincovky", "Výplatné listiny a Mincovky", 130, 100, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("MincovkaVyplat", "Mincovka výplat", 131, 130, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            ' The only row in the list that passes True as the ninth argument.
            pridajRiadok("SkratenaVyplatnaListina", "Skrátená výplatná listina", 111, 130, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, Nothing, True, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehlad vyplat a nahrad", "Prehľad výplat, cestovných náhrad a príspevkov", 133, 130, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("VyplatyNaucet a CestovnePrikazy", "Výplaty na účet, cestovné náhrady a príspevky", 134, 130, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výdavkové doklady na výplatu", "Výdavkové pokladničné doklady na výplatu mzdy v hotovosti", 112, 130, GetType(TlacakVyplatnePasky), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")

        End If
        'ziadost pre vypocitane mzdy
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then

            pridajRiadok("Rekapitulácia miezd", String.Empty, 160, 100, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("RekapitulaciaMiezd", "Rekapitulácia miezd - kumulatívne", 161, 160, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("RekapitulaciaMiezd", "Rekapitulácia miezd po mesiacoch a hosp. strediskách", 162, 160, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If

        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Zrážky", String.Empty, 150, 100, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Zrážky podľa veriteľa", "Zrážky zamestnancov podľa veriteľa", 151, 150, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Zrážky podľa druhu", "Zrážky zamestnancov podľa druhu", 152, 150, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("PrehladZrazok", "Prehľad zrážok", 153, 150, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Odbory", "Odbory", 154, 150, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("ZrazkyZamestnavatela", "Zrážky zamestnávateľa - 970,971,972,973", 155, 150, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("VyplatyNaUcet", "Odvody výplat na účet", 156, 150, GetType(TlacakObdobie), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If

        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Priemerná mzda pre náhrady", String.Empty, 157, 100, GetType(TlacakPriemery), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Denný vymeriavací základ", String.Empty, 164, 100, GetType(TlacakPriemery), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Účtovná dávka", String.Empty, 158, 150, GetType(TlacakUctovnaDavka), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPamUctovnaDavka), False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Zúčtovanie výplatnej listiny", String.Empty, 159, 150, GetType(TlacakUctovnaDavka), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPamUctovnaDavka), False, 2, Nothing, eTypStav.Ziaden, "")
        End If

        pridajRiadok("Účtovné zápisy 1", String.Empty, 161, 150, GetType(TlacakUctovnaDavka), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPamUctovnaDavka), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Účtovné zápisy 2", String.Empty, 162, 150, GetType(TlacakUctovnaDavka), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPamUctovnaDavka), False, 2, Nothing, eTypStav.Ziaden, "")
        pridajRiadok("Účtovné zápisy 3", String.Empty, 163, 150, GetType(TlacakUctovnaDavka), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPamUctovnaDavka), False, 2, Nothing, eTypStav.Ziaden, "")

        pridajRiadok("Konto pracovného času", String.Empty, 170, 100, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Tvorba sociálneho fondu", String.Empty, 401, 100, GetType(TlacakELDP), GetType(TlacakELDP), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        ' samostatne prispevky na stravovanie
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            ' The top-level groups 2900, 1400, 2000, 1300, 2280, 9000 and 20000 are created inside
            ' the access test together with their children. For a user without PovolenyZapis, each
            ' of these groups is therefore absent, not merely empty.
            pridajRiadok("Príspevky na stravovanie", String.Empty, 2900, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad finančného príspevku na stravu", String.Empty, 2540, 2900, GetType(TlacakELDP), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridFinPrispStrava), False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Mincovka finančného príspevku na stravu", String.Empty, 2550, 2900, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad príspevku na Gastro kartu", String.Empty, 2542, 2900, GetType(TlacakELDP), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridFinPrispStrava), False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad finančného príspevku za obdobie", String.Empty, 2544, 2900, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad vlastné stravovacie zariadenie", String.Empty, 2543, 2900, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Mzdové listy", String.Empty, 1400, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Mzdový list podľa pracovných pomerov", String.Empty, 1407, 1400, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Mzdový list podľa hospodárskych stredísk", String.Empty, 1408, 1400, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Cena práce", String.Empty, 1409, 1400, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Zoznam mzdových listov", String.Empty, 1415, 1400, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If


        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            ' In group 2000, the subgroups 2100, 2200, 2300 and 2400 each carry their own panel
            ' type, and each child repeats the panel type of its subgroup.
            pridajRiadok("Výkazy", String.Empty, 2000, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výkazy poistného a príspevkov do sociálnej poisťovne", String.Empty, 2100, 2000, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSocPoistovna), False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Mesačný výkaz poistného a príspevkov do SP za zamestnávateľa", String.Empty, 2110, 2100, GetType(TlacakVykazySP), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSocPoistovna), False, 5, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výkaz poistného a príspevkov do SP za zamestnávateľa - nepravidelný", String.Empty, 2120, 2100, GetType(TlacakVykazySP), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSocPoistovna), False, 5, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Zoznam zamestnancov a príspevkov do SP", String.Empty, 2130, 2100, GetType(TlacakVykazySP), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSocPoistovna), False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Žiadosť o vrátenie poistného BPD", String.Empty, 2140, 2100, GetType(TlacakVykazySP), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSocPoistovna), False, 5, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výkazy preddavkov poistného na verejné zdravotné poistenie", String.Empty, 2200, 2000, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZdravPoistovna), False, 6, Nothing, eTypStav.Ziaden, "")
            ' The health-insurance, SOLLATRA and DDS report rows share vAZGPracovnePomeryKmen,
            ' which was built with eAkeZaznamyGridu.Ziaden.
            pridajRiadok("Mesačný výkaz preddavkov poistného na VZP za zamestnancov", String.Empty, 2221, 2200, GetType(TlacakVykazyZP), GetType(TlacakEcoSunZGridu), vAZGPracovnePomeryKmen, GetType(uPanelGridZdravPoistovna), False, 6, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Zoznam poistencov pre zdrav. poisťovne", String.Empty, 2220, 2200, GetType(TlacakVykazyZP), GetType(TlacakEcoSunZGridu), vAZGPracovnePomeryKmen, GetType(uPanelGridZdravPoistovna), False, 6, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výkaz preddavkov poistného platiteľa dividend", String.Empty, 2225, 2200, GetType(TlacakVykazyZP), GetType(TlacakEcoSunZGridu), vAZGPracovnePomeryKmen, GetType(uPanelGridZdravPoistovna), False, 6, Nothing, eTypStav.Ziaden, "")

            pridajRiadok("Výkazy SOLLATRA", String.Empty, 2300, 2000, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridSOLLATRA), False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Rozpis dobrovoľných príspevkov na starobné dôchodkové sporenie", String.Empty, 2310, 2300, GetType(TlacakVykazySOLLATRA), GetType(TlacakEcoSunZGridu), vAZGPracovnePomeryKmen, GetType(uPanelGridSOLLATRA), False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Výkazy DDS", String.Empty, 2400, 2000, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridDDS), False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Rozpis príspevkov na doplnkové dôchodkové sporenie", String.Empty, 2410, 2400, GetType(TlacakVykazyDDS), GetType(TlacakEcoSunZGridu), vAZGPracovnePomeryKmen, GetType(uPanelGridDDS), False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        'ziadost pre vypocitane mzdy
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Evidenčné listy dôchodkového poistenia", String.Empty, 1300, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Evidenčný list dôchodkového poistenia", String.Empty, 1301, 1300, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad evid. listov dôch. poistenia podľa rokov", String.Empty, 1302, 1300, GetType(TlacakELDP), GetType(TlacakEcoSunZGridu), vAZGPracovnePomery, GetType(uPanelGridPamELDochodkovehoPoistenia), False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Potvrdenie o prevzatí evid. listov dôch. poistenia", String.Empty, 1303, 1300, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        'ziadost pre vypocitane mzdy
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Výstupy pre daňový úrad/FS", String.Empty, 2280, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Mesačný prehľad", String.Empty, 2281, 2280, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Potvrdenie o podaní tlačiva prehľadu", String.Empty, 2282, 2280, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")
        End If

        ' Group 300 is always registered. Its children 302 and 306 are added for every user, and
        ' the other five only with PovolenyZapis.
        pridajRiadok("Ročné zúčtovanie dane", String.Empty, 300, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            ' These two rows build their own AkoZapnutGridove inline instead of reusing the shared
            ' objects: one with eAkeZaznamyGridu.PracovnyPomer and one with
            ' eAkeZaznamyGridu.Ziaden.
            pridajRiadok("Potvrdenie pre ročné zúčtovanie dane", String.Empty, 301, 300, GetType(TlacakELDP), GetType(TlacakEcoSunZGridu), New AkoZapnutGridove(eAkeZaznamyGridu.PracovnyPomer, False, False), GetType(uPanelGridPotvrdeniePreRZD), False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Potvrdenie o výške vlastného príjmu manžela(ky)", String.Empty, 307, 300, GetType(TlacakELDP), GetType(TlacakEcoSunZGridu), New AkoZapnutGridove(eAkeZaznamyGridu.Ziaden, False, False), GetType(uPanelGridPotvrdeniePreRZD), False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        pridajRiadok("Žiadosť o ročné zúčtovanie dane", String.Empty, 302, 300, GetType(TlacakELDP), GetType(TlacakELDP), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            ' Reuses the group caption "Ročné zúčtovanie dane" as a child name; the group and this
            ' row are told apart by their indices, 300 and 303.
            pridajRiadok("Ročné zúčtovanie dane", String.Empty, 303, 300, GetType(TlacakELDP), GetType(TlacakELDP), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Hlásenie o vyúčtovaní dane", String.Empty, 304, 300, GetType(TlacakHlasenieRZD), GetType(TlacakHlasenieRZD), Nothing, Nothing, False, 4, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Potvrdenie o zaplatení dane", String.Empty, 305, 300, GetType(TlacakELDP), GetType(TlacakELDP), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        pridajRiadok("Vyhlásenie o poukázaní podielu dane", String.Empty, 306, 300, GetType(TlacakELDP), GetType(TlacakELDP), Nothing, GetType(uPanelGridRocneZD), False, 4, Nothing, eTypStav.Ziaden, "")
        ' In group 2500 only "Číselník odchýlok" (2516) is added without the access test, so a
        ' user without PovolenyZapis sees that one child.
        pridajRiadok("Prehľady", String.Empty, 2500, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Čerpanie mzdvých prostriedkov", String.Empty, 2501, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad hrubých miezd", String.Empty, 2502, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Odpracovaných hodín", String.Empty, 2503, 2500, GetType(TlacakELDP), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Nadčasových hodín po mesiacoch", String.Empty, 2504, 2500, GetType(TlacakELDP), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Odpracovaných hodín v nočnej smene", String.Empty, 2505, 2500, GetType(TlacakELDP), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Pohotovostných hodín", String.Empty, 2506, 2500, GetType(TlacakELDP), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad priemerných zárobkov", String.Empty, 2507, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad základných mzdových položiek", String.Empty, 2508, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Evidencia zákaziek", String.Empty, 2509, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPamZakazka), False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Duálne vzdelávanie", String.Empty, 2510, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad vyplatených miezd", String.Empty, 2511, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad čistých miezd", String.Empty, 2513, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad odpracovaných hodín So a Ne", String.Empty, 2514, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Odpracované hodiny - dohody", String.Empty, 2515, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        pridajRiadok("Číselník odchýlok", String.Empty, 2516, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Príspevok na rekreáciu", String.Empty, 2517, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("BRADFORD", "BRADFORD", 2518, 2500, GetType(TlacakELDP), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("PrehladFondov", "Prehľad príspevkov do fondov", 2519, 2500, GetType(TlacakELDP), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Vymeriavací základ na kontrolu SP", String.Empty, 2520, 2500, GetType(TlacakELDP), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Náhrada za vykázané prekážky", String.Empty, 2530, 2500, GetType(TlacakPrehladyPam), GetType(TlacakBase), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Nepeňažný príjem (max.500€)", String.Empty, 2560, 2500, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        ' In group 3000 only "Plán dovoleniek" (3012) is added without the access test.
        pridajRiadok("Dovolenky a voľno", String.Empty, 3000, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            ' ChrW(160) is a non-breaking space, so the one-letter preposition stays on the same
            ' line as the word after it wherever the caption wraps.
            pridajRiadok("Operatívny prehľad o" & ChrW(160) & "dovolenkách", String.Empty, 3001, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad zostatku dovolenky z" & ChrW(160) & "minulého roka", String.Empty, 3002, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad čerpania dovolenky z" & ChrW(160) & "minulého roka", String.Empty, 3003, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad čerpania dovolenky v roku", String.Empty, 3004, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Osobné prekážky v práci", String.Empty, 3005, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad odpracovaných nadčasových hodín", String.Empty, 3006, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Čerpanie voľna po mesiacoch", String.Empty, 3007, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad DPN a náhrady príjmu", String.Empty, 3008, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad DPN a náhrady príjmu podla druhu", String.Empty, 3009, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad dní DPN, OČR, úraz", "PrehladPnOcr", 3010, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        pridajRiadok("Plán dovoleniek", String.Empty, 3012, 3000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        ' Group 6000 is always registered, but all of its children need PovolenyZapis, so without
        ' that access the group has no children.
        pridajRiadok("Dochádzka", String.Empty, 6000, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Prehľad dochádzky", String.Empty, 6001, 6000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prehľad vydaných straveniek", String.Empty, 6002, 6000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            ' ObdobieRokMesiac is compared with 202401 as a year-and-month number, read through
            ' AplikaciaBase.ROT rather than the AplikaciaDataEcosun cast used for access. For
            ' period 202312 the row is added; for 202401 or any later period it is not. The test
            ' runs each time NaplnZoznam runs.
            If CType(oAplikaciaWin.AplikaciaData, AplikaciaBase).ROT.ObdobieRokMesiac < 202401 Then    'od roku 2024 nepouzite
                pridajRiadok("Prevzatie stravných lístkov", String.Empty, 6003, 6000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            End If
            pridajRiadok("Prevzatie strav. líst. a výpl. pások", String.Empty, 6004, 6000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prezenčná listina", "Prezenčná listina zamestnancov", 6005, 6000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Dochádzka zamestnancov", String.Empty, 6006, 6000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        ' Group 8000 is always registered, while all four of its children require PovolenyZapis.
        pridajRiadok("Štatistické výkazy a zostavy", String.Empty, 8000, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Štvrťročný výkaz o cene práce ISCP", String.Empty, 8001, 8000, GetType(TlacakVyberOdDo), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 5, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Podklady pre štatistické výkazy", String.Empty, 8002, 8000, GetType(TlacakStatistiky), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Počty zamestnancov", String.Empty, 8003, 8000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Fond pracovnej doby", String.Empty, 8004, 8000, GetType(TlacakELDP), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If
        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Prevodné príkazy", String.Empty, 9000, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Prevodné príkazy miezd", String.Empty, 9001, 9000, GetType(TlacakPrevodnyPrikaz), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 2, Nothing, eTypStav.Ziaden, "")
        End If

        If CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).AktualnyUzivatel.Pristup("MzdoveVypocitane") = ePristup.PovolenyZapis Then
            pridajRiadok("Export", String.Empty, 20000, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
            ' The caption "Personálne údaje" is reused as a child of group 20000 with index 20001,
            ' separate from group 1, whose first argument is the key "PersUdaje".
            pridajRiadok("Personálne údaje", String.Empty, 20001, 20000, GetType(TlacakExport), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
            pridajRiadok("Pracovné pomery", String.Empty, 20002, 20000, GetType(TlacakExport), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, eTypStav.Ziaden, "")
        End If

        ' The base NaplnZoznam runs last, so whatever it does sees the complete, access-filtered
        ' list built above.
        MyBase.NaplnZoznam()

    End Sub

    ''' <summary>
    ''' Calls the base first and then adds the defaults. The force flag only affects the test here,
    ''' because the base call is made without it.
    ''' </summary>
    Public Overrides Sub NaplnDefaultOblubene(Optional force As Boolean = False)

        MyBase.NaplnDefaultOblubene()

        ' Defaults are added when the favourites list holds zero or one entry after the base call,
        ' or when force is True. With two or more entries and force False, nothing is added. Or
        ' evaluates both sides, which is harmless here.
        If ZoznamOblubene.Count <= 1 Or force = True Then
            ' Group -10 sits under parent 0 with the caption "Mesačné". The negative index keeps
            ' it apart from the positive report indices of NaplnZoznam, and every entry that
            ' follows names -10 as its parent.
            Me.pridajRiadokOblubene(-10, 0, "Mesačné")
            ' Each number is the index of a row registered in NaplnZoznam, for example 113 is
            ' "Výplatný lístok (vzor 1)" and 9001 is "Prevodné príkazy miezd". Most of these rows
            ' are registered only behind the MzdoveVypocitane access test.
            Me.pridajRiadokOblubene(113, -10, "")
            Me.pridajRiadokOblubene(117, -10, "")
            Me.pridajRiadokOblubene(111, -10, "")
            Me.pridajRiadokOblubene(161, -10, "")
            Me.pridajRiadokOblubene(151, -10, "")
            Me.pridajRiadokOblubene(401, -10, "")
            Me.pridajRiadokOblubene(2110, -10, "")
            Me.pridajRiadokOblubene(2120, -10, "")
            Me.pridajRiadokOblubene(2221, -10, "")
            Me.pridajRiadokOblubene(2281, -10, "")
            Me.pridajRiadokOblubene(2501, -10, "")
            Me.pridajRiadokOblubene(9001, -10, "")
        End If

    End Sub

    ''' <summary>
    ''' Returns the records a report should print. When the calling panel is the tree item's
    ''' PovolenyGridPanel, the selected rows are re-read by Oid into a new collection; otherwise a
    ''' criteria-based XPCollectionSunDisplay is built from the index and the checked employment
    ''' relations. The record type is tPamKmen for 27 and 30, tPamInfoKartaObcanEU for 32 and 33 on
    ''' the grid path only, and tPamPracovnyPomer otherwise. Nothing comes back when no unit of work
    ''' can be found.
    ''' </summary>
    Public Shared Function PripravKolekciuOznacenychZaznamov(ByVal Uow As UnitOfWorkEcoSun, ByVal BCheckedComboBoxEditPracovnyPomer As bCheckedComboBoxEdit, ByVal oTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSunDisplay
        ' vCriteria starts as Nothing, so on the combo box path every index without its own rule
        ' keeps no base condition.
        Dim vCriteria As CriteriaOperator = Nothing
        Dim vTyp As Type
        Dim vidocka() As Integer
        Dim vZamPP As tPamPracovnyPomer
        Dim vZamInfoKartaCudzinca As tPamInfoKartaObcanEU = Nothing
        Dim vPracPomer As tPamPracovnyPomer = Nothing
        Dim vKmen As tPamKmen = Nothing
        Dim vKmenRiadok As tPamKmen = Nothing
        Dim vcriteriaPP As CriteriaOperator = Nothing

        ' A unit of work passed in takes precedence; otherwise the calling panel's Uow is used,
        ' cast to UnitOfWorkEcoSun. The ?. keeps a Nothing oTlacakParametreEcoSun from throwing at
        ' this check.
        If Uow Is Nothing AndAlso oTlacakParametreEcoSun?.Panel IsNot Nothing Then
            Uow = CType(oTlacakParametreEcoSun.Panel.Uow, UnitOfWorkEcoSun)
        ElseIf Uow Is Nothing Then
            ' Without a unit of work neither path can build a collection, so the user is warned
            ' and the caller receives Nothing, which it has to handle.
            Info.Vystraha("Chyba volania funkcie!")
            Return Nothing
        End If

        ' Below, the grid path is taken only when a panel is present, the tree item names a
        ' PovolenyGridPanel, and the panel's runtime type equals it exactly. A subclass of that
        ' panel type does not match and falls through to the combo box path.
        Dim vCollection As XPCollectionSunDisplay

        'ak je volane z form Prac. pomer, neber CheckedComboBox PPOM
        If oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso
            oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel.GetType = oTlacakTree.PovolenyGridPanel Then

            ' The index decides the persisted type: 27 and 30 read tPamKmen, 32 and 33 read
            ' tPamInfoKartaObcanEU, and everything else reads tPamPracovnyPomer. The same tests
            ' are repeated inside the loop to pick the matching cast.
            If oTlacakTree.Index = 27 OrElse oTlacakTree.Index = 30 Then
                vTyp = GetType(tPamKmen)
            Else

                If oTlacakTree.Index = 32 OrElse oTlacakTree.Index = 33 Then
                    vTyp = GetType(tPamInfoKartaObcanEU)
                Else
                    vTyp = GetType(tPamPracovnyPomer)
                End If
            End If

            ' Created with the chosen type and filled item by item in the loop, rather than loaded
            ' through criteria as on the other path.
            vCollection = New XPCollectionSunDisplay(Uow, vTyp, False)
            ' GetSelectedRows yields the row handles of the grid selection; GetRow later turns
            ' each handle into its row object.
            vidocka = oTlacakParametreEcoSun.Panel.GridView.GetSelectedRows

            ' With no selection, the focused row stands in. For example, no rows selected and
            ' focus on handle 5 gives vidocka = {5}, so printing from a panel always considers at
            ' least the focused row.
            If vidocka.Count() = 0 Then
                ReDim Preserve vidocka(0)
                vidocka(0) = oTlacakParametreEcoSun.Panel.GridView.FocusedRowHandle
            End If

            ' Each handle becomes its row object and is then looked up again in Uow by Oid, so the
            ' collection holds objects of the unit of work used for printing, not the grid's own
            ' instances.
            For Each i In vidocka
                If oTlacakTree.Index = 27 OrElse oTlacakTree.Index = 30 Then
                    ' DirectCast expects tPamKmen rows for these indices. A handle with no row
                    ' gives Nothing, and then no lookup is made.
                    vKmenRiadok = DirectCast(oTlacakParametreEcoSun.Panel.GridView.GetRow(i), tPamKmen)
                    If vKmenRiadok IsNot Nothing Then
                        vKmen = Uow.FindObject(Of tPamKmen)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), vKmenRiadok.Oid))
                    End If
                    vCollection.Add(vKmen)
                Else

                    If oTlacakTree.Index = 32 OrElse oTlacakTree.Index = 33 Then
                        ' The row is cast to tPamInfoKartaObcanEU and re-fetched by its Oid in a
                        ' single expression, and the result is added without further filtering.
                        vZamInfoKartaCudzinca = DirectCast(Uow.FindObject(Of tPamInfoKartaObcanEU)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), DirectCast(oTlacakParametreEcoSun.Panel.GridView.GetRow(i), tPamInfoKartaObcanEU).Oid)), tPamInfoKartaObcanEU)
                        vCollection.Add(vZamInfoKartaCudzinca)
                    Else
                        ' For all other indices the row is treated as an employment relation;
                        ' whether it is added depends on the index rules below.
                        vZamPP = DirectCast(oTlacakParametreEcoSun.Panel.GridView.GetRow(i), tPamPracovnyPomer)
                        If vZamPP IsNot Nothing Then
                            vPracPomer = Uow.FindObject(Of tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", vZamPP.Oid))
                        End If

                        'len prac pomer
                        If oTlacakTree.Index = 201 Then
                            ' Index 201 adds every selected relation, whatever its kind.
                            vCollection.Add(vPracPomer)

                        ElseIf oTlacakTree.Index = 200 AndAlso vPracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                            ' Indices 200, 220, 240 and 310 add a relation only when its
                            ' DruhZamestnania.DruhZamestnania code equals "009". A selected
                            ' relation with any other code is left out silently, so printing can
                            ' end with an empty collection.
                            vCollection.Add(vPracPomer)

                            'brigadnicka
                        ElseIf oTlacakTree.Index = 220 AndAlso vPracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                            vCollection.Add(vPracPomer)

                            'cinnost na vykon sezonnych prac
                        ElseIf oTlacakTree.Index = 240 AndAlso vPracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                            vCollection.Add(vPracPomer)

                        ElseIf oTlacakTree.Index = 310 AndAlso vPracPomer.DruhZamestnania.DruhZamestnania = "009" Then
                            vCollection.Add(vPracPomer)

                        ElseIf oTlacakTree.Index = 260 AndAlso vPracPomer.DruhZamestnania.DruhZamestnania <> "009" Then
                            ' Index 260 applies the opposite rule: only relations whose code
                            ' differs from "009" are added.
                            vCollection.Add(vPracPomer)

                        ElseIf oTlacakTree.Index = 270 Or oTlacakTree.Index = 280 Or oTlacakTree.Index = 285 Or oTlacakTree.Index = 290 Then
                            ' Indices 270, 280, 285 and 290 take every selected relation. Or
                            ' evaluates all four comparisons, which has no side effects here.
                            vCollection.Add(vPracPomer)


                        ElseIf oTlacakTree.Index = 202 AndAlso vPracPomer.Parametre.VynimkaStudent Then
                            ' Index 202 keeps only relations whose Parametre.VynimkaStudent is
                            ' True, the same condition the combo box path expresses as criteria.
                            vCollection.Add(vPracPomer)

                        ElseIf oTlacakTree.Index = 203 Or oTlacakTree.Index = 118 Or oTlacakTree.Index = 4003 Or
                        oTlacakTree.Index = 28 Or oTlacakTree.Index = 29 Then
                            ' Indices 203, 118, 4003, 28 and 29 add every selected relation. On
                            ' this path, 118 applies no HesloElektronicky condition, unlike the
                            ' combo box path with nothing checked.
                            vCollection.Add(vPracPomer)
                        ElseIf (oTlacakTree.Index >= 21 And oTlacakTree.Index <= 26) OrElse (oTlacakTree.Index = 35) Then
                            ' The range 21 to 26 covers the contract rows 21 to 24 plus 25 and 26
                            ' from groups 40 and 60. Index 35 is "Súhlas so zasielaním výplatnej
                            ' pásky elektronicky". Example: index 24 satisfies 21 <= 24 <= 26, so
                            ' the relation is added.
                            vCollection.Add(vPracPomer)
                        ElseIf (oTlacakTree.Index = 51 OrElse oTlacakTree.Index = 256) Then
                            ' Indices 51 and 256 also add every selected relation. Any index
                            ' matched by none of these branches adds nothing, which leaves the
                            ' collection empty.
                            vCollection.Add(vPracPomer)
                        End If
                    End If
                End If
            Next

        Else

            ' The combo box path builds a selection filter only when the employment relation combo
            ' box reports a value through MaHodnotu.
            If DataSpolFun.MaHodnotu(BCheckedComboBoxEditPracovnyPomer.EditValue) Then

                ' Employee records are matched by RodneCislo and employment relations by Cislo.
                ' DajCriteriaPP returns Nothing when no item is checked.
                If oTlacakTree.Index = 27 OrElse oTlacakTree.Index = 30 Then
                    vcriteriaPP = DajCriteriaPP(BCheckedComboBoxEditPracovnyPomer, "RodneCislo")
                Else
                    vcriteriaPP = DajCriteriaPP(BCheckedComboBoxEditPracovnyPomer, "Cislo")
                End If

                ' Only 202 contributes a condition of its own here; for 201 and every other index,
                ' vCriteria stays Nothing.
                If oTlacakTree.Index = 201 Then
                    vCriteria = Nothing
                ElseIf oTlacakTree.Index = 202 Then
                    vCriteria = CriteriaOperator.Parse("Parametre.VynimkaStudent")
                End If
                ' GroupOperator.Combine drops Nothing operands, so the result is the combo box
                ' filter alone, the VynimkaStudent condition alone, or both joined by And. For 202
                ' with items ending in 12 and 15 checked, it becomes Parametre.VynimkaStudent And
                ' Cislo IN('12','15').
                vCriteria = GroupOperator.Combine(GroupOperatorType.And, vCriteria, vcriteriaPP)

                ' On this path, 32 and 33 do not get tPamInfoKartaObcanEU; only 27 and 30 switch
                ' to tPamKmen.
                If oTlacakTree.Index = 27 OrElse oTlacakTree.Index = 30 Then
                    vTyp = GetType(tPamKmen)
                Else
                    vTyp = GetType(tPamPracovnyPomer)
                End If


                ' The collection here is defined by criteria, not filled row by row as on the grid
                ' path.
                vCollection = New XPCollectionSunDisplay(Uow, vTyp, vCriteria)
            Else

                ' With no combo box value there is no selection filter. Index 202 still limits the
                ' records to student exemptions, 118 limits them by Zamestnanec.HesloElektronicky,
                ' and all other indices load every record of the type.
                If oTlacakTree.Index = 201 Then
                    vCriteria = Nothing
                ElseIf oTlacakTree.Index = 202 Then
                    vCriteria = CriteriaOperator.Parse("Parametre.VynimkaStudent")
                ElseIf oTlacakTree.Index = 118 Then
                    ' The property path is formatted into the text, while the comparison value is
                    ' passed as a parameter rather than inlined.
                    vCriteria = CriteriaOperator.Parse(String.Format("{0}.{1}<>?", "Zamestnanec", "HesloElektronicky"), String.Empty)
                Else
                    vCriteria = Nothing
                End If

                If oTlacakTree.Index = 27 OrElse oTlacakTree.Index = 30 Then
                    vTyp = GetType(tPamKmen)
                Else
                    vTyp = GetType(tPamPracovnyPomer)
                End If


                vCollection = New XPCollectionSunDisplay(Uow, vTyp, vCriteria)
            End If

        End If

        ' Nothing is returned only from the early exit; otherwise the result is a collection that
        ' may be empty.
        Return vCollection
    End Function

    ''' <summary>
    ''' Builds "column IN('a','b')" from the checked items of a bCheckedComboBoxEdit, using the last
    ''' space-separated word of each item value. Returns Nothing when the edit has no value or no
    ''' item is checked.
    ''' </summary>
    Public Shared Function DajCriteriaPP(ByVal BCheckedComboBoxEditPracovnyPomer As bCheckedComboBoxEdit, ByVal in_Stlpec1 As String) As CriteriaOperator

        Dim vHodnotyPPOM As String = String.Empty
        Dim vCriteria As CriteriaOperator = Nothing

        ' If MaHodnotu reports no EditValue, the items are not examined at all.
        If DataSpolFun.MaHodnotu(BCheckedComboBoxEditPracovnyPomer.EditValue) Then
            For Each item As CheckedListBoxItem In BCheckedComboBoxEditPracovnyPomer.Properties.Items
                ' Any CheckState other than Unchecked counts, so an indeterminate item is included
                ' too.
                If item.CheckState <> CheckState.Unchecked Then
                    If Not String.IsNullOrEmpty(vHodnotyPPOM) Then
                        vHodnotyPPOM += ","
                    End If
                    ' Example: the value "Abc Def 0123" splits on spaces into three parts, and the
                    ' last one is added as '0123'. A value ending in a space yields an empty last
                    ' part and so ''. The word is placed into the criteria text between quotes,
                    ' not passed as a parameter.
                    vHodnotyPPOM += String.Format("'{0}'", item.Value.ToString().Split(New Char() {" "c}).GetValue(item.Value.ToString().Split(New Char() {" "c}).Length - 1))
                End If
            Next

            ' When nothing is checked the string stays empty and the result is Nothing, which
            ' Combine treats as no condition.
            If Not String.IsNullOrEmpty(vHodnotyPPOM) Then
                vCriteria = CriteriaOperator.Parse(String.Format("{0} IN({1})", in_Stlpec1, vHodnotyPPOM))
            End If

        End If

        Return vCriteria
    End Function

    ''' <summary>
    ''' Same shape as DajCriteriaPP, but uses each checked value whole rather than its last word,
    ''' and has no EditValue guard. Checked values "01" and "02" with in_stlpec "Stredisko" give
    ''' Stredisko IN('01','02').
    ''' </summary>
    Public Shared Function DajCriteriaPreStredisko(ByVal in_CheckedComboBoxEditStredisko As CheckedComboBoxEdit, ByVal in_stlpec As String) As CriteriaOperator

        Dim vHodnoty As String = String.Empty
        Dim vCriteria As CriteriaOperator = Nothing


        For Each item As CheckedListBoxItem In in_CheckedComboBoxEditStredisko.Properties.Items
            If item.CheckState <> CheckState.Unchecked Then
                If Not String.IsNullOrEmpty(vHodnoty) Then
                    vHodnoty += ","
                End If
                ' ToString of the item value goes into the text verbatim inside quotes.
                vHodnoty += String.Format("'{0}'", item.Value.ToString())
            End If
        Next

        ' With no checked item the criteria stays Nothing.
        If Not String.IsNullOrEmpty(vHodnoty) Then
            vCriteria = CriteriaOperator.Parse(String.Format("{0} IN({1})", in_stlpec, vHodnoty))
        End If

        Return vCriteria
    End Function

    ''' <summary>
    ''' Produces the checked values as plain text separated by commas, with no quotes; for example,
    ''' "01,02".
    ''' </summary>
    Public Shared Function DajHodnotyPreTextFilter(ByVal in_CheckedComboBoxEditStredisko As CheckedComboBoxEdit) As String

        Dim vHodnoty As String = String.Empty

        For Each item As CheckedListBoxItem In in_CheckedComboBoxEditStredisko.Properties.Items
            If item.CheckState <> CheckState.Unchecked Then
                If Not String.IsNullOrEmpty(vHodnoty) Then
                    vHodnoty += ","
                End If
                vHodnoty += String.Format("{0}", item.Value.ToString())
            End If
        Next

        ' With nothing checked the result is an empty string, not Nothing.
        Return vHodnoty
    End Function

    ''' <summary>
    ''' Builds an IN filter from items whose value has the form "code - text", keeping the part
    ''' before the first dash. Example: checked "A1 - First" and "B2 - Second" give column
    ''' IN('A1','B2').
    ''' </summary>
    Public Shared Function DajCriteriaCiselnikPomlcka(ByVal in_stlpec As String, ByRef in_Combobox As bCheckedComboBoxEdit) As CriteriaOperator

        Dim vHodnoty As String = String.Empty
        Dim vCriteria As CriteriaOperator = Nothing

        For Each item As CheckedListBoxItem In in_Combobox.Properties.Items
            If item.CheckState <> CheckState.Unchecked Then
                If Not String.IsNullOrEmpty(vHodnoty) Then
                    vHodnoty += ","
                End If

                ' Splits on every dash, so vArray(0) is the text before the first one; "A-1 - X"
                ' would yield "A".
                Dim vArray() As String = item.Value.ToString().Split("-"c)
                Dim vHodnota As String = String.Empty
                ' The first part is trimmed, so " A1 " becomes "A1" before it is quoted.
                If vArray.Count > 1 Then
                    vHodnota = vArray(0).Trim
                Else
                    ' A value without a dash has only one part and contributes no code.
                    Continue For 'vratil by mi to aj hodnoty ktore v comboboxe nie su, preskocim
                End If

                ' A value that starts with a dash, such as " - text", has an empty code after Trim
                ' and is skipped as well.
                If vHodnota = String.Empty Then
                    Continue For
                End If

                vHodnoty += String.Format("'{0}'", DirectCast(vHodnota, String))

            End If
        Next

        If Not String.IsNullOrEmpty(vHodnoty) Then
            ' Built by plain concatenation with in_stlpec inserted as it is, so the caller must
            ' pass a property name that CriteriaOperator.Parse accepts.
            Dim t As String = in_stlpec + " IN(" + vHodnoty + ")"
            vCriteria = CriteriaOperator.Parse(t)
        End If

        ' Nothing when no checked item produced a code.
        Return vCriteria
    End Function

End Class
End Namespace
