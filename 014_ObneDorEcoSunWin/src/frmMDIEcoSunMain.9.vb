' Decides, for one navigation window entry of the main MDI form, whether it is withheld, and may
' rename its caption along the way. NastavOkna first applies edition flags from the shared
' application data, which remove four CRM items and change captions. It then returns True for ids
' whose module switch in the global settings is off, and for a few ids that are always dropped.
' Last, it queries the payroll settings of the current period to decide on the certificates entry.
' Option Compare Text makes the string comparisons with = here case-insensitive.
Option Compare Text

Imports System.Net.Http
Imports System.Net.Http.Headers
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.frmVtzAgendyRevizneSpravyPodklady
Imports ObneDor.EcoSun.Win.frmVtzAgendySkolenia

Partial Public Class frmMDIEcoSunMain
    Inherits bMDIMain

    ''' <summary>
    ''' Returns False for a missing entry and True for an entry without an id. Every other entry
    ''' runs through the checks in order and stops at the first match that returns True; only an id
    ''' that nothing matches reaches the final False. Caption changes are made on the passed object
    ''' before any withholding check, so they stay on it even when True is returned later.
    ''' </summary>
    Public Overrides Function NastavOkna(lOkno As bMDIMain.Okno) As Boolean
        If lOkno Is Nothing Then Return False
        If lOkno.FormId Is Nothing Then Return True
        ' Kept as text only for the two List.Contains checks below; List.Contains uses ordinary
        ' string equality, so those checks are case-sensitive, unlike the = comparisons elsewhere
        ' in this method.
        Dim sForm = lOkno.FormId.ToString

        ' Inside this block, .SpolocneAppData and AplikaciaDataEcoSun.SpolocneAppData name the
        ' same object.
        With AplikaciaDataEcoSun
            ' These editions hide these four items before any module setting is read. With Pravnik
            ' or Welnedor set, the Brarotor and Garmedex renames of the same ids never take effect.
            If AplikaciaDataEcoSun.SpolocneAppData.Pravnik Or AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                ' Or evaluates all four comparisons; a match on any of them ends the method at
                ' once, before any module setting or caption rule for that id is reached.
                If lOkno.FormId.ToString = "BarCrmAgendyObchodnePripady" _
                    Or lOkno.FormId.ToString = "BarCrmAgendyServisnePripady" _
                    Or lOkno.FormId.ToString = "BarCrmAgendyZariadenia" _
                    Or lOkno.FormId.ToString = "BarCrmAgendyPrevadzky" _
                    Then
                    Return True
                End If
                ' The AldeRix block runs later and overwrites this caption when both flags are
                ' set, leaving STR_Nosice.
                If lOkno.FormId = "BarCrmAgendyProjekty" Then lOkno.FormCaption = EcoSun.Data.Konstanty.STR_Spisy
                If lOkno.FormId = "BarCrmAgendyOrganizacie" Then lOkno.FormCaption = EcoSun.Data.Konstanty.STR_Klienti
                If lOkno.FormId = "BarCrmAgendyOsoby" Then lOkno.FormCaption = EcoSun.Data.Konstanty.STR_Kontakty
            End If
            ' Applies only to the Welnedor edition and changes only the diary caption.
            If AplikaciaDataEcoSun.SpolocneAppData.Welnedor Then
                If lOkno.FormId = "BarCrmAgendyDennik" Then lOkno.FormCaption = My.Resources.Denník
            End If
            If AplikaciaDataEcoSun.SpolocneAppData.AldeRix Then
                If lOkno.FormId = "BarCrmAgendyProjekty" Then lOkno.FormCaption = EcoSun.Data.Konstanty.STR_Nosice
            End If
            ' Brarotor and Garmedex both rename BarCrmAgendyObchodnePripady. If both flags are
            ' set, the Garmedex block runs second, so the caption ends as Cenové_ponuky.
            If AplikaciaDataEcoSun.SpolocneAppData.Brarotor Then
                If lOkno.FormId = "BarCrmAgendyObchodnePripady" Then lOkno.FormCaption = My.Resources.Kampane
                If lOkno.FormId = "BarCrmAgendyObchodnePripadyStrom" Then lOkno.FormCaption = My.Resources.Kampane_Strom
                If lOkno.FormId = "BarCrmAgendyMedialneVysielanie" Then lOkno.FormCaption = My.Resources.Štatistiky_vysielaní
                If lOkno.FormId = "BarCrmAgendyZariadenia" Then lOkno.FormCaption = My.Resources.Obrazovky
                If lOkno.FormId = "BarCrmAgendyKonkurencia" Then lOkno.FormCaption = My.Resources.MdiNavKonkurencia
            End If
            ' A caption set here can still be followed by True below. For example, with
            ' CrmModulyObchodnePripady off, BarCrmAgendyObchodnePripady is renamed and then
            ' withheld.
            If AplikaciaDataEcoSun.SpolocneAppData.Garmedex Then
                If lOkno.FormId = "BarCrmAgendyObchodnePripady" Then lOkno.FormCaption = My.Resources.Cenové_ponuky
                If lOkno.FormId = "BarCrmAgendyServisnePripady" Then lOkno.FormCaption = My.Resources.Rokovania
                If lOkno.FormId = "BarCrmAgendyZakazky" Then lOkno.FormCaption = My.Resources.Služobné_cesty
            End If

            ' Komodity is shown only when the Cyreza edition flag is set.
            If .SpolocneAppData.Cyreza = False Then
                If lOkno.FormId = "BarCrmAgendyKomodity" Then Return True
            End If
            ' These two category ids are withheld in every configuration, with no flag or setting
            ' consulted.
            If lOkno.FormId = "BarCrmCisKategorieOrganizacii" Then Return True
            If lOkno.FormId = "BarCrmCisKategoriePripadov" Then Return True

            ' A single global settings object drives all VTZ, UTZ and CRM module switches that
            ' follow; each switch that is off withholds only the ids listed under it.
            Dim nastavVtz As tNastaveniaEcoSunGlobal = .Nastavenia.Global
            If nastavVtz.VtzModulyDraha = False Then
                If lOkno.FormId = "BarVTZAgendyDraha" Then Return True
            End If
            If nastavVtz.VtzModulyElektrickeZariadenia = False Then
                If lOkno.FormId = "BarVTZAgendyElektricke" Then Return True
                ' The electrical-equipment switch also covers the external-influences button, so
                ' both go together.
                If lOkno.FormId = "BarButtonVTZVonkajsieVplyvy" Then Return True
            End If
            If nastavVtz.VtzModulyPHP = False Then
                If lOkno.FormId = "BarVTZAgendyPHP" Then Return True
            End If
            If nastavVtz.VtzModulyPlynoveZariadenia = False Then
                If lOkno.FormId = "BarVTZAgendyPlynove" Then Return True
            End If
            If nastavVtz.VtzModulyTlakoveZariadenia = False Then
                If lOkno.FormId = "BarVTZAgendyTlakove" Then Return True
            End If
            If nastavVtz.VtzModulyZdvihacieZariadenia = False Then
                If lOkno.FormId = "BarVTZAgendyZdvihacie" Then Return True
            End If
            If nastavVtz.VtzModulyPoziarneUzavery = False Then
                If lOkno.FormId = "BarVTZAgendyUzavery" Then Return True
            End If
            If nastavVtz.VtzModulyPoziarneNadrze = False Then
                If lOkno.FormId = "BarVTZAgendyNadrze" Then Return True
            End If
            If nastavVtz.VtzModulyNastenneHydranty = False Then
                If lOkno.FormId = "BarVTZAgendyHydrant" Then Return True
            End If
            If nastavVtz.VtzModulyNezaradeneZariadenia = False Then
                If lOkno.FormId = "BarVTZAgendyNezaradene" Then Return True
            End If
            If nastavVtz.VtzModulyKalibraciaZariadenia = False Then
                If lOkno.FormId = "BarVTZAgendyKalibracia" Then Return True
            End If
            If nastavVtz.VtzModulyVykazyPrac = False Then
                If lOkno.FormId = "BarVTZAgendyVykazyPrac" Then Return True
            End If
            If nastavVtz.VtzModulyPrehliadky = False Then
                If lOkno.FormId = "BarVTZAgendyPrehliadky" Then Return True
            End If
            If nastavVtz.VtzModulyNedostatky = False Then
                If lOkno.FormId = "BarVTZAgendyNedostatky" Then Return True
            End If
            If nastavVtz.VtzModulyPoruchy = False Then
                If lOkno.FormId = "BarVTZAgendyPoruchy" Then Return True
            End If
            If nastavVtz.VtzModulyMerania = False Then
                ' Only the measurement definitions button depends on this switch.
                If lOkno.FormId = "BarButtonVTZDefinicieMerani" Then Return True
            End If
            '------------------------------------------------------
            ' od 2023 sa zrusili definicie kontrol
            If lOkno.FormId = "BarButtonVTZDefinicieKontrol" Then Return True
            '------------------------------------------------------
            If nastavVtz.VtzModulyNedostatky = False Then
                ' The same defects switch checked earlier also withholds the defect types button,
                ' so turning it off removes both the agenda and its code list.
                If lOkno.FormId = "BarButtonVTZDruhyNedostatkov" Then Return True
            End If
            If nastavVtz.VtzModulyRevizneSpravy = False Then
                Dim lst As New List(Of String) From {
                    "BarButtonVTZSablonyRS",
                    "BarButtonVTZTextyRS",
                    "BarButtonVTZHromadneRS"
                }
                ' One switch covers the three report template, text and bulk entries; a case
                ' difference in sForm would not match here.
                If lst.Contains(sForm) Then Return True
            End If
            If nastavVtz.VtzModulyOsvedcenia = False Then
                If lOkno.FormId = "BarVTZAgendyOsvedceniaOsob" Then Return True
            End If
            If nastavVtz.VtzModulySkolenia = False Then
                Dim lst As New List(Of String) From {
                    "BarVTZAgendySkoleneOsoby",
                    "BarVTZAgendySkolenia",
                    "BarVTZAgendyStatistikaSkoleni",
                    "BarVtzSkolenia"
                }
                ' Four training-related ids, including the separate BarVtzSkolenia item, fall
                ' under the single training switch.
                If lst.Contains(sForm) Then Return True
            End If

            ' The UTZ switches are separate settings from the VTZ ones above, even for the same
            ' kind of equipment.
            If nastavVtz.UtzModulyDopravneZariadenia = False Then
                If lOkno.FormId = "BarUTZAgendyDopravneZariadenia" Then Return True
            End If
            If nastavVtz.UtzModulyElektrickeZariadenia = False Then
                If lOkno.FormId = "BarUTZAgendyElektricke" Then Return True
            End If
            If nastavVtz.UtzModulyPlynoveZariadenia = False Then
                If lOkno.FormId = "BarUTZAgendyPlynove" Then Return True
            End If
            If nastavVtz.UtzModulyTlakoveZariadenia = False Then
                If lOkno.FormId = "BarUTZAgendyTlakove" Then Return True
            End If
            If nastavVtz.UtzModulyZdvihacieZariadenia = False Then
                If lOkno.FormId = "BarUTZAgendyZdvihacie" Then Return True
            End If
            If nastavVtz.UtzModulyKontajnery = False Then
                If lOkno.FormId = "BarUTZAgendyKontajnery" Then Return True
            End If

            If nastavVtz.CrmModulyPrevadzky = False Then
                If lOkno.FormId = "BarCrmAgendyPrevadzky" Then Return True
            End If
            If nastavVtz.CrmModulyKontaktneCisla = False Then
                If lOkno.FormId = "BarCrmAgendyCisla" Then Return True
            End If
            If nastavVtz.CrmModulyObchodnePripady = False Then
                ' The tree view of the same agenda is withheld together with the list view.
                If lOkno.FormId = "BarCrmAgendyObchodnePripady" Then Return True
                If lOkno.FormId = "BarCrmAgendyObchodnePripadyStrom" Then Return True
            End If
            If nastavVtz.CrmModulyServisnePripady = False Then
                If lOkno.FormId = "BarCrmAgendyServisnePripady" Then Return True
            End If
            If nastavVtz.CrmModulyProjekty = False Then
                If lOkno.FormId = "BarCrmAgendyProjekty" Then Return True
            End If
            If nastavVtz.CrmModulyUlohy = False Then
                If lOkno.FormId = "BarCrmAgendyUlohy" Then Return True
            End If
            If nastavVtz.CrmModulyCentrum = False Then
                If lOkno.FormId = "BarCrmAgendyCentrum" Then Return True
            End If
            If nastavVtz.CrmModulyZariadenia = False Then
                ' Under Pravnik or Welnedor this id has already returned True near the top,
                ' whatever this switch says.
                If lOkno.FormId = "BarCrmAgendyZariadenia" Then Return True
            End If
            If nastavVtz.CrmModulyKalendar = False Then
                If lOkno.FormId = "BarCrmAgendyKalendar" Then Return True
            End If
            If nastavVtz.CrmModulySpravy = False Then
                If lOkno.FormId = "BarCrmAgendySprava" Then Return True
            End If
            If nastavVtz.CrmModulyDokumenty = False Then
                If lOkno.FormId = "BarCrmAgendyDokumenty" Then Return True
            End If
            If nastavVtz.CrmModulyMailingy = False Then
                ' Both the submenu and its three entries are withheld, so the menu does not remain
                ' as an empty container.
                If lOkno.FormId = "BarSubItemMailing" Then Return True
                If lOkno.FormId = "BarCrmAgendyEMailingy" Then Return True
                If lOkno.FormId = "BarCrmAgendyDistribucneZoznamy" Then Return True
                If lOkno.FormId = "BarCrmAgendyPostMailing" Then Return True
            End If
            If nastavVtz.CrmModulyListovaPosta = False Then
                ' As with mailing, the post submenu and all its entries go together.
                If lOkno.FormId = "BarSubItemPosta" Then Return True
                If lOkno.FormId = "BarCrmAgendyPosta" Then Return True
                If lOkno.FormId = "BarButtonItemInPosta" Then Return True
                If lOkno.FormId = "BarButtonItemOutPosta" Then Return True
            End If
            If nastavVtz.CrmModulyVykazyPrac = False Then
                If lOkno.FormId = "BarCRMButtonItemVykazPrac" Then Return True
                If lOkno.FormId = "BarCrmRychleNovyVykazPrace" Then Return True
            End If
            If nastavVtz.CrmModulySchvalovanie = False Then
                If lOkno.FormId = "BarCRMButtonItemSchvalovanie" Then Return True
            End If
            If nastavVtz.CrmModulyReklamacie = False Then
                If lOkno.FormId = "BarCRMButtonItemReklamacie" Then Return True
            End If

            ' Reached only by ids not yet decided, so the unit of work is created only when the
            ' certificates check can still matter.
            Dim uowEsw As UnitOfWorkEcoSun
            uowEsw = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
            Dim ed As Boolean
            Dim rok As Integer
            ' The year of the current period is stored as text. When it parses as a number, such
            ' as "2024", settings rows with Rok 2024 are matched. Otherwise the year of
            ' RokuZaciatok is used instead.
            If Integer.TryParse(uowEsw.AplikaciaData.ROT.AppRok.Rok, rok) Then
                ' Any yields True as soon as one payroll settings row exists for the current month
                ' (Obdobie) and year with ZobrazovatOsvedcenia set; several such rows give the
                ' same result as one.
                ed = uowEsw.Query(Of tNastaveniaPamGlobal)().Any(Function(p) p.Mesiac = uowEsw.AplikaciaData.ROT.Obdobie And p.Rok = uowEsw.AplikaciaData.ROT.AppRok.Rok.ToInteger() And p.ZobrazovatOsvedcenia = True)
            Else
                ed = uowEsw.Query(Of tNastaveniaPamGlobal)().Any(Function(p) p.Mesiac = uowEsw.AplikaciaData.ROT.Obdobie And p.Rok = uowEsw.AplikaciaData.ROT.AppRok.RokuZaciatok.Year And p.ZobrazovatOsvedcenia = True)
            End If
            ' With no matching row for the period, the certificates entry is withheld. An id other
            ' than BarPAMOsvedcenia passes through to False.
            If ed = False Then
                If lOkno.FormId = "BarPAMOsvedcenia" Then Return True
            End If

        End With

        ' Every id that no rule above matched ends here.
        Return False
    End Function

End Class
