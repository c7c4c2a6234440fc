' Drives the OASIS/FENREVEL part of the main menu in three ways. It hides whole submenus for users
' limited to scanning or order tracking, and it refreshes the captions and enabled state of the
' year-end items when the period changes. It also routes item clicks to their actions. Most click
' handlers build a Fw.Win.MostikParams, put either the clicked item's Tag or a fixed string into
' VolaciObjekt, and pass it with an eFunkciaMostika value to MostikFenrevel.VolajVolbu on the
' MostikyWinEcosun singleton. ZmenaObdobia calls NastavCaptionUzavriRok before its own enable
' rules, because that helper first resets the update item to enabled and then only narrows it.
Imports DevExpress.XtraBars

Partial Public Class MenuOasis

    Inherits Fw.Win.MenuMain

    ''' <summary>
    ''' Hides eleven top-level bar items at once when TrebaSchovatVsetko returns True for the given
    ''' user. Nothing here sets them back to visible, so with a False result their current
    ''' Visibility is left as it is.
    ''' </summary>
    Private Sub SchovajVsetko(ByVal au As Fw.Data.tUzivatel)

        If TrebaSchovatVsetko(au) Then
            Me.BarOASISVstupy.Visibility = BarItemVisibility.Never
            Me.BarOASISEvidencia.Visibility = BarItemVisibility.Never
            Me.BarOASISDPH.Visibility = BarItemVisibility.Never
            Me.BarOASISPrehlady.Visibility = BarItemVisibility.Never
            Me.BarOASISUzavierky.Visibility = BarItemVisibility.Never
            Me.BarOASISUctovanie.Visibility = BarItemVisibility.Never
            Me.BarOASISCiselniky.Visibility = BarItemVisibility.Never
            Me.BarOASISNastavenia.Visibility = BarItemVisibility.Never
            Me.BarOasisImport.Visibility = BarItemVisibility.Never
            Me.BarOASISTerminalEan.Visibility = BarItemVisibility.Never
            Me.BarSubItem15.Visibility = BarItemVisibility.Never

        End If
    End Sub

    ''' <summary>
    ''' Returns True when the user is restricted to one narrow task and should see none of the
    ''' regular submenus. Either restriction is enough: production-operation scanning (limited read
    ''' access to the agenda, or order tracking only) or piece-ticket scanning.
    ''' </summary>
    Private Function TrebaSchovatVsetko(au As Fw.Data.tUzivatel) As Boolean

        Dim vynimkaOperacie As Boolean
        Dim vynimkaUkolovy As Boolean

        ' OrElse short-circuits, so LenSledovanieObj is consulted only when the agenda access is
        ' not Limitovane. Any other agenda level, such as full access, falls through to the
        ' order-tracking check.
        vynimkaOperacie = au.PristupAgendaCZV("OasisLenSkenovanieVyrobnychOperacii", Fw.Data.eOpravnenieAgendaCo.Citanie) = Fw.Data.eOpravnenieAgendaUzivatel.Limitovane OrElse Me.LenSledovanieObj(au)
        ' This is computed even when vynimkaOperacie is already True. Only the Povoleny result
        ' counts; any other ePristup value leaves this False.
        vynimkaUkolovy = au.Pristup("FENREVEL_LenSkenovanieUkolovychListkov") = Fw.Data.ePristup.Povoleny

        ' The two returns together amount to vynimkaOperacie OrElse vynimkaUkolovy.
        If vynimkaOperacie Then Return True
        Return vynimkaUkolovy

    End Function

    ''' <summary>
    ''' The order-tracking restriction applies only in installations with the Roofing flag set.
    ''' Example: with Roofing on, IgnorovatOpravnenia not Povoleny and
    ''' FENREVEL_LenSledovanieObjednavok Povoleny, the result is True and the whole menu gets
    ''' hidden.
    ''' </summary>
    Private Function LenSledovanieObj(au As Fw.Data.tUzivatel) As Boolean
        'Uzivatelu povolene iba SLEDOVANIE objednavok

        If MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Roofing = False Then Return False
        ' A user allowed to ignore permissions is never treated as tracking-only, even if the
        ' tracking-only right is also granted.
        If au.Pristup("IgnorovatOpravnenia") = Fw.Data.ePristup.Povoleny Then Return False
        Return au.Pristup("FENREVEL_LenSledovanieObjednavok") = Fw.Data.ePristup.Povoleny

    End Function

    ''' <summary>
    ''' Spracovanie zmeny obdobia
    ''' </summary>
    Public Overrides Sub ZmenaObdobia()

        ' Both year captions and the enabled state of the initialization and update items are
        ' recomputed from the current accounting year each time the period changes.
        Dim ad As EcoSun.Data.AplikaciaDataEcosun = MainHlavneOknoEcoSun.AplikaciaDataEcoSun
        Dim appRok As Fw.Base.AppRok = ad.ROT.AppRok
        ' This is the caption prefix for the initialization item; the following year's number or
        ' name is appended to it below.
        Dim zaciatokInitTextu As String = MainHlavneOknoEcoSun.DajInitTextNovyRok(Fw.Base.eAplikaciaTyp.FENREVEL)
        ' These three stay Nothing for a calendar year. They are only read in step 2 under the
        ' same JeKalendarny = False condition, so they are never used unset.
        Dim nazovNasledujucehoRoka As String = Nothing
        Dim nasledujuciRok As Fw.Base.AppRok = Nothing
        Dim predosly As Fw.Base.AppRok = Nothing


        '----------------------------------
        '1. Zmena metodiky FENREVEL pre CAPTION:
        '----------------------------------
        '-----
        'A) ak je KALENDARNY rok, menujeme menu 
        If appRok.JeKalendarny Then
            ' For a calendar year the neighbours are derived by date arithmetic, not looked up. If
            ' RokuZaciatok falls in year Y, the initialization caption ends in Y+1 and the update
            ' caption in Y-1, whether or not those years exist.
            Me.BarButtonRocnaInicializacia.Caption = zaciatokInitTextu & appRok.RokuZaciatok.AddYears(1).Year.ToString()
            Me.BarButtonItemRocnaAktualizacia.Caption = "Aktualizácia údajov z roku " & appRok.RokuZaciatok.AddYears(-1).Year.ToString()
        Else
            'B) ak je NEKALENDARNY rok, nasledujuci a predosly rok berieme z ROTDict
            nazovNasledujucehoRoka = Fw.Base.UctovnyRokNavigacia.DajNazovNasledujucehoRoka(ad.ROTDict, appRok)
            nasledujuciRok = ad.ROTDict.NasledujuciRok(appRok)
            predosly = ad.ROTDict.PredoslyRok(appRok)
            Me.BarButtonRocnaInicializacia.Caption = zaciatokInitTextu & If(nazovNasledujucehoRoka, "(chýba)")
            ' The null-conditional yields Nothing when there is no previous year, which If(...)
            ' then replaces with the fallback text.
            Me.BarButtonItemRocnaAktualizacia.Caption = "Aktualizácia údajov z roku " & If(predosly?.Rok, "(chýba)")
        End If

        'ODOMKNUTIE/UZAVRETIE ROKA:
        Call NastavCaptionUzavriRok()

        '---------------------------------------------------------------
        '2. Zmena pristupnosti/enable pre prvky menu
        '---------------------------------------------------------------
        If appRok.JeKalendarny = False Then

            ' Example: with no next year in ROTDict, the item stays usable only if PosunutyRok is
            ' set and a name for the next year could still be built. For calendar years this line
            ' is skipped and the item keeps whatever Enabled state it already had.
            Me.BarButtonRocnaInicializacia.Enabled = (nasledujuciRok IsNot Nothing) OrElse (ad.SpolocneAppData.PosunutyRok AndAlso Not String.IsNullOrEmpty(nazovNasledujucehoRoka))

            ' This only ever disables. Re-enabling after a year change comes from the reset inside
            ' NastavCaptionUzavriRok.
            If predosly Is Nothing Then
                Me.BarButtonItemRocnaAktualizacia.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Sets the lock/unlock caption and the update item's Enabled from the current year's FENREVEL
    ''' state.
    ''' </summary>
    Private Sub NastavCaptionUzavriRok()

        ' The reset to True first keeps a disabled state from a previously selected year from
        ' carrying over. Each check after it can only turn the item off.
        Me.BarButtonItemRocnaAktualizacia.Enabled = True
        If Me.MainHlavneOknoEcoSun.AplikaciaData.ROT.AppRok.InicializaciaFENREVEL = Fw.Base.eInicializaciaRoka.Nezacata Then Me.BarButtonItemRocnaAktualizacia.Enabled = False
        ' A locked year always blocks the update item, even if initialization has started.
        ' Example: a started and locked year shows "Odomknúť rok" followed by the year, with the
        ' update item disabled.
        If Me.MainHlavneOknoEcoSun.AplikaciaData.ROT.AppRok.UzavretyFENREVEL Then
            Me.BarButtonItemRocnaUzavriet.Caption = "Odomknúť rok " & Me.MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.Rok
            Me.BarButtonItemRocnaAktualizacia.Enabled = False
        Else
            Me.BarButtonItemRocnaUzavriet.Caption = "Uzavrieť rok " & Me.MainHlavneOknoEcoSun.AplikaciaDataEcoSun.ROT.AppRok.Rok
        End If

    End Sub

    Private Sub BarOASISUctovanieGenerovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarOASISUctovanieGenerovanie.ItemClick
        ' The item's Name is what is passed on, so renaming this bar item changes which quick
        ' choice is launched.
        Me.MainHlavneOknoEcoSun.SpustiRychluVolbu(Me.BarOASISUctovanieGenerovanie.Name)
    End Sub

    ''' <summary>
    ''' The clicked item's Tag goes through as VolaciObjekt. The handler below uses the same bridge
    ''' function and relies on its own item's Tag to tell the two apart.
    ''' </summary>
    Private Sub BarButtonFenrevelImpExcelNast_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonFenrevelImpExcelNast.ItemClick

        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = e.Item.Tag
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelExcelNast, par)

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemXLS2.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = e.Item.Tag
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelExcelNast, par)
    End Sub
    ''' <summary>
    ''' Both annual items go through SpustajRocneUzavierky; only the eRocnaSposob value differs.
    ''' </summary>
    Private Sub BarButtonItemRocnaAktualizacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRocnaAktualizacia.ItemClick
        MainHlavneOknoEcoSun.SpustajRocneUzavierky(Fw.Win.eRocnaSposob.Aktualizacia)
    End Sub
    Private Sub BarButtonRocnaInicializacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonRocnaInicializacia.ItemClick
        MainHlavneOknoEcoSun.SpustajRocneUzavierky(Fw.Win.eRocnaSposob.Inicializacia)
    End Sub

    Private Sub BarButtonItemRocnaUzavriet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemRocnaUzavriet.ItemClick

        ' Only an explicit Zakazany blocks the action; any other access value lets the user
        ' continue to the confirmation.
        If Me.MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_ZamknutieObdobi") = Fw.Data.ePristup.Zakazany Then
            Fw.Win.Info.Zakaz("Nemáte oprávnenie na uzamykanie/odomykanie roka")
            Return
        End If

        ' The verb in the question is chosen from the lock flag as it stands before the call.
        Dim n As String = If(Me.MainHlavneOknoEcoSun.AplikaciaData.ROT.AppRok.UzavretyFENREVEL, "odomknúť", "uzavrieť")

        If Fw.Win.Info.Yn($"Chcete naozaj {n} rok {Me.MainHlavneOknoEcoSun.AplikaciaData.Rok}") Then
            EcoSun.Data.DataSpolfunEcoSun.UzavriOdomkniRok(Me.MainHlavneOknoEcoSun.AplikaciaData)
            ' Re-run after the call, so the caption and the update item's Enabled are recomputed
            ' from the lock flag as it is then. Without it the menu would still show the old
            ' action.
            Call NastavCaptionUzavriRok()
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemLockMesiace.ItemClick
        ' Month locking is handed entirely to SpolFunES; unlike the year lock, no permission check
        ' or confirmation happens here.
        SpolFunES.UzavriOdomkniMesiace(MainHlavneOknoEcoSun.AplikaciaWin)
    End Sub

    Private Sub BarButtonItemImportZALDENIA_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportZALDENIA.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' Like the Excel settings items, this passes the clicked item's Tag rather than a fixed
        ' string.
        par.VolaciObjekt = e.Item.Tag
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportZALDENIA, par)
    End Sub

    Private Sub BarButtonItemZKR_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZKR.ItemClick
        Dim frm As New FormZavierkoveKrFa(MainHlavneOknoEcoSun.AplikaciaWinEcoSun)
        ' The form is created with the EcoSun application object and shown modally with the main
        ' window as owner.
        frm.ShowDialogSun(MainHlavneOknoEcoSun)
    End Sub

    Private Sub BarButtonItemIneImportyJJ_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyJJ.ItemClick

        Dim par As New Fw.Win.MostikParams
        ' For the FenrevelImportyInych function, the VolaciObjekt string picks the import source. Each
        ' handler below differs only in this string.
        par.VolaciObjekt = "JJ"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)

    End Sub

    Private Sub BarButtonItemIneImportyFenvaria_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyFenvaria.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Fenvaria"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyTallatra_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyTallatra.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Tallatra"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyObsalia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyObsalia.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Obsalia"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemTerminalEanSynchronizacia_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalEanSynchronizacia.ItemClick
        Dim datum As New Date
        ' datum starts as the default Date and is passed to VratSpustenieInyRok. A False result
        ' aborts before any synchronization; otherwise datum, as it stands after the call, is used
        ' for the run.
        If TerminalEan.VratSpustenieInyRok(MainHlavneOknoEcoSun.AplikaciaWinEcoSun.AplikaciaDataEcoSun, datum) = False Then Exit Sub
        ' Guid.Empty and eTyp.Nedefinovany are passed instead of a specific terminal or type.
        TerminalEan.Synchronizacia(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Guid.Empty, datum, TerminalEan.eTyp.Nedefinovany)
        ' The active MDI child is refreshed so an open list shows the synchronized data. The
        ' refresh is skipped when no main form exists.
        If Fw.Win.AplikaciaWin.MainForm IsNot Nothing Then Fw.Win.AplikaciaWin.MainForm.RefreshActiveMdiChild()
    End Sub

    Private Sub BarButtonItemTerminalEanExportCiselnikov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalEanExportCiselnikov.ItemClick
        ' Unlike synchronization and document import, the code-list export asks for no date and
        ' refreshes no open window.
        TerminalEan.ExportCiselnikov(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Guid.Empty, TerminalEan.eTyp.Nedefinovany)
    End Sub

    Private Sub BarButtonItemTerminalEan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalEanImportDokladov.ItemClick
        Dim datum As New Date
        ' Same date gate as synchronization: a False result leaves the import unstarted.
        If TerminalEan.VratSpustenieInyRok(MainHlavneOknoEcoSun.AplikaciaWinEcoSun.AplikaciaDataEcoSun, datum) = False Then Exit Sub
        TerminalEan.ImportDokladov(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, datum)
        If Fw.Win.AplikaciaWin.MainForm IsNot Nothing Then Fw.Win.AplikaciaWin.MainForm.RefreshActiveMdiChild()
    End Sub

    Private Sub BarButtonItemIneImportyEdiObjednavky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyEdiObjednavky.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' The two incoming EDI items share FenrevelImportyInych with the other imports; only this
        ' string selects the kind.
        par.VolaciObjekt = "EdiObjednavkyDosle"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyEdiFaktury_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyEdiFaktury.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "EdiFakturyDosle"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemPohoda_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPohoda.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' The string passed here, "PohodaFV", differs from the handler's name, and only the string
        ' reaches the bridge.
        par.VolaciObjekt = "PohodaFV"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemMoney_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMoney.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Money"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyWelvaTor_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyWelvaTor.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "WelvaTor"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemEdiFakturyVystavene_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEdiFakturyVystavene.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' This item uses the same import function as the incoming EDI items; only the VolaciObjekt
        ' string differs.
        par.VolaciObjekt = "EdiFakturyVystavene"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyMelneRio_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyMelneRio.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "MelneRio"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyJJprevodky_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyJJprevodky.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "JJprevodky"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyZatazenka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyZatazenka.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' A misspelled or changed string here would reach FenrevelImportyInych unchanged; nothing
        ' in this class checks it.
        par.VolaciObjekt = "Zatazenka"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyPelvino_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyPelvino.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Pelvino"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyFlox_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyFlox.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Flox"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)

    End Sub

    Private Sub BarButtonItemImportIneCora_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportIneCora.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Cora"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)

    End Sub

    Private Sub BarButtonItemImportIneSuperfaktura_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportIneSuperfaktura.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Superfaktura"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)

    End Sub

    Private Sub BarOASISPrehladyPodkladyNaMzdy_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarOASISPrehladyPodkladyNaMzdy.ItemClick

        ' Permission is checked first. After that the Welbenex flag takes priority over Pelvino.
        ' If neither flag is set, the click does nothing and shows no message.
        If Me.MainHlavneOknoEcoSun.AplikaciaData.AktualnyUzivatel.Pristup("PristupProvizie") = Fw.Data.ePristup.Zakazany Then
            Fw.Win.Info.Zakaz("Nemáte oprávnenie na prezeranie podkladov na provízie")

        ElseIf Me.MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Welbenex Then
            Dim par As New Fw.Win.MostikParams
            par.VolaciObjekt = "Welbenex"
            ' Welbenex and Pelvino use different bridge functions, not just different
            ' VolaciObjekt values.
            MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelPrehladPodkladyNaMzdy, par)

        ElseIf Me.MainHlavneOknoEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Pelvino Then
            Dim par As New Fw.Win.MostikParams
            par.VolaciObjekt = "Pelvino"
            MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelPrehladPodkladyNaMzdyPelvino, par)
        End If

    End Sub

    Private Sub BarButtonItemIneImportyEKS_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyEKS.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' The value sent for EKS is the literal string "EKS", exactly as written.
        par.VolaciObjekt = "EKS"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemKrosOmega_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKrosOmega.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "KrosOmega"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportySeldaria_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportySeldaria.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Seldaria"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyXstation_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyXstation.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Xstation"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyMrpObjednavka_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyMrpObjednavka.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' The string is "MRPobjednavka", with different casing from the handler name, and is
        ' passed as written.
        par.VolaciObjekt = "MRPobjednavka"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyJJGB_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyJJGB.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "JJGB"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemImportIneShoptet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportIneShoptet.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' Like every import item in this class, this sets only VolaciObjekt on a new MostikParams
        ' for the import-others bridge function.
        par.VolaciObjekt = "Shoptet"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyISPadmin_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyISPadmin.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "ISPadmin"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyTorravio_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyTorravio.ItemClick
        Dim par As New Fw.Win.MostikParams
        par.VolaciObjekt = "Torravio"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarButtonItemIneImportyLorvezoFa_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemIneImportyLorvezoFa.ItemClick
        Dim par As New Fw.Win.MostikParams
        ' This handler differs from the import handlers above only in its VolaciObjekt string.
        par.VolaciObjekt = "LorvezoFa"
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelImportyInych, par)
    End Sub

    Private Sub BarOASISPrehladOdbytu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarOASISPrehladOdbytu.ItemClick
        ' The sales overview gets a fresh MostikParams with VolaciObjekt left unset, so nothing
        ' from the clicked item is passed along.
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelPrehladOdbytu, New Fw.Win.MostikParams())
    End Sub

    Private Sub BarOASISPrehladNakupu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarOASISPrehladNakupu.ItemClick
        ' The same applies to the purchase overview: only the eFunkciaMostika value separates it
        ' from the sales overview above.
        MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(MainHlavneOknoEcoSun.AplikaciaWinEcoSun, Fw.Win.eFunkciaMostika.FenrevelPrehladNakupu, New Fw.Win.MostikParams())
    End Sub
End Class
