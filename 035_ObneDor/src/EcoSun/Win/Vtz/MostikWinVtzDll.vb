' Registers the VTZ and UTZ windows of the main MDI shell, and binds data-table descriptors to
' their edit and grid form types. The choices depend on which modules are on, the user's access
' rights and the global setting TypVzhladuVTZ. InitMdiOkna fills the shared bMDIMain.Okna
' collection and hands the device windows to one of three TypVzhladuVTZ helpers.
' InicializujEditForm sets EditForm and GridForm on shared t... descriptors through one of three
' InicializujVzhlad helpers picked by the same setting. In both methods, value 0 selects the
' helpers and forms suffixed 3 or V3, value 1 those suffixed 2, and value 2 those suffixed 1, so
' both switches must keep this mapping. SpustiTlacak wraps a TlacakObjektVtz in a TlacakForm, lets
' the form decide what to run, then disposes it.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
    ''' <summary>
    ''' Overrides of MostikWinVtz that supply window registration, form binding and the print
    ''' launcher. Every method writes to shared state (bMDIMain.Okna and t... descriptors that the
    ''' Shared helpers also reach), so nothing here depends on instance fields.
    ''' </summary>
    Public Class MostikWinVtzDll
        Inherits MostikWinVtz

        ''' <summary>
        ''' The VTZ and UTZ blocks are independent and can both run in one call. Their keys never
        ''' collide: VTZ keys start with BarVTZ, BarVtz, BarButtonVTZ or BarSubItem, and UTZ keys
        ''' start with BarUTZ or BarButtonUTZ. Each Okno gets a form type, a caption, an icon and a
        ''' group tag ("VTZ", "UTZ" or "-"). Child entries also pass a parent caption and their own
        ''' key again. Keys are added without checking whether they already exist, so the method
        ''' expects Okna not to hold them yet.
        ''' </summary>
        Public Overrides Sub InitMdiOkna(laplikaciwin As AplikaciaWin)
            If laplikaciwin.AplikaciaData.SpolocneAppData.Moduly.Vtz Then
                ' Copies the keys that exist before any VTZ window is added. The licence pass at
                ' the end of this block compares against this copy to find exactly the entries
                ' this block added. A separate set is needed because Okna itself grows in between.
                Dim moduly As New HashSet(Of String)(bMDIMain.Okna.Keys)
                ' The combined tree window and the Organizácie list share one access check, so
                ' without that right neither key is registered.
                If frmMDIEcoSunMain.UzivatelPristupS("Organizacie", laplikaciwin.AplikaciaData, False) Then
                    bMDIMain.Okna.Add("BarVTZAgendyOrgObjZarPre", New bMDIMain.Okno(GetType(GridOrganizacieObjektyZariadeniaPrehliadky), "Organizácie-Objekty-Zariadenia-Prehliadky", My.Resources.BO_servis, "VTZ"))
                    bMDIMain.Okna.Add("BarVTZAgendyOrganizacie", New bMDIMain.Okno(GetType(GridOrganizaciaVtz), "Organizácie", My.Resources.BO_Organization, "VTZ"))
                End If
                If frmMDIEcoSunMain.UzivatelPristupS("Prevadzky", laplikaciwin.AplikaciaData, False) Then
                    bMDIMain.Okna.Add("BarVTZAgendyPrevadzky", New bMDIMain.Okno(GetType(GridPrevadzkaVtz), "Prevádzky", My.Resources.Meeting, "VTZ"))
                End If
                ' Objekty, like every VTZ window below except the access-checked ones and the
                ' training group, is added whenever the VTZ module is on.
                bMDIMain.Okna.Add("BarVTZAgendyObjekty", New bMDIMain.Okno(GetType(GridObjektyVTZ), "Objekty", My.Resources.home, "VTZ"))
                ' The cast expects AplikaciaData to be an AplikaciaDataEcosun; for any other type
                ' CType throws InvalidCastException. Mapping: 0 goes to TypVzhladuVTZ3, 1 to
                ' TypVzhladuVTZ2, 2 to TypVzhladuVTZ1. Any other value matches no Case, so no
                ' device or inspection windows are registered, while the rest of the block still
                ' runs. The Kalibracia flag decides how the unclassified-device window is labelled
                ' and whether a separate calibration window exists.
                Select Case CType(laplikaciwin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ
                    Case 0
                        TypVzhladuVTZ3(laplikaciwin.AplikaciaData.SpolocneAppData.Kalibracia)
                    Case 1
                        TypVzhladuVTZ2(laplikaciwin.AplikaciaData.SpolocneAppData.Kalibracia)
                    Case 2
                        TypVzhladuVTZ1(laplikaciwin.AplikaciaData.SpolocneAppData.Kalibracia)
                End Select
                bMDIMain.Okna.Add("BarVTZAgendyNedostatky", New bMDIMain.Okno(GetType(GridNedostatok), "Nedostatky", My.Resources.warning, "VTZ"))
                bMDIMain.Okna.Add("BarVTZAgendyPoruchy", New bMDIMain.Okno(GetType(GridPorucha), "Poruchy", My.Resources.Poruchy, "VTZ"))

                ' An entry with Nothing as form type carries the caption "Revízne správy", which
                ' the next three entries pass as their parent caption. Each of those also repeats
                ' its own key as the last argument.
                bMDIMain.Okna.Add("BarSubItemRevizneSpravy", New bMDIMain.Okno(Nothing, "Revízne správy", My.Resources.contract, "VTZ"))
                bMDIMain.Okna.Add("BarButtonVTZSablonyRS", New bMDIMain.Okno(GetType(GridSablonaReviznejSpravy), "Šablóny revíznych správ", My.Resources.snap, "VTZ", "Revízne správy", "BarButtonVTZSablonyRS"))
                bMDIMain.Okna.Add("BarButtonVTZTextyRS", New bMDIMain.Okno(GetType(GridVzorovyText), "Vzorové texty revíznych správ", My.Resources.VzoroveTextyRS, "VTZ", "Revízne správy", "BarButtonVTZTextyRS"))
                bMDIMain.Okna.Add("BarButtonVTZHromadneRS", New bMDIMain.Okno(GetType(GridSkupinaZariadeni), "Hromadné revízne správy", My.Resources.HromadneRS, "VTZ", "Revízne správy", "BarButtonVTZHromadneRS"))

                bMDIMain.Okna.Add("BarVTZAgendyVykazyPrac", New bMDIMain.Okno(GetType(GridPraca), "Výkaz práce", My.Resources.VykazPrace, "VTZ"))
                bMDIMain.Okna.Add("BarVTZAgendyOsvedceniaOsob", New bMDIMain.Okno(GetType(GridOsvedcenieOsoba), "Osvedčenia osôb", My.Resources.BO_Contract, "VTZ"))
                ' Only the training group and its three children depend on VtzModulySkolenia. The
                ' training code lists BarButtonVTZNahradzovanieSkoleni and
                ' BarButtonVTZDefinicieSkoleni further down are added either way.
                If CType(laplikaciwin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzModulySkolenia Then
                    bMDIMain.Okna.Add("BarVtzSkolenia", New bMDIMain.Okno(Nothing, "Školenia", My.Resources.book, "VTZ"))
                    bMDIMain.Okna.Add("BarVTZAgendySkoleneOsoby", New bMDIMain.Okno(GetType(GridSkolenaOsoba), "Osoby", My.Resources.book_user, "VTZ", "Školenia", "BarVTZAgendySkoleneOsoby"))
                    bMDIMain.Okna.Add("BarVTZAgendySkolenia", New bMDIMain.Okno(GetType(GridSkolenia), "Plán školení", My.Resources.book_execute, "VTZ", "Školenia", "BarVTZAgendySkolenia"))
                    bMDIMain.Okna.Add("BarVTZAgendyStatistikaSkoleni", New bMDIMain.Okno(GetType(GridSkolenieOpakovane), "Štatistika školení", My.Resources.book_info, "VTZ", "Školenia", "BarVTZAgendyStatistikaSkoleni"))
                End If

                ' Code-list windows use the group tag "-" instead of "VTZ", which keeps them apart
                ' from the agenda windows.
                bMDIMain.Okna.Add("BarButtonVTZSkupiny", New bMDIMain.Okno(GetType(GridSkupinaVTZ), "Skupiny VTZ", My.Resources.Query, "-"))
                bMDIMain.Okna.Add("BarButtonVTZCisDefPrehliadky", New bMDIMain.Okno(GetType(GridCisDefPrehliadky), "Definície prehliadok", My.Resources.Schedule, "-"))
                ' Uses the same layout test as the Select Case above: value 0 gets the V3 grid,
                ' every other value gets the older grid under the same key. This matches the
                ' tDruhNedostatku binding made in InicializujEditForm.
                If CType(laplikaciwin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ = 0 Then
                    bMDIMain.Okna.Add("BarButtonVTZDruhyNedostatkov", New bMDIMain.Okno(GetType(GridDruhNedostatkuV3), "Číselník nedostatkov", My.Resources.warning, "-"))
                Else
                    bMDIMain.Okna.Add("BarButtonVTZDruhyNedostatkov", New bMDIMain.Okno(GetType(GridDruhNedostatku), "Číselník nedostatkov", My.Resources.warning, "-"))
                End If
                bMDIMain.Okna.Add("BarButtonVTZNahradzovanieSkoleni", New bMDIMain.Okno(GetType(GridDruhSkolenia), "Druhy školení a nahrádzanie", My.Resources.book_update, "-"))
                bMDIMain.Okna.Add("BarButtonVTZDefinicieSkoleni", New bMDIMain.Okno(GetType(GridCisDefiniciaSkolenia), "Definície školení", My.Resources.book_gear, "-"))

                bMDIMain.Okna.Add("BarButtonVTZDefinicieMerani", New bMDIMain.Okno(GetType(GridMeranie), "Definície meraní", My.Resources.tool_ruler2, "-"))
                bMDIMain.Okna.Add("BarButtonVTZVonkajsieVplyvy", New bMDIMain.Okno(GetType(GridVonkajsieVplyvy), "Vonkajšie vplyvy", My.Resources.temperatureSmall, "-"))

                bMDIMain.Okna.Add("BarButtonVTZDefinicieKontrol", New bMDIMain.Okno(GetType(GridDruhKontroly), "Definície kontrol", My.Resources.Task_Mark_Completed, "-"))

                ' With the Nove24 licence flag, every window the VTZ block added gets ModulLock =
                ' eAplikaciaTyp.Neznama, including the device windows from the TypVzhladuVTZ
                ' helpers. Example: Okna held 5 keys before this block and now holds 40, so
                ' exactly the 35 new keys are changed. Pre-existing entries are untouched, and so
                ' are the UTZ entries added later in this method.
                If CType(laplikaciwin.AplikaciaData, AplikaciaDataEcosun).Licencie.Nove24 Then
                    ' The loop only sets a property on each value and adds or removes no key while
                    ' it iterates.
                    For Each item In bMDIMain.Okna
                        If Not moduly.Contains(item.Key) Then item.Value.ModulLock = eAplikaciaTyp.Neznama
                    Next
                End If
            End If
            ' The UTZ block has no access checks, no layout helper and no licence pass. Only its
            ' defect code list depends on the VTZ layout setting.
            If laplikaciwin.AplikaciaData.SpolocneAppData.Moduly.Utz Then
                bMDIMain.Okna.Add("BarButtonUTZSkupiny", New bMDIMain.Okno(GetType(GridSkupinaUTZ), "Skupiny UTZ", My.Resources.Query, "-"))
                bMDIMain.Okna.Add("BarButtonUTZCisDefiniciePrehliadky", New bMDIMain.Okno(GetType(GridCisDefPrehliadkyUTZ), "Definície prehliadok", My.Resources.Schedule, "-"))
                ' Even for UTZ, the defect code list follows the VTZ layout value: 0 selects
                ' GridDruhNedostatkuUTZV3.
                If CType(laplikaciwin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ = 0 Then
                    bMDIMain.Okna.Add("BarButtonUTZDruhyNedostatkov", New bMDIMain.Okno(GetType(GridDruhNedostatkuUTZV3), "Číselník nedostatkov", My.Resources.warning, "-"))
                Else
                    bMDIMain.Okna.Add("BarButtonUTZDruhyNedostatkov", New bMDIMain.Okno(GetType(GridDruhNedostatkuUTZ), "Číselník nedostatkov", My.Resources.warning, "-"))
                End If
                ' These two lines register the same grid types as the VTZ training code lists,
                ' under UTZ keys. With both modules on, each type is therefore reachable through
                ' two keys.
                bMDIMain.Okna.Add("BarButtonUTZNahradzovanieSkoleni", New bMDIMain.Okno(GetType(GridDruhSkolenia), "Druhy školení a nahrádzanie", My.Resources.book_update, "-"))
                bMDIMain.Okna.Add("BarButtonUTZDefinicieSkoleni", New bMDIMain.Okno(GetType(GridCisDefiniciaSkolenia), "Definície školení", My.Resources.book_gear, "-"))

                ' Reuses the VTZ organisation grid, and unlike the VTZ block it does not call
                ' UzivatelPristupS first.
                bMDIMain.Okna.Add("BarUTZAgendyOrganizacie", New bMDIMain.Okno(GetType(GridOrganizaciaVtz), "Organizácie", My.Resources.BO_Organization, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyObjekty", New bMDIMain.Okno(GetType(GridObjektyUTZ), "Objekty", My.Resources.home, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyDopravne", New bMDIMain.Okno(GetType(GridDopravneUTZ), "Dopravné zariadenia", My.Resources.BO_Product, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyElektricke", New bMDIMain.Okno(GetType(GridElektrickeUTZ), "Elektrické zariadenia", My.Resources.BO_Product, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyPlynove", New bMDIMain.Okno(GetType(GridPlynoveUTZ), "Plynové zariadenia", My.Resources.BO_Product, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyTlakove", New bMDIMain.Okno(GetType(GridTlakoveUTZ), "Tlakové zariadenia", My.Resources.BO_Product, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyZdvihacie", New bMDIMain.Okno(GetType(GridZdvihacieUTZ), "Zdvíhacie zariadenia", My.Resources.BO_Product, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyKontajnery", New bMDIMain.Okno(GetType(GridKontajnerUTZ), "Kontajnery", My.Resources.BO_Product, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyPrehliadky", New bMDIMain.Okno(GetType(GridPrehliadkaUTZ), "Prehliadky zariadení", My.Resources.calendar_execute, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyPoruchy", New bMDIMain.Okno(GetType(GridPorucha), "Poruchy", My.Resources.Poruchy, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendyOsvedceniaOsob", New bMDIMain.Okno(GetType(GridOsvedcenieOsoba), "Osvedčenia osôb", My.Resources.BO_Contract, "UTZ"))
                ' Here the training group is added with the UTZ module alone; the VTZ block gates
                ' its own group on VtzModulySkolenia.
                bMDIMain.Okna.Add("BarUTZSkolenia", New bMDIMain.Okno(Nothing, "Školenia", My.Resources.book, "UTZ"))
                bMDIMain.Okna.Add("BarUTZAgendySkoleneOsoby", New bMDIMain.Okno(GetType(GridSkolenaOsoba), "Osoby", My.Resources.book_user, "UTZ", "Školenia", "BarUTZAgendySkoleneOsoby"))
                bMDIMain.Okna.Add("BarUTZAgendySkolenia", New bMDIMain.Okno(GetType(GridSkolenia), "Plán školení", My.Resources.book_execute, "UTZ", "Školenia", "BarUTZAgendySkolenia"))
                bMDIMain.Okna.Add("BarUTZAgendyZoznamSkoleni", New bMDIMain.Okno(GetType(GridSkolenieOpakovane), "Štatistika školení", My.Resources.book_info, "UTZ", "Školenia", "BarUTZAgendyZoznamSkoleni"))
            End If
        End Sub

        ''' <summary>
        ''' Layout helper for setting value 2. It uses the Grid...Zariadenie... grid types and
        ''' GridPrehliadky. All three helpers write the same keys, and layout 3 adds
        ''' BarVTZAgendyNadrze on top. With kalibracia true this adds 11 entries; with false it adds
        ''' 12.
        ''' </summary>
        Private Shared Sub TypVzhladuVTZ1(kalibracia As Boolean)
            bMDIMain.Okna.Add("BarVTZAgendyZariadenia", New bMDIMain.Okno(GetType(GridZariadenie), "Zariadenia", My.Resources.BO_Product, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyDraha", New bMDIMain.Okno(GetType(GridZariadenieDraha), "Dráha", My.Resources.VTZ_Draha1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyElektricke", New bMDIMain.Okno(GetType(GridZariadenieElektricke), "Elektrické zariadenia", My.Resources.VTZ_Elektricke1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyPHP", New bMDIMain.Okno(GetType(GridZariadeniePHP), "PHP", My.Resources.VTZ_PHP1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyPlynove", New bMDIMain.Okno(GetType(GridZariadeniePlynove), "Plynové zariadenia", My.Resources.VTZ_Plynove1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyTlakove", New bMDIMain.Okno(GetType(GridZariadenieTlakove), "Tlakové zariadenia", My.Resources.VTZ_Tlakove1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyZdvihacie", New bMDIMain.Okno(GetType(GridZariadenieZdvihacie), "Zdvíhacie zariadenia", My.Resources.VTZ_Zdvihacie1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyUzavery", New bMDIMain.Okno(GetType(GridPoziarnyUzaver), "Požiarne uzávery", My.Resources.VTZ_Uzavery1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyHydrant", New bMDIMain.Okno(GetType(GridZariadenieHydrant), "Nástenné hydrantové systémy", My.Resources.VTZ_Hydranty1, "VTZ"))
            ' In calibration mode the key BarVTZAgendyNezaradene is relabelled "Kalibračné
            ' zariadenia" and no BarVTZAgendyKalibracia entry is made. Otherwise the unclassified
            ' window and a separate calibration window are both added.
            If kalibracia Then
                bMDIMain.Okna.Add("BarVTZAgendyNezaradene", New bMDIMain.Okno(GetType(GridZariadenieNezaradene), "Kalibračné zariadenia", My.Resources.VTZ_Nezaradene1, "VTZ"))
            Else
                bMDIMain.Okna.Add("BarVTZAgendyNezaradene", New bMDIMain.Okno(GetType(GridZariadenieNezaradene), "Nezaradené zariadenia", My.Resources.VTZ_Nezaradene1, "VTZ"))
                bMDIMain.Okna.Add("BarVTZAgendyKalibracia", New bMDIMain.Okno(GetType(GridZariadenieKalibracia), "Kalibrácia", My.Resources.Meranie, "VTZ"))
            End If
            bMDIMain.Okna.Add("BarVTZAgendyPrehliadky", New bMDIMain.Okno(GetType(GridPrehliadky), "Prehliadky zariadení", My.Resources.calendar_execute, "VTZ"))
        End Sub

        ''' <summary>
        ''' Layout helper for setting value 1. It switches Draha, Elektricke, Plynove, Tlakove,
        ''' Zdvihacie, Nezaradene and Prehliadky to the ...VTZ grids. It keeps the layout-1 grids
        ''' for Zariadenia, PHP, Uzavery and Hydrant.
        ''' </summary>
        Private Sub TypVzhladuVTZ2(kalibracia As Boolean)
            bMDIMain.Okna.Add("BarVTZAgendyZariadenia", New bMDIMain.Okno(GetType(GridZariadenie), "Zariadenia", My.Resources.BO_Product, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyDraha", New bMDIMain.Okno(GetType(GridDrahaVTZ), "Dráha", My.Resources.VTZ_Draha1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyElektricke", New bMDIMain.Okno(GetType(GridElektrickeVTZ), "Elektrické zariadenia", My.Resources.VTZ_Elektricke1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyPHP", New bMDIMain.Okno(GetType(GridZariadeniePHP), "PHP", My.Resources.VTZ_PHP1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyPlynove", New bMDIMain.Okno(GetType(GridPlynoveVTZ), "Plynové zariadenia", My.Resources.VTZ_Plynove1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyTlakove", New bMDIMain.Okno(GetType(GridTlakoveVTZ), "Tlakové zariadenia", My.Resources.VTZ_Tlakove1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyZdvihacie", New bMDIMain.Okno(GetType(GridZdvihacieVTZ), "Zdvíhacie zariadenia", My.Resources.VTZ_Zdvihacie1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyUzavery", New bMDIMain.Okno(GetType(GridPoziarnyUzaver), "Požiarne uzávery", My.Resources.VTZ_Uzavery1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyHydrant", New bMDIMain.Okno(GetType(GridZariadenieHydrant), "Nástenné hydrantové systémy", My.Resources.VTZ_Hydranty1, "VTZ"))
            ' Calibration mode uses GridZariadenieNezaradene in every layout, not this layout's
            ' GridNezaradeneVTZ.
            If kalibracia Then
                bMDIMain.Okna.Add("BarVTZAgendyNezaradene", New bMDIMain.Okno(GetType(GridZariadenieNezaradene), "Kalibračné zariadenia", My.Resources.VTZ_Nezaradene1, "VTZ"))
            Else
                bMDIMain.Okna.Add("BarVTZAgendyNezaradene", New bMDIMain.Okno(GetType(GridNezaradeneVTZ), "Nezaradené zariadenia", My.Resources.VTZ_Nezaradene1, "VTZ"))
                bMDIMain.Okna.Add("BarVTZAgendyKalibracia", New bMDIMain.Okno(GetType(GridZariadenieKalibracia), "Kalibrácia", My.Resources.Meranie, "VTZ"))
            End If
            bMDIMain.Okna.Add("BarVTZAgendyPrehliadky", New bMDIMain.Okno(GetType(GridPrehliadkaVTZ), "Prehliadky zariadení", My.Resources.calendar_execute, "VTZ"))
        End Sub

        ''' <summary>
        ''' Layout helper for setting value 0. It uses V3 grids, the red icon variants for PHP,
        ''' Uzavery and Hydrant, and the extra key BarVTZAgendyNadrze, giving 12 entries in
        ''' calibration mode and 13 otherwise. The Zariadenia and Prehliadky grids are the same
        ''' types layout 2 uses.
        ''' </summary>
        Private Sub TypVzhladuVTZ3(kalibracia As Boolean)
            bMDIMain.Okna.Add("BarVTZAgendyZariadenia", New bMDIMain.Okno(GetType(GridZariadenie), "Zariadenia", My.Resources.BO_Product, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyDraha", New bMDIMain.Okno(GetType(GridDrahaVTZV3), "Dráha", My.Resources.VTZ_Draha1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyElektricke", New bMDIMain.Okno(GetType(GridElektrickeVTZV3), "Elektrické zariadenia", My.Resources.VTZ_Elektricke1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyPHP", New bMDIMain.Okno(GetType(GridZariadeniePHPV3), "PHP", My.Resources.VTZ_PHP_Cervene, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyPlynove", New bMDIMain.Okno(GetType(GridPlynoveVTZV3), "Plynové zariadenia", My.Resources.VTZ_Plynove1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyTlakove", New bMDIMain.Okno(GetType(GridTlakoveVTZV3), "Tlakové zariadenia", My.Resources.VTZ_Tlakove1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyZdvihacie", New bMDIMain.Okno(GetType(GridZdvihacieVTZV3), "Zdvíhacie zariadenia", My.Resources.VTZ_Zdvihacie1, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyUzavery", New bMDIMain.Okno(GetType(GridPoziarnyUzaverV3), "Požiarne uzávery", My.Resources.VTZ_Uzavery_Cervene, "VTZ"))
            bMDIMain.Okna.Add("BarVTZAgendyHydrant", New bMDIMain.Okno(GetType(GridZariadenieHydrantV3), "Nástenné hydrantové systémy", My.Resources.VTZ_Hydranty_Cervene, "VTZ"))
            ' Registered only in this layout; its descriptor tVtzPoziarnaNadrz is bound only by
            ' InicializujVzhladVTZ3.
            bMDIMain.Okna.Add("BarVTZAgendyNadrze", New bMDIMain.Okno(GetType(GridPoziarnaNadrzV3), "Požiarne nádrže", My.Resources.VTZ_Hydranty1, "VTZ"))
            If kalibracia Then
                bMDIMain.Okna.Add("BarVTZAgendyNezaradene", New bMDIMain.Okno(GetType(GridZariadenieNezaradene), "Kalibračné zariadenia", My.Resources.VTZ_Nezaradene1, "VTZ"))
            Else
                bMDIMain.Okna.Add("BarVTZAgendyNezaradene", New bMDIMain.Okno(GetType(GridNezaradeneVTZV3), "Nezaradené zariadenia", My.Resources.VTZ_Nezaradene1, "VTZ"))
                bMDIMain.Okna.Add("BarVTZAgendyKalibracia", New bMDIMain.Okno(GetType(GridZariadenieKalibracia), "Kalibrácia", My.Resources.Meranie, "VTZ"))
            End If
            bMDIMain.Okna.Add("BarVTZAgendyPrehliadky", New bMDIMain.Okno(GetType(GridPrehliadkaVTZ), "Prehliadky zariadení", My.Resources.calendar_execute, "VTZ"))
        End Sub

        ''' <summary>
        ''' Applies the layout-specific bindings first, with the same cast and value mapping as
        ''' InitMdiOkna, then the common ones. The common assignments touch none of the descriptors
        ''' the layout helpers set, so their order does not change the result. The method checks
        ''' neither module flag, so VTZ and UTZ descriptors are bound even when a module is off. An
        ''' unknown layout value leaves the layout-specific descriptors as they were.
        ''' </summary>
        Public Overrides Sub InicializujEditForm(lAplikaciaData As AplikaciaData)

            ' The grid types each helper binds are the ones the matching TypVzhladuVTZ helper
            ' registers as windows. The one exception is the calibration-mode Nezaradene window,
            ' which always uses GridZariadenieNezaradene.
            Select Case CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ
                Case 0
                    InicializujVzhladVTZ3()
                Case 1
                    InicializujVzhladVTZ2()
                Case 2
                    InicializujVzhladVTZ1()
            End Select

            tVplyvProstredia.GridForm = GetType(GridVonkajsieVplyvy)

            tVtzZariadenieKalibracia.EditForm = GetType(EditKalibracia)
            tVtzZariadenieKalibracia.GridForm = GetType(GridZariadenieKalibracia)

            tPorucha.EditForm = GetType(EditPorucha)
            tPorucha.GridForm = GetType(GridPorucha)

            tHromadnaPrehliadka.EditForm = GetType(EditHromadnaPrehliadka)

            tUmiestneniePriestor.EditForm = GetType(EditUmiestneniePriestory)

            tCisDefiniciePrehliadky.EditForm = GetType(EditCisDefPrehliadky)
            tCisDefiniciePrehliadky.GridForm = GetType(GridCisDefPrehliadky)

            tDefiniciaPrehliadky.EditForm = GetType(EditDefiniciaPrehliadky)

            tSkupinaVtz.EditForm = GetType(EditSkupinaVTZ)
            tSkupinaVtz.GridForm = GetType(GridSkupinaVTZ)

            ' Same 0 test as the code-list registration in InitMdiOkna, so the grid bound here is
            ' the one registered under BarButtonVTZDruhyNedostatkov.
            If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.TypVzhladuVTZ = 0 Then
                tDruhNedostatku.EditForm = GetType(EditCisDruhNedostatkuV3)
                tDruhNedostatku.GridForm = GetType(GridDruhNedostatkuV3)
            Else
                tDruhNedostatku.EditForm = GetType(EditCisDruhNedostatku)
                tDruhNedostatku.GridForm = GetType(GridDruhNedostatku)
            End If
            tClanokCYREZA.EditForm = GetType(EditClanokCYREZA)

            tCisKategoriaReviznejSpravy.EditForm = GetType(EditCisKategoriaReviznejSpravy)

            tTextReviznejSpravy.EditForm = GetType(EditVzorovyText)
            tTextReviznejSpravy.GridForm = GetType(GridVzorovyText)

            tSablonaReviznejSpravy.EditForm = GetType(EditSablonaReviznejSpravy)
            tSablonaReviznejSpravy.GridForm = GetType(GridSablonaReviznejSpravy)

            tSkupinaZariadeni.EditForm = GetType(EditSkupinaZariadeni)
            tSkupinaZariadeni.GridForm = GetType(GridSkupinaZariadeni)

            ' Five device-kind descriptors share EditDruhZariadenia; only the PHP and hydrant
            ' kinds get their own edit forms.
            tDruhZariadenia.EditForm = GetType(EditDruhZariadenia)
            tDruhZariadeniaDraha.EditForm = GetType(EditDruhZariadenia)
            tDruhZariadeniaPlynove.EditForm = GetType(EditDruhZariadenia)
            tDruhZariadeniaTlakove.EditForm = GetType(EditDruhZariadenia)
            tDruhZariadeniaZdvihacie.EditForm = GetType(EditDruhZariadenia)
            tDruhZariadeniaPHP.EditForm = GetType(EditTypPHP)
            tDruhZariadeniaHydrant.EditForm = GetType(EditTypHydrant)

            tDruhPrehliadky.EditForm = GetType(EditDruhPrehliadky)
            tDruhPrehliadky.GridForm = GetType(GridDruhPrehliadky)

            tIstenieRozvadzaca.EditForm = GetType(EditIstenieRozvadzaca)
            tKabelRozvadzaca.EditForm = GetType(EditKabelRozvadzaca)

            tVtzPolozkaRozvadzaca.EditForm = GetType(EditPolozkaRozvadzaca)
            tVtzPolozkaZariadenia.EditForm = GetType(EditPolozkaZariadenia)

            tMeranieRozvadzaca.EditForm = GetType(EditMeranieRozvadzac)

            tDruhMerania.EditForm = GetType(EditDruhMerania)

            tMeranieVelicina.EditForm = GetType(EditMeranieVelicina)

            tMeranie.EditForm = GetType(EditMeranie)
            tMeranie.GridForm = GetType(GridMeranie)

            tDruhTechnickehoParametra.EditForm = GetType(EditDruhTechnickehoParametra)
            tCisTechnickyParameter.EditForm = GetType(EditCisTechnickyParameter)
            tTechnickyParameter.EditForm = GetType(EditTechnickyParameter)

            tDruhKontroly.EditForm = GetType(EditCisDruhKontroly)

            tKontrola.EditForm = GetType(EditKontrola)
            tNedostatok.EditForm = GetType(EditNedostatok)

            tZariadenieDokumentacia.EditForm = GetType(EditZariadenieDokumentacia)

            tBezpecnostnePrislusenstvo.EditForm = GetType(EditBezpecnostnePrislusenstvo)

            tSkolenia.EditForm = GetType(EditSkolenia)
            tSkolenia.GridForm = GetType(GridSkolenia)

            tSkolenieOpakovane.GridForm = GetType(GridSkolenieOpakovane)
            tSkolenieOpakovane.EditForm = GetType(EditSkolenieOpakovane)
            tSkoleniaUcastnici.EditForm = GetType(EditUcastnikSkolenia)

            tDruhSkoleniaOsoba.EditForm = GetType(EditDruhSkoleniaOsoba)

            tDruhSkolenia.EditForm = GetType(EditDruhSkolenia)
            tDruhSkolenia.GridForm = GetType(GridDruhSkolenia)

            tNahradeniaSkoleni.EditForm = GetType(EditNahradeneSkolenie)

            tCisDefiniciaSkolenia.EditForm = GetType(EditCisDefiniciaSkolenia)
            tCisDefiniciaSkolenia.GridForm = GetType(GridCisDefiniciaSkolenia)

            tTypSkolenia.EditForm = GetType(EditTypSkolenia)

            tCisDefSkoleniaDruh.EditForm = GetType(EditCisDefSkoleniaDruh)

            tDruhOsvedcenia.EditForm = GetType(EditDruhOsvedcenia)
            tSkupinaOpravneniaOsoba.EditForm = GetType(EditSkupinaOpravneniaOsoba)
            tOpravneniaOrganizacie.EditForm = GetType(EditOpravnenieOrganizacia)
            tOpravneniaOrganizacie.GridForm = GetType(GridOpravnenieOrganizacia)

            ' The UTZ descriptors get the same edit/grid pairs that InitMdiOkna registers as UTZ
            ' windows, e.g. GridDopravneUTZ for BarUTZAgendyDopravne.
            tSkupinaUtz.EditForm = GetType(EditSkupinaUTZ)
            tSkupinaUtz.GridForm = GetType(GridSkupinaUTZ)

            tUtzCisDefiniciaPrehliadky.EditForm = GetType(EditCisDefPrehliadkyUTZ)
            tUtzCisDefiniciaPrehliadky.GridForm = GetType(GridCisDefPrehliadkyUTZ)
            tUtzDefiniciaPrehliadky.EditForm = GetType(EditDefiniciaPrehliadkyUTZ)

            tUtzZariadenieDopravne.EditForm = GetType(EditDopravneUTZ)
            tUtzZariadenieDopravne.GridForm = GetType(GridDopravneUTZ)
            tUtzZariadenieElektricke.EditForm = GetType(EditElektrickeUTZ)
            tUtzZariadenieElektricke.GridForm = GetType(GridElektrickeUTZ)
            tUtzZariadeniePlynove.EditForm = GetType(EditPlynoveUTZ)
            tUtzZariadeniePlynove.GridForm = GetType(GridPlynoveUTZ)
            tUtzZariadenieTlakove.EditForm = GetType(EditTlakoveUTZ)
            tUtzZariadenieTlakove.GridForm = GetType(GridTlakoveUTZ)
            tUtzZariadenieZdvihacie.EditForm = GetType(EditZdvihacieUTZ)
            tUtzZariadenieZdvihacie.GridForm = GetType(GridZdvihacieUTZ)
            tUtzKontajner.EditForm = GetType(EditKontajnerUTZ)
            tUtzKontajner.GridForm = GetType(GridKontajnerUTZ)

            tUtzPrehliadka.EditForm = GetType(EditPrehliadkaUTZ)
            tUtzPrehliadka.GridForm = GetType(GridPrehliadkaUTZ)
            tUtzDruhPrehliadky.EditForm = GetType(EditDruhPrehliadkyUTZ)
        End Sub

        ''' <summary>
        ''' Bindings for setting value 2. This is the only layout that binds tUmiestnenie to
        ''' EditUmiestnenieVtz; the other two use EditObjekt. Both keep GridObjektyVTZ, the grid of
        ''' the BarVTZAgendyObjekty window.
        ''' </summary>
        Private Shared Sub InicializujVzhladVTZ1()
            tVtzZariadenieDraha.EditForm = GetType(EditDraha)
            tVtzZariadenieDraha.GridForm = GetType(GridZariadenieDraha)
            tVtzZariadenieElektricke.EditForm = GetType(EditElektricke)
            tVtzZariadenieElektricke.GridForm = GetType(GridZariadenieElektricke)
            tVtzZariadeniePlynove.EditForm = GetType(EditPlynove)
            tVtzZariadeniePlynove.GridForm = GetType(GridZariadeniePlynove)
            tVtzZariadenieTlakove.EditForm = GetType(EditTlakove)
            tVtzZariadenieTlakove.GridForm = GetType(GridZariadenieTlakove)
            tVtzZariadenieZdvihacie.EditForm = GetType(EditZdvihacie)
            tVtzZariadenieZdvihacie.GridForm = GetType(GridZariadenieZdvihacie)
            tVtzZariadenieNezaradene.EditForm = GetType(EditNezaradene)
            tVtzZariadenieNezaradene.GridForm = GetType(GridZariadenieNezaradene)

            tPrehliadka.EditForm = GetType(EditPrehliadka)
            tPrehliadka.GridForm = GetType(GridPrehliadky)

            tUmiestnenie.EditForm = GetType(EditUmiestnenieVtz)
            tUmiestnenie.GridForm = GetType(GridObjektyVTZ)

            tKategoriaZariadenia.EditForm = GetType(EditKategoriaZariadenia)

            tVtzZariadeniePHP.EditForm = GetType(EditPHP)
            tVtzZariadeniePHP.GridForm = GetType(GridZariadeniePHP)

            tVtzPoziarnyUzaver.EditForm = GetType(EditPoziarnyUzaver)
            tVtzPoziarnyUzaver.GridForm = GetType(GridPoziarnyUzaver)

            tVtzZariadenieHydrant.EditForm = GetType(EditHydrant)
            tVtzZariadenieHydrant.GridForm = GetType(GridZariadenieHydrant)
        End Sub

        ''' <summary>
        ''' Bindings for setting value 1. Six device descriptors and tPrehliadka use the ...VTZ
        ''' forms, while PHP, fire closures and hydrants keep the layout-1 forms, matching
        ''' TypVzhladuVTZ2.
        ''' </summary>
        Private Shared Sub InicializujVzhladVTZ2()
            tVtzZariadenieDraha.EditForm = GetType(EditDrahaVTZ)
            tVtzZariadenieDraha.GridForm = GetType(GridDrahaVTZ)
            tVtzZariadenieElektricke.EditForm = GetType(EditElektrickeVTZ)
            tVtzZariadenieElektricke.GridForm = GetType(GridElektrickeVTZ)
            tVtzZariadeniePlynove.EditForm = GetType(EditPlynoveVTZ)
            tVtzZariadeniePlynove.GridForm = GetType(GridPlynoveVTZ)
            tVtzZariadenieTlakove.EditForm = GetType(EditTlakoveVTZ)
            tVtzZariadenieTlakove.GridForm = GetType(GridTlakoveVTZ)
            tVtzZariadenieZdvihacie.EditForm = GetType(EditZdvihacieVTZ)
            tVtzZariadenieZdvihacie.GridForm = GetType(GridZdvihacieVTZ)
            tVtzZariadenieNezaradene.EditForm = GetType(EditNezaradeneVTZ)
            tVtzZariadenieNezaradene.GridForm = GetType(GridNezaradeneVTZ)

            tPrehliadka.EditForm = GetType(EditPrehliadkaVTZ)
            tPrehliadka.GridForm = GetType(GridPrehliadkaVTZ)

            tUmiestnenie.EditForm = GetType(EditObjekt)
            tUmiestnenie.GridForm = GetType(GridObjektyVTZ)

            tVtzZariadeniePHP.EditForm = GetType(EditPHP)
            tVtzZariadeniePHP.GridForm = GetType(GridZariadeniePHP)

            tVtzPoziarnyUzaver.EditForm = GetType(EditPoziarnyUzaver)
            tVtzPoziarnyUzaver.GridForm = GetType(GridPoziarnyUzaver)

            tKategoriaZariadenia.EditForm = GetType(EditKategoriaZariadenia)

            tVtzZariadenieHydrant.EditForm = GetType(EditHydrant)
            tVtzZariadenieHydrant.GridForm = GetType(GridZariadenieHydrant)

        End Sub

        ''' <summary>
        ''' Bindings for setting value 0. Every device descriptor uses V3 forms, including PHP, fire
        ''' closures and hydrants, which the other two layouts leave on the older forms.
        ''' </summary>
        Private Shared Sub InicializujVzhladVTZ3()
            tVtzZariadenieDraha.EditForm = GetType(EditDrahaVTZV3)
            tVtzZariadenieDraha.GridForm = GetType(GridDrahaVTZV3)
            tVtzZariadenieElektricke.EditForm = GetType(EditElektrickeVTZV3)
            tVtzZariadenieElektricke.GridForm = GetType(GridElektrickeVTZV3)
            tVtzZariadeniePlynove.EditForm = GetType(EditPlynoveVTZV3)
            tVtzZariadeniePlynove.GridForm = GetType(GridPlynoveVTZV3)
            tVtzZariadenieTlakove.EditForm = GetType(EditTlakoveVTZV3)
            tVtzZariadenieTlakove.GridForm = GetType(GridTlakoveVTZV3)
            tVtzZariadenieZdvihacie.EditForm = GetType(EditZdvihacieVTZV3)
            tVtzZariadenieZdvihacie.GridForm = GetType(GridZdvihacieVTZV3)
            tVtzZariadenieNezaradene.EditForm = GetType(EditNezaradeneVTZV3)
            tVtzZariadenieNezaradene.GridForm = GetType(GridNezaradeneVTZV3)

            tVtzZariadeniePHP.EditForm = GetType(EditPHPV3)
            tVtzZariadeniePHP.GridForm = GetType(GridZariadeniePHPV3)

            tVtzPoziarnyUzaver.EditForm = GetType(EditPoziarnyUzaverV3)
            tVtzPoziarnyUzaver.GridForm = GetType(GridPoziarnyUzaverV3)

            ' Assigned only here; under layouts 1 and 2 this class gives tVtzPoziarnaNadrz no
            ' forms, and no window for it is registered either.
            tVtzPoziarnaNadrz.EditForm = GetType(EditPoziarnaNadrzV3)
            tVtzPoziarnaNadrz.GridForm = GetType(GridPoziarnaNadrzV3)

            tVtzZariadenieHydrant.EditForm = GetType(EditHydrantV3)
            tVtzZariadenieHydrant.GridForm = GetType(GridZariadenieHydrantV3)

            ' tPrehliadka shares EditPrehliadkaVTZ and GridPrehliadkaVTZ with layout 2, so only
            ' the device descriptors differ between layouts 2 and 3.
            tPrehliadka.EditForm = GetType(EditPrehliadkaVTZ)
            tPrehliadka.GridForm = GetType(GridPrehliadkaVTZ)

            tUmiestnenie.EditForm = GetType(EditObjekt)
            tUmiestnenie.GridForm = GetType(GridObjektyVTZ)

            tKategoriaZariadenia.EditForm = GetType(EditKategoriaZariadenia)

        End Sub

        ''' <summary>
        ''' Builds the print parameters from the grid panel and application, wraps them in a
        ''' TlacakObjektVtz with the group to expand, and runs a TlacakForm that picks the action.
        ''' The form is used only within this call.
        ''' </summary>
        Public Overrides Sub SpustiTlacak(lAplikaciaWin As AplikaciaWin, kohoRozbalit As Integer, lodkazPanelu As uPanelGrid, lparamPreTlacak As paramPreTlacak, VynutenyTypAplikacie As eAplikaciaTyp)
            Dim lParametreEcoSun As New TlacakParametreEcoSun(lodkazPanelu, lAplikaciaWin)
            ' Set before the parameters are passed to the TlacakObjektVtz constructor on the next
            ' line.
            lParametreEcoSun.BezVsetkychZalozky = True

            ' When no print parameters are given, Nothing is passed instead of AkuVlastnuZostavu,
            ' so the property is read only from a real object.
            Dim lObjekt As New TlacakObjektVtz(lParametreEcoSun, kohoRozbalit, If(lparamPreTlacak Is Nothing, Nothing, lparamPreTlacak.AkuVlastnuZostavu), lAplikaciaWin)

            Dim f As New TlacakForm(lAplikaciaWin, lObjekt)
            ' The parameter object is handed to the form as it is, Nothing included.
            f.oParamPreTlacak = lparamPreTlacak
            ' Set before RozhodniCoTlacak so the flag is already in effect while the form decides.
            f.NeprepinajNic = True
            f.RozhodniCoTlacak()

            ' Nothing reads the form after RozhodniCoTlacak returns, so it is disposed immediately
            ' and the caller gets no result back.
            f.Dispose()
        End Sub
    End Class
End Namespace
